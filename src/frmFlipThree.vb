Option Explicit On
Option Infer Off
Option Strict On

Imports System.Runtime.CompilerServices
Imports System.Media
Imports System.Threading
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFlipThree
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Constants"

    ''' <summary>
    ''' Public constants are copied as literal values into any assembly that references them when it
    ''' is compiled, so changing one of these defaults only reaches such assemblies once they are
    ''' rebuilt. Most defaults here have a field of the same name, minus the word Default, among the
    ''' variables below.
    ''' </summary>
    Public Const intDefaultCardDeductionPoints As Integer = 250
    Public Const intDefaultRunPoints As Integer = 300
    ''' <summary>
    ''' If the time limit and the time-remaining bonus count in the same units, a game finished
    ''' instantly would earn at most 120 × 200 = 24,000 bonus points.
    ''' </summary>
    Public Const intDefaultTimeLimit As Integer = 120
    ''' <summary>
    ''' For example, finishing with 15 seconds left at the default rate gives 15 × 200 = 3,000
    ''' points.
    ''' </summary>
    Public Const intDefaultTimeRemainingPoints As Integer = 200 'bonus points awarded for each second remaining on time clock after completing a game
    Public Const intDefaultFlushPoints As Integer = 5000
    Public Const intDefaultTriplePoints As Integer = 6000
    ''' <summary>
    ''' This constant and the one below are typed Integer, so storing them in Double fields such as
    ''' dDeckCompletionPoints is an implicit widening conversion, which Option Strict allows without
    ''' a cast.
    ''' </summary>
    Public Const dDefaultBonusRoundScore As Integer = 100000
    Public Const dDefaultDeckCompletionPoints As Integer = 15000

#End Region

#Region "Variables"

    ''' <summary>
    ''' In a Visual Basic declaration like this, the As clause applies to every name listed before
    ''' it, so all four fields are Boolean and start as False. The declarations below follow the
    ''' same rule.
    ''' </summary>
    Private bOpenedSavedGame, bGamePaused, bMouseIsDown, bReplay As Boolean
    ''' <summary>
    ''' These Double fields start at 0.0. A Double holds whole numbers exactly up to 2^53, far
    ''' beyond the Integer limit of 2,147,483,647, so adding whole-number point values to dScore
    ''' stays exact well past that limit.
    ''' </summary>
    Private dDeckCompletionPoints, dRnd1Seed, dRnd2Seed, dRnd3Seed, dScore, dScoreforBonus As Double
    ''' <summary>
    ''' GameDeck is created with the form, so Load can build its cards at once.
    ''' </summary>
    Private GameDeck As New Deck
    ''' <summary>
    ''' All of these Integer fields start at 0. An Integer overflows past 2,147,483,647, which under
    ''' default project settings throws an OverflowException rather than wrapping.
    ''' </summary>
    Private intCardDeductionPoints, intCardsUsed, intFlush, intFlushPoints, intRunPoints, intPlayCount, intRound As Integer
    Private intRuns, intTimeLimit, intTimeRemainingPoints, intTipNumber, intTriplePoints, intTriples As Integer
    ''' <summary>
    ''' objSplashScreenObject is Nothing until it is assigned.
    ''' </summary>
    Private objSplashScreenObject As SplashScreenObject

#End Region

End Class
