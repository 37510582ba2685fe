<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCrazyForEights
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers run at the start of this constructor, before InitializeComponent, so
    ''' GameDeck already exists by then; every WithEvents control field stays Nothing until
    ''' something assigns it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form disposal runs even if disposing the component
        ' container throws.
        Try
            ' On the finalizer path disposing is False, so the container is left alone then; the
            ' Nothing check also covers a container that was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tmrGameTimer As Timer
    Friend WithEvents tmrEndBlinkTimer As Timer
    Friend WithEvents tmrStartBlinkTimer As Timer
    Friend WithEvents lblRemaining As Label
    Friend WithEvents Pile1 As PictureBox
    Friend WithEvents Pile2 As PictureBox
    Friend WithEvents Pile3 As PictureBox
    Friend WithEvents lblMoveTimer As Label
    Friend WithEvents MoveBar As ProgressBar
    Friend WithEvents lbl500 As Label
    Friend WithEvents lbl200 As Label
    Friend WithEvents lbl100 As Label
    Friend WithEvents tmrMoveTimer As Timer
    Friend WithEvents lblMoveTimerValue As Label
    Friend WithEvents lblWild As Label
    Friend WithEvents tmrWildTimer As Timer
    Friend WithEvents tmrSmileyTimer As Timer
    Friend WithEvents lblTip As Label
    Friend WithEvents lblGameTip As Label
    ''' <summary>
    ''' Deck0 is declared apart from Deck1 to Deck52, at the end of the list, giving 53 Deck boxes
    ''' in all.
    ''' </summary>
    Friend WithEvents Deck0 As PictureBox

    ''' <summary>
    ''' The defaults are Public constants shared by every instance and read through the class name.
    ''' The instance fields intLowMoveTimerValue, intHighMoveTimerValue, intTimeLimit and
    ''' intTimeRemainingPoints start at 0, not at 5, 40, 90 and 100, until code assigns them.
    ''' </summary>
    Public Const intDefaultHighMoveTimerValue As Integer = 40
    Public Const intDefaultLowMoveTimerValue As Integer = 5
    Public Const intDefaultTimeLimit As Integer = 90
    Public Const intDefaultTimeRemainingPoints As Integer = 100
    ''' <summary>
    ''' Both constants are Integer despite their prefix. 5,000,000 and 50,000 fit easily, but
    ''' Integer-only arithmetic overflows above 2,147,483,647, while adding either one to a Double
    ''' field such as dScore widens it first.
    ''' </summary>
    Public Const dDefaultBonusRoundScore As Integer = 5000000 'This is the bonus round score to start with and each time you make it you will make this much more.
    Public Const dDefaultDeckCompletionPoints As Integer = 50000 'This is the ammount of points for each deck you complete...plus if you complete the deck you will get the remaining bonus.. $5,000,000 plus 100 points per unused second

    ''' <summary>
    ''' objSplashScreenObject has no initializer and stays Nothing until assigned, unlike GameDeck,
    ''' which is built along with the form.
    ''' </summary>
    Dim objSplashScreenObject As ConstantsAndObjects.SplashScreenObject
    Dim GameDeck As New ConstantsAndObjects.Deck()
    ''' <summary>
    ''' Booleans default to False and Integers to 0, so a new form starts with bMouseIsDown,
    ''' bGamePaused, bReplay and bOpenedSavedGame False, and with intCardsUsed, intRound,
    ''' intTipNumber and intPlayCount at 0.
    ''' </summary>
    Dim bMouseIsDown As Boolean
    Dim intCardsUsed As Integer
    Dim intRound As Integer

    Dim bGamePaused As Boolean
    Dim bReplay As Boolean

    ''' <summary>
    ''' The score fields are Double, so they start at 0 and can grow past Integer range without
    ''' overflow; adding 50,000 to a dScore of 5,000,000, for example, gives exactly 5,050,000.
    ''' </summary>
    Dim dScore As Double
    Dim dScoreforBonus As Double
    Dim dDeckCompletionPoints As Double
    Dim intTimeLimit As Integer
    Dim intTimeRemainingPoints As Integer
    Dim bOpenedSavedGame As Boolean
    ''' <summary>
    ''' The three seed fields are Double and start at 0 in every new form, because nothing here
    ''' initializes them.
    ''' </summary>
    Dim dRnd1Seed As Double
    Dim dRnd2Seed As Double
    Dim dRnd3Seed As Double
    Dim intTipNumber As Integer
    Dim intLowMoveTimerValue As Integer
    Dim intHighMoveTimerValue As Integer
    Dim intPlayCount As Integer
End Class
