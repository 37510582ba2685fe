Option Strict On
Option Explicit On
Option Infer Off
Imports System.Media
Imports System.Threading
Imports System.Reflection.Assembly
Imports DrawingColor = System.Drawing.Color
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPickAPair
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' lblTip and lblGameTip are separate labels; intTipNumber below is the only other tip-related
    ''' member declared in this class.
    ''' </summary>
    Friend WithEvents lblTip As Label
    Friend WithEvents lblGameTip As Label
    ''' <summary>
    ''' picBackGroundImage is declared beside mnuShowBackgroundImage, and
    ''' bDefaultShowBackgroundImage gives True as the default for showing the background.
    ''' </summary>
    Friend WithEvents picBackGroundImage As PictureBox
    Friend WithEvents mnuShowBackgroundImage As ToolStripMenuItem
    ''' <summary>
    ''' Deck0 completes the deck picture boxes begun at Deck1.
    ''' </summary>
    Friend WithEvents Deck0 As PictureBox

    'Default Variable Values for the settings option (maybe)
    Public Const bDefaultShowBackgroundImage As Boolean=True, intDefaultCardRemainingPoints As Integer = 500,
        intDefaultPairPoints As Integer = 3000, intDefaultRunPoints As Integer = 500, intDefaultTimeLimit As Integer = 60,
        intDefaultTimeRemainingPoints As Integer = 100 , dDefaultBonusRoundScore As integer = 80000, _
        dDefaultFieldCompletionBonus as integer=10000
    ''' <summary>
    ''' Every field here is given no initial value, so the Integers and Doubles start at zero and
    ''' the Booleans at False until code assigns them; nothing in these declarations copies the
    ''' Public Const defaults into intPairPoints, intRunPoints, intTimeLimit or the other point
    ''' fields. Under Option Strict On the Integer defaults can be assigned to the Double fields,
    ''' such as dFieldCompletionBonus from dDefaultFieldCompletionBonus, because that conversion
    ''' widens, but a Double such as dScore needs an explicit conversion before it can be stored in
    ''' an Integer.
    ''' </summary>
    Private intCardsUsed, intRound, intTimeLimit, intCurrentUpCard, intTipNumber, intRunCounter, intPairCounter,
        intPlayCount, intCurrentUpCardCount, intCardRemainingPoints, intTimeRemainingPoints, intPairPoints,
        intRunPoints As Integer, dRnd1Seed,
        dRnd2Seed, dRnd3Seed, dScore, dScoreforBonus As Double, bOpenedSavedGame, bMouseIsDown, bGamePaused, bReplay,
        bShowBackgroundImage As Boolean, dFieldCompletionBonus as Double
    ''' <summary>
    ''' GameDeck and objSplashScreenObject are Nothing until assigned, and UpCardStack is declared
    ''' without bounds, so it stays Nothing until it is given an array with ReDim or by assignment;
    ''' indexing it before then throws NullReferenceException.
    ''' </summary>
    Private GameDeck As ConstantsAndObjects.Deck, objSplashScreenObject As ConstantsAndObjects.SplashScreenObject,
            UpCardStack() As ConstantsAndObjects.Card
End Class
