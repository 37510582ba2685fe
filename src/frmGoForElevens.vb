Imports System.Drawing.Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmGoForElevens
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdExit As Button
    ''' <summary>
    ''' There are seven card-score labels (1 to 7), also declared as separate fields.
    ''' </summary>
    Friend WithEvents lblCardScore1 As Label
    Friend WithEvents tmrCardScoreTimer As System.Windows.Forms.Timer
    Friend WithEvents lblCardScore2 As Label
    Friend WithEvents lblCardScore4 As Label
    Friend WithEvents lblCardScore3 As Label
    Friend WithEvents lblCardScore6 As Label
    Friend WithEvents lblCardScore5 As Label
    Friend WithEvents lblCardScore7 As Label
    Friend WithEvents mnuPlaySounds As ToolStripMenuItem
    Friend WithEvents HighScoresToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuClearHighScores As ToolStripMenuItem
    Friend WithEvents mnuViewHighScores As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents mnuVisitTheHighScoreWebSite As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuRules As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents mnuAbout As ToolStripMenuItem
    Friend WithEvents mnuAstronaut As ToolStripMenuItem
    Friend WithEvents mnuGoldenRod As ToolStripMenuItem
    Friend WithEvents mnuCar As ToolStripMenuItem
    Friend WithEvents lblHighScore As Label
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents mnuExit As ToolStripMenuItem
    Friend WithEvents mnuPause As ToolStripMenuItem
    Friend WithEvents picDecorative1 As PictureBox
    ''' <summary>
    ''' These timers run independently of tmrGameTimer, so stopping one leaves the others ticking.
    ''' </summary>
    Friend WithEvents tmrSmileyTimer As System.Windows.Forms.Timer
    Friend WithEvents tmrStartBlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents tmrEndBlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents lblGameName As Label
    Friend WithEvents lblZalbeVanPresents As Label
    Friend WithEvents statusMakeBonus As ToolStripStatusLabel
    Friend WithEvents statusCardTotal As ToolStripStatusLabel
    Friend WithEvents statusTimerInfo As ToolStripStatusLabel
    Friend WithEvents tmrLogoTimer As System.Windows.Forms.Timer
    Friend WithEvents picSplashScreen1 As PictureBox
    Friend WithEvents picSplashScreen2 As PictureBox
    Friend WithEvents picSplashScreen4 As PictureBox
    Friend WithEvents picSplashScreen5 As PictureBox
    Friend WithEvents picSplashScreen3 As PictureBox
    Friend WithEvents lblPartOf As Label
    Friend WithEvents mnuSaveFile As ToolStripMenuItem
    Friend WithEvents mnuOpenFile As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    ''' <summary>
    ''' ShowDialog on these dialogs returns a DialogResult, and the chosen path is read from
    ''' FileName only after an OK result.
    ''' </summary>
    Friend WithEvents dlgSaveFile As SaveFileDialog
    Friend WithEvents dlgOpenFile As OpenFileDialog
    Friend WithEvents mnuRegistration As ToolStripMenuItem
    Friend WithEvents mnuGameOptions As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents lblTip As Label
    Friend WithEvents lblGameTip As Label
    Friend WithEvents Deck0 As PictureBox

    '###############
    ' Variables
    '###############
    Private bGamePaused As Boolean
    ''' <summary>
    ''' Until they are assigned, the Boolean flags start False and the Integer counters start at 0.
    ''' </summary>
    Private bOpenedSavedGame As Boolean
    Private bReplay As Boolean
    ''' <summary>
    ''' The three Double seeds start at 0.0 until they are set.
    ''' </summary>
    Private dRnd1Seed As Double
    Private dRnd2Seed As Double
    Private dRnd3Seed As Double
    Private GameDeck As New ConstantsAndObjects.Deck
    Private intCurrentUpCardCount As Integer
    Private intElevens As Integer
    Private intPlayCount As Integer
    Private intRound As Integer
    Private intScore As Integer

    'New stuff for Version 7
    Private intTipNumber As Integer
    Private intUpCardValue As Integer

    ''' <summary>
    ''' This field holds Nothing until an instance is assigned, so reading a member from it before
    ''' then throws NullReferenceException.
    ''' </summary>
    Private objSplashScreenObject As ConstantsAndObjects.SplashScreenObject
    ''' <summary>
    ''' ToolTip1 is declared without WithEvents, so no Handles clause can target it.
    ''' </summary>
    Private ToolTip1 As New ToolTip
    ''' <summary>
    ''' One slot for each card of the deck; the pile uses slots 1 and up.
    ''' </summary>
    Private UpCardStack(52) As ConstantsAndObjects.Card

    ''' <summary>
    ''' These score and limit values are Integer and start at zero. VB checks integer overflow by
    ''' default, so a sum past 2,147,483,647 throws OverflowException instead of wrapping around.
    ''' </summary>
    Private intCardsScore As Integer
    Private intDeckCompletionScore As Integer
    Private intElevensScore As Integer
    Private intSecondsScore As Integer
    Private intTimeLimit As Integer
    ''' <summary>
    ''' This is an Integer like the other score fields.
    ''' </summary>
    Private lScoreforBonus As Integer

    'Constants
    ''' <summary>
    ''' 1000 is the same value as intDefaultElevensScore, so these two defaults give equal weight.
    ''' </summary>
    Const intDefaultCardsScore As Integer = 1000
    Const intDefaultElevensScore As Integer = 1000
End Class
