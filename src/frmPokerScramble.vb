#Region "Option Statements"

Option Explicit On
Option Strict On

#End Region

#Region "Imports Statements"

Imports System.ComponentModel
Imports System.IO
Imports System.Math
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Office.Interop.Outlook
Imports CybeRix.ConstantsAndObjects.GameAction

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPokerScramble
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents lblGameTip As System.Windows.Forms.Label
    ''' <summary>
    ''' Deck0 is declared separately from Deck1 to Deck52, so code that walks the Deck boxes by
    ''' number must choose whether to begin at 0 or 1.
    ''' </summary>
    Friend WithEvents Deck0 As System.Windows.Forms.PictureBox

#Region "Public Constants"

    '    THE DEFAULT SETTINGS OF THE GAME
    Public Const intDefaultAllowedOverwrites As Integer = 3
    ''' <summary>
    ''' A Public Const is compiled into every place that reads it, so a change here reaches other
    ''' code only after that code is recompiled; the default of 3 skips matches the default of 3
    ''' overwrites above.
    ''' </summary>
    Public Const intDefaultCardSkipsAllowed As Integer = 3
    ''' <summary>
    ''' The default of 70 is a compile-time constant; the per-game limit is held separately in
    ''' intTimeLimit, so changing this value does not alter a limit already in that field.
    ''' </summary>
    Public Const intDefaultTimeLimit As Integer = 70
    ''' <summary>
    ''' The value 200000 fits easily within Integer's maximum of 2,147,483,647, and assigning it to
    ''' the Double dScoreforBonus is an implicit widening that Option Strict On allows, with every
    ''' Integer converting to Double exactly.
    ''' </summary>
    Public Const dDefaultBonusRoundScore As Integer = 200000
#End Region

#Region "Private Variables"

    ''' <summary>
    ''' The 25 field cards, indexes 0 to 24, in the order PopulateBoardArray stores them.
    ''' </summary>
    Dim aPlayCard(24) As String

    ''' <summary>
    ''' Boolean fields start as False, so a freshly created form counts as not opened from a saved
    ''' game, not paused and not a replay until code sets these flags.
    ''' </summary>
    Dim bOpenedSavedGame As Boolean
    Dim bGamePaused As Boolean
    '  Red Button Mouse Move
    Dim bMouseIsDown As Boolean
    Dim bReplay As Boolean
    ''' <summary>
    ''' dScore is a Double while intRoundScore is an Integer, so adding a round total to it widens
    ''' implicitly; going back from Double to Integer needs an explicit conversion such as CInt,
    ''' which rounds (2.5 becomes 2, 3.5 becomes 4) and throws OverflowException beyond Integer
    ''' range.
    ''' </summary>
    Dim dScore As Double                        '     THE ACTUAL SCORE OF THE GAME
    ''' <summary>
    ''' GameDeck is created with the form.
    ''' </summary>
    Dim GameDeck As New ConstantsAndObjects.Deck             '     OBJECT THAT HOLDS THE DECK OF CARDS
    Dim intCardsPassed As Integer                   '     TOTAL NUMBER OF UV CARDS THAT HAVE BEEN USED TO TEST FOR SCORE/SKIP
    ''' <summary>
    ''' Skips are tracked in two fields, intCardsSkipped and intCardSkipsAllowed, both starting at
    ''' 0, so a comparison between them means nothing until the allowance has been set.
    ''' </summary>
    Dim intCardsSkipped As Integer                  '     NUMBER OF CARDS SKIPPED
    Dim intCardsUsed As Integer                     '     NUMBER OF CARDS USED BY USER TO CONSTRUCT FIELD
    ''' <summary>
    ''' intCurrentUpCard and intCurrentUpCardCount are distinct fields with nearly the same name;
    ''' changing one never updates the other.
    ''' </summary>
    Dim intCurrentUpCard As Integer                     '     HOLDS THE CURRENT UPCARDS COUNT
    Dim intOverwrites As Integer                        '     HOLDS THE NUMBER OF OVERWRITES LEFT
    ''' <summary>
    ''' intRound begins at 0, so the first round number depends on whether code increments it before
    ''' or after showing it.
    ''' </summary>
    Dim intRound As Integer                     '     NUMBER OF TIMES THE WHOLE DECK HAS BEEN CHECKED FOR SKIPS AND SCORES
    Dim intRoundScore As Integer                        '     HOLDS THE ROUND SCORE TOTAL UNTIL THE ROUND IS OVER
    Dim intCurrentUpCardCount As Integer        '     HOLDS THE INITIAL NUMBER OF CARDS THAT THE DECK IS TO BE INITIALIZED WITH
    ''' <summary>
    ''' objSplashScreenObject is Nothing until it is created, just like GameDeck.
    ''' </summary>
    Dim objSplashScreenObject As ConstantsAndObjects.SplashScreenObject    '     OBJECT THAT HELPS DISPLAY THE SPLASH SCREEN
    ''' <summary>
    ''' A Visual Basic array is sized by its upper bound, so UpCardStack(9) gives ten elements
    ''' indexed 0 through 9, one for each card of the largest pass allowance.
    ''' </summary>
    Dim UpCardStack(9) As ConstantsAndObjects.Card              '     HOLDS THE UPCARDS STACK THAT KEEPS TRACK OF  THE LAST 10 VIEWED CARDS
#End Region

End Class
