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
    ''' Every field here is given no initial value, so the Integers start at zero and bMouseIsDown
    ''' at False until code assigns them. The game's other fields (round, seeds, score, point
    ''' values and flags) are declared in the other parts of this class.
    ''' </summary>
    Private intCardsUsed, intCurrentUpCard, intTipNumber, intRunCounter, intPairCounter,
        intCurrentUpCardCount As Integer, bMouseIsDown As Boolean
    ''' <summary>
    ''' GameDeck is created with the form, and UpCardStack has a slot for every card of the deck.
    ''' </summary>
    Private GameDeck As New ConstantsAndObjects.Deck, objSplashScreenObject As ConstantsAndObjects.SplashScreenObject,
            UpCardStack(52) As ConstantsAndObjects.Card
End Class
