<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTriplePeaks
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Form Level Declarations"

#Region "Public Constants"
    ''' <summary>
    ''' Public constants are compiled as literals into every expression that uses them, including
    ''' code in other assemblies. They can be read without an instance, as
    ''' frmTriplePeaks.bDefaultShowBackgroundImage.
    ''' </summary>
    Public Const bDefaultShowBackgroundImage As Boolean = True
    'default values
    Public Const intDefaultCardPoints As Integer = 100
    ''' <summary>
    ''' Each default here has a like-named private field below, such as intLongRunValue for this
    ''' one. Those fields start at 0, not at the default, so a default takes effect only once code
    ''' assigns it.
    ''' </summary>
    Public Const intDefaultLongRunValue As Integer = 7
    Public Const intDefaultPeakPoints As Integer = 5000
    Public Const intDefaultRunPoints As Integer = 1000
    ''' <summary>
    ''' These defaults, and products of them, lie well inside Integer range; for example 500 * 60 =
    ''' 30000 and 1000 * 7 = 7000. Visual Basic checks Integer arithmetic for overflow by default
    ''' and throws OverflowException rather than wrapping.
    ''' </summary>
    Public Const intDefaultTimeLimit As Integer = 60
    Public Const intDefaultTimeRemainingPoints As Integer = 500
    ''' <summary>
    ''' Despite its prefix this constant is typed Integer. 60000 fits in Integer but exceeds the
    ''' Short maximum of 32767. Compared with a Double such as dScoreforBonus, it widens to 60000.0
    ''' without loss.
    ''' </summary>
    Public Const dDefaultBonusRoundScore As Integer = 60000
#End Region

#Region "Private Variables"
    'Boolean Variables

    Private bOpenedSavedGame As Boolean
    ''' <summary>
    ''' Class-level Boolean fields start False, so bGamePaused, bMouseIsDown and bReplay all read
    ''' False on a new form until code sets them.
    ''' </summary>
    Private bGamePaused As Boolean
    Private bMouseIsDown As Boolean
    Private bReplay As Boolean

    ''' <summary>
    ''' This field starts False even though bDefaultShowBackgroundImage is True, so the setting
    ''' reads as off until it is assigned.
    ''' </summary>
    Private bShowBackgroundImage As Boolean

    'Double Variables

    Private dRnd1Seed As Double
    ''' <summary>
    ''' dRnd1Seed, this field and dRnd3Seed are Doubles that hold 0.0 until code assigns them.
    ''' </summary>
    Private dRnd2Seed As Double
    Private dRnd3Seed As Double
    ''' <summary>
    ''' A Double holds whole numbers exactly up to 2^53, far beyond Integer.MaxValue of 2147483647.
    ''' Adding Integer point values to this field widens them to Double first, so the sum never
    ''' throws an overflow.
    ''' </summary>
    Private dScore As Double
    ''' <summary>
    ''' For whole-number scores, comparing this Double with the Integer dDefaultBonusRoundScore is
    ''' exact: 59999.0 is below 60000, and 60000.0 is equal to it.
    ''' </summary>
    Private dScoreforBonus As Double

    'Object Variables

    Private GameDeck As New Deck

    'Integer Variables

    Private intCardRunValue As Integer
    ''' <summary>
    ''' These Integer counters start at 0 when the form is created. Their declarations do not reset
    ''' them for a later game; only code that assigns them does.
    ''' </summary>
    Private intCardsUsed As Integer
    Private intCardPoints As Integer
    Private intLongRunValue As Integer
    Private intNextCardPoints As Integer
    Private intPlayCount As Integer
    Private intPeakPoints As Integer
    Private intRound As Integer
    Private intRunCounter As Integer
    Private intTimeLimit As Integer
    Private intTimeRemainingPoints As Integer
    Private intTipNumber As Integer

    ''' <summary>
    ''' intCurrentUpCardCount likewise holds 0 until code assigns it.
    ''' </summary>
    Private intCurrentUpCardCount As Integer

    'Label Variables

    Private lblScoreLabel As Label

    'Object Variables

    Private objSplashScreenObject As SplashScreenObject

    'Card Variables

    Private UpCardStack() As Card
#End Region

#End Region

End Class
