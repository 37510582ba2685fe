' These tests drive the Go 4 Elevens form from the main menu: each test starts the menu and opens
' the game through Play Trial, and Open runs the test's steps on the live form. Small helpers
' click cards, find field cards by number, deal from a fixed Rnd seed, end a running game and
' format the score label. Tests share state through saved settings (SaveSetting and Setting) and
' globals such as g_intDeckType and g_bPlaySounds, so one open reads what an earlier one wrote.
' Every expected dialog or form is queued with Expect, ExpectMessage, Notice or ExpectHighScore
' before the click that raises it.
Imports System.Collections.Generic
Imports System.Reflection

''' <summary>Go 4 Elevens from the menu through Play Trial: each job of the game, then the rules they rest on.</summary>
Public Class GoForElevensTests
    ''' <summary>
    ''' Opens the game through Play Trial, answering the custom-options notice when seen is given; play
    ''' runs from the game's own message loop (not inside a step), checks no error was logged.
    ''' </summary>
    Private Shared Function Open(oMain As frmMain, play As Action(Of frmGoForElevens), Optional seen As List(Of String) = Nothing) As frmGoForElevens
        ' A failure inside play is kept here and rethrown after the form has closed, so it fails
        ' the test instead of escaping into the form's message loop.
        Dim oError As Exception = Nothing
        Dim oGame As frmGoForElevens = Nothing
        ' The registration form appears before the game, so its handler is queued ahead of the
        ' menu click on the line that starts the chain.
        Expect(Of frmRegistration)(Sub(r) r.cmdPlayTrial.PerformClick())
        ' The custom-options notice is answered only when the caller passes a list, which then
        ' collects the notice text.
        If seen IsNot Nothing Then Notice(seen)
        ' Queuing play with BeginInvoke lets the form finish showing and loading its settings
        ' before play reads or clicks its controls.
        Expect(Of frmGoForElevens)(Sub(g) g.BeginInvoke(New MethodInvoker(
            Sub()
                ' The form is captured so the caller can still inspect it after it has closed, as
                ' the exit test does with its timers.
                oGame = g
                Try
                    play(g)
                Catch ex As Exception
                    oError = ex
                    ' If a step failed during a game, closing the form asks about the game in
                    ' progress; the Yes answer is queued here so that Close can go through.
                    If g_bPlayingAGame Then ExpectMessage(DialogResult.Yes)
                Finally
                    ' Play may already have closed the form itself, as the exit test does, so
                    ' Close runs only while the form is still visible.
                    If g.Visible Then g.Close()
                End Try
            End Sub)))
        ' This click starts the sequence: the registration form, then the optional notice, then
        ' the game form that runs play.
        oMain.cmdGo4Elevens.PerformClick()
        Finish()
        ' The step's exception becomes the inner exception, so the original assert message and
        ' stack trace stay visible.
        If oError IsNot Nothing Then Throw New Exception("A step failed", oError)
        ' This runs only after play succeeds, so an error that the game swallowed and logged still
        ' fails the test.
        NoErrorLogged()
        Return oGame
    End Function

    ''' <summary>A click on a card, as the mouse gives it: Click, then MouseUp.</summary>
    Private Shared Sub Click(p As PictureBox)
        ' PictureBox has no PerformClick, so the protected OnClick and OnMouseUp are called
        ' through reflection, in the order a real mouse gives them. Each call gets a left-button,
        ' single-click MouseEventArgs at point (5,5).
        For Each s In {"OnClick", "OnMouseUp"}
            GetType(Control).GetMethod(s, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(p, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Next
    End Sub

    Private Shared Function Field(g As frmGoForElevens, i As Integer) As PictureBox
        ' The card is looked up by its control name, so i must run from 1 to 22 to match the
        ' FieldCard controls.
        Return CType(g.Controls("FieldCard" & i), PictureBox)
    End Function

    ''' <summary>Deals from a known Rnd state, so the cards read below are the same on every run.</summary>
    Private Shared Function Deal(g As frmGoForElevens, Optional seed As Integer = 2) As String
        ' Calling Rnd with a negative number reseeds VB's generator, so the same seed always gives
        ' the same deal. The default seed 2 gives the layout described on the exposed-cards test.
        Rnd(-seed)
        g.cmdPlay.PerformClick()
        ' Returns 23 comma-joined tags, the 22 field cards in slot order followed by the up card,
        ' so two deals can be compared as plain strings.
        Return String.Join(",", Enumerable.Range(1, 22).Select(Function(i) Field(g, i).Tag)) & "," & g.UpCard1.Tag
    End Function

    Private Shared Sub EndGame(g As frmGoForElevens)
        ' During a game, cmdPlay reads End Game and asks whether to stop; the Yes answer has to be
        ' queued before the click.
        ExpectMessage(DialogResult.Yes)
        g.cmdPlay.PerformClick()
    End Sub

    Private Shared Function Score(n As Integer) As String
        ' The format "#,###,###" gives no digits for zero, so 0 is written out by hand. For
        ' example, 1500 gives the current-score caption followed by ": 1,500".
        Return If(n = 0, Res.strCurrentScore & ": 0", Res.strCurrentScore & ": " & Format(n, "#,###,###"))
    End Function

    <Fact>
    Public Sub OpenReadsTheSavedSettingsAndShowsSplashTipAndCustomNotice()
        ' The first open reads the default settings: a high score of 100, the golden rod deck,
        ' sounds on, a 90-second limit and an 808 by 604 window.
        Dim oMain = StartMenu()
        Open(oMain, Sub(g)
                        Assert.Equal("Go 4 Elevens - " & Res.strTrialEdition, g.lblGameName.Text)
                        Assert.True(g.picSplashScreen1.Visible)
                        Assert.Equal("There are no face cards in a Go 4 Elevens Deck", g.lblTip.Text)
                        Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
                        Assert.True(g.mnuPlaySounds.Checked)
                        Assert.True(g.mnuGoldenRod.Checked)
                        Assert.Equal(New Drawing.Size(808, 604), g.Size)
                        Assert.Equal(90, g.TimerBar.Maximum)
                    End Sub)
        ' These values are saved between the two opens, so the second open has to read them again
        ' on load. A 60-second time limit differs from the default and so brings up the
        ' custom-options notice.
        SaveSetting(g_strAppName, "Go 4 Elevens Options", "Time Limit", "60")
        SaveSetting(g_strAppName, "General", "Play Sounds", "False")
        SaveSetting(g_strAppName, "Go 4 Elevens High Scores", "High Score 0", "Ann,1/1/2020,5000")
        SaveSetting(g_strAppName, "Go 4 Elevens Tips", "Tip Number", "5")
        SaveSetting(g_strAppName, "Window Size", "Go 4 Elevens Width", "900")
        ' Deck type 3 is the fish deck, which matches the Deck Style value of "3" that the menu
        ' test writes.
        g_intDeckType = 3
        Dim seen As New List(Of String)
        Open(oMain, Sub(g)
                        Assert.Equal("Choose 'Save' from the 'Game' menu to save the current game", g.lblTip.Text)
                        Assert.Equal(Res.strHighScore & ": 5,000", g.lblHighScore.Text)
                        Assert.False(g.mnuPlaySounds.Checked)
                        Assert.True(g.mnuFish.Checked)
                        Assert.False(g.mnuGoldenRod.Checked)
                        Assert.Equal(900, g.Width)
                        Assert.Equal(60, g.TimerBar.Maximum)
                    End Sub, seen)
        ' The notice appears exactly once, and only for the changed options.
        Assert.Equal({Res.strWarningCustomOptions}, seen)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PlayDealsAndEndGameAsksYesNo()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Open(oMain, Sub(g)
                        Deal(g)
                        Assert.False(g.picSplashScreen1.Visible)
                        Assert.All(Enumerable.Range(1, 22), Sub(i) Assert.True(Field(g, i).Visible AndAlso CStr(Field(g, i).Tag) <> ""))
                        Assert.NotEqual("", CStr(g.UpCard1.Tag))
                        Assert.True(g.Deck28.Visible)
                        ' 52 cards minus the 22 on the field and the one up card leaves 29 in the
                        ' deck.
                        Assert.Equal(Res.strCards & ": 29", g.lblRemaining.Text)
                        Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                        Assert.True(g.TimerBar.Visible)
                        ' Answering No to the game-in-progress question leaves the deal, the Pause
                        ' caption and Take Score as they were.
                        ExpectMessage(DialogResult.No, seen)
                        g.cmdPlay.PerformClick()
                        Assert.True(g.FieldCard1.Visible)
                        Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                        Assert.True(g.cmdTakeScore.Enabled)
                        ' Answering Yes clears the field and puts the splash screen and the Play
                        ' and Replay captions back.
                        ExpectMessage(DialogResult.Yes, seen)
                        g.cmdPlay.PerformClick()
                        Assert.False(g.FieldCard1.Visible)
                        Assert.True(g.picSplashScreen1.Visible)
                        Assert.Equal(Res.strPlayCMD, g.cmdPlay.Text)
                        Assert.Equal(Res.strReplayCMD, g.cmdTakeScore.Text)
                    End Sub)
        ' Both End Game clicks asked the same in-progress question, one for each answer.
        Assert.Equal({Res.strYouCurrentlyHaveGameInProgress, Res.strYouCurrentlyHaveGameInProgress}, seen)
        oMain.Close()
    End Sub

    ''' <summary>The deal of seed 2: up card 9, exposed FieldCard8 = 8, 21 = 3, 22 = 1; below 21 lie 17 = 2 and 18 = 10.</summary>
    <Fact>
    Public Sub ExposedCardsMakingElevenAreClearedAndPaidByTierAndTheFirstStartsTheClock()
        Dim oMain = StartMenu()
        Open(oMain, Sub(g)
                        Deal(g)
                        ' Val reads the leading number of a tag, so "5 H" gives 5.
                        Dim up = Val(g.UpCard1.Tag), f8 = Val(g.FieldCard8.Tag), f21 = Val(g.FieldCard21.Tag), f17 = Val(g.FieldCard17.Tag)
                        ' This guards the seed-2 layout the test relies on: 9 + 8 = 17 is over
                        ' eleven, while 8 + 3 and 9 + 2 each make eleven.
                        Assert.True(up + f8 > 11 AndAlso f8 + f21 = 11 AndAlso up + f17 = 11)
                        ' Over 11: the selection starts again from the last card, and no eleven is made.
                        Click(g.UpCard1)
                        ' The total goes over eleven, so the up card is dropped and only
                        ' FieldCard8 stays selected, with a total of 8.
                        Click(g.FieldCard8)
                        Assert.Equal(BorderStyle.None, g.UpCard1.BorderStyle)
                        Assert.Equal(BorderStyle.FixedSingle, g.FieldCard8.BorderStyle)
                        Assert.Equal(Res.strCardTotal & vbCrLf & f8, g.lblCardTotal.Text)
                        Assert.Equal(Res.strElevens & ": 0", g.lblElevens.Text)
                        ' A covered card can't be picked.
                        Click(g.FieldCard17)
                        Assert.Equal(BorderStyle.None, g.FieldCard17.BorderStyle)
                        ' The game clock does not start until the first eleven is made.
                        Assert.False(g.tmrGameTimer.Enabled)
                        Click(g.FieldCard21)
                        Assert.False(g.FieldCard8.Visible Or g.FieldCard21.Visible)
                        ' The two cleared slots pay by tier: 400 for slot 8 and 100 for slot 21,
                        ' 500 in all.
                        Assert.Equal(Score(400 + 100), g.lblScore.Text)
                        Assert.Equal(Res.strElevens & ": 1", g.lblElevens.Text)
                        Assert.True(g.tmrGameTimer.Enabled)
                        ' 17 is uncovered now; the up card pays as the first empty slot, FieldCard8.
                        Click(g.UpCard1)
                        Click(g.FieldCard17)
                        Assert.False(g.FieldCard17.Visible)
                        Assert.Equal(Score(500 + 200 + 400), g.lblScore.Text)
                        Assert.Equal(Res.strElevens & ": 2", g.lblElevens.Text)
                        ' After the up card is used, a new card replaces it and its border is
                        ' reset.
                        Assert.NotEqual("", CStr(g.UpCard1.Tag))
                        Assert.Equal(BorderStyle.None, g.UpCard1.BorderStyle)
                        ' Pumping messages for 1.2 seconds lets the timer tick at least once; the
                        ' time label shows 90 minus the bar value.
                        Pump(1200)
                        Assert.True(g.TimerBar.Value >= 1)
                        Assert.Equal(Res.strTime & ": " & (90 - g.TimerBar.Value), g.lblTimeRemaining.Text)
                        ' Three draws fill slots 8, 17 and 21: on a full field the up card pays nothing of its own.
                        For i = 1 To 3
                            Click(g.Deck28)
                        Next
                        ' Reads the score back from the label by skipping the caption, the ": "
                        ' and one more character for Mid's 1-based start, then removing the
                        ' commas. For example, the caption followed by ": 1,100" gives 1100.
                        Dim before = CInt(Val(Replace(Mid(g.lblScore.Text, Len(Res.strCurrentScore) + 3), ",", "")))
                        ' Setting the tags directly forces 5 + 6 = 11 on slot 21 while the field
                        ' is full, so the score rises by slot 21's 100 only.
                        g.UpCard1.Tag = "5 H"
                        g.FieldCard21.Tag = "6 C"
                        Click(g.UpCard1)
                        Click(g.FieldCard21)
                        Assert.Equal(Score(before + 100), g.lblScore.Text)
                        EndGame(g)
                    End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub DrawFillsTheFirstEmptySlotOrThePileAndTakeScorePaysTheBonuses()
        Dim oMain = StartMenu()
        Dim messages As New List(Of String)
        Open(oMain, Sub(g)
                        Deal(g)
                        ' Full field: the up card goes onto the pile.
                        Dim t0 = g.UpCard1.Tag
                        Click(g.Deck28)
                        Assert.True(g.Upcard2.Visible)
                        Assert.Equal(Res.strCards & ": 28", g.lblRemaining.Text)
                        Click(g.FieldCard8)
                        Click(g.FieldCard21)
                        ' The first eleven pays 400 for slot 8 and 100 for slot 21, which makes
                        ' 500.
                        Assert.Equal(Score(500), g.lblScore.Text)
                        ' Slot 8 is the first empty one: the up card fills it for 400 points.
                        Dim t1 = g.UpCard1.Tag
                        ' With slot 8 empty, the draw moves the up card into it and takes off 400:
                        ' 500 - 400 = 100, and the slot's score label shows -400.
                        Click(g.Deck28)
                        Assert.True(g.FieldCard8.Visible)
                        Assert.Equal(t1, g.FieldCard8.Tag)
                        Assert.Equal(Score(100), g.lblScore.Text)
                        Assert.Equal("-400", g.lblCardScore7.Text)
                        ' The up card pays as slot 21 (100) now; clearing it brings back the pile's card.
                        Assert.Equal(11, Val(g.UpCard1.Tag) + Val(g.FieldCard18.Tag))
                        Click(g.UpCard1)
                        Click(g.FieldCard18)
                        ' Slot 18 pays 200, and the up card pays 100 as slot 21, now the first
                        ' empty slot: 100 + 200 + 100 = 400.
                        Assert.Equal(Score(100 + 200 + 100), g.lblScore.Text)
                        ' Clearing the up card brings back the card from the pile and hides the
                        ' pile.
                        Assert.Equal(t0, g.UpCard1.Tag)
                        Assert.False(g.Upcard2.Visible)
                        ' Take Score: elevens x 1000 and the seconds left x 100.
                        Dim nExpected = 400 + 2 * 1000 + (90 - g.TimerBar.Value) * 100
                        ' The next-round form is queued before Take Score; its message is recorded
                        ' and OK is clicked.
                        Expect(Of frmNextRound)(Sub(n)
                                                    messages.Add(n.Message)
                                                    n.cmdOK.PerformClick()
                                                End Sub)
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                        ' Round 2 deals again, so the deck count is back to 29 and the elevens
                        ' count is back to 0.
                        Assert.Equal(Res.strCards & ": 29", g.lblRemaining.Text)
                        Assert.Equal(Res.strElevens & ": 0", g.lblElevens.Text)
                        ' Clearing the field ends the round: 600 for slot 1, the completion bonus, 1000
                        ' for each of the 28 cards left (the up card took one), one eleven, 90 seconds x 100.
                        For i = 2 To 22
                            Field(g, i).Visible = False
                        Next
                        g.FieldCard1.Tag = "5 H"
                        g.UpCard1.Tag = "6 C"
                        Click(g.FieldCard1)
                        ' Clearing the field ends the game with a new high score, so a name entry
                        ' is queued before the click that makes the eleven.
                        ExpectHighScore("Ann")
                        Click(g.UpCard1)
                        ' The 28 comes from the 29 cards of the new round less the one now on the
                        ' up card; 9000 is the full 90 seconds at 100 each. The Replay caption on
                        ' the next line shows the game is over.
                        Assert.Equal(Score(nExpected + 600 + 10000 + 28 * 1000 + 1000 + 9000), g.lblScore.Text)
                        Assert.Equal(Res.strReplayCMD, g.cmdTakeScore.Text)
                    End Sub)
        Assert.Equal({Res.strPrepareforRound2}, messages)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub RoundsEndInTheNextRoundThenTheBonusRoundThenGameOverWithNameAndTable()
        Dim oMain = StartMenu()
        ' These custom options give 120 seconds, 500 points per second left and a bonus-round
        ' threshold of 50,000.
        SaveSetting(g_strAppName, "Go 4 Elevens Options", "Time Limit", "120")
        SaveSetting(g_strAppName, "Go 4 Elevens Options", "Seconds Score", "500")
        SaveSetting(g_strAppName, "Go 4 Elevens Options", "Score For Bonus", "50000")
        Dim messages As New List(Of String)
        Dim NextRound = Sub() Expect(Of frmNextRound)(Sub(n)
                                                          messages.Add(n.Message)
                                                          n.cmdOK.PerformClick()
                                                      End Sub)
        Open(oMain, Sub(g)
                        Deal(g)
                        Click(g.FieldCard8)
                        Click(g.FieldCard21)
                        ' Time runs out: the round ends with no time bonus.
                        g.TimerBar.Value = g.TimerBar.Maximum - 1
                        NextRound()
                        Dim dEnd = Now.AddSeconds(15)
                        ' Pumps messages for up to 15 seconds until the timeout has moved the game
                        ' on to round 2.
                        Do While g.lblRound.Text <> Res.strRound & ": 2" AndAlso Now < dEnd
                            Pump(50)
                        Loop
                        ' 500 for the eleven plus 1000 for one eleven, and nothing for time, since
                        ' the time ran out.
                        Assert.Equal(Score(500 + 1000), g.lblScore.Text)
                        ' 120 seconds x 500 reaches the bonus threshold of 50,000 after round 2.
                        NextRound()
                        ' Taking the score at once in round 2 adds 120 × 500 = 60000, giving
                        ' 61500, which passes the 50,000 threshold and starts the bonus round.
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(Res.strRoundBonus, g.lblRound.Text)
                        Assert.Equal(Score(61500), g.lblScore.Text)
                        ' The bonus round ends the game with a high score, so the name entry is
                        ' queued first.
                        ExpectHighScore("Bo")
                        ' The bonus round pays another 120 × 500: 61500 + 60000 = 121500.
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(Score(121500), g.lblScore.Text)
                        Assert.Equal(Res.strReplayCMD, g.cmdTakeScore.Text)
                        Assert.False(g.cmdPause.Enabled)
                        Assert.True(g.picSplashScreen1.Visible)
                        Assert.Equal(Res.strHighScore & ": 121,500", g.lblHighScore.Text)
                        ' Custom options mark the entry with "*".
                        Assert.Equal("Bo*", HighScores.PlayerName(0))
                        Assert.Equal(121500, HighScores.Score(0))
                    End Sub, New List(Of String))
        Assert.Equal({Res.strPrepareforRound2, Res.strPrepareforBonusRound}, messages)
        ' The stored entry starts with the marked name followed by a comma.
        Assert.StartsWith("Bo*,", Setting("Go 4 Elevens High Scores", "High Score 0"))
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PauseHidesTheCardsAndIgnoresClicksAndReplayDealsTheSameGame()
        Dim oMain = StartMenu()
        Open(oMain, Sub(g)
                        ' The dealt layout is kept so the Replay deal can be compared with it.
                        Dim strDeal = Deal(g)
                        ' Before the first eleven the clock stays stopped through a pause.
                        g.cmdPause.PerformClick()
                        g.cmdPause.PerformClick()
                        Assert.False(g.tmrGameTimer.Enabled)
                        Click(g.FieldCard8)
                        Click(g.FieldCard21)
                        ' The eleven just made started the clock, and the pause stops it again.
                        g.cmdPause.PerformClick()
                        Assert.False(g.tmrGameTimer.Enabled)
                        Assert.Equal(Res.strResumeCMD, g.cmdPause.Text)
                        Assert.Equal(Res.strGamePaused, g.lblCardTotal.Text)
                        ' While paused, the field cards show the deck's back image.
                        Assert.Same(g.Deck1.Image, g.FieldCard22.Image)
                        Assert.False(g.cmdTakeScore.Enabled)
                        ' Clicks are ignored while paused: FieldCard22 is not selected and the
                        ' draw does not lower the count of 29.
                        Click(g.FieldCard22)
                        Click(g.Deck28)
                        Assert.Equal(BorderStyle.None, g.FieldCard22.BorderStyle)
                        Assert.Equal(Res.strCards & ": 29", g.lblRemaining.Text)
                        ' The menu item resumes the game as the button does, and the clock runs
                        ' again because an eleven has been made.
                        g.mnuPause.PerformClick()
                        Assert.True(g.tmrGameTimer.Enabled)
                        Assert.NotSame(g.Deck1.Image, g.FieldCard22.Image)
                        Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                        EndGame(g)
                        Assert.Equal(Res.strReplayCMD, g.cmdTakeScore.Text)
                        ' Reseeding with a different number shows that Replay deals the previous
                        ' game again rather than a new random one.
                        Rnd(-5)
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(strDeal, String.Join(",", Enumerable.Range(1, 22).Select(Function(i) Field(g, i).Tag)) & "," & g.UpCard1.Tag)
                        Assert.Equal(Res.strTakeScoreCMD, g.cmdTakeScore.Text)
                        EndGame(g)
                    End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub SavedGameOpensAndTheNextPlayDealsThatGame()
        Dim oMain = StartMenu()
        ' The file goes under the app's Saved Games folder, with forward slashes.
        Dim strFile = g_strAppPath.Replace("\"c, "/"c) & "Saved Games/g4e-test.g4e"
        ' A file left by an earlier run is removed, so the check on its contents reads only this
        ' save.
        If IO.File.Exists(strFile) Then IO.File.Delete(strFile)
        Open(oMain, Sub(g)
                        Dim strDeal = Deal(g)
                        ' Saving is disabled while a game runs, so the game is ended first.
                        Assert.False(g.mnuSaveFile.Enabled)
                        EndGame(g)
                        AnswerFileDialog(g.dlgSaveFile, strFile)
                        g.mnuSaveFile.PerformClick()
                        ' The saved file holds exactly three numeric comma-separated values.
                        Assert.Equal(3, IO.File.ReadAllText(strFile).Trim().Split(","c).Count(Function(s) IsNumeric(s)))
                        ' Seed 5 gives a different deal, so the later match proves the opened file
                        ' is what the next Play deals.
                        Assert.NotEqual(strDeal, Deal(g, 5))
                        EndGame(g)
                        AnswerFileDialog(g.dlgOpenFile, strFile)
                        g.mnuOpenFile.PerformClick()
                        Assert.Equal(strDeal, Deal(g, 5))
                        EndGame(g)
                    End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub GameOptionsApplyOnOkKeepOnCancelAndResetToDefaultAndWarnings()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Open(oMain, Sub(g)
                        Deal(g)
                        ' Options are locked during a game, so the game is ended before opening
                        ' them.
                        Assert.False(g.mnuGameOptions.Enabled)
                        EndGame(g)
                        Expect(Of frmGoForElevensOptions)(Sub(o)
                                                              ' The default choice shows "(Default)" after its
                                                              ' value.
                                                              Assert.Equal("90 " & Res.strSeconds & " (" & Res.strDefault & ")", o.cboTimeLimitScore.Text)
                                                              o.cboTimeLimitScore.Text = "60 " & Res.strSeconds
                                                              o.cboElevensScore.Text = "2000"
                                                              o.cmdOK.PerformClick()
                                                          End Sub)
                        ' The second argument answers the custom-options notice so that it stops
                        ' appearing; the saved "Custom Scoring On" becomes "False".
                        Notice(seen, True)
                        g.mnuGameOptions.PerformClick()
                        Assert.Equal(60, g.TimerBar.Maximum)
                        Assert.Equal("False", Setting("Go 4 Elevens Warnings", "Custom Scoring On"))
                        Deal(g)
                        Assert.Equal(Res.strTime & ": 60", g.lblTimeRemaining.Text)
                        Click(g.FieldCard8)
                        Click(g.FieldCard21)
                        ' One eleven pays 500, plus 2000 per eleven and 100 for each second left
                        ' out of 60.
                        Dim nExpected = 500 + 2000 + (60 - g.TimerBar.Value) * 100
                        Expect(Of frmNextRound)(Sub(n) n.cmdOK.PerformClick())
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        EndGame(g)
                        ' Cancel keeps the values; the notice was turned off.
                        Expect(Of frmGoForElevensOptions)(Sub(o)
                                                              o.cboTimeLimitScore.Text = "30 " & Res.strSeconds
                                                              o.cmdCancel.PerformClick()
                                                          End Sub)
                        g.mnuGameOptions.PerformClick()
                        Assert.Equal(60, g.TimerBar.Maximum)
                        Expect(Of frmGoForElevensOptions)(Sub(o)
                                                              ' Resetting warnings turns the notice back on, so
                                                              ' the next OK shows the defaults message.
                                                              o.cmdResetWarnings.PerformClick()
                                                              o.cmdDefault.PerformClick()
                                                              Assert.Equal("1000 (" & Res.strDefault & ")", o.cboElevensScore.Text)
                                                              o.cmdOK.PerformClick()
                                                          End Sub)
                        Notice(seen)
                        g.mnuGameOptions.PerformClick()
                        Assert.Equal(90, g.TimerBar.Maximum)
                        Assert.Equal("True", Setting("Go 4 Elevens Warnings", "Custom Scoring On"))
                    End Sub)
        Assert.Equal({Res.strWarningCustomOptions, Res.strGameOptionsAreNowSetToDefault}, seen)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub MenusSetDeckStyleAndSoundsShowAndClearHighScoresAndOpenHelp()
        Dim oMain = StartMenu()
        ' A saved 5,000 entry is there for View and Clear High Scores to show and then remove.
        SaveSetting(g_strAppName, "Go 4 Elevens High Scores", "High Score 0", "Ann,1/1/2020,5000")
        Dim seen As New List(Of String)
        Dim strRules As String = Nothing
        Open(oMain, Sub(g)
                        Dim oBack = g.Deck1.Image
                        ' Choosing the fish deck changes the card back and saves Deck Style "3".
                        g.mnuFish.PerformClick()
                        Assert.True(g.mnuFish.Checked)
                        Assert.False(g.mnuGoldenRod.Checked)
                        Assert.NotSame(oBack, g.Deck1.Image)
                        Assert.Equal("3", Setting("General", "Deck Style"))
                        ' Sounds are turned off and then on again, and each change updates both
                        ' the global and the saved setting.
                        g.mnuPlaySounds.PerformClick()
                        Assert.False(g.mnuPlaySounds.Checked Or g_bPlaySounds)
                        Assert.Equal("False", Setting("General", "Play Sounds"))
                        g.mnuPlaySounds.PerformClick()
                        Assert.True(g_bPlaySounds)
                        Expect(Of frmHighScores)(Sub(h)
                                                     seen.Add(h.CurrentGameName)
                                                     h.Close()
                                                 End Sub)
                        g.mnuViewHighScores.PerformClick()
                        Assert.Equal(Res.strHighScore & ": 5,000", g.lblHighScore.Text)
                        ' Clearing asks first; after Yes, the shown high score falls back to 100.
                        ExpectMessage(DialogResult.Yes, seen)
                        g.mnuClearHighScores.PerformClick()
                        Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
                        ExpectMessage(DialogResult.OK, seen)
                        ' With no browser available, the game reports that it cannot find one, and
                        ' the queued OK answers that message.
                        WithoutBrowser(AddressOf g.mnuVisitTheHighScoreWebSite.PerformClick)
                        Expect(Of frmRegistration)(Sub(r) r.Close())
                        g.mnuRegistration.PerformClick()
                        Expect(Of frmRules)(Sub(r)
                                                strRules = r.GameRules
                                                r.Close()
                                            End Sub)
                        g.mnuRules.PerformClick()
                        Expect(Of frmAboutBox)(Sub(a)
                                                   seen.Add(a.GameName)
                                                   a.Close()
                                               End Sub)
                        g.mnuAbout.PerformClick()
                    End Sub)
        Assert.Equal({"Go 4 Elevens", Res.strThisWillClearAllHighScores, "Unable To find Default web browser", "Go 4 Elevens"}, seen)
        ' The rules text reflects the 90-second rounds and the 80,000 bonus threshold.
        Assert.Contains("each lasting 90 seconds", strRules)
        Assert.Contains("more than 80,000 points", strRules)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub ExitAsksWhileAGameRunsAndSavesWhatTheNextOpenReads()
        Dim oMain = StartMenu()
        ' The form is returned so that its timers can be checked after it closes.
        Dim oGame = Open(oMain, Sub(g)
                                    Deal(g)
                                    ' Answering No to exit keeps the form open with the game still
                                    ' on the field.
                                    ExpectMessage(DialogResult.No)
                                    g.cmdExit.PerformClick()
                                    Assert.True(g.Visible)
                                    Assert.True(g.FieldCard1.Visible)
                                    ' This Yes answers the in-progress question that Close raises.
                                    ExpectMessage(DialogResult.Yes)
                                    g.Close()
                                End Sub)
        ' The closed game's timers are disposed with it.
        Assert.False(oGame.tmrLogoTimer.Enabled)
        ' The play count goes up by one for each open, from 2 here to 3 after the second open.
        Assert.Equal("2", Setting("Stats", "Go 4 Elevens Playcount"))
        ' The saved tip number decides the tip that the next open shows.
        Assert.Equal("3", Setting("Go 4 Elevens Tips", "Tip Number"))
        Assert.Equal("808", Setting("Window Size", "Go 4 Elevens Width"))
        Assert.Equal("604", Setting("Window Size", "Go 4 Elevens Height"))
        Assert.Equal("90", Setting("Go 4 Elevens Options", "Time Limit"))
        Assert.Equal("80000", Setting("Go 4 Elevens Options", "Score For Bonus"))
        Dim strTop = Setting("Go 4 Elevens High Scores", "High Score 0")
        ' The default top entry is worth 100 points.
        Assert.True(strTop.StartsWith("ZalbeVan,") And strTop.EndsWith(",100"), strTop)
        Open(oMain, Sub(g) Assert.Equal("You typically need to clear the upper deck to achieve the bonus round", g.lblTip.Text))
        Assert.Equal("3", Setting("Stats", "Go 4 Elevens Playcount"))
        oMain.Close()
    End Sub

    <Fact>
    Public Sub TheDeckHoldsRanksOneToTenAndExtraAcesAndEveryCardIsSeen()
        Dim oMain = StartMenu()
        Open(oMain, Sub(g)
                        ' Seed 7 gives the deal whose 23 cards start the list.
                        Dim cards = Deal(g, 7).Split(","c).ToList()
                        ' Draws continue until the deck is empty, and each new up card is added to
                        ' the list.
                        Do While g.lblRemaining.Text <> Res.strCards & ": 0"
                            Click(g.Deck28)
                            cards.Add(g.UpCard1.Tag)
                        Loop
                        Dim strLast = g.UpCard1.Tag
                        ' Drawing from an empty deck leaves the up card unchanged.
                        Click(g.Deck28)
                        Assert.Equal(strLast, g.UpCard1.Tag)
                        ' 23 dealt cards plus 29 drawn make 52.
                        Assert.Equal(52, cards.Count)
                        Dim ranks = cards.GroupBy(Function(c) CInt(Val(c))).ToDictionary(Function(x) x.Key, Function(x) x.Count())
                        ' Sixteen aces plus four each of ranks 2 to 10 (36 cards) make 52, across
                        ' ten ranks.
                        Assert.Equal(16, ranks(1))
                        Assert.All(Enumerable.Range(2, 9), Sub(r) Assert.Equal(4, ranks(r)))
                        Assert.Equal(10, ranks.Count)
                        EndGame(g)
                    End Sub)
        oMain.Close()
    End Sub
End Class
