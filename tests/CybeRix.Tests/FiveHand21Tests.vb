' Drives the 5 Hand 21 game form through its Play Trial entry from the main menu, with one game
' job per test: dealing, placing and passing cards, round ends, scoring, pause and replay, saved
' games, options, menus and exit. Most tests go through Play, which opens the menu, runs an
' optional setup step, hands the open game form to the test body, and then closes the menu. The
' game's dialogs are answered by handlers registered with Expect or ExpectMessage ahead of the
' click that shows them, and NextRound and EndGame wrap the two most common ones. AddCard applies
' the card-point rules so each placement can be checked against the column total the form shows,
' while SetColumns and PumpUntil feed totals to the form's score timer and wait for its result.
Imports System.Reflection

''' <summary>5 Hand 21 from the menu through Play Trial: each job of the game, then the rules they rest on.</summary>
Public Class FiveHand21Tests
    ''' <summary>
    ''' Runs act on the game form that Play Trial opens. The optional before step runs after the
    ''' menu is up but ahead of the game's opening, so any setting it saves is what the form reads
    ''' on open.
    ''' </summary>
    Private Shared Sub Play(act As Action(Of frm5Hand21), Optional before As Action = Nothing)
        Dim oMain = StartMenu()
        If before IsNot Nothing Then before()
        PlayTrial(Of frm5Hand21)(oMain, oMain.cmd5Hand21, Sub(g)
                                                              Try
                                                                  act(g)
                                                              Catch
                                                                  ' Closing asks first while a game runs.
                                                                  If g_bPlayingAGame Then ExpectMessage(DialogResult.Yes)
                                                                  ' Rethrowing keeps the original failure as the test
                                                                  ' result, now that the close prompt has an answer
                                                                  ' queued.
                                                                  Throw
                                                              End Try
                                                          End Sub)
        ' The menu is closed only after PlayTrial returns, so each test ends with its windows
        ' shut.
        oMain.Close()
    End Sub

    ' Raises a protected event method (OnClick, OnDragDrop, ...) as a mouse action on the control would.
    Private Shared Sub Raise(c As Control, strMethod As String, e As EventArgs)
        ' GetMethod finds a non-public instance method by name, so strMethod must match the
        ' control's method exactly, such as "OnDragDrop"; e is passed as its one argument.
        c.GetType().GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Private Shared Sub PumpUntil(done As Func(Of Boolean))
        ' The 15-second deadline keeps a condition that never turns true from hanging the test.
        Dim dEnd = Now.AddSeconds(15)
        Do Until done() OrElse Now > dEnd
            Pump(50)
        Loop
        ' Checking done once more after the loop makes a timeout fail the test instead of letting
        ' it go on with the form in the wrong state.
        Assert.True(done())
    End Sub

    ''' <summary>
    ''' Queues a handler for the next-round dialog that records its message in seen, so the call
    ''' must come before the action that ends the round.
    ''' </summary>
    Private Shared Sub NextRound(seen As List(Of String), Optional g As frm5Hand21 = Nothing)
        Expect(Of frmNextRound)(Sub(r)
                                    seen.Add(r.Message)
                                    ' When g is given, a second entry joins the last line of the
                                    ' time-bonus label and the score label with a space, so a
                                    ' caller can read the bonus as its first word.
                                    If g IsNot Nothing Then seen.Add(g.lblTimeBonus.Text.Split(ChrW(10)).Last() & " " & g.lblScore.Text)
                                    r.Close()
                                End Sub)
    End Sub

    Private Shared Sub EndGame(g As frm5Hand21)
        ' Queues Yes for the confirmation, then clicks Play, whose caption reads End Game while a
        ' game runs.
        ExpectMessage(DialogResult.Yes)
        g.cmdPlay.PerformClick()
        Assert.False(g_bPlayingAGame)
    End Sub

    ' The five column totals as the board shows them; the score timer sums and grades them.
    Private Shared Sub SetColumns(g As frm5Hand21, ParamArray totals() As Integer)
        ' totals must hold five values; with fewer, totals(i) throws.
        Dim labels = {g.lblTotal1, g.lblTotal2, g.lblTotal3, g.lblTotal4, g.lblTotal5}
        For i = 0 To 4
            labels(i).Text = totals(i).ToString
        Next
        ' Enabling the score timer makes the form read these labels on its next tick.
        g.tmrMoveScore5.Enabled = True
    End Sub

    ' A card's points: its face value, 10 for a picture card, an Ace 11 while the column stays at
    ' 21 or less; an Ace counted 11 drops to 1 when a later card would take the column past 21.
    Private Shared Function AddCard(tag As Object, ByRef total As Integer, ByRef soft As Integer) As Integer
        ' Val reads the card's tag as a number, and Math.Min caps it so any tag above 10 counts 10
        ' points.
        Dim v = Math.Min(CInt(Val(tag)), 10)
        ' An Ace becomes 11 only if that keeps the column under 22, and soft counts the Aces still
        ' held at 11. With the column at 11, 11 + 11 = 22, so the Ace stays at 1.
        If v = 1 AndAlso total + 11 < 22 Then v = 11 : soft += 1
        ' Example: an Ace on 0 gives 11 with soft 1, and a 10-point card gives 21. A 5 would then
        ' make 26, so soft drops to 0 and the total to 11 before the 5 is added, giving 16.
        If total + v > 21 AndAlso soft > 0 Then soft -= 1 : total -= 10
        total += v
        ' total is ByRef, so repeated calls on one array slot follow one column.
        Return total
    End Function

    Private Shared Function CardNumber(g As frm5Hand21) As Integer
        ' GameDeck is a private field read by reflection. GetValue returns Object, so
        ' CurrentCard.CardNumber is resolved by late binding at run time.
        Return GetType(frm5Hand21).GetField("GameDeck", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(g).CurrentCard.CardNumber
    End Function

    <Fact>
    Public Sub OpenReadsTheSavedHighScoresAndDefaultsAndShowsTheSplashAndATip()
        ' game keeps a reference to the form so its timer can be checked after Play has closed it.
        Dim game As frm5Hand21 = Nothing
        Play(Sub(g)
                 game = g
                 Assert.Equal("5 Hand 21 - " & Res.strTrialEdition, g.lblGameName.Text)
                 ' The setup step saved a score of 5000 before the game opened, so this checks
                 ' that the form read it and formatted it with a thousands separator.
                 Assert.Equal(Res.strHighScore & ": 5,000", g.lblHighScore.Text)
                 Assert.Equal(808, g.Width)
                 Assert.Equal(60, g.TimerBar.Maximum)
                 Assert.Equal("5 Hand 21 uses a standard 52 card deck", g.lblTip.Text)
                 Assert.True(g.picSplashScreen1.Visible AndAlso g.tmrLogoTimer.Enabled)
                 Assert.True(g.mnuGoldenRod.Checked AndAlso g.mnuPlaySounds.Checked AndAlso g.cmdPlay.Enabled)
             End Sub, Sub() SaveSetting(g_strAppName, "5 Hand 21 High Scores", "High Score 0", "Ann,1/2/2020,5000"))
        ' Closed and disposed, the game's timers stop.
        Assert.False(game.tmrLogoTimer.Enabled)
    End Sub

    <Fact>
    Public Sub PlayDealsRunsTheClockAndEndGameAsksYesNo()
        Play(Sub(g)
                 Dim seen As New List(Of String)
                 g.cmdPlay.PerformClick()
                 Assert.True(g_bPlayingAGame)
                 Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                 Assert.False(g.picSplashScreen1.Visible)
                 Assert.False(g.mnuGameOptions.Enabled)
                 Assert.NotEqual("", g.UpCard1.Tag)
                 Assert.Equal(Res.strRound & ": 1", g.lblRound.Text)
                 ' The pause gives the game timer time to move the bar above zero.
                 Pump(1500)
                 Assert.True(g.TimerBar.Value > 0)
                 ' Answering No keeps the game going, and seen records the prompt text for the
                 ' check that follows.
                 ExpectMessage(DialogResult.No, seen)
                 g.cmdPlay.PerformClick()
                 Assert.Equal(Res.strYouCurrentlyHaveGameInProgress, seen(0))
                 Assert.True(g_bPlayingAGame AndAlso g.tmrGameTimer.Enabled)
                 EndGame(g)
                 Assert.Equal(Res.strPlayCMD, g.cmdPlay.Text)
                 Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                 Assert.True(g.picSplashScreen1.Visible AndAlso g.mnuGameOptions.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub PlaceACardByHitClickOrDropAndABustEndsTheRound()
        Play(Sub(g)
                 Dim hits = {g.cmdHit1, g.cmdHit2, g.cmdHit3, g.cmdHit4, g.cmdHit5}
                 Dim totals = {g.lblTotal1, g.lblTotal2, g.lblTotal3, g.lblTotal4, g.lblTotal5}
                 Dim stacks = {g.Stack1a, g.Stack2a, g.Stack3a, g.Stack4a, g.Stack5a}
                 ' t, soft and n hold each column's expected total, its Aces counted at 11 and its
                 ' card count. They are updated through AddCard before each placement is compared.
                 Dim t(4), soft(4), n(4) As Integer
                 Dim seen As New List(Of String)
                 g.cmdPlay.PerformClick()
                 ' The Hit button, a click on the column and a drop on it each put the up card there.
                 Dim tag = g.UpCard1.Tag
                 g.cmdHit1.PerformClick()
                 Assert.Equal(CStr(AddCard(tag, t(0), soft(0))), g.lblTotal1.Text)
                 Assert.Equal(tag, g.Stack1a.Tag)
                 tag = g.UpCard1.Tag
                 Raise(g.Stack2a, "OnClick", EventArgs.Empty)
                 Assert.Equal(CStr(AddCard(tag, t(1), soft(1))), g.lblTotal2.Text)
                 tag = g.UpCard1.Tag
                 ' The drag allows Move but starts with Effect None, so the check after
                 ' OnDragEnter shows that the column itself set Move.
                 Dim drag As New DragEventArgs(Nothing, 0, 0, 0, DragDropEffects.Move, DragDropEffects.None)
                 Raise(g.Stack3a, "OnDragEnter", drag)
                 Assert.Equal(DragDropEffects.Move, drag.Effect)
                 Raise(g.Stack3a, "OnDragDrop", drag)
                 Assert.Equal(CStr(AddCard(tag, t(2), soft(2))), g.lblTotal3.Text)
                 ' Hovering over a column's card slot shows the hand cursor.
                 Raise(g.Stack5e, "OnMouseEnter", EventArgs.Empty)
                 Assert.Equal(Cursors.Hand, g.Stack5e.Cursor)
                 ' The three cards placed above went one each to columns 1, 2 and 3.
                 n(0) = 1 : n(1) = 1 : n(2) = 1
                 ' Fill the columns in turn, five cards at most each, until a card busts one.
                 Dim col = 0
                 Do
                     ' A column holding five cards is checked once and col moves on, so the card
                     ' placed in this pass goes to the next column.
                     If n(col) = 5 Then
                         ' A full column is locked: a click on it places nothing.
                         Assert.False(hits(col).Enabled)
                         Assert.Equal(Res.strLocked, hits(col).Text)
                         tag = g.UpCard1.Tag
                         Raise(stacks(col), "OnClick", EventArgs.Empty)
                         Assert.Equal(CStr(t(col)), totals(col).Text)
                         Assert.Equal(tag, g.UpCard1.Tag)
                         col += 1
                     End If
                     tag = g.UpCard1.Tag
                     ' The expected total is worked out before the click, so a bust is known in
                     ' time to queue the round-end dialog.
                     Dim nt = AddCard(tag, t(col), soft(col))
                     n(col) += 1
                     If nt > 21 Then NextRound(seen)
                     hits(col).PerformClick()
                     ' After a bust the round has ended, so the total is not compared.
                     If nt > 21 Then Exit Do
                     Assert.Equal(CStr(nt), totals(col).Text)
                 Loop
                 Assert.Equal(Res.strPrepareforRound2, seen(0))
                 Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                 Assert.Equal(Res.strScore & ": 0", g.lblScore.Text)
                 Assert.Equal("0", g.lblTotal1.Text)
                 ' The next round starts at its deck's first card.
                 Assert.Equal(1, CardNumber(g))
                 EndGame(g)
             End Sub)
    End Sub

    <Fact>
    Public Sub PassMovesTheUpCardUpToTheLimitAndGiveUpEndsTheRound()
        Play(Sub(g)
                 Dim seen As New List(Of String)
                 g.cmdPlay.PerformClick()
                 Dim tag = g.UpCard1.Tag
                 Dim img = g.UpCard1.Image
                 ' Pass moves the up card to the second slot, where it shows the same image
                 ' object, and deals a new up card.
                 g.cmdPass.PerformClick()
                 Assert.Same(img, g.UpCard2.Image)
                 Assert.True(g.UpCard2.Visible)
                 Assert.NotEqual(tag, g.UpCard1.Tag)
                 ' With the default limit of one pass a round, as the rules text in the menus test
                 ' reads, Pass turns off after a single use.
                 Assert.False(g.cmdPass.Enabled)
                 ' Pausing and resuming must not turn Pass back on.
                 g.cmdPause.PerformClick()
                 g.cmdPause.PerformClick()
                 Assert.False(g.cmdPass.Enabled)
                 ' With cards still unplaced, the score button offers Give Up.
                 Assert.Equal(Res.strGiveUpCMD, g.cmdTakeScore.Text)
                 NextRound(seen)
                 g.cmdTakeScore.PerformClick()
                 Assert.Equal(Res.strPrepareforRound2, seen(0))
                 Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                 ' A new round restores the pass and hides the passed card.
                 Assert.True(g.cmdPass.Enabled AndAlso Not g.UpCard2.Visible)
                 EndGame(g)
             End Sub)
    End Sub

    <Fact>
    Public Sub RoundsEndByScoreOrTimeThenBonusRoundAndGameOverWithTheHighScoreTable()
        Play(Sub(g)
                 Dim seen As New List(Of String)
                 Dim strName As String = Nothing
                 g.cmdPlay.PerformClick()
                 ' Five columns of 21 make 105, which takes the score at once: 1000 times the bonus.
                 NextRound(seen, g)
                 SetColumns(g, 21, 21, 21, 21, 21)
                 PumpUntil(Function() g.lblRound.Text = Res.strRound & ": 2")
                 ' The bonus is the first word of the entry that NextRound recorded with g, and
                 ' the score must be 1000 times it. For example, a bonus of 297 gives 297,000.
                 Dim bonus = CInt(Split(seen(1))(0))
                 Assert.Equal(Res.strCurrentScore & ": " & Format(1000 * bonus, "###,###,###"), seen(1).Substring(seen(1).IndexOf(" ") + 1))
                 ' Time running out ends round 2, at the lowest time bonus.
                 NextRound(seen, g)
                 ' Setting the bar one step short of its maximum lets the next game-timer tick run
                 ' out the time.
                 g.TimerBar.Value = g.TimerBar.Maximum - 1
                 PumpUntil(Function() g.lblRound.Text = Res.strRound & ": 3")
                 Assert.Equal(Res.strPrepareforRound3, seen(2))
                 ' 100 is the bonus at a full bar, the lowest it goes.
                 Assert.StartsWith("100 ", seen(3))
                 ' Round 3 given up: the score passes 200,000, so the bonus round follows.
                 NextRound(seen)
                 g.cmdTakeScore.PerformClick()
                 Assert.Equal(Res.strPrepareforBonusRound, seen(4))
                 Assert.Equal(Res.strRoundBonus, g.lblRound.Text)
                 ' The bonus round given up ends the game: name, high-score table, Replay.
                 Expect(Of frmUserName)(Sub(u)
                                            u.txtUserName.Text = "Tester"
                                            u.cmdOK.PerformClick()
                                        End Sub)
                 Expect(Of frmHighScores)(Sub(h)
                                              strName = h.HighScoreList.Items(0).SubItems(1).Text
                                              h.Close()
                                          End Sub)
                 g.cmdTakeScore.PerformClick()
                 Assert.Equal("Tester", strName)
                 ' The high score equals the round 1 score, so rounds 2, 3 and the bonus round,
                 ' whose columns start at 0 and receive no cards here, added nothing.
                 Assert.Equal(Res.strHighScore & ": " & Format(1000 * bonus, "#,###,###"), g.lblHighScore.Text)
                 Assert.False(g_bPlayingAGame)
                 Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                 Assert.Equal(Res.strPlayCMD, g.cmdPlay.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub PauseHidesTheCardsAndIgnoresClicksAndReplayDealsTheSameGame()
        Play(Sub(g)
                 g.cmdPlay.PerformClick()
                 ' first and second are the game's first two up cards, kept to check Replay later.
                 Dim first = g.UpCard1.Tag
                 g.cmdHit1.PerformClick()
                 Dim second = g.UpCard1.Tag
                 Dim face = g.Stack1a.Image
                 g.cmdPause.PerformClick()
                 Assert.Equal(Res.strResumeCMD, g.cmdPause.Text)
                 ' Pausing stops the clock, turns off the Hit buttons and hides the deck.
                 Assert.False(g.tmrGameTimer.Enabled OrElse g.cmdHit2.Enabled OrElse g.Deck1.Visible)
                 ' While paused, placed cards show the same image as Deck2 instead of their faces.
                 Assert.Same(g.Deck2.Image, g.Stack1a.Image)
                 ' A column click during the pause places nothing: the total stays 0 and the up
                 ' card does not change.
                 Raise(g.Stack2a, "OnClick", EventArgs.Empty)
                 Assert.Equal("0", g.lblTotal2.Text)
                 Assert.Equal(second, g.UpCard1.Tag)
                 g.cmdPause.PerformClick()
                 Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                 Assert.True(g.tmrGameTimer.Enabled AndAlso g.cmdHit2.Enabled)
                 Assert.NotSame(g.Deck2.Image, g.Stack1a.Image)
                 EndGame(g)
                 ' After the game ends, cmdPause reads Replay. Clicking it restarts that game with
                 ' the same deck, so the first two up cards come back in the same order.
                 g.cmdPause.PerformClick()
                 Assert.True(g_bPlayingAGame)
                 Assert.Equal(first, g.UpCard1.Tag)
                 g.cmdHit1.PerformClick()
                 Assert.Equal(second, g.UpCard1.Tag)
                 EndGame(g)
             End Sub)
    End Sub

    <Fact>
    Public Sub SaveLastGameAndOpenItDealsThatSameGameAgain()
        Play(Sub(g)
                 ' The file goes under Saved Games in the app folder and is deleted at the end of
                 ' the test.
                 Dim strFile = IO.Path.Combine(g_strAppPath, "Saved Games", "h5.5ht")
                 g.cmdPlay.PerformClick()
                 Dim first = g.UpCard1.Tag
                 EndGame(g)
                 ' The save-dialog answer is set up before the menu click that shows the dialog.
                 AnswerFileDialog(g.dlgSaveFile, strFile)
                 g.mnuSaveFile.PerformClick()
                 ' The saved file holds four comma-separated fields.
                 Assert.Equal(4, IO.File.ReadAllText(strFile).Split(","c).Length)
                 ' New games are dealt until one starts with a different up card, so a match after
                 ' Open can only come from the opened file.
                 Do
                     g.cmdPlay.PerformClick()
                     Dim other = g.UpCard1.Tag
                     EndGame(g)
                     If other <> first Then Exit Do
                 Loop
                 ' The handler finds the window by its Open Saved Game title, sets the file name
                 ' on the form's open dialog and closes that window.
                 Expect(Function(f) f.Text = Res.strOpenSavedGame, Sub(f)
                                                                      g.dlgOpenFile.FileName = strFile
                                                                      f.Close()
                                                                  End Sub)
                 g.mnuOpenFile.PerformClick()
                 ' After Open, Play deals the saved game.
                 g.cmdPlay.PerformClick()
                 Assert.Equal(first, g.UpCard1.Tag)
                 EndGame(g)
                 IO.File.Delete(strFile)
             End Sub)
    End Sub
    <Fact>
    Public Sub GameOptionsApplyOnOkKeepOnCancelAndMarkACustomHighScore()
        Play(Sub(g)
                 Dim seen As New List(Of String)
                 ' notice queues a handler for the custom-options notice that records its text and
                 ' closes it.
                 Dim notice As Action = Sub() Expect(Of frmCustomizedOptions)(Sub(c)
                                                                                  seen.Add(c.lbInfo.Text)
                                                                                  c.Close()
                                                                              End Sub)
                 ' custom picks the first time limit, the seventh bonus threshold and the first
                 ' pass limit, then clicks OK. The checks below show these are 30 seconds, 400,000
                 ' and no passes.
                 Dim custom As Action(Of frm5Hand21Options) = Sub(o)
                                                                  o.cboTimeLimitScore.SelectedIndex = 0
                                                                  o.cboScoreForBonus.SelectedIndex = 6
                                                                  o.cboCardPassLimit.SelectedIndex = 0
                                                                  o.cmdOK.PerformClick()
                                                              End Sub
                 ' OK applies 30 seconds a round, 400,000 for the bonus round and no pass.
                 Expect(custom)
                 notice()
                 g.mnuGameOptions.PerformClick()
                 Assert.Equal(Res.strWarningCustomOptions, seen(0))
                 Assert.Equal(30, g.TimerBar.Maximum)
                 Expect(Of frmRules)(Sub(r)
                                         seen.Add(r.GameRules)
                                         r.Close()
                                     End Sub)
                 g.mnuRules.PerformClick()
                 ' The rules text is built from the options now in force.
                 Assert.Contains("each lasting 30 seconds. If you earn more than 400,000 points", seen(1))
                 Assert.Contains("You are allowed to pass 0 card(s) per round.", seen(1))
                 ' Cancel keeps them; the notice can be silenced.
                 Expect(Of frm5Hand21Options)(Sub(o)
                                                  Assert.Equal("30 " & Res.strSeconds, o.cboTimeLimitScore.Text)
                                                  ' A time limit changed and then dropped by Cancel
                                                  ' leaves the bar at 30.
                                                  o.cboTimeLimitScore.SelectedIndex = 5
                                                  o.cmdCancel.PerformClick()
                                              End Sub)
                 Expect(Of frmCustomizedOptions)(Sub(c)
                                                     ' Checking Do Not Show stores False under Custom
                                                     ' Scoring On.
                                                     c.chkDoNotShow.Checked = True
                                                     c.Close()
                                                 End Sub)
                 g.mnuGameOptions.PerformClick()
                 Assert.Equal(30, g.TimerBar.Maximum)
                 Assert.Equal("False", GetSetting(g_strAppName, "5 Hand 21 Warnings", "Custom Scoring On"))
                 ' Reset Warnings, Default and OK: the defaults are back and so is the notice.
                 Expect(Of frm5Hand21Options)(Sub(o)
                                                  ' Reset Warnings restores the notice and Default
                                                  ' restores the standard options before OK applies
                                                  ' them.
                                                  o.cmdResetWarnings.PerformClick()
                                                  o.cmdDefault.PerformClick()
                                                  o.cmdOK.PerformClick()
                                              End Sub)
                 notice()
                 g.mnuGameOptions.PerformClick()
                 Assert.Equal(Res.strGameOptionsAreNowSetToDefault, seen(2))
                 Assert.Equal("True", GetSetting(g_strAppName, "5 Hand 21 Warnings", "Custom Scoring On"))
                 Assert.Equal(60, g.TimerBar.Maximum)
                 ' The next game runs on custom options: no bonus round under 400,000, and its high
                 ' score is marked with a star.
                 Expect(custom)
                 notice()
                 g.mnuGameOptions.PerformClick()
                 g.cmdPlay.PerformClick()
                 ' The status line shows the custom threshold, and Pass stays off because the
                 ' limit is 0.
                 Assert.Contains("400,000", g.statusMakeBonus.Text)
                 Assert.False(g.cmdPass.Enabled)
                 NextRound(seen)
                 SetColumns(g, 21, 21, 21, 21, 21)
                 PumpUntil(Function() g.lblRound.Text = Res.strRound & ": 2")
                 ' Round 1 at 105 earns 1000 times a bonus of at most 300, which is under 400,000.
                 ' So giving up rounds 2 and 3 ends the game with no bonus round.
                 NextRound(seen)
                 g.cmdTakeScore.PerformClick()
                 Expect(Of frmUserName)(Sub(u)
                                            u.txtUserName.Text = "Tester"
                                            u.cmdOK.PerformClick()
                                        End Sub)
                 Expect(Of frmHighScores)(Sub(h) h.Close())
                 g.cmdTakeScore.PerformClick()
                 ' The star on the name marks a score made under custom options.
                 Assert.Equal("Tester*", HighScores.PlayerName(0))
                 Assert.False(g_bPlayingAGame)
             End Sub)
    End Sub

    <Fact>
    Public Sub MenusDeckStylesSoundsHighScoresAndHelp()
        Play(Sub(g)
                 Dim seen As New List(Of String)
                 ' Each deck-style choice is saved under General: 1 for Clouds, 2 for Turquoise.
                 g.mnuClouds.PerformClick()
                 Dim clouds = g.Deck1.Image
                 Assert.True(g.mnuClouds.Checked)
                 Assert.Equal("1", GetSetting(g_strAppName, "General", "Deck Style"))
                 g.mnuTurquoise.PerformClick()
                 Assert.True(g.mnuTurquoise.Checked AndAlso Not g.mnuClouds.Checked AndAlso Not g.mnuGoldenRod.Checked)
                 Assert.Equal("2", GetSetting(g_strAppName, "General", "Deck Style"))
                 Assert.NotSame(clouds, g.Deck1.Image)
                 ' Turquoise gives Deck1 the same image object that Deck52 holds.
                 Assert.Same(g.Deck52.Image, g.Deck1.Image)
                 ' Each toggle of sounds updates the menu check, the global flag and the saved
                 ' setting together.
                 g.mnuPlaySounds.PerformClick()
                 Assert.False(g.mnuPlaySounds.Checked OrElse g_bPlaySounds)
                 Assert.Equal("False", GetSetting(g_strAppName, "General", "Play Sounds"))
                 g.mnuPlaySounds.PerformClick()
                 Assert.True(g.mnuPlaySounds.Checked AndAlso g_bPlaySounds)
                 Expect(Of frmHighScores)(Sub(h)
                                              seen.Add(h.CurrentGameName & ": " & h.HighScoreList.Items(0).SubItems(1).Text)
                                              h.Close()
                                          End Sub)
                 g.mnuViewHighScores.PerformClick()
                 ' Ann's entry comes from the setup step at the end of this test.
                 Assert.Equal("5 Hand 21: Ann", seen(0))
                 ExpectMessage(DialogResult.Yes, seen)
                 ' Yes confirms the clear, and the high-score label falls to 100.
                 g.mnuClearHighScores.PerformClick()
                 Assert.Equal(Res.strThisWillClearAllHighScores, seen(1))
                 Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
                 Expect(Of frmRegistration)(Sub(r) r.Close())
                 g.mnuRegistration.PerformClick()
                 Expect(Of frmRules)(Sub(r)
                                         seen.Add(r.GameRules)
                                         r.Close()
                                     End Sub)
                 g.mnuRules.PerformClick()
                 ' With default options the rules read 60 seconds, 200,000 points and one pass.
                 Assert.Contains("each lasting 60 seconds. If you earn more than 200,000 points", seen(2))
                 Assert.Contains("You are allowed to pass 1 card(s) per round.", seen(2))
                 Expect(Of frmAboutBox)(Sub(a)
                                            seen.Add(a.GameName & ": " & a.PlayCount)
                                            a.Close()
                                        End Sub)
                 g.mnuAbout.PerformClick()
                 ' The About box counts 1 play for this game.
                 Assert.Equal("5 Hand 21: 1", seen(3))
             End Sub, Sub() SaveSetting(g_strAppName, "5 Hand 21 High Scores", "High Score 0", "Ann,1/2/2020,5000"))
    End Sub

    <Fact>
    Public Sub ExitAsksWhileAGameRunsAndSavesWhatTheNextOpenReadsBack()
        ' Calls PlayTrial directly instead of Play, because the test must reopen the game after
        ' the first trial closes.
        Dim oMain = StartMenu()
        Dim intPlayCount As Integer
        PlayTrial(Of frm5Hand21)(oMain, oMain.cmd5Hand21, Sub(g)
                                                              ' Sets a 30-second limit, closes the notice, then
                                                              ' picks Turquoise and a width of 820, all of which
                                                              ' the close saves.
                                                              Expect(Of frm5Hand21Options)(Sub(o)
                                                                                               o.cboTimeLimitScore.SelectedIndex = 0
                                                                                               o.cmdOK.PerformClick()
                                                                                           End Sub)
                                                              Expect(Of frmCustomizedOptions)(Sub(c) c.Close())
                                                              g.mnuGameOptions.PerformClick()
                                                              g.mnuTurquoise.PerformClick()
                                                              g.Width = 820
                                                              g.cmdPlay.PerformClick()
                                                              ' No on the exit prompt keeps the form open with the
                                                              ' game running; Yes on the Close prompt then shuts
                                                              ' it.
                                                              ExpectMessage(DialogResult.No)
                                                              g.cmdExit.PerformClick()
                                                              Assert.True(g.Visible AndAlso g_bPlayingAGame)
                                                              ExpectMessage(DialogResult.Yes)
                                                              g.Close()
                                                              Assert.False(g.Visible)
                                                          End Sub)
        ' After the close, the saved settings show the play count, the window width, the time
        ' limit, the tip number, and an entry 49 in the high-score table ending with a score of
        ' 100.
        Assert.Equal(2, GetPlayCountOfAllGames())
        Assert.Equal("820", GetSetting(g_strAppName, "Window Size", "5 Hand 21 Width"))
        Assert.Equal("30", GetSetting(g_strAppName, "5 Hand 21 Options", "Time Limit"))
        Assert.Equal("3", GetSetting(g_strAppName, "5 Hand 21 Tips", "Tip Number"))
        Assert.EndsWith(",100", GetSetting(g_strAppName, "5 Hand 21 High Scores", "High Score 49"))
        ' The next open reads them back, and shows the custom-options notice.
        Expect(Of frmRegistration)(Sub(r) r.cmdPlayTrial.PerformClick())
        Expect(Of frmCustomizedOptions)(Sub(c) c.Close())
        ' These handlers are queued before the menu click below and run during it, which is why
        ' intPlayCount is checked only after Finish.
        Expect(Of frm5Hand21)(Sub(g)
                                  Expect(Of frmAboutBox)(Sub(a)
                                                             intPlayCount = a.PlayCount
                                                             a.Close()
                                                         End Sub)
                                  g.mnuAbout.PerformClick()
                                  Assert.Equal(820, g.Width)
                                  Assert.Equal(30, g.TimerBar.Maximum)
                                  Assert.True(g.mnuTurquoise.Checked AndAlso Not g.mnuDeck.Checked)
                                  ' The reopened form shows a different tip from the first open.
                                  Assert.Equal("Your round score is a product of the time bonus and card points", g.lblTip.Text)
                                  g.Close()
                              End Sub)
        oMain.cmd5Hand21.PerformClick()
        Finish()
        Assert.Equal(2, intPlayCount)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub CardTotalsGradeByTheTableTimesATimeBonusFallingFrom300()
        Play(Sub(g)
                 ' rows holds the grading-table labels for totals 96 to 104, so a total's row is
                 ' rows(total - 96).
                 Dim rows = {g.lbl96, g.lbl97, g.lbl98, g.lbl99, g.lbl100, g.lbl101, g.lbl102, g.lbl103, g.lbl104}
                 Dim seen As New List(Of String)
                 ' Bonus reads the last line of the time-bonus label as a number.
                 Dim Bonus = Function() CInt(g.lblTimeBonus.Text.Split(ChrW(10)).Last())
                 Dim Take = Sub(intTotal As Integer)
                                ' Four columns of 21 make 84, so the fifth column takes the rest.
                                ' For example, 98 sets it to 14 and 104 sets it to 20.
                                SetColumns(g, 21, 21, 21, 21, intTotal - 84)
                                ' The score timer turns itself off once it has graded the totals,
                                ' which is what the wait checks for.
                                PumpUntil(Function() Not g.tmrMoveScore5.Enabled)
                            End Sub
                 g.cmdPlay.PerformClick()
                 ' The pause lets the bar move, so the bonus has already fallen below 300.
                 Pump(2200)
                 Assert.True(g.TimerBar.Value > 0)
                 ' The bonus falls in a straight line from 300 to 100 over the bar's 60 steps. At
                 ' value 3 it is 300 - 200 / 60 * 3 = 290; at 60 it is 100.
                 Assert.Equal(CInt(300 - 200 / 60 * g.TimerBar.Value), Bonus())
                 ' Under 97 the table shows red; from 97 each total lights its own row.
                 For intTotal = 96 To 104
                     Take(intTotal)
                     ' Only 96 leaves its row red; every later total lights its own row lime.
                     Assert.Equal(If(intTotal = 96, Drawing.Color.Red, Drawing.Color.Lime), rows(intTotal - 96).ForeColor)
                 Next
                 Assert.Equal(Res.strTakeScoreCMD, g.cmdTakeScore.Text)
                 ' 104 is worth 500 times the bonus.
                 Dim intFirst = 500 * Bonus()
                 NextRound(seen)
                 g.cmdTakeScore.PerformClick()
                 Assert.Equal(Res.strCurrentScore & ": " & Format(intFirst, "###,###,###"), g.lblScore.Text)
                 ' A round starts at the full bonus of 300: 98 taken at once is worth 100 x 300.
                 g.cmdPause.PerformClick()
                 Assert.Equal(300, Bonus())
                 Take(98)
                 g.cmdPause.PerformClick()
                 NextRound(seen)
                 g.cmdTakeScore.PerformClick()
                 ' 98 at a bonus of 300 adds 100 * 300 = 30,000.
                 Assert.Equal(Res.strCurrentScore & ": " & Format(intFirst + 30000, "###,###,###"), g.lblScore.Text)
                 ' 102 is worth 300 times the bonus; the three rounds pass 200,000 for the bonus round.
                 g.cmdPause.PerformClick()
                 ' 102 at a bonus of 300 adds 300 * 300 = 90,000.
                 Take(102)
                 g.cmdPause.PerformClick()
                 NextRound(seen)
                 g.cmdTakeScore.PerformClick()
                 Assert.Equal(Res.strCurrentScore & ": " & Format(intFirst + 30000 + 90000, "###,###,###"), g.lblScore.Text)
                 ' After this third round ends, the running sum has passed 200,000, so the
                 ' bonus-round dialog follows.
                 Assert.Equal(Res.strPrepareforBonusRound, seen(2))
                 EndGame(g)
             End Sub)
    End Sub
End Class
