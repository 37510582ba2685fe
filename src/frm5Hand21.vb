Option Explicit On
Option Strict On

Imports System.Media
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm5Hand21
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tmrMoveScore5 As System.Windows.Forms.Timer
    Friend WithEvents cmdPass As Button
    Friend WithEvents UpCard2 As PictureBox
    Friend WithEvents picDecorative1 As PictureBox
    ''' <summary>
    ''' Windows Forms timers do not tick until Enabled is set to True or Start is called.
    ''' </summary>
    Friend WithEvents tmrStartBlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents tmrEndBlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents picSplashScreen3 As PictureBox
    Friend WithEvents picSplashScreen5 As PictureBox
    Friend WithEvents picSplashScreen4 As PictureBox
    Friend WithEvents picSplashScreen2 As PictureBox
    Friend WithEvents picSplashScreen1 As PictureBox
    Friend WithEvents tmrLogoTimer As System.Windows.Forms.Timer
    Friend WithEvents lblTip As Label
    Friend WithEvents lblGameTip As Label
    Friend WithEvents statusCardTotald As ToolStripStatusLabel
    Friend WithEvents UpCard3 As PictureBox
    Friend WithEvents UpCard4 As PictureBox
    Friend WithEvents UpCard5 As PictureBox
    Friend WithEvents Upcard6 As PictureBox
    Friend WithEvents lblCardTotal As Label
    Friend WithEvents lbl97 As Label
    Friend WithEvents lbl98 As Label
    Friend WithEvents lbl99 As Label
    Friend WithEvents lbl100 As Label
    Friend WithEvents lbl101 As Label
    Friend WithEvents lbl102 As Label
    Friend WithEvents lbl103 As Label
    Friend WithEvents lbl104 As Label
    Friend WithEvents lbl105 As Label
    Friend WithEvents lbl96 As Label
    Friend WithEvents lblCardValue As Label
    Friend WithEvents lblTimeBonus As Label
    ''' <summary>
    ''' Both dialogs return DialogResult.OK only when the user confirms a file. On Cancel, FileName
    ''' keeps its earlier value, so reading it without checking the result can pick up a stale name.
    ''' </summary>
    Friend WithEvents dlgOpenFile As OpenFileDialog
    Friend WithEvents dlgSaveFile As SaveFileDialog
    Friend WithEvents statusTimerInfo As ToolStripStatusLabel
    Friend WithEvents Deck0 As PictureBox

    'class level variables
    Dim GameDeck As New ConstantsAndObjects.Deck()
    ''' <summary>
    ''' Class-level Dim fields are Private and start at their type defaults: 0 for the numbers,
    ''' False for the Booleans, and an empty objSplashScreenObject.
    ''' </summary>
    Dim dScore As Double
    Dim intCardPoints As Integer
    ''' <summary>
    ''' dScore and dScoreforBonus are Double while the counters are Integer. Under Option Strict On,
    ''' storing a Double in an Integer needs an explicit conversion such as CInt, which rounds
    ''' halves to even, so CInt(2.5) gives 2 and CInt(3.5) gives 4.
    ''' </summary>
    Dim dScoreforBonus As Double
    Dim intRound As Integer
    Dim intTimeLimit As Integer
    Dim intTimeBonus As Integer
    Dim intTimeBonusLow As Integer
    Dim intTimeBonusHigh As Integer
    Dim intCurrentCardValue As Integer
    Dim intPlayCount As Integer
    Dim intPassedCardCount As Integer
    Dim intCardPassLimit As Integer
    ''' <summary>
    ''' Integer fields hold at most 2,147,483,647. With VB's default overflow checking, arithmetic
    ''' past that throws OverflowException instead of wrapping.
    ''' </summary>
    Dim intTotalColumn1 As Integer
    Dim intTotalColumn2 As Integer
    Dim intTotalColumn3 As Integer
    Dim intTotalColumn4 As Integer
    Dim intTotalColumn5 As Integer
    Dim intIncrementValue As Integer
    Dim intAceCount1 As Integer
    Dim intAceCount2 As Integer
    Dim intAceCount3 As Integer
    Dim intAceCount4 As Integer
    Dim intAceCount5 As Integer
    Dim bBusted As Boolean
    Dim bReplay As Boolean
    Dim bGamePaused As Boolean
    Dim bOpenedSavedGame As Boolean
    Dim bPopulated1 As Boolean
    Dim bPopulated2 As Boolean
    Dim bPopulated3 As Boolean
    Dim bPopulated4 As Boolean
    Dim bPopulated5 As Boolean
    Dim bMouseIsDown As Boolean
    Dim intTipNumber As Integer
    Dim objSplashScreenObject As ConstantsAndObjects.SplashScreenObject

    Dim dRnd1Seed As Double
    Dim dRnd2Seed As Double
    Dim dRnd3Seed As Double
    Dim dRnd4Seed As Double

    ''' <summary>
    ''' Public Const values are fixed at compile time and copied into the code that reads them.
    ''' Another assembly using them keeps the old number until it is rebuilt. Elsewhere they are
    ''' reached as frm5Hand21.intDefaultTimeLimit and so on.
    ''' </summary>
    Public Const intDefaultCardPassLimit As Integer = 1
    Public Const intDefaultTimeLimit As Integer = 60
    ''' <summary>
    ''' lDefaultBonusRoundScore is declared As Integer, and 200000 is well inside that range.
    ''' Comparing it with the Double dScoreforBonus widens it to Double, a conversion Option Strict
    ''' allows implicitly.
    ''' </summary>
    Public Const lDefaultBonusRoundScore As Integer = 200000
    Public Const intDefaultTimeBonusLow As Integer = 100
    Public Const intDefaultTimeBonusHigh As Integer = 300


End Class
