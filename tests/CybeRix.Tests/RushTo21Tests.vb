''' <summary>Rush to 21, opened from the menu through Play Trial: each job, then the rules it rests on.</summary>
Public Class RushTo21Tests
    ''' <summary>
    ''' Registry application name that SaveSetting and GetSetting use here, both to set up what the
    ''' form loads and to read back what it saved.
    ''' </summary>
    Private Const App = "ZalbeVan's Game Suite"
    ''' <summary>
    ''' Registry section for the game's options; writing any value here makes the next open count as
    ''' customised, which is why those tests pass Res.strWarningCustomOptions to Rush.
    ''' </summary>
    Private Const Opts = "Rush to 21 Options"

    ''' <summary>What the columns, score and bonus should be, played along with the form.</summary>
    Private Class Model
        ''' <summary>
        ''' Arrays sized 4 hold indexes 0 to 4, and only 1 to 4 are used as columns, so index 0
        ''' stays zero. Total is the running column total, Soft counts aces still counted as 11, and
        ''' Count is the number of cards in the column.
        ''' </summary>
        Public Total(4), Soft(4), Count(4) As Integer
        ''' <summary>
        ''' Used counts every card taken from the deck, passes included. Cleared is the column most
        ''' recently emptied by a 21 or a fifth card.
        ''' </summary>
        Public Score, TwentyOnes, Fives, Used, Cleared As Integer
        ''' <summary>
        ''' Bonus starts at 1000 and rises by 1000 for each 21. Final multiplies the current Bonus
        ''' by every 21 made in the round.
        ''' </summary>
        Public Bonus As Integer = 1000, Busted As Boolean

        ''' <summary>The column total after the card v, an ace counting 11 while that stays under 22.</summary>
        Public Function NewTotal(c As Integer, v As Integer, Optional bApply As Boolean = False) As Integer
            ' The method works on copies, so a call without bApply leaves the column untouched;
            ' Fit and the bust search rely on this.
            Dim t = Total(c), s = Soft(c)
            ' An ace counts 11 only when the total is at most 10. For example, a total of 10 plus
            ' an ace gives 21, but a total of 11 plus an ace gives 12.
            If v = 1 AndAlso t + 11 < 22 Then v = 11 : s += 1
            ' If the card would bust the column, one soft ace drops from 11 to 1. For example, ace
            ' and 6 (17, one soft ace) plus a 9 becomes 7 + 9 = 16, not 26.
            If t + v > 21 AndAlso s > 0 Then s -= 1 : t -= 10
            ' Only the applying call records the card in Count and Used, so a probe never changes
            ' the card counts.
            If bApply Then Total(c) = t + v : Soft(c) = s : Count(c) += 1 : Used += 1
            Return t + v
        End Function

        ''' <summary>
        ''' Mirrors the form's scoring for one card placed on column c.
        ''' </summary>
        Public Sub Place(c As Integer, v As Integer)
            Dim t = NewTotal(c, v, True)
            ' A bust only sets the flag. The 100 it costs is taken off in Final, and Hit stops
            ' checking labels once the round has ended.
            If t > 21 Then
                Busted = True
            ElseIf t = 21 OrElse Count(c) = 5 Then
                ' A 21 adds a twenty-one and raises the bonus for the rest of the round. A
                ' five-card clear instead adds 750 straight to the score.
                If t = 21 Then TwentyOnes += 1 : Bonus += 1000 Else Fives += 1 : Score += 750
                ' Every card that does not bust earns 100, clears included. A cleared column
                ' starts again from zero, and Cleared records which one it was.
                Score += 100 : Total(c) = 0 : Soft(c) = 0 : Count(c) = 0 : Cleared = c
            Else
                Score += 100
            End If
        End Sub

        ''' <summary>The round's score once it ends: less 100 for a bust, plus the 21 bonus and the deck bonus.</summary>
        Public Function Final(dDeck As Integer) As Integer
            ' For example, Score 1200 with a bust, two 21s at Bonus 3000 and the whole deck used
            ' with dDeck 25000 gives 1200 - 100 + 6000 + 25000 = 32100.
            Return Score - If(Busted, 100, 0) + TwentyOnes * Bonus + If(Used = 52, dDeck, 0)
        End Function

        ''' <summary>The column the card makes 21 in, else the lowest it fits in, else 0.</summary>
        Public Function Fit(v As Integer) As Integer
            ' Zero means the card busts every column. A 21 column wins at once; otherwise the
            ' lowest current total among columns that stay at or under 20 wins, ties keeping the
            ' lower index. With totals 5, 12, 18, 0 and a 2, column 1 gives 7 and column 4 gives 2
            ' from total 0, so 4 is returned.
            Dim best = 0
            For c = 1 To 4
                Dim t = NewTotal(c, v)
                If t = 21 Then Return c
                If t < 21 AndAlso (best = 0 OrElse Total(c) < Total(best)) Then best = c
            Next
            Return best
        End Function
    End Class

    Private Shared Function Score(g As frmRushTo21) As Integer
        Return Val(Replace(Mid(g.lblScore.Text, Len(Res.strScore) + 3), ",", ""))
    End Function

    Private Shared Function UpValue(g As frmRushTo21) As Integer
        ' Val reads the leading number of the up card's Tag. Anything above 10 is capped at 10,
        ' which keeps values on the 1-to-10 scale where NewTotal treats 1 as the ace.
        Return Math.Min(CInt(Val(g.UpCard1.Tag)), 10)
    End Function

    ''' <summary>Plays the up card on column c and checks the column total and score against the model.</summary>
    Private Shared Sub Hit(g As frmRushTo21, m As Model, c As Integer)
        ' The model is updated before the click because clicking deals the next card into UpCard1,
        ' and UpValue would then read the wrong card.
        m.Place(c, UpValue(g))
        ' Buttons are found by name, so column c must be 1 to 4.
        CType(g.Controls("cmdHit" & c), Button).PerformClick()
        ' A bust ends the round, and the form resets its labels, so they no longer match the
        ' model.
        If m.Busted Then Return
        Assert.Equal(m.Total(c).ToString, g.Controls("lblTotal" & c).Text)
        Assert.Equal(m.Score, Score(g))
        Assert.Equal(m.TwentyOnes.ToString, g.lbl21Count.Text)
        ' Same format as the form's bonus label, so 2000 compares as "2,000".
        Assert.Equal(Format(m.Bonus, "#,###,###"), g.lblMScore.Text)
        Assert.Equal(m.Used.ToString, g.lblUsed.Text)
    End Sub

    ''' <summary>Plays cards where they fit until done says so.</summary>
    Private Shared Sub PlayUntil(g As frmRushTo21, m As Model, done As Func(Of Boolean))
        ' The condition is tested before every card, so the loop stops right after the card that
        ' satisfies it.
        Do Until done()
            Dim c = m.Fit(UpValue(g))
            ' A pass takes a card off the deck without placing it, so only Used moves in the
            ' model. This branch needs cmdPass enabled, and three passes disable it.
            If c = 0 AndAlso g.cmdPass.Enabled Then
                g.cmdPass.PerformClick()
                m.Used += 1
            Else
                ' The card goes to the column Fit chose.
                Hit(g, m, c)
            End If
        Loop
    End Sub

    ''' <summary>Answers the next frmNextRound, checking its message and the score it closes the round with.</summary>
    Private Shared Sub ExpectRound(g As frmRushTo21, strMessage As String, Optional dScore As Integer = -1)
        ' Expect registers the handler before the action that ends the round, so it must be called
        ' first. The score is read from the game form while the dialog is open, which is when the
        ' round's closing score is on the label. Leaving dScore at -1 skips that check.
        Expect(Of frmNextRound)(Sub(f)
                                    Assert.Equal(strMessage, f.Message)
                                    If dScore <> -1 Then Assert.Equal(dScore, Score(g))
                                    f.cmdOK.PerformClick()
                                End Sub)
    End Sub

    Private Shared Sub ExpectNotice(strText As String, Optional bDoNotShow As Boolean = False)
        ' The checkbox is set before OK, so a True here keeps the same notice from appearing
        ' again.
        Expect(Of frmCustomizedOptions)(Sub(f)
                                            Assert.Equal(strText, f.lbInfo.Text)
                                            f.chkDoNotShow.Checked = bDoNotShow
                                            f.cmdOK.PerformClick()
                                        End Sub)
    End Sub

    ''' <summary>
    ''' Opens the game from the menu through Play Trial (answering the custom-options notice when
    ''' one is named), runs play on it and closes it, ending a game still running.
    ''' </summary>
    Private Shared Sub Rush(oMain As frmMain, play As Action(Of frmRushTo21), Optional strNotice As String = Nothing)
        Expect(Of frmRegistration)(Sub(r) r.cmdPlayTrial.PerformClick())
        If strNotice IsNot Nothing Then ExpectNotice(strNotice)
        Expect(Of frmRushTo21)(Sub(g)
                                   ' Finally closes the game form even when an assertion inside
                                   ' play fails.
                                   Try
                                       play(g)
                                   Finally
                                       ' Closing during a game asks for confirmation, so a Yes
                                       ' answer is queued before Close.
                                       If g_bPlayingAGame Then ExpectMessage(DialogResult.Yes)
                                       ' Play may already have closed or exited the form.
                                       If g.Visible Then g.Close()
                                   End Try
                               End Sub)
        oMain.cmdRushTo21.PerformClick()
        Finish()
    End Sub

    ''' <summary>Starts a game whose first round deals as the seed says.</summary>
    Private Shared Sub Play(g As frmRushTo21, Optional dSeed As Double = -43)
        ' Rnd with a negative argument reseeds Visual Basic's generator, so each game started with
        ' the same seed deals the same cards.
        Rnd(dSeed)
        g.cmdPlay.PerformClick()
    End Sub

    <Fact>
    Public Sub OpenReadsTheSavedSettingsOrDefaultsAndShowsSplashTipAndNotice()
        Dim oMain = StartMenu()
        Rush(oMain, Sub(g)
                        ' No saved settings yet, so the defaults show: width 808, a 90-second
                        ' clock, sounds on, the first tip and a default high score of 100.
                        Assert.Equal(808, g.Width)
                        Assert.Equal(90, g.TimerBar.Maximum)
                        Assert.True(g.mnuPlaySounds.Checked)
                        Assert.Equal("Rush to 21 uses a standard 52 card deck", g.lblTip.Text)
                        Assert.True(g.picSplashScreen1.Visible And g.lblGameName.Visible)
                        Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
                    End Sub)
        ' Each saved value is read by the second open below, and the non-default time limit brings
        ' the custom-options notice passed as the last argument.
        SaveSetting(App, Opts, "Time Limit", "60")
        SaveSetting(App, "Rush to 21 Tips", "Tip Number", "5")
        SaveSetting(App, "Window Size", "Rush to 21 Width", "900")
        SaveSetting(App, "General", "Play Sounds", "False")
        SaveSetting(App, "Rush to 21 High Scores", "High Score 0", "Ann,1/2/2020,5000")
        ' The deck type is set in the global directly; it decides which deck-style item the form
        ' checks.
        g_intDeckType = 2
        Rush(oMain, Sub(g)
                        Assert.Equal(900, g.Width)
                        Assert.Equal(60, g.TimerBar.Maximum)
                        Assert.False(g.mnuPlaySounds.Checked Or g_bPlaySounds)
                        Assert.Equal("Choose 'Save' from the 'Game' menu to save the current game", g.lblTip.Text)
                        Assert.True(g.mnuTurquoise.Checked)
                        Assert.False(g.mnuDeck.Checked)
                        ' The saved entry's score of 5000 is shown with a thousands separator.
                        Assert.Equal(Res.strHighScore & ": 5,000", g.lblHighScore.Text)
                    End Sub, Res.strWarningCustomOptions)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PlayDealsRunsTheClockAndEndGameAsksFirst()
        ' Collects the text of each message box answered, so the questions can be compared after
        ' the form closes.
        Dim seen As New List(Of String)
        Rush(StartMenu(), Sub(g)
                              Play(g)
                              Assert.True(g.UpCard1.Visible)
                              Assert.NotEqual("", CStr(g.UpCard1.Tag))
                              Assert.False(g.picSplashScreen1.Visible)
                              Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                              ' After about 2.5 seconds the 90-second clock has ticked into the
                              ' eighties.
                              Pump(2500)
                              Assert.StartsWith(Res.strTime & ": 8", g.lblTimeRemaining.Text)
                              ' Answering No to the in-progress question keeps the game and its
                              ' timer running.
                              ExpectMessage(DialogResult.No, seen)
                              g.cmdPlay.PerformClick()
                              Assert.True(g_bPlayingAGame And g.tmrGameTimer.Enabled)
                              Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                              ExpectMessage(DialogResult.Yes, seen)
                              ' The menu item asks the same question as the button; Yes ends the
                              ' game and brings back the splash screen.
                              g.mnuPlay.PerformClick()
                              Assert.False(g_bPlayingAGame Or g.tmrGameTimer.Enabled)
                              Assert.Equal(Res.strPlayCMD, g.cmdPlay.Text)
                              Assert.True(g.picSplashScreen1.Visible)
                          End Sub)
        Assert.Equal({Res.strYouCurrentlyHaveGameInProgress, Res.strYouCurrentlyHaveGameInProgress}, seen)
    End Sub

    <Fact>
    Public Sub PlacingACardByClickOrDragScoresIt()
        Rush(StartMenu(), Sub(g)
                              Play(g)
                              Dim m As New Model
                              Dim strCard = CStr(g.UpCard1.Tag)
                              ' The placed card must be the one that was up, now drawn as the top
                              ' of column 1.
                              Hit(g, m, 1)
                              Assert.Equal(strCard, CStr(g.Stack1a.Tag))
                              Assert.Equal(100, Score(g))
                              strCard = CStr(g.UpCard1.Tag)
                              ' The model is placed before the drop because the drop deals the
                              ' next up card.
                              m.Place(2, UpValue(g))
                              ' OnDragDrop is protected, so reflection raises it on the column's
                              ' picture box as if the up card were dropped there.
                              GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                  Invoke(g.Stack2a, {New DragEventArgs(Nothing, 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move)})
                              Assert.Equal(strCard, CStr(g.Stack2a.Tag))
                              Assert.Equal(m.Total(2).ToString, g.lblTotal2.Text)
                              ' Two cards without a clear, at 100 each.
                              Assert.Equal(200, Score(g))
                              Assert.Equal("2", g.lblUsed.Text)
                          End Sub)
    End Sub

    <Fact>
    Public Sub PassMovesTheCardAsideUpToTheLimitAndTakeScorePaysTheTwentyOneBonus()
        Rush(StartMenu(), Sub(g)
                              Play(g)
                              ' Each pass moves the up card's image into UpCard2 and deals a new
                              ' up card.
                              For i = 1 To 3
                                  Dim strCard = CStr(g.UpCard1.Tag)
                                  Dim oImage = g.UpCard1.Image
                                  g.cmdPass.PerformClick()
                                  Assert.Same(oImage, g.UpCard2.Image)
                                  Assert.NotEqual(strCard, CStr(g.UpCard1.Tag))
                              Next
                              ' Three passes use up the allowance, so the button is disabled.
                              Assert.False(g.cmdPass.Enabled)
                              ' Used starts at 3 because the passes already took three cards.
                              Dim m As New Model With {.Used = 3}
                              PlayUntil(g, m, Function() m.TwentyOnes = 1)
                              ' No deck bonus applies because the deck is not finished. For
                              ' example, a Score of 700 with one 21 (Bonus now 2000) closes at
                              ' 2700.
                              ExpectRound(g, Res.strPrepareforRound2, m.Final(0))
                              g.cmdTakeScore.PerformClick()
                              Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                              ' Passes are available again in the new round.
                              Assert.True(g.cmdPass.Enabled)
                          End Sub)
    End Sub

    <Fact>
    Public Sub RoundsEndByTakeScoreOrTimeThenGameOverAsksTheNameShowsTheTableAndOffersReplay()
        Rush(StartMenu(), Sub(g)
                              Play(g)
                              ' Taking the score with no cards placed closes round 1 at 0.
                              ExpectRound(g, Res.strPrepareforRound2, 0)
                              g.cmdTakeScore.PerformClick()
                              ' Registered before the timer ends round 2, so the round-3 dialog is
                              ' answered.
                              ExpectRound(g, Res.strPrepareforRound3)
                              ' Putting the bar one step from full lets the next tick run out the
                              ' time and end the round without Take Score.
                              g.TimerBar.Value = g.TimerBar.Maximum - 1
                              Pump(2500)
                              Assert.Equal(Res.strRound & ": 3", g.lblRound.Text)
                              Dim m As New Model
                              Hit(g, m, 1)
                              Hit(g, m, 2)
                              ' Taking the score in round 3 ends the game, so the name prompt and
                              ' then the high-score table appear, in that order.
                              Expect(Of frmUserName)(Sub(f)
                                                         f.txtUserName.Text = "Tess"
                                                         f.cmdOK.PerformClick()
                                                     End Sub)
                              Expect(Of frmHighScores)(Sub(f)
                                                           Assert.Contains("Tess", f.HighScoreList.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(i) i.Text))
                                                           f.cmdOK.PerformClick()
                                                       End Sub)
                              g.cmdTakeScore.PerformClick()
                              Assert.False(g_bPlayingAGame)
                              Assert.Equal("Tess", HighScores.PlayerName(0))
                              ' Rounds 1 and 2 scored nothing, so the game total is the two cards
                              ' of round 3.
                              Assert.Equal(200, HighScores.Score(0))
                              Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                              Assert.True(g.picSplashScreen1.Visible)
                          End Sub)
    End Sub

    <Fact>
    Public Sub PauseHidesTheCardsAndIgnoresClicksResumeShowsThemAndReplayDealsTheSameGame()
        Rush(StartMenu(), Sub(g)
                              Play(g)
                              ' Kept to show that Replay deals the same game again.
                              Dim strFirst = CStr(g.UpCard1.Tag)
                              For i = 1 To 3
                                  g.cmdPass.PerformClick()
                              Next
                              Dim m As New Model With {.Used = 3}
                              PlayUntil(g, m, Function() m.TwentyOnes = 1)
                              ' FindIndex scans from index 0, which is always zero, so c is the
                              ' first column from 1 to 4 that holds cards. e is the column the 21
                              ' emptied.
                              Dim c = Array.FindIndex(m.Count, Function(n) n > 0), e = m.Cleared
                              Dim oShown = g.Controls("Stack" & c & "a"), oEmpty = g.Controls("Stack" & e & "a")
                              Dim oCard = CType(oShown, PictureBox).Image, oBlank = CType(oEmpty, PictureBox).Image
                              ' Pausing replaces shown cards with the deck back image and leaves
                              ' empty columns blank.
                              g.cmdPause.PerformClick()
                              Assert.Same(g.Deck1.Image, CType(oShown, PictureBox).Image)
                              Assert.Same(oBlank, CType(oEmpty, PictureBox).Image)
                              Assert.False(g.Deck1.Visible Or g.cmdHit1.Enabled Or g.cmdTakeScore.Enabled)
                              Dim strUsed = g.lblUsed.Text
                              ' A click is raised straight on a column while paused; lblUsed
                              ' staying the same shows the click was ignored.
                              GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                  Invoke(g.Stack3a, {EventArgs.Empty})
                              Assert.Equal(strUsed, g.lblUsed.Text)
                              g.mnuPause.PerformClick()
                              Assert.Same(oCard, CType(oShown, PictureBox).Image)
                              Assert.Same(oBlank, CType(oEmpty, PictureBox).Image)
                              Assert.True(g.Deck1.Visible And g.cmdHit1.Enabled And g.tmrGameTimer.Enabled)
                              ' Every pass was used before the pause.
                              Assert.False(g.cmdPass.Enabled)
                              ExpectMessage(DialogResult.Yes)
                              g.cmdPlay.PerformClick()
                              ' A different seed before Replay shows that Replay does not take its
                              ' deal from the generator's current state.
                              Rnd(-5)
                              g.cmdPause.PerformClick()
                              Assert.Equal(strFirst, CStr(g.UpCard1.Tag))
                              Assert.True(g_bPlayingAGame)
                          End Sub)
    End Sub

    <Fact>
    Public Sub SaveLastGameAndOpenSavedGameDealThatGameAgain()
        Dim strFile = IO.Path.Combine(IO.Path.GetTempPath(), "rush-test.rtt")
        ' Removes a file left by an earlier run, so Exists below proves this save.
        IO.File.Delete(strFile)
        Rush(StartMenu(), Sub(g)
                              Play(g)
                              Dim strFirst = CStr(g.UpCard1.Tag)
                              ' Saving and opening are disabled while a game runs, so the game is
                              ' ended first.
                              Assert.False(g.mnuSaveFile.Enabled Or g.mnuOpenFile.Enabled)
                              ExpectMessage(DialogResult.Yes)
                              g.cmdPlay.PerformClick()
                              ' Presets the answer the save dialog will give when the menu item
                              ' opens it.
                              AnswerFileDialog(g.dlgSaveFile, strFile)
                              g.mnuSaveFile.PerformClick()
                              Assert.True(IO.File.Exists(strFile))
                              Assert.True(IO.Directory.Exists(g_strAppPath & "Saved Games"))
                              ' A second save that is cancelled leaves the file as it was.
                              Dim strSaved = IO.File.ReadAllText(strFile)
                              IO.File.WriteAllText(strFile, "kept")
                              AnswerFileDialog(g.dlgSaveFile, Nothing)
                              g.mnuSaveFile.PerformClick()
                              Assert.Equal("kept", IO.File.ReadAllText(strFile))
                              IO.File.WriteAllText(strFile, strSaved)
                              ' A different seed deals a different first card, so the match after
                              ' opening comes from the file.
                              Play(g, -7)
                              Assert.NotEqual(strFirst, CStr(g.UpCard1.Tag))
                              ExpectMessage(DialogResult.Yes)
                              g.cmdPlay.PerformClick()
                              AnswerFileDialog(g.dlgOpenFile, strFile)
                              g.mnuOpenFile.PerformClick()
                              ' The loaded game sets the deal even though the game is started with
                              ' yet another seed.
                              Play(g, -9)
                              Assert.Equal(strFirst, CStr(g.UpCard1.Tag))
                          End Sub)
    End Sub

    <Fact>
    Public Sub GameOptionsApplyOkKeepOnCancelSetDefaultsAndResetWarnings()
        Rush(StartMenu(), Sub(g)
                              ' Index 0 is the shortest time limit, a 30-second clock as checked
                              ' below. OK with a non-default value brings the custom-options
                              ' notice.
                              Expect(Of frmRushTo21Options)(Sub(f)
                                                                f.cboTimeLimitScore.SelectedIndex = 0
                                                                f.cmdOK.PerformClick()
                                                            End Sub)
                              ExpectNotice(Res.strWarningCustomOptions)
                              g.mnuGameOptions.PerformClick()
                              Assert.Equal(30, g.TimerBar.Maximum)
                              Expect(Of frmRushTo21Options)(Sub(f)
                                                                ' Cancel discards the changed choice, so the clock
                                                                ' stays at 30.
                                                                f.cboTimeLimitScore.SelectedIndex = 5
                                                                f.cmdCancel.PerformClick()
                                                            End Sub)
                              ' Do-not-show is checked here, so the later custom choice brings no
                              ' notice.
                              ExpectNotice(Res.strWarningCustomOptions, True)
                              g.mnuGameOptions.PerformClick()
                              Assert.Equal(30, g.TimerBar.Maximum)
                              ' Defaults bring a different notice, and the clock returns to 90.
                              Expect(Of frmRushTo21Options)(Sub(f)
                                                                f.cmdDefault.PerformClick()
                                                                f.cmdOK.PerformClick()
                                                            End Sub)
                              ExpectNotice(Res.strGameOptionsAreNowSetToDefault)
                              g.mnuGameOptions.PerformClick()
                              Assert.Equal(90, g.TimerBar.Maximum)
                              Expect(Of frmRushTo21Options)(Sub(f)
                                                                f.cboTimeLimitScore.SelectedIndex = 0
                                                                f.cmdOK.PerformClick()
                                                            End Sub)
                              g.mnuGameOptions.PerformClick()
                              ' Resetting warnings undoes do-not-show, so the notice returns even
                              ' though this visit is cancelled.
                              Expect(Of frmRushTo21Options)(Sub(f)
                                                                f.cmdResetWarnings.PerformClick()
                                                                f.cmdCancel.PerformClick()
                                                            End Sub)
                              ExpectNotice(Res.strWarningCustomOptions)
                              g.mnuGameOptions.PerformClick()
                              Play(g)
                              ' Options are disabled during play, and the clock has started from
                              ' 30.
                              Assert.False(g.mnuGameOptions.Enabled)
                              Pump(2500)
                              Assert.StartsWith(Res.strTime & ": 2", g.lblTimeRemaining.Text)
                          End Sub)
    End Sub

    <Fact>
    Public Sub MenusDeckStylesSoundsHighScoresAndHelp()
        Dim seen As New List(Of String)
        Rush(StartMenu(), Sub(g)
                              Play(g)
                              Dim oBack = g.Deck1.Image
                              ' Choosing a deck style unchecks the others, changes the deck back
                              ' image and saves the style.
                              g.mnuFish.PerformClick()
                              Assert.True(g.mnuFish.Checked)
                              Assert.Equal(1, g.mnuDeck.DropDownItems.OfType(Of ToolStripMenuItem).Count(Function(i) i.Checked))
                              Assert.NotSame(oBack, g.Deck1.Image)
                              Assert.Equal("3", GetSetting(App, "General", "Deck Style"))
                              g.mnuPlaySounds.PerformClick()
                              Assert.False(g.mnuPlaySounds.Checked Or g_bPlaySounds)
                              Assert.Equal("False", GetSetting(App, "General", "Play Sounds"))
                              Expect(Of frmHighScores)(Sub(f) f.cmdOK.PerformClick())
                              g.mnuViewHighScores.PerformClick()
                              ' Clearing high scores asks first.
                              ExpectMessage(DialogResult.Yes, seen)
                              g.mnuClearHighScores.PerformClick()
                              Expect(Of frmRegistration)(Sub(f) f.cmdPlayTrial.PerformClick())
                              g.mnuRegistration.PerformClick()
                              Expect(Of frmRules)(Sub(f)
                                                      Assert.Contains("each lasting 90 seconds", f.GameRules)
                                                      f.Close()
                                                  End Sub)
                              g.mnuRules.PerformClick()
                              Expect(Of frmAboutBox)(Sub(f) f.Close())
                              g.mnuAbout.PerformClick()
                              Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                              ExpectMessage(DialogResult.OK, seen)
                              ' With no browser the error message appears, and the game is left
                              ' paused, as the button text shows.
                              WithoutBrowser(AddressOf g.mnuVisitTheHighScoreWebSite.PerformClick)
                              Assert.Equal(Res.strResumeCMD, g.cmdPause.Text)
                          End Sub)
        Assert.Equal({Res.strThisWillClearAllHighScores, "Unable To find Default web browser"}, seen)
    End Sub

    <Fact>
    Public Sub ExitAsksWhilePlayingAndSavesWhatTheNextOpenReads()
        ' The form is kept in a variable so its logo timer can be checked after it has closed.
        Dim oMain = StartMenu(), oGame As frmRushTo21 = Nothing
        Rush(oMain, Sub(g)
                        oGame = g
                        Play(g)
                        ' No to the in-progress question cancels the close.
                        ExpectMessage(DialogResult.No)
                        g.Close()
                        Assert.True(g.Visible And g_bPlayingAGame)
                        ' The changed width is saved on exit and read by the next open.
                        g.Width = 850
                        ExpectMessage(DialogResult.Yes)
                        g.cmdExit.PerformClick()
                        Assert.False(g.Visible)
                    End Sub)
        Assert.False(oGame.tmrLogoTimer.Enabled)
        ' The play count, time limit and tip number are read back once the form has closed; the
        ' second open then raises the count by one.
        Assert.Equal("2", GetSetting(App, "Stats", "Rush to 21 Playcount"))
        Assert.Equal("90", GetSetting(App, Opts, "Time Limit"))
        Assert.Equal("3", GetSetting(App, "Rush to 21 Tips", "Tip Number"))
        Rush(oMain, Sub(g)
                        Assert.Equal(850, g.Width)
                        Assert.Equal("The Bonus Value increases with every 21 combination you create", g.lblTip.Text)
                        ' With no game running, Exit closes without asking.
                        g.mnuExit.PerformClick()
                    End Sub)
        Assert.Equal("3", GetSetting(App, "Stats", "Rush to 21 Playcount"))
        oMain.Close()
    End Sub

    <Fact>
    Public Sub ColumnsScoreCardsAcesTwentyOnesAndFiveCardsTheTimerResetsTheBonusAndABustEndsTheRound()
        Dim oMain = StartMenu()
        ' A non-default timer option, which also brings the custom-options notice.
        SaveSetting(App, Opts, "Twenty One Timer", "1")
        Rush(oMain, Sub(g)
                        Play(g)
                        Dim m As New Model
                        PlayUntil(g, m, Function() m.TwentyOnes = 1)
                        Assert.Equal(Res.strScore & ": " & Format(m.Score, "###,###,###"), g.lblScore.Text)
                        ' Waiting lets the timer reset the bonus to 1000 and turn its label red,
                        ' so the model is reset by hand to match.
                        Pump(2000)
                        m.Bonus = 1000
                        Assert.Equal("1,000", g.lblMScore.Text)
                        Assert.Equal(Drawing.Color.Red, g.lblMScore.ForeColor)
                        ' Keeps playing until there is a second 21 and at least one five-card
                        ' clear.
                        PlayUntil(g, m, Function() m.TwentyOnes > 1 And m.Fives > 0)
                        Do
                            ' Each card goes to the column where it gives the highest total, ties
                            ' keeping the lower index, which pushes totals toward a bust.
                            Dim v = UpValue(g), c = 1
                            For i = 2 To 4
                                If m.NewTotal(i, v) > m.NewTotal(c, v) Then c = i
                            Next
                            ' If even that placement busts, the closing score is computed first:
                            ' 100 off the score, plus the 21s at the current bonus, with no deck
                            ' bonus.
                            If m.NewTotal(c, v) > 21 Then
                                Dim r = m.Score - 100 + m.TwentyOnes * m.Bonus
                                ExpectRound(g, Res.strPrepareforRound2, r)
                                Hit(g, m, c)
                                Exit Do
                            End If
                            Hit(g, m, c)
                        Loop
                        ' The bust started round 2 with a fresh deck and empty columns.
                        Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                        Assert.Equal("0", g.lblUsed.Text)
                        Assert.True(g.Deck51.Visible)
                        Assert.Equal("0", g.lblTotal1.Text)
                    End Sub, Res.strWarningCustomOptions)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub UsingTheWholeDeckPaysTheChosenDeckCompletionBonus()
        Dim oMain = StartMenu()
        SaveSetting(App, Opts, "Score For Deck Completion", "25000")
        Rush(oMain, Sub(g)
                        Play(g)
                        Dim m As New Model
                        ' Used includes passes, so the loop stops with exactly one card left.
                        PlayUntil(g, m, Function() m.Used = 51)
                        Dim c = m.Fit(UpValue(g))
                        ' The last card makes Used 52, so Final adds the 25000 deck bonus.
                        m.Place(c, UpValue(g))
                        ExpectRound(g, Res.strPrepareforRound2, m.Final(25000))
                        ' Clicked directly, not through Hit, because the round ends and the labels
                        ' reset.
                        CType(g.Controls("cmdHit" & c), Button).PerformClick()
                        Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                    End Sub, Res.strWarningCustomOptions)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub TheBonusRoundComesOnlyWhenTheScoreReachesTheThresholdAndCustomScoresAreMarked()
        Dim oMain = StartMenu()
        ' Sets the score needed for the bonus round to 300.
        SaveSetting(App, Opts, "Score For Bonus", "300")
        Rush(oMain, Sub(g)
                        Play(g)
                        Dim m As New Model
                        ' Two cards give 200 in round 1; rounds 2 and 3 are taken at once.
                        Hit(g, m, 1)
                        Hit(g, m, 2)
                        ExpectRound(g, Res.strPrepareforRound2)
                        g.cmdTakeScore.PerformClick()
                        ExpectRound(g, Res.strPrepareforRound3)
                        g.cmdTakeScore.PerformClick()
                        ' A fresh model seeded with the earlier 200, because the score label shows
                        ' the game total; one more card makes 300.
                        Hit(g, New Model With {.Score = 200}, 1)
                        ' Reaching 300 leads to the bonus round instead of ending the game.
                        ExpectRound(g, Res.strPrepareforBonusRound, 300)
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(Res.strRoundBonus, g.lblRound.Text)
                        Expect(Of frmUserName)(Sub(f) f.cmdOK.PerformClick())
                        Expect(Of frmHighScores)(Sub(f) f.cmdOK.PerformClick())
                        g.cmdTakeScore.PerformClick()
                        ' The score was made with custom options, so the stored name is marked
                        ' with a star.
                        Assert.EndsWith("*", HighScores.PlayerName(0))
                        Assert.Equal(300, HighScores.Score(0))
                    End Sub, Res.strWarningCustomOptions)
        oMain.Close()
    End Sub
End Class
