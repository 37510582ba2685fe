Imports CybeRix.ConstantsAndObjects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmBoxE
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnuJumble As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrAutoJumble As System.Windows.Forms.Timer
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents mnuShowBackgroundImage As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These are ten separately named PictureBoxes rather than an array, so any code that treats
    ''' them as a set has to name each one.
    ''' </summary>
    Friend WithEvents picBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents picBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents picBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents picBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents picBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents picBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents picBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents picBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents picBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents mnuSelectBackgroundImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents lblGameTip As System.Windows.Forms.Label
    Friend WithEvents mnuPlayfullscreen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator

#Region "Private Types"

#Region "Private Object Variables"
    ''' <summary>
    ''' Object fields start as Nothing and stay that way until they are assigned.
    ''' </summary>
    Private objSplashScreenObject As SplashScreenObject
    ''' <summary>
    ''' This stays Nothing until a board is assigned to it.
    ''' </summary>
    Private objGameBoard As clsBoard
#End Region

#Region "Private Constants"
#End Region

#Region "Private Variables"


    ' If Jumbles are available will the automatically cause
    ' a jumble.
    Private bAutoJumble As Boolean

    ' Defines whether on not the boxes drop down to
    ' fill the empty slots at the bottom of the column.
    Private bDropBoxes As Boolean

    ' If the game is paused then set to true.
    Private bGamePaused As Boolean

    ''' <summary>
    ''' This flag is declared next to MouseDownX and MouseDownY further down, which hold a press
    ''' position.
    ''' </summary>
    Private bMouseIsDown As Boolean

    ' If a game is saved and opened
    ' are loaded, then set this to true.
    ' This is so that soem other initialization code
    ' can be skipped.
    Private bOpenedSavedGame As Boolean

    ' Determines whether or not the player is currently
    ' in the middle of making a score.
    Private bPlaying As Boolean

    ' True if the player just hit the replay button.
    Private bReplay As Boolean

    ''' <summary>
    ''' This field starts False, while bDefaultShowBackgroundImage is True, so it only takes the
    ''' default once it is assigned from the constant.
    ''' </summary>
    Private bShowBackgroundImage As Boolean

    ' If all boxes clear the board, you
    ' get a bonus.
    Private dClearedBoardPoints As Double

    ''' <summary>
    ''' A Double holds whole numbers exactly up to 2^53, so point totals built from the Integer
    ''' constants below stay exact when they are added up here.
    ''' </summary>
    Private dCurrentRoundScore As Double

    ' Based on the score level at which the next round
    ' occurs, this value is the difference between the
    ' current score and the score at which the next
    ' round occurs. Used for a message box that is 
    ' displayed.
    Private dPointsForNextRound As Long
    ''' <summary>
    ''' There are thirty individual seed fields instead of an array, so they cannot be looped over
    ''' by index.
    ''' </summary>
    Private dRnd1Seed As Double
    Private dRnd2Seed As Double
    Private dRnd3Seed As Double
    Private dRnd4Seed As Double
    Private dRnd5Seed As Double
    Private dRnd6Seed As Double
    Private dRnd7Seed As Double
    Private dRnd8Seed As Double
    Private dRnd9Seed As Double
    Private dRnd10Seed As Double
    Private dRnd11Seed As Double
    Private dRnd12Seed As Double
    Private dRnd13Seed As Double
    Private dRnd14Seed As Double
    Private dRnd15Seed As Double
    Private dRnd16Seed As Double
    Private dRnd17Seed As Double
    Private dRnd18Seed As Double
    Private dRnd19Seed As Double
    Private dRnd20Seed As Double
    Private dRnd21Seed As Double
    Private dRnd22Seed As Double
    Private dRnd23Seed As Double
    Private dRnd24Seed As Double
    Private dRnd25Seed As Double
    Private dRnd26Seed As Double
    Private dRnd27Seed As Double
    Private dRnd28Seed As Double
    Private dRnd29Seed As Double
    Private dRnd30Seed As Double
    ''' <summary>
    ''' This starts at 0.0 like every Double field here until it is assigned.
    ''' </summary>
    Private dScore As Double

    ' This is the score at which the next round
    ' occurs.
    Private dScoreForNextRound As Double

    ''' <summary>
    ''' This starts at 0 and has a matching default, intDefaultAddAColor = 3.
    ''' </summary>
    Private intAddAColor As Integer

    Private intAddAColumn As Integer

    ''' <summary>
    ''' This is an Integer like intSpacing below.
    ''' </summary>
    Private intBoxSize As Integer

    ' This is the points earned by clearing a column.
    Private intClearAColumnPoints As Long

    ' This is the number of colors the cards are.
    Private intColorCount As Integer
    ''' <summary>
    ''' intColumns and intRows start at 0; intInitialColumnCount has a matching default of 14 in
    ''' intDefaultInitialColumnCount.
    ''' </summary>
    Private intColumns As Integer
    Private intGroupSize As Integer
    Private intInitialColorCount As Integer
    Private intInitialColumnCount As Integer
    ''' <summary>
    ''' With intDefaultJumblesAllowed = 1, the allowance starts at one once it is assigned, while
    ''' intJumblesTaken starts at 0.
    ''' </summary>
    Private intJumblesAllowed As Integer
    Private intJumblesTaken As Integer
    Private intPlayCount As Integer
    Private intRound As Integer
    Private intRows As Integer
    Private intSpacing As Integer
    ''' <summary>
    ''' This has a matching default, intDefaultTimeBonus = 100.
    ''' </summary>
    Private intTimeBonus As Integer

    ' This is the countdown time.
    Private intTimeLimit As Integer
    Private intTipNumber As Integer
    ''' <summary>
    ''' These Integers match the type of MouseEventArgs.X and MouseEventArgs.Y, so a mouse position
    ''' can be stored in them without conversion.
    ''' </summary>
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    ''' <summary>
    ''' A String field starts as Nothing until it is assigned.
    ''' </summary>
    Private strBackGroundImage As String
#End Region
#End Region

#Region "Private Public Default constants"
    '   These constants are allow the game to be collected.
    Public Const bDefaultDropBoxes As Boolean = True
    ''' <summary>
    ''' These are Public Const values, so the compiler copies their literal values into any code
    ''' that reads them.
    ''' </summary>
    Public Const bDefaultAutoJumble As Boolean = True
    Public Const bDefaultShowBackgroundImage As Boolean = True
    Public Const intDefaultAddAColor As Integer = 3
    Public Const intDefaultAddAColumn As Integer = 1
    Public Const intDefaultClearAColumnPoints As Integer = 500
    ''' <summary>
    ''' A cleared-board bonus of 50000 is larger than the 40000 default in
    ''' dDefaultScoreForNextRound.
    ''' </summary>
    Public Const intDefaultClearedBoardPoints As Integer = 50000
    Public Const intDefaultGroupSize As Integer = 3
    Public Const intDefaultInitialColorCount As Integer = 3
    Public Const intDefaultInitialColumnCount As Integer = 14
    Public Const intDefaultTimeLimit As Integer = 60
    Public Const intDefaultTimeBonus As Integer = 100
    Public Const intDefaultJumblesAllowed As Integer = 1
    ''' <summary>
    ''' This constant is an Integer while dScoreForNextRound is a Double, and assigning 40000 to
    ''' that field widens exactly with no rounding.
    ''' </summary>
    Public Const dDefaultScoreForNextRound As Integer = 40000
#End Region

    ''' <summary>
    ''' The control fields above stay Nothing until InitializeComponent assigns them, so any further
    ''' setup added to this constructor belongs after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure MyBase.Dispose runs even if components.Dispose throws.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects such
            ' as the components container are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposal runs in both the explicit-Dispose path and the finalizer
            ' path, whichever value disposing has.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
