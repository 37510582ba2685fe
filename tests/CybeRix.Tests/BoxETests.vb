' Drives the Box E form end to end from the main menu, reaching its private board by reflection
' and feeding mouse events straight to the playing surface. PlayBoxE opens the game through Play
' Trial and runs each scenario inside it. Rig overwrites the colours so that a click has a known
' outcome, Mouse hovers or presses a cell, and Num, Value and Colours turn labels and boxes into
' numbers and strings that can be compared. Dialogs are answered by handlers queued with Expect
' before the click that opens them, and settings written during a run are read back after the form
' has closed.
Imports System.Collections.Generic
Imports System.Reflection

''' <summary>Box E from the menu through Play Trial: each job of the game, then the rules they rest on.</summary>
Public Class BoxETests
    ''' <summary>
    ''' Short names for the BoxColor values that Rig paints with; Blank is also the colour that Rig
    ''' marks as an empty box.
    ''' </summary>
    Private Const Red = BoxColor.RedBox, Green = BoxColor.GreenBox, Blue = BoxColor.BlueBox, Blank = BoxColor.BlankBox

    ''' <summary>
    ''' Reads the form's private objGameBoard field by reflection. Every helper below works on this
    ''' one board object, so a colour that Rig sets is exactly what the next simulated click sees.
    ''' </summary>
    Private Shared Function Board(g As frmBoxE) As clsBoard
        Return CType(GetType(frmBoxE).GetField("objGameBoard", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(g), clsBoard)
    End Function

    ''' <summary>Moves the mouse over a box of the board, or presses it there.</summary>
    Private Shared Sub Mouse(g As frmBoxE, col As Integer, row As Integer, Optional press As Boolean = False)
        ' Cells are BoxSize plus 2 pixels apart, and the point aimed at is a cell's centre. With a
        ' BoxSize of 30, for example, column 2 is hit at x = 2 * 32 + 16 = 80.
        Dim s = CInt(Board(g).BoxSize) + 2
        ' OnMouseDown and OnMouseMove are protected, so they are invoked on PlayingSurface through
        ' reflection. A press always reports the left button with one click.
        GetType(Control).GetMethod(If(press, "OnMouseDown", "OnMouseMove"), BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(g.PlayingSurface, {New MouseEventArgs(MouseButtons.Left, 1, col * s + s \ 2, row * s + s \ 2, 0)})
    End Sub

    ''' <summary>Colours the board: Blank leaves a box empty.</summary>
    Private Shared Sub Rig(g As frmBoxE, colour As Func(Of Integer, Integer, BoxColor))
        Dim b = Board(g)
        ' Both loops run to Columns and Rows inclusive, so those properties hold the last indices:
        ' 13 and 8 on the first round's 14 by 9 board.
        For c = 0 To b.Columns
            For r = 0 To b.Rows
                b.aBoxArray(c, r).Color = colour(c, r)
                ' IsEmpty is set together with Color, so a box painted Blank counts as removed
                ' rather than as a box of some colour.
                b.aBoxArray(c, r).IsEmpty = (colour(c, r) = Blank)
            Next
        Next
    End Sub

    Private Shared Function Boxes(g As frmBoxE) As IEnumerable(Of clsBox)
        ' Cast flattens the two-dimensional array in storage order: column by column, with the row
        ' varying fastest.
        Return Board(g).aBoxArray.Cast(Of clsBox)()
    End Function

    Private Shared Function Colours(g As frmBoxE) As String
        ' Each colour is written as its enum number and the numbers are comma-joined. Two boards
        ' give equal strings only when they match box for box, which shows whether a jumble or a
        ' new round changed the board, or a replay dealt the same one.
        Return String.Join(",", Boxes(g).Select(Function(x) CInt(x.Color)))
    End Function

    Private Shared Function Num(s As String) As Double
        ' Only the digits are kept, so "Score: 12,500" gives 12500. A minus sign or a decimal
        ' point is dropped as well, so this suits only whole, non-negative amounts.
        Return Val(New String(s.Where(Function(ch) Char.IsDigit(ch)).ToArray()))
    End Function

    Private Shared Function Value(n As Integer) As String
        ' A group's value is n squared times 50, shown with thousands separators: three boxes give
        ' "450" and ten give "5,000".
        Return Res.strGroupValue & ": " & Format(n * n * 50, "###,###,###,##0")
    End Function

    ''' <summary>Hovers the boxes until one shows a group's value, and returns that box.</summary>
    Private Shared Function HoverAGroup(g As frmBoxE) As Drawing.Point
        ' The scan starts at the bottom row and moves right to left. It stops at the first box
        ' whose hover shows a non-zero value and leaves that group highlighted for the caller.
        For r = Board(g).Rows To 0 Step -1
            For c = Board(g).Columns To 0 Step -1
                Mouse(g, c, r)
                If Num(g.lblGroupValue.Text) > 0 Then Return New Drawing.Point(c, r)
            Next
        Next
        ' Reached only when no box on the current board belongs to a group.
        Throw New Exception("no group on the board")
    End Function

    ''' <summary>Scores the round's target with one click (one column of another colour stays), then takes the score.</summary>
    Private Shared Function NextRound(g As frmBoxE) As Double
        Dim last = Board(g).Columns
        ' Every column but the last is made red and the last green. Pressing the top-left box then
        ' removes one large red group, and the green column stays, so the board is not cleared.
        Rig(g, Function(c, r) If(c = last, Green, Red))
        Mouse(g, 0, 0, True)
        ' The expected score is read right after the click and adds 100 for each unit left on the
        ' timer bar. With the bar at 15 of 60, for example, the bonus is 4,500.
        Dim dExpected = Num(g.lblScore.Text) + (g.TimerBar.Maximum - g.TimerBar.Value) * 100
        ' The handler is queued before Take Score is pressed, because that click opens the
        ' next-round dialog.
        Expect(Of frmNextRound)(Sub(n) n.cmdOK.PerformClick())
        g.cmdTakeScore.PerformClick()
        Return dExpected
    End Function

    ''' <summary>
    ''' Opens Box E from the menu (on clean settings, then setup) and runs play on it; a failing step
    ''' answers the question that closing a running game asks. Nothing may be logged as an error.
    ''' </summary>
    Private Shared Function PlayBoxE(play As Action(Of frmBoxE), Optional bClean As Boolean = True, Optional setup As Action = Nothing) As frmMain
        ' bClean is passed on to StartMenu. A False keeps the settings from the previous run,
        ' which the background test needs when it reopens the game.
        Dim oMain = StartMenu(bClean)
        ' setup runs after the menu is up but before the game opens, so any settings it writes are
        ' the ones the form's Load reads.
        If setup IsNot Nothing Then setup()
        PlayTrial(Of frmBoxE)(oMain, oMain.cmdBoxE,
            Sub(g)
                Try
                    play(g)
                Catch
                    ExpectMessage(DialogResult.Yes)
                    Throw
                End Try
            End Sub)
        ' This check comes after the form is gone, so errors logged while the form closes are
        ' caught as well.
        NoErrorLogged()
        Return oMain
    End Function

    <Fact>
    Public Sub OpenAndExitSaveWhatTheNextOpenReads()
        Dim oMain = PlayBoxE(
            Sub(g)
                Assert.True(g.lblTip.Visible)
                Assert.Equal("Visit the High Score Web Site to gauge your skill against others", g.lblTip.Text)
                Assert.Equal("Box E - " & Res.strTrialEdition, g.lblGameName.Text)
                ' A clean start holds a single 100-point high score, and the form shows it as its
                ' high score.
                Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
                Assert.True(g.mnuPlaySounds.Checked)
                Assert.Equal(60, g.TimerBar.Maximum)
                g.cmdPlay.PerformClick()
                ' No to the close question leaves the game running and the form open. Only the Yes
                ' that follows lets Exit close the form.
                ExpectMessage(DialogResult.No)
                g.cmdExit.PerformClick()
                Assert.True(g.Visible)
                Assert.True(g.tmrGameTimer.Enabled)
                ExpectMessage(DialogResult.Yes)
                g.cmdExit.PerformClick()
                Assert.False(g.Visible)
            End Sub)
        ' These are the values written on exit: the playcount, the next tip to show, the window
        ' state and the high-score table. The next open reads them.
        Assert.Equal("2", Setting("Stats", "Box E Playcount"))
        Assert.Equal("3", Setting("Box E Tips", "Tip Number"))
        Assert.Equal("Normal", Setting("Box E Options", "Window State"))
        Assert.EndsWith(",100", Setting("Box E High Scores", "High Score 0"))
        ' A 30-second limit is not the default, so the next open must show the custom-options
        ' notice. The next open must also pick up sounds off and a high score of 5,000.
        SaveSetting(g_strAppName, "Box E Options", "Time Limit", "30")
        SaveSetting(g_strAppName, "General", "Play Sounds", "False")
        SaveSetting(g_strAppName, "Box E High Scores", "High Score 0", "Ann,1/1/2020,5000")
        Dim strNotice As String = Nothing
        ' All handlers are queued before cmdBoxE is pressed: Play Trial, then the notice raised
        ' from Load, then the form itself, which is closed once its labels have been checked.
        Expect(Of frmRegistration)(Sub(r) r.cmdPlayTrial.PerformClick())
        Expect(Of frmCustomizedOptions)(Sub(c)
                                            strNotice = c.lbInfo.Text
                                            c.Close()
                                        End Sub)
        Expect(Of frmBoxE)(Sub(g)
                               ' Tip number 3, saved by the first close, selects this tip.
                               Assert.Equal("The Time Bonus is added to the round score before qualifying you for the next round", g.lblTip.Text)
                               Assert.Equal(30, g.TimerBar.Maximum)
                               Assert.False(g.mnuPlaySounds.Checked)
                               Assert.Equal(Res.strHighScore & ": 5,000", g.lblHighScore.Text)
                               g.Close()
                           End Sub)
        oMain.cmdBoxE.PerformClick()
        Finish()
        Assert.Equal(Res.strWarningCustomOptions, strNotice)
        ' Each open of the game raises the stored playcount by one.
        Assert.Equal("3", Setting("Stats", "Box E Playcount"))
        NoErrorLogged()
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PlayEndGameAndPause()
        PlayBoxE(
            Sub(g)
                g.cmdPlay.PerformClick()
                Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                ' The first round deals 14 columns by 9 rows, which is 126 boxes.
                Assert.StartsWith(Res.strGridSize & ": 14 X 9, ", g.lblGridSize.Text)
                Assert.Equal(126, Board(g).BoxesRemaining)
                ' Two seconds of pumped messages let the game timer tick at least once.
                Pump(2000)
                Assert.True(g.TimerBar.Value > 0)
                Dim p = HoverAGroup(g)
                Mouse(g, p.X, p.Y, True)
                Assert.True(Num(g.lblScore.Text) > 0)
                ' End Game: No goes on, Yes returns to the splash
                ExpectMessage(DialogResult.No)
                g.cmdPlay.PerformClick()
                Assert.True(g.tmrGameTimer.Enabled)
                Assert.True(g.PlayingSurface.Visible)
                ExpectMessage(DialogResult.Yes)
                g.cmdPlay.PerformClick()
                ' Yes ends the game: the tip and splash come back, the board is hidden and the
                ' Pause button turns into Replay.
                Assert.True(g.lblTip.Visible)
                Assert.False(g.PlayingSurface.Visible)
                Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                ' the next game starts at 0, and a dialog pauses it again
                g.cmdPlay.PerformClick()
                Assert.Equal(Res.strCurrentScore & ": 0", g.lblScore.Text)
                ' The About box is opened while the game runs. Its handler records whether the
                ' timer was stopped while the box was up, and once the box closes the timer must
                ' be running again.
                Dim bPaused As Boolean
                Expect(Of frmAboutBox)(Sub(a)
                                           bPaused = Not g.tmrGameTimer.Enabled
                                           a.Close()
                                       End Sub)
                g.mnuAbout.PerformClick()
                Assert.True(bPaused)
                Assert.True(g.tmrGameTimer.Enabled)
                ' Pause hides the board and stops the clock; Resume brings both back
                g.cmdPause.PerformClick()
                Assert.False(g.PlayingSurface.Visible)
                ' While the game is paused, the bar must keep the same value through 1.2 seconds
                ' of pumping.
                Dim v = g.TimerBar.Value
                Pump(1200)
                Assert.Equal(v, g.TimerBar.Value)
                Assert.Equal(Res.strResumeCMD, g.cmdPause.Text)
                g.cmdPause.PerformClick()
                Assert.True(g.PlayingSurface.Visible)
                Assert.True(g.tmrGameTimer.Enabled)
                ExpectMessage(DialogResult.Yes)
            End Sub)
    End Sub

    <Fact>
    Public Sub HoverShowsAGroupsValueAndAClickRemovesAndScoresIt()
        PlayBoxE(
            Sub(g)
                g.cmdPlay.PerformClick()
                Dim b = Board(g)
                Dim p = HoverAGroup(g)
                ' The hovered group is the set of highlighted boxes. It must hold at least three
                ' boxes, all of one colour, and the label must show its value.
                Dim group = Boxes(g).Where(Function(x) x.Highlite).ToList()
                Assert.True(group.Count >= 3)
                Assert.Single(group.Select(Function(x) x.Color).Distinct())
                Assert.Equal(Value(group.Count), g.lblGroupValue.Text)
                Mouse(g, p.X, p.Y, True)
                ' A column cleared by the click has an empty bottom box in row 8. Each cleared
                ' column adds 500, so a group of 4 that clears no column scores 4 * 4 * 50 = 800.
                Dim intCleared = Enumerable.Range(0, 14).Count(Function(c) b.aBoxArray(c, 8).IsEmpty)
                Assert.Equal(group.Count ^ 2 * 50 + intCleared * 500, Num(g.lblScore.Text))
                Assert.Equal(126 - group.Count, b.BoxesRemaining)
                ' PercentCleared is 100 minus the share of the 126 boxes still on the board.
                ' Removing 4 leaves 122, which is about 3.175%, compared to three places.
                Assert.Equal(100 - 100 * (126 - group.Count) / 126, b.PercentCleared, 3)
                Assert.EndsWith(Format(b.PercentCleared, "##0.##") & "%", g.lblGridSize.Text)
                ' boxes dropped and columns slid right: no gap under a box, no empty column right of a box
                For c = 0 To 13
                    For r = 0 To 7
                        ' Row 8 is the bottom row, so a filled box above an empty one would be a
                        ' gap that the drop failed to close.
                        Assert.False(Not b.aBoxArray(c, r).IsEmpty And b.aBoxArray(c, r + 1).IsEmpty)
                    Next
                    ' Columns slide to the right, so a filled column with an empty column on its
                    ' right would break that rule.
                    Assert.False(c < 13 AndAlso Not b.aBoxArray(c, 8).IsEmpty AndAlso b.aBoxArray(c + 1, 8).IsEmpty)
                Next
                ' the value shown now is that of the group under the pointer
                Assert.Equal(Value(Boxes(g).Count(Function(x) x.Highlite)), g.lblGroupValue.Text)
                ExpectMessage(DialogResult.Yes)
            End Sub)
    End Sub

    <Fact>
    Public Sub EachClearedColumnPaysInBothShiftStylesAndAClearedBoardEndsTheRoundOnce()
        PlayBoxE(
            Sub(g)
                g.cmdPlay.PerformClick()
                ' drop boxes: the right-most column, then the left-most filled one, nothing sliding
                Rig(g, Function(c, r) If(c = 0, Blue, If(c = 13, Red, Green)))
                Mouse(g, 13, 4, True)
                Assert.Equal(9 * 9 * 50 + 500, Num(g.lblScore.Text))
                ' The blue column now sits in column 1: the columns to its right shifted right
                ' into the gap, so it is the left-most filled column for the next press.
                Assert.Equal(Blue, Board(g).aBoxArray(1, 4).Color)
                Mouse(g, 1, 4, True)
                Assert.Equal(2 * (9 * 9 * 50 + 500), Num(g.lblScore.Text))
                ' the whole board: three boxes left, twelve columns more, then one round end and game over
                Rig(g, Function(c, r) If(r = 8 And c >= 11, Red, Blank))
                ' The name-entry handler is queued before the click that clears the board and ends
                ' the game.
                ExpectHighScore("Tester")
                Mouse(g, 12, 8, True)
                Dim dTimeBonus = (60 - g.TimerBar.Value) * 100
                ' Worked total: 2 * 4,550, plus 450 for the three boxes, plus 12 * 500, plus the
                ' time bonus, plus 50,000 for the cleared board. That is 65,550 plus the bonus,
                ' and it must land in slot 0, with the earlier 100 pushed down to slot 1. The
                ' bonus is worked out against 60, the default limit.
                Assert.Equal(2 * (9 * 9 * 50 + 500) + 3 * 3 * 50 + 12 * 500 + dTimeBonus + 50000, HighScores.Score(0))
                Assert.Equal("Tester", HighScores.PlayerName(0))
                Assert.Equal(100, HighScores.Score(1))
                Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                ' drop boxes and slide rows
                Expect(Of frmBoxEOptions)(Sub(o)
                                              o.radDropBoxesAndSlide.Checked = True
                                              o.cmdOK.PerformClick()
                                          End Sub)
                Expect(Of frmCustomizedOptions)(Sub(c) c.Close())
                g.mnuGameOptions.PerformClick()
                g.cmdPlay.PerformClick()
                ' In drop-and-slide style, removing the full red column must score the same 4,550
                ' and leave column 0 wholly empty afterwards.
                Rig(g, Function(c, r) If(c = 13, Red, If(r Mod 2 = 0, Green, Blue)))
                Mouse(g, 13, 4, True)
                Assert.Equal(9 * 9 * 50 + 500, Num(g.lblScore.Text))
                Assert.True(Enumerable.Range(0, 9).All(Function(r) Board(g).aBoxArray(0, r).IsEmpty))
                ExpectMessage(DialogResult.Yes)
            End Sub)
    End Sub

    <Fact>
    Public Sub JumbleAutoJumbleAndTheNoMoveNotice()
        PlayBoxE(
            Sub(g)
                g.cmdPlay.PerformClick()
                ' On a checkerboard no two neighbouring boxes share a colour, so there is no group
                ' and no legal move.
                Dim checker As Func(Of Integer, Integer, BoxColor) = Function(c, r) If((c + r) Mod 2 = 0, Red, Green)
                Rig(g, checker)
                Dim strChecker = Colours(g)
                ' no move left: the board jumbles itself, with the round's one jumble
                Mouse(g, 5, 5, True)
                Assert.Equal(Res.strAutoJumbleTaken, g.lblInfo.Text)
                Assert.NotEqual(strChecker, Colours(g))
                Assert.False(g.cmdJumble.Enabled)
                ' no move and no jumble left: a notice ends the round, here the game
                Dim noMoveEndsTheRound =
                    Sub()
                        ' The checkerboard is rigged again, the notice and the name entry are
                        ' queued, and the board is pressed. The colours must come back unchanged,
                        ' which shows that no jumble ran.
                        Rig(g, checker)
                        Dim strNotice As String = Nothing
                        Expect(Of frmCustomizedOptions)(Sub(c)
                                                            strNotice = c.lbInfo.Text
                                                            c.Close()
                                                        End Sub)
                        ExpectHighScore("Tester")
                        Mouse(g, 5, 5, True)
                        Assert.Equal(Res.strThereAreNoLegalMovesRemaining, strNotice)
                        Assert.Equal(strChecker, Colours(g))
                        Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                    End Sub
                noMoveEndsTheRound()
                ' Jumble recolours the boxes, once a round
                g.cmdPlay.PerformClick()
                ' A new game makes the jumble available again. A manual jumble changes the colours
                ' but keeps all 126 boxes.
                Dim strBefore = Colours(g)
                g.cmdJumble.PerformClick()
                Assert.NotEqual(strBefore, Colours(g))
                Assert.Equal(126, Board(g).BoxesRemaining)
                Assert.False(g.cmdJumble.Enabled)
                ' Ending the game here re-enables Game Options, which is disabled while a game
                ' runs.
                ExpectMessage(DialogResult.Yes)
                g.cmdPlay.PerformClick()
                ' the auto-jumble option stays the player's through the rounds
                Expect(Of frmBoxEOptions)(Sub(o)
                                              o.chkAutoJumble.Checked = False
                                              o.cmdOK.PerformClick()
                                          End Sub)
                Expect(Of frmCustomizedOptions)(Sub(c) c.Close())
                g.mnuGameOptions.PerformClick()
                g.cmdPlay.PerformClick()
                ' with it off and the jumble left, no move gives the notice and ends the round unjumbled
                noMoveEndsTheRound()
            End Sub)
        ' Unchecking auto jumble is saved under the "Jumble Allowed" key.
        Assert.Equal("False", Setting("Box E Options", "Jumble Allowed"))
    End Sub

    <Fact>
    Public Sub TakeScoreAndTheTargetStartTheNextRoundAndTimeUpEndsTheGame()
        PlayBoxE(
            Sub(g)
                Expect(Of frmBoxEOptions)(Sub(o)
                                              ' The options are ten colours and an add-a-colour
                                              ' value of 1. These are custom values, so the notice
                                              ' follows and is closed.
                                              o.cboColors.Text = "10"
                                              o.cboAddAColor.Text = "1"
                                              o.cmdOK.PerformClick()
                                          End Sub)
                Expect(Of frmCustomizedOptions)(Sub(c) c.Close())
                g.mnuGameOptions.PerformClick()
                g.cmdPlay.PerformClick()
                Assert.Equal(10, Boxes(g).Select(Function(x) x.Color).Distinct().Count())
                Dim dExpected = NextRound(g)
                Assert.Equal(dExpected, Num(g.lblScore.Text))
                ' a column more, and no colour past the ten there are
                Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                ' Round 2 gains a column: 15 by 9 gives 135 boxes.
                Assert.StartsWith(Res.strGridSize & ": 15 X 9, ", g.lblGridSize.Text)
                Assert.Equal(135, Board(g).BoxesRemaining)
                ' Every box must be filled and hold a colour below BlankBox. This check relies on
                ' BlankBox ordering after every real colour.
                Assert.True(Boxes(g).All(Function(x) Not x.IsEmpty And x.Color < Blank))
                ' time up: no bonus, the target is missed, the game is over and the score marked custom
                ExpectHighScore("Tester")
                ' Setting the bar one short of its maximum lets the next tick run the time out.
                ' The loop then pumps for up to 20 seconds, until Pause reads Replay.
                g.TimerBar.Value = g.TimerBar.Maximum - 1
                Dim dEnd = Now.AddSeconds(20)
                Do While g.cmdPause.Text <> Res.strReplayCMD And Now < dEnd
                    Pump(100)
                Loop
                ' The final score is the one from round 1 with its bonus, with nothing added in
                ' round 2. The "*" on the name marks a score made under custom options.
                Assert.Equal(dExpected, HighScores.Score(0))
                Assert.Equal("Tester*", HighScores.PlayerName(0))
                Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                Assert.True(g.lblTip.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReplayAndAnOpenedSavedGameDealTheSameRounds()
        Dim strFile = IO.Path.Combine(IO.Path.GetTempPath(), "boxe-test.box")
        ' Deleting the file first means a leftover from an earlier run cannot pass as a fresh
        ' save.
        IO.File.Delete(strFile)
        PlayBoxE(
            Sub(g)
                g.cmdPlay.PerformClick()
                ' Keeps the colours of three rounds, each after the first reached through
                ' NextRound.
                Dim rounds As New List(Of String) From {Colours(g)}
                NextRound(g)
                rounds.Add(Colours(g))
                NextRound(g)
                rounds.Add(Colours(g))
                ExpectMessage(DialogResult.Yes)
                g.cmdPlay.PerformClick()
                ' The file dialog's answer is set before the menu item that shows the dialog. The
                ' save is made after the game has ended.
                AnswerFileDialog(g.dlgSaveFile, strFile)
                g.mnuSaveFile.PerformClick()
                Assert.True(IO.File.Exists(strFile))
                ' A second save that is cancelled leaves the file as it was.
                Dim strSaved = IO.File.ReadAllText(strFile)
                ' The file is overwritten and the save is then cancelled, which shows that a
                ' cancelled save writes nothing. The saved text is put back afterwards for the
                ' replay below.
                IO.File.WriteAllText(strFile, "kept")
                AnswerFileDialog(g.dlgSaveFile, Nothing)
                g.mnuSaveFile.PerformClick()
                Assert.Equal("kept", IO.File.ReadAllText(strFile))
                IO.File.WriteAllText(strFile, strSaved)
                ' With the game over, Pause reads Replay, and it must deal the same three rounds
                ' again.
                g.cmdPause.PerformClick()
                Assert.Equal(rounds(0), Colours(g))
                NextRound(g)
                Assert.Equal(rounds(1), Colours(g))
                NextRound(g)
                Assert.Equal(rounds(2), Colours(g))
                ExpectMessage(DialogResult.Yes)
                g.cmdPlay.PerformClick()
                ' a new game, then the saved one opened: the next Play deals it
                g.cmdPlay.PerformClick()
                ' A fresh Play, without opening a file, deals a different first round.
                Assert.NotEqual(rounds(0), Colours(g))
                ExpectMessage(DialogResult.Yes)
                g.cmdPlay.PerformClick()
                AnswerFileDialog(g.dlgOpenFile, strFile)
                g.mnuOpenFile.PerformClick()
                ' Opening the file does not start a game by itself. The next Play deals the file's
                ' first round.
                g.cmdPlay.PerformClick()
                Assert.Equal(rounds(0), Colours(g))
                ExpectMessage(DialogResult.Yes)
            End Sub)
    End Sub

    <Fact>
    Public Sub GameOptionsOkCancelDefaultAndResetWarnings()
        Dim notices As New List(Of String)
        ' Each custom-options notice is recorded in order and then closed. The list is compared
        ' after the form has closed.
        Dim seen As Action(Of frmCustomizedOptions) = Sub(c)
                                                          notices.Add(c.lbInfo.Text)
                                                          c.Close()
                                                      End Sub
        PlayBoxE(
            Sub(g)
                Expect(Of frmBoxEOptions)(Sub(o)
                                              ' A 30-second limit and groups of 2 are custom
                                              ' values, so OK shows the notice. Do Not Show is
                                              ' checked in that notice.
                                              o.cboTimeLimit.Text = "30 " & Res.strSeconds
                                              o.cboGroupSize.Text = "2"
                                              o.cmdOK.PerformClick()
                                          End Sub)
                Expect(Of frmCustomizedOptions)(Sub(c)
                                                    c.chkDoNotShow.Checked = True
                                                    seen(c)
                                                End Sub)
                g.mnuGameOptions.PerformClick()
                Assert.Equal(30, g.TimerBar.Maximum)
                ' Cancel discards the 90 seconds typed in, so the limit stays at 30.
                Expect(Of frmBoxEOptions)(Sub(o)
                                              o.cboTimeLimit.Text = "90 " & Res.strSeconds
                                              o.cmdCancel.PerformClick()
                                          End Sub)
                g.mnuGameOptions.PerformClick()
                Assert.Equal(30, g.TimerBar.Maximum)
                ' the next game uses them: a pair is a group
                g.cmdPlay.PerformClick()
                ' Game Options is disabled while a game runs.
                Assert.False(g.mnuGameOptions.Enabled)
                ' Only rows 7 and 8 of column 13 are red, and the rest is a green and blue
                ' checkerboard. The red pair is therefore the only group, and it scores 2 * 2 * 50
                ' = 200.
                Rig(g, Function(c, r) If(c = 13 And r >= 7, Red, If((c + r) Mod 2 = 0, Green, Blue)))
                Mouse(g, 13, 8, True)
                Assert.Equal(2 * 2 * 50, Num(g.lblScore.Text))
                ExpectMessage(DialogResult.Yes)
                g.cmdPlay.PerformClick()
                Expect(Of frmBoxEOptions)(Sub(o)
                                              ' Default brings back the 60-second limit. Its
                                              ' notice appears even though Do Not Show was checked
                                              ' in the custom-options notice.
                                              o.cmdDefault.PerformClick()
                                              o.cmdOK.PerformClick()
                                          End Sub)
                Expect(Of frmCustomizedOptions)(seen)
                g.mnuGameOptions.PerformClick()
                Assert.Equal(60, g.TimerBar.Maximum)
                Expect(Of frmBoxEOptions)(Sub(o)
                                              ' Reset Warnings takes effect even though the dialog
                                              ' is then cancelled, so the default notice is shown
                                              ' once more.
                                              o.cmdResetWarnings.PerformClick()
                                              o.cmdCancel.PerformClick()
                                          End Sub)
                Expect(Of frmCustomizedOptions)(seen)
                g.mnuGameOptions.PerformClick()
            End Sub)
        ' The notices come in this order: the custom one, then the default one twice.
        Assert.Equal({Res.strWarningCustomOptions, Res.strGameOptionsAreNowSetToDefault, Res.strGameOptionsAreNowSetToDefault}, notices)
        ' After Reset Warnings, the custom-scoring warning is stored as switched on.
        Assert.Equal("True", Setting("Box E Warnings", "Custom Scoring On"))
        Assert.Equal("60", Setting("Box E Options", "Time Limit"))
    End Sub

    <Fact>
    Public Sub MenusSoundsHighScoresAndHelp()
        PlayBoxE(
            Sub(g)
                g.mnuPlaySounds.PerformClick()
                ' Toggling sounds changes g_bPlaySounds and the saved setting at once.
                Assert.False(g_bPlaySounds)
                Assert.Equal("False", Setting("General", "Play Sounds"))
                g.mnuPlaySounds.PerformClick()
                Assert.True(g.mnuPlaySounds.Checked)
                Dim shown As New List(Of String)
                Expect(Of frmHighScores)(Sub(h)
                                             shown.Add("scores")
                                             h.Close()
                                         End Sub)
                g.mnuViewHighScores.PerformClick()
                ' The setup stored a 5,000 high score before the form opened.
                Assert.Equal(Res.strHighScore & ": 5,000", g.lblHighScore.Text)
                ExpectMessage(DialogResult.Yes)
                ' Yes clears the table, which leaves the 100-point default.
                g.mnuClearHighScores.PerformClick()
                Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
                ' OK answers the message that appears when no browser can be started. Its text is
                ' added to shown.
                ExpectMessage(DialogResult.OK, shown)
                WithoutBrowser(AddressOf g.mnuVisitTheHighScoreWebSite.PerformClick)
                Expect(Of frmRegistration)(Sub(r)
                                               shown.Add("registration")
                                               r.Close()
                                           End Sub)
                g.mnuRegistration.PerformClick()
                Expect(Of frmRules)(Sub(r)
                                        shown.Add(r.txtRules.Text)
                                        r.Close()
                                    End Sub)
                g.mnuRules.PerformClick()
                Expect(Of frmAboutBox)(Sub(a)
                                           shown.Add("about")
                                           a.Close()
                                       End Sub)
                g.mnuAbout.PerformClick()
                ' The high-score list must come first. The rules text must state the group size of
                ' 3 and the 60-second round.
                Assert.Equal("scores", shown(0))
                Assert.Contains("registration", shown)
                Assert.Contains("about", shown)
                Assert.Contains(shown, Function(s) s.Contains("for a total of 3 boxes") And s.Contains("Each round lasts 60 seconds"))
            End Sub, setup:=Sub() SaveSetting(g_strAppName, "Box E High Scores", "High Score 0", "Ann,1/1/2020,5000"))
        Assert.EndsWith(",100", Setting("Box E High Scores", "High Score 0"))
    End Sub

    <Fact>
    Public Sub BackgroundIsChosenShownAndHiddenAndKept()
        Dim strImage = IO.Path.Combine(IO.Path.GetTempPath(), "boxe-test.png")
        ' The image is a 7 by 5 PNG, so a width of 7 identifies it on the playing surface.
        Using bmp As New Drawing.Bitmap(7, 5)
            bmp.Save(strImage, Drawing.Imaging.ImageFormat.Png)
        End Using
        PlayBoxE(
            Sub(g)
                AnswerFileDialog(g.dlgOpenFile, strImage)
                g.mnuSelectBackgroundImage.PerformClick()
                Assert.Equal(7, g.PlayingSurface.Image.Width)
                g.mnuShowBackgroundImage.PerformClick()
                Assert.Null(g.PlayingSurface.Image)
                ' Hiding the background is saved at once as False.
                Assert.Equal("False", Setting("Box E Options", "Show Background"))
                g.mnuShowBackgroundImage.PerformClick()
                Assert.Equal(7, g.PlayingSurface.Image.Width)
                g.mnuPlayfullscreen.PerformClick()
                Assert.True(g.mnuPlayfullscreen.Checked)
                g.mnuPlayfullscreen.PerformClick()
                Assert.False(g.mnuPlayfullscreen.Checked)
            End Sub)
        ' The last toggle left the background shown, so True is saved. Reopening without clean
        ' settings must then load the same image.
        Assert.Equal("True", Setting("Box E Options", "Show Background"))
        PlayBoxE(Sub(g) Assert.Equal(7, g.PlayingSurface.Image.Width), False)
    End Sub
End Class
