<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRushTo21
    Inherits System.Windows.Forms.Form

#Region "Class Level Constants"
    ''' <summary>
    ''' Public constants are compile-time values, so any other assembly that references them copies
    ''' the literal in at build time and sees a changed value here only after it is rebuilt itself.
    ''' </summary>
    Public Const intDefaultCardPassLimit As Integer = 3
    Public Const intDefaultTimeLimit As Integer = 90
    Public Const intDefaultCardsUsedPoints As Integer = 100
    Public Const intDefaultFiveCardPoints As Integer = 750
    Public Const intDefaultTwentyOneTimer As Integer = 10
    Public Const intDefaultTwentyOnePoints As Integer = 1000
    ''' <summary>
    ''' Typed Integer, so it converts implicitly and without loss to the Double score fields below;
    ''' 100000 is far inside the Int32 range, whose maximum is 2,147,483,647.
    ''' </summary>
    Public Const lDefaultDeckCompletionPoints As Integer = 100000
    ''' <summary>
    ''' Integer arithmetic on this value goes past Int32.MaxValue once it is multiplied by 8590 or
    ''' more, because 250000 × 8590 = 2,147,500,000. Converting it to Double first avoids that
    ''' limit.
    ''' </summary>
    Public Const lDefaultBonusRoundScore As Integer = 250000
#End Region

#Region "Class Level Variables"
    ''' <summary>
    ''' Until the class assigns them, private fields hold their type defaults: False for Boolean, 0
    ''' for Integer and Double, and Nothing for reference types.
    ''' </summary>
    Private bBusted As Boolean
    Private bGamePaused As Boolean
    Private bMouseIsDown As Boolean
    Private bOpenedSavedGame As Boolean
    ''' <summary>
    ''' The populated flags, ace counts, column totals and seeds are each four separate numbered
    ''' fields rather than arrays. Code that treats every column must name each of the four, and
    ''' another column would need one more field in every set.
    ''' </summary>
    Private bPopulated1 As Boolean
    Private bPopulated2 As Boolean
    Private bPopulated3 As Boolean
    Private bPopulated4 As Boolean
    Private bReplay As Boolean
    Private dDeckCompletionPoints As Double
    ''' <summary>
    ''' Each seed is a Double, so whole numbers up to 2^53 are exact in it, but fractional values
    ''' are rounded binary approximations.
    ''' </summary>
    Private dRnd1Seed As Double
    Private dRnd2Seed As Double
    Private dRnd3Seed As Double
    Private dRnd4Seed As Double
    ''' <summary>
    ''' Double represents every whole number exactly up to 2^53 (9,007,199,254,740,992). Adding
    ''' whole-number point values such as the constants above keeps dScore and dScoreforBonus exact
    ''' far beyond the Int32 range.
    ''' </summary>
    Private dScore As Double
    Private dScoreforBonus As Double
    Private GameDeck As New ConstantsAndObjects.Deck
    Private intAceCount1 As Integer
    Private intAceCount2 As Integer
    Private intAceCount3 As Integer
    Private intAceCount4 As Integer
    Private intCardPassLimit As Integer
    ''' <summary>
    ''' intCardsUsed, intPassedCardCount and intPlayCount are Int32 counters that start at 0 until
    ''' assigned.
    ''' </summary>
    Private intCardsUsed As Integer
    Private intCardsUsedPoints As Integer
    Private intCurrentCardValue As Integer
    Private intFiveCardPoints As Integer
    Private intMultiplier As Integer
    Private intPassedCardCount As Integer
    Private intPlayCount As Integer
    Private intRound As Integer
    Private intTimeLimit As Integer
    Private intTipNumber As Integer
    Private intTotalColumn1 As Integer
    Private intTotalColumn2 As Integer
    Private intTotalColumn3 As Integer
    Private intTotalColumn4 As Integer
    Private intTwentyOneCounter As Integer
    Private intTwentyOnePoints As Integer
    Private intTwentyOneTimer As Integer
    Private objSplashScreenObject As ConstantsAndObjects.SplashScreenObject
#End Region

#Region "Windows Form Designer generated code"
    ''' <summary>
    ''' Typed as the IContainer the Windows Forms designer uses for components that are not
    ''' controls, such as the Timer and file dialog fields declared below.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Upcard6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents UpCard7 As System.Windows.Forms.PictureBox
    Friend WithEvents UpCard8 As System.Windows.Forms.PictureBox
    Friend WithEvents UpCard9 As System.Windows.Forms.PictureBox
    Friend WithEvents UpCard10 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl21Count As System.Windows.Forms.Label
    Friend WithEvents lblMScore As System.Windows.Forms.Label
    Friend WithEvents lblBonusS As System.Windows.Forms.Label
    Friend WithEvents lblUsed As System.Windows.Forms.Label
    ''' <summary>
    ''' The second timer for the twenty-one countdown runs independently of tmrGameTimer. Starting
    ''' or stopping one leaves the other's Enabled state unchanged.
    ''' </summary>
    Friend WithEvents tmrTwentyOneTimer As System.Windows.Forms.Timer
    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents lblGameTip As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared after the other controls, Deck0 extends the Deck picture-box series to indices 0
    ''' through 52.
    ''' </summary>
    Friend WithEvents Deck0 As System.Windows.Forms.PictureBox
#End Region
End Class
