' Drives the Poker Scramble form through its menus, buttons and picture boxes as a player would,
' then checks its labels, timers and saved settings. The helpers at the top do the repeated moves:
' Slot finds a field picture box by number, Click raises its click handlers through reflection,
' SetOptions and TakeScore answer the dialogs that a click opens, and SetScore writes the private
' running score. Each test opens the game from the main menu with PlayTrial and acts inside the
' callback it receives. Dialog answers are always registered before the click that opens the
' dialog. Several tests then answer the game-in-progress prompt so that the running game ends. Pay
' mirrors the points per hand that the rules table states.
Imports System.Collections.Generic
Imports System.Reflection

''' <summary>Poker Scramble from the menu through Play Trial: each job of the game, then the rules they rest on.</summary>
Public Class PokerScrambleTests
    ''' <summary>
    ''' Points per hand, keyed by the exact text the hand labels show. A label text missing from
    ''' this table, such as the no-score text, counts as zero in LabelledPoints and in
    ''' HandsPayWhatTheRulesTableSays.
    ''' </summary>
    Private Shared ReadOnly Pay As New Dictionary(Of String, Integer) From {
        {"1 Pair", 50}, {"2 Pair", 70}, {"3 of a kind", 80}, {"Straight", 90}, {"Flush", 100},
        {"Full House", 200}, {"4 of a kind", 300}, {"St. Flush", 400}, {"Royal Flush", 500}}

    ''' <summary>
    ''' Slots are named FieldCard1 to FieldCard25, five to a row, so slot n is in row (n - 1) \ 5 +
    ''' 1 and column (n - 1) Mod 5 + 1. For example, slot 23 is row 5, column 3, and row 5 is slots
    ''' 21 to 25.
    ''' </summary>
    Private Shared Function Slot(g As frmPokerScramble, n As Integer) As PictureBox
        Return CType(g.Controls("FieldCard" & n), PictureBox)
    End Function

    ''' <summary>Clicks a picture box as the mouse does.</summary>
    Private Shared Sub Click(c As Control)
        ' OnClick is protected on Control, so it is called through reflection; this runs the Click
        ' handlers without a mouse or a focused window. Picture boxes have no PerformClick, unlike
        ' buttons and menu items.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Num(s As String) As Double
        ' Keeps only the digit characters before converting, so the label prefix and thousands
        ' separators drop out. For example, a label ending in 1,250 yields 1250.
        Return Val(New String(s.Where(Function(ch) Char.IsDigit(ch)).ToArray()))
    End Function

    ''' <summary>The round's points that the ten hand labels add up to.</summary>
    Private Shared Function LabelledPoints(g As frmPokerScramble) As Integer
        Dim total = 0
        For n = 1 To 5
            ' Row n and column n are read together, so the five passes cover all ten lines. The
            ' sum should equal the round's points-earned label.
            For Each l In {g.Controls("lblRow" & n), g.Controls("lblCol" & n)}
                If Pay.ContainsKey(l.Text) Then total += Pay(l.Text)
            Next
        Next
        Return total
    End Function

    Private Shared Sub SetScore(g As frmPokerScramble, d As Double)
        ' dScore is a private instance field, so reflection sets the running score to an exact
        ' value, just below or at the bonus threshold, without playing for it.
        GetType(frmPokerScramble).GetField("dScore", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(g, d)
    End Sub

    Private Shared Sub TakeScore(g As frmPokerScramble, Optional seen As List(Of String) = Nothing)
        ' Taking the score ends the round and opens frmNextRound. Its message is recorded when a
        ' list is given, then OK dismisses it so play goes on.
        Expect(Of frmNextRound)(Sub(n)
                                    If seen IsNot Nothing Then seen.Add(n.Message)
                                    n.cmdOK.PerformClick()
                                End Sub)
        g.cmdTakeScore.PerformClick()
    End Sub

    Private Shared Sub SetOptions(g As frmPokerScramble, time As String, overwrites As String, passes As String, bonus As String)
        ' The number typed in needs the localized seconds word after it; for example, 40 becomes
        ' "40 " & Res.strSeconds.
        Expect(Of frmPokerScrambleOptions)(Sub(o)
                                               o.cboTimeLimit.Text = time & " " & Res.strSeconds
                                               o.cboOverwritesAllowed.Text = overwrites
                                               o.cboCardSkips.Text = passes
                                               o.cboScoreForBonus.Text = bonus
                                               o.cmdOK.PerformClick()
                                           End Sub)
        ' Closes the custom-options notice that follows OK when the values are not the defaults.
        Expect(Of frmCustomizedOptions)(Sub(c) c.Close())
        g.mnuGameOptions.PerformClick()
    End Sub

    ''' <summary>The up card and the next three, each placed in row 5.</summary>
    Private Shared Function FirstCards(g As frmPokerScramble) As String
        ' Records the up card before each of four placements into slots 21 to 24. The string lists
        ' four dealt cards in deal order, such as "5 H,12 S,1 D,9 C,". Two games dealt in the same
        ' order give equal strings, which the replay and saved-game checks compare.
        Dim s = ""
        For n = 21 To 24
            s &= CStr(g.UpCard1.Tag) & ","
            Click(Slot(g, n))
        Next
        Return s
    End Function

    <Fact>
    Public Sub OpenReadsWhatExitSaved()
        ' The first menu is opened and closed before the deck style and a high score are written,
        ' so the second StartMenu(False) starts with those values.
        StartMenu().Close()
        SaveSetting(g_strAppName, "General", "Deck Style", "2")
        SaveSetting(g_strAppName, "Poker Scramble High Scores", "High Score 0", "Ann,1/1/2020,5000")
        Dim oMain = StartMenu(False)
        Dim game As frmPokerScramble = Nothing
        PlayTrial(Of frmPokerScramble)(oMain, oMain.cmdPokerScramble,
            Sub(g)
                game = g
                Assert.True(g.lblGameName.Visible And g.picSplashScreen1.Visible And g.tmrLogoTimer.Enabled)
                Assert.Equal("Poker Scramble uses a standard 52 card deck", g.lblTip.Text)
                Assert.Equal(Res.strHighScore & ": 5,000", g.lblHighScore.Text)
                ' Deck style 2 appears as the turquoise item being checked, while the Deck parent
                ' item stays unchecked.
                Assert.True(g.mnuTurquoise.Checked And Not g.mnuDeck.Checked And g.mnuPlaySounds.Checked)
                ' 808 is the default width and 70 seconds the default time limit; the options and
                ' the width set below change both.
                Assert.Equal({808, 70}, {g.Width, g.TimerBar.Maximum})
                ' 40 seconds, 1 overwrite, 5 passes and a 75000 bonus threshold, plus a width of
                ' 900, must all be stored once Exit closes the form.
                SetOptions(g, "40", "1", "5", "75000")
                g.Width = 900
                g.cmdExit.PerformClick()
            End Sub)
        ' the closed window's timers stop with it
        Assert.True(game.IsDisposed And Not game.tmrLogoTimer.Enabled And Not game.tmrStartBlinkTimer.Enabled)
        ' Each option is stored under its own key in the options section, and the width in the
        ' window-size section.
        Assert.Equal({"2", "2", "40", "1", "5", "75000", "900"},
                     {Setting("Stats", "Poker Scramble Playcount"), Setting("Poker Scramble Tips", "Tip Number"),
                      Setting("Poker Scramble Options", "Time Limit"), Setting("Poker Scramble Options", "Overwrites Allowed"),
                      Setting("Poker Scramble Options", "Cards Skips Allowed"), Setting("Poker Scramble Options", "Score For Bonus"),
                      Setting("Window Size", "Poker Scramble Width")})
        Assert.Equal(2, GetPlayCountOfAllGames())
        ' the next open reads them back, and tells of the custom options
        Dim notice = ""
        ' The second open goes through registration again, answered with Play Trial. The notice
        ' appears because the stored options now differ from the defaults.
        Expect(Of frmRegistration)(Sub(r) r.cmdPlayTrial.PerformClick())
        Expect(Of frmCustomizedOptions)(Sub(c)
                                            notice = c.lbInfo.Text
                                            c.Close()
                                        End Sub)
        Expect(Of frmPokerScramble)(Sub(g)
                                        ' The saved width and the 40-second limit come back, and
                                        ' the tip has moved on from the one first shown.
                                        Assert.Equal({900, 40}, {g.Width, g.TimerBar.Maximum})
                                        Assert.Equal("Visit the High Score Web Site to gauge your skill against others", g.lblTip.Text)
                                        Expect(Of frmAboutBox)(Sub(a)
                                                                   Assert.Equal(2, a.PlayCount)
                                                                   a.Close()
                                                               End Sub)
                                        g.mnuAbout.PerformClick()
                                        g.Close()
                                    End Sub)
        ' Every handler above is queued before this click opens the game.
        oMain.cmdPokerScramble.PerformClick()
        Finish()
        Assert.Equal(Res.strWarningCustomOptions, notice)
        ' The third open raises the stored play count to 3.
        Assert.Equal("3", Setting("Stats", "Poker Scramble Playcount"))
        NoErrorLogged()
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PlayDealsRunsTheClockAndEndGameAsks()
        Dim oMain = StartMenu()
        PlayTrial(Of frmPokerScramble)(oMain, oMain.cmdPokerScramble,
            Sub(g)
                ' Play deals an up card tagged as a number, a space and a suit letter. It also
                ' disables the options menu until the game ends.
                g.cmdPlay.PerformClick()
                Assert.Matches("^\d+ [SHCD]$", CStr(g.UpCard1.Tag))
                Assert.Equal(Res.strCards & ": 52", g.lblRemaining.Text)
                Assert.False(g.mnuGameOptions.Enabled)
                ' Pumping messages for two seconds lets the game timer tick, so the bar value
                ' rises by at least one.
                Pump(2000)
                Assert.True(g.TimerBar.Value >= 1)
                Dim seen As New List(Of String)
                ' While a game runs, the Play button reads End Game and asks first; No keeps the
                ' game and its timer running.
                ExpectMessage(DialogResult.No, seen)
                g.cmdPlay.PerformClick()
                Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                Assert.True(g.tmrGameTimer.Enabled And g_bPlayingAGame)
                ' closing asks too: No keeps the game
                ExpectMessage(DialogResult.No, seen)
                g.cmdExit.PerformClick()
                Assert.True(g.Visible And g_bPlayingAGame)
                ' Yes ends the game. Play gets back its start caption, Pause becomes Replay, the
                ' splash name shows and the options menu is enabled again.
                ExpectMessage(DialogResult.Yes, seen)
                g.cmdPlay.PerformClick()
                Assert.Equal({Res.strPlayCMD, Res.strReplayCMD}, {g.cmdPlay.Text, g.cmdPause.Text})
                Assert.True(g.lblGameName.Visible And g.mnuGameOptions.Enabled And Not g.tmrGameTimer.Enabled)
                ' All three prompts, from Play twice and from Exit once, show the same
                ' game-in-progress message.
                Assert.Equal({Res.strYouCurrentlyHaveGameInProgress, Res.strYouCurrentlyHaveGameInProgress, Res.strYouCurrentlyHaveGameInProgress}, seen)
            End Sub)
        NoErrorLogged()
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PlaceOverWriteAndPassUpToTheLimits()
        Dim oMain = StartMenu()
        PlayTrial(Of frmPokerScramble)(oMain, oMain.cmdPokerScramble,
            Sub(g)
                g.cmdPlay.PerformClick()
                Dim up0 = CStr(g.UpCard1.Tag)
                ' Clicking an empty slot moves the up card into it, keeping the card's tag.
                Click(Slot(g, 1))
                Assert.Equal(up0, Slot(g, 1).Tag)
                Dim passed As New List(Of String)
                ' The default allows three passes; each Deck1 click sets the current up card aside
                ' and turns up another.
                For i = 1 To 3
                    passed.Add(CStr(g.UpCard1.Tag))
                    Click(g.Deck1)
                Next
                Assert.Equal(Res.strPassesRemaining & ": 0", g.lblSkipped.Text)
                Dim up4 = CStr(g.UpCard1.Tag)
                ' With no passes left, Deck1 ignores the click and the up card stays. Upcard4
                ' remains visible.
                Click(g.Deck1)
                Assert.Equal(up4, g.UpCard1.Tag)
                Assert.True(g.Upcard4.Visible)
                ' the passed cards come back, the last passed first, before new deck cards
                Click(Slot(g, 2))
                Assert.Equal(up4, Slot(g, 2).Tag)
                Assert.Equal(passed(2), g.UpCard1.Tag)
                Click(Slot(g, 3))
                Assert.Equal(passed(1), g.UpCard1.Tag)
                Assert.Equal(Res.strCards & ": 47", g.lblRemaining.Text)
                ' over-writes: three, then a filled slot takes no more
                For i = 1 To 3
                    Dim up = CStr(g.UpCard1.Tag)
                    Click(Slot(g, 1))
                    Assert.Equal(up, Slot(g, 1).Tag)
                Next
                Assert.Equal(Res.strOverwritesRemaining & ": 0", g.lblOverwrites.Text)
                Dim held = CStr(Slot(g, 1).Tag)
                ' With none left, a filled slot ignores the click, while an empty slot such as
                ' slot 5 still takes a card.
                Click(Slot(g, 1))
                Assert.Equal(held, Slot(g, 1).Tag)
                Click(Slot(g, 5))
                Assert.NotEqual("", Slot(g, 5).Tag)
                ' Answers the game-in-progress prompt that ends this running game.
                ExpectMessage(DialogResult.Yes)
            End Sub)
        NoErrorLogged()
        oMain.Close()
    End Sub

    <Fact>
    Public Sub HandsAreScoredAsCardsLandAndRoundsEnd()
        Dim oMain = StartMenu()
        Dim names As New List(Of String)
        Dim rounds As New List(Of String)
        PlayTrial(Of frmPokerScramble)(oMain, oMain.cmdPokerScramble,
            Sub(g)
                g.cmdPlay.PerformClick()
                ' distinct ranks go to rows 1 to 4, columns 1 to 4 (no line is full): a second card of
                ' a rank lands in row 5 below the first
                Dim ranks As New Dictionary(Of Integer, Integer)
                ' Card i goes to row i \ 4 + 1 and column i Mod 4 + 1, so i = 5 lands in slot 7,
                ' row 2, column 2. Column 5 and row 5 stay empty, and ranks keeps each rank's
                ' column. Only 13 ranks exist, so a repeat arrives before the 16 slots of the 4 by
                ' 4 block run out.
                Dim i = 0
                Do
                    Dim r = CInt(Val(g.UpCard1.Tag))
                    If ranks.ContainsKey(r) Then
                        ' The repeated rank goes into row 5 under its earlier card. Its column
                        ' then holds the only pair on the field, worth 50.
                        Click(Slot(g, ranks(r) + 20))
                        Exit Do
                    End If
                    ranks(r) = i Mod 4 + 1
                    Click(Slot(g, (i \ 4) * 5 + i Mod 4 + 1))
                    i += 1
                    ' With every rank distinct so far, no line has a scoring hand, even though
                    ' lines are scored before they are full.
                    Assert.Equal(Res.strPointsEarned & ": 0", g.lblPointsEarned.Text)
                Loop
                Assert.Equal(Res.strPointsEarned & ": 50", g.lblPointsEarned.Text)
                Assert.Equal(50, LabelledPoints(g))
                ' each card scores the ten hands afresh
                Click(Slot(g, 25))
                Dim points = LabelledPoints(g)
                Assert.Equal(Res.strPointsEarned & ": " & points, g.lblPointsEarned.Text)
                ' The seconds left are the bar's maximum minus its value. Taking the score
                ' multiplies them by the round points: 50 points with 60 seconds left gives 3,000.
                Dim secs = g.TimerBar.Maximum - g.TimerBar.Value
                TakeScore(g, rounds)
                Assert.Equal(Res.strCurrentScore & ": " & Format(points * secs, "###,###,###"), g.lblScore.Text)
                Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                ' time runs out in round 2: no points, and under the bonus score the game is over
                Click(Slot(g, 1))
                Click(Slot(g, 2))
                ' That total is below the default bonus score, so the game ends and asks for a
                ' high-score name, answered with Pos.
                ExpectHighScore("Pos", names)
                ' Setting the bar one short of its maximum lets a tick during the 2.5 pumped
                ' seconds run the time out.
                g.TimerBar.Value = g.TimerBar.Maximum - 1
                Pump(2500)
                Assert.Equal(Res.strCurrentScore & ": " & Format(points * secs, "###,###,###"), g.lblScore.Text)
                Assert.Equal({Res.strPlayCMD, Res.strReplayCMD}, {g.cmdPlay.Text, g.cmdPause.Text})
                Assert.True(g.cmdPause.Enabled And g.lblGameName.Visible And Not g_bPlayingAGame)
            End Sub)
        Assert.Equal({Res.strPrepareforRound2}, rounds)
        Assert.Equal("Pos", names(0))
        Assert.StartsWith("Pos,", Setting("Poker Scramble High Scores", "High Score 0"))
        NoErrorLogged()
        oMain.Close()
    End Sub

    <Fact>
    Public Sub RoundEndsWhenTheFieldIsFullAndNoOverWriteIsLeft()
        Dim oMain = StartMenu()
        PlayTrial(Of frmPokerScramble)(oMain, oMain.cmdPokerScramble,
            Sub(g)
                ' A 100-second limit with one overwrite and one pass.
                SetOptions(g, "100", "1", "1", "75000")
                g.cmdPlay.PerformClick()
                ' Filling all 25 slots still leaves the one overwrite, so the round stays at 1.
                For n = 1 To 25
                    Click(Slot(g, n))
                Next
                Assert.Equal(Res.strRound & ": 1", g.lblRound.Text)
                Dim rounds As New List(Of String)
                Expect(Of frmNextRound)(Sub(x)
                                            rounds.Add(x.Message)
                                            x.cmdOK.PerformClick()
                                        End Sub)
                ' Using that last overwrite on the full field ends the round and opens the
                ' next-round form.
                Click(Slot(g, 13))
                Assert.Equal({Res.strPrepareforRound2}, rounds)
                Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                ExpectMessage(DialogResult.Yes)
            End Sub)
        NoErrorLogged()
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PauseResumeReplayAndSavedGames()
        Dim oMain = StartMenu()
        ' Backslashes become forward slashes before the path is built. Any existing file is
        ' deleted so that the save below is what creates it.
        Dim strFile = IO.Path.Combine(g_strAppPath.Replace("\", "/"), "Saved Games", "pos-test.pos")
        If IO.File.Exists(strFile) Then IO.File.Delete(strFile)
        PlayTrial(Of frmPokerScramble)(oMain, oMain.cmdPokerScramble,
            Sub(g)
                g.cmdPlay.PerformClick()
                Dim game = FirstCards(g)
                Click(Slot(g, 1))
                Dim tag = CStr(Slot(g, 1).Tag)
                ' Pause turns every field card face down, so slots 1 and 21 show the same back
                ' image. It also hides Deck1 and freezes the timer bar.
                g.cmdPause.PerformClick()
                Assert.Equal(Res.strResumeCMD, g.cmdPause.Text)
                Dim back = Slot(g, 1).Image
                Assert.Same(back, Slot(g, 21).Image)
                Assert.False(g.Deck1.Visible)
                Dim t = g.TimerBar.Value
                ' While paused, clicks on an empty slot or on the deck change nothing, and the bar
                ' keeps its value.
                Click(Slot(g, 2))
                Click(g.Deck1)
                Pump(1200)
                Assert.Equal({"", CStr(t)}, {CStr(Slot(g, 2).Tag), CStr(g.TimerBar.Value)})
                ' Resume brings back the card faces, the deck and the game timer.
                g.cmdPause.PerformClick()
                Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                Assert.Equal(tag, Slot(g, 1).Tag)
                Assert.NotSame(back, Slot(g, 1).Image)
                Assert.True(g.tmrGameTimer.Enabled And g.Deck1.Visible)
                ExpectMessage(DialogResult.Yes)
                ' After the game ends, the Pause button reads Replay, and Replay deals the same
                ' cards in the same order.
                g.cmdPlay.PerformClick()
                ' Replay deals the same game; so does a saved game opened later
                g.cmdPause.PerformClick()
                Assert.Equal(game, FirstCards(g))
                ExpectMessage(DialogResult.Yes)
                ' The game ended here is the one the menu saves, so the file holds the order that
                ' game compares against.
                g.cmdPlay.PerformClick()
                AnswerFileDialog(g.dlgSaveFile, strFile)
                g.mnuSaveFile.PerformClick()
                Assert.True(IO.File.Exists(strFile))
                ' A fresh Play deals a different order. Opening the file restores the saved order
                ' for the next Play.
                g.cmdPlay.PerformClick()
                Assert.NotEqual(game, FirstCards(g))
                ExpectMessage(DialogResult.Yes)
                g.cmdPlay.PerformClick()
                AnswerFileDialog(g.dlgOpenFile, strFile)
                g.mnuOpenFile.PerformClick()
                g.cmdPlay.PerformClick()
                Assert.Equal(game, FirstCards(g))
                ExpectMessage(DialogResult.Yes)
            End Sub)
        NoErrorLogged()
        oMain.Close()
    End Sub

    <Fact>
    Public Sub GameOptionsOkCancelDefaultAndResetWarnings()
        Dim oMain = StartMenu()
        Dim notices As New List(Of String)
        Dim seen As Action(Of frmCustomizedOptions) = Sub(c)
                                                          notices.Add(c.lbInfo.Text)
                                                          c.Close()
                                                      End Sub
        PlayTrial(Of frmPokerScramble)(oMain, oMain.cmdPokerScramble,
            Sub(g)
                ' Three values are changed and accepted. The notice is told not to show again but
                ' is still recorded.
                Expect(Of frmPokerScrambleOptions)(Sub(o)
                                                       o.cboTimeLimit.Text = "50 " & Res.strSeconds
                                                       o.cboCardSkips.Text = "5"
                                                       o.cboOverwritesAllowed.Text = "2"
                                                       o.cmdOK.PerformClick()
                                                   End Sub)
                Expect(Of frmCustomizedOptions)(Sub(c)
                                                    c.chkDoNotShow.Checked = True
                                                    seen(c)
                                                End Sub)
                g.mnuGameOptions.PerformClick()
                ' Cancel drops the 90-second change, so the bar keeps the 50 accepted before.
                Expect(Of frmPokerScrambleOptions)(Sub(o)
                                                       o.cboTimeLimit.Text = "90 " & Res.strSeconds
                                                       o.cmdCancel.PerformClick()
                                                   End Sub)
                g.mnuGameOptions.PerformClick()
                Assert.Equal(50, g.TimerBar.Maximum)
                ' the next game uses them
                g.cmdPlay.PerformClick()
                Assert.Equal({Res.strPassesRemaining & ": 5", Res.strOverwritesRemaining & ": 2"}, {g.lblSkipped.Text, g.lblOverwrites.Text})
                Assert.False(g.mnuGameOptions.Enabled)
                ExpectMessage(DialogResult.Yes)
                g.cmdPlay.PerformClick()
                ' Default restores the standard options, 70 seconds among them, and the notice now
                ' reports the reset.
                Expect(Of frmPokerScrambleOptions)(Sub(o)
                                                       o.cmdDefault.PerformClick()
                                                       o.cmdOK.PerformClick()
                                                   End Sub)
                Expect(Of frmCustomizedOptions)(seen)
                g.mnuGameOptions.PerformClick()
                Assert.Equal(70, g.TimerBar.Maximum)
                Expect(Of frmPokerScrambleOptions)(Sub(o)
                                                       ' Reset Warnings clears the do-not-show choice, so
                                                       ' the custom notice appears again for the 100000
                                                       ' bonus.
                                                       o.cmdResetWarnings.PerformClick()
                                                       o.cboScoreForBonus.Text = "100000"
                                                       o.cmdOK.PerformClick()
                                                   End Sub)
                Expect(Of frmCustomizedOptions)(seen)
                g.mnuGameOptions.PerformClick()
            End Sub)
        Assert.Equal({Res.strWarningCustomOptions, Res.strGameOptionsAreNowSetToDefault, Res.strWarningCustomOptions}, notices)
        Assert.Equal("100000", Setting("Poker Scramble Options", "Score For Bonus"))
        NoErrorLogged()
        oMain.Close()
    End Sub

    <Fact>
    Public Sub MenusDecksSoundsHighScoresAndHelp()
        Dim oMain = StartMenu()
        SaveSetting(g_strAppName, "Poker Scramble High Scores", "High Score 0", "Ann,1/1/2020,5000")
        PlayTrial(Of frmPokerScramble)(oMain, oMain.cmdPokerScramble,
            Sub(g)
                g.cmdPlay.PerformClick()
                Dim back = g.Deck1.Image
                ' Choosing a deck checks only that item, replaces Deck1's image and stores deck
                ' style 3 in both the global and the settings.
                g.mnuFish.PerformClick()
                Assert.Equal({g.mnuFish}, g.mnuDeck.DropDownItems.OfType(Of ToolStripMenuItem)().Where(Function(m) m.Checked))
                Assert.NotSame(back, g.Deck1.Image)
                Assert.Equal({"3", "3"}, {CStr(g_intDeckType), Setting("General", "Deck Style")})
                ' Sounds toggle off and back on, stored as text in the settings.
                g.mnuPlaySounds.PerformClick()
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
                Assert.Equal(Res.strHighScore & ": 5,000", g.lblHighScore.Text)
                ExpectMessage(DialogResult.Yes)
                ' Clearing asks first; after Yes, the high-score label changes from the saved
                ' 5,000 to 100.
                g.mnuClearHighScores.PerformClick()
                Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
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
                Assert.Equal("scores", shown(0))
                Assert.Contains("registration", shown)
                Assert.Contains("about", shown)
                ' The rules text must state 70-second rounds, a 200,000 bonus score and Full House
                ' at 200, matching Pay.
                Assert.Contains(shown, Function(s) s.Contains("each lasting 70 seconds") And s.Contains("200,000 points") And s.Contains("Full House = 200"))
                ' Opening these forms leaves the game timer running.
                Assert.True(g.tmrGameTimer.Enabled)
                ' The web-site item shows a message answered with OK and recorded in shown; the
                ' click runs inside WithoutBrowser.
                ExpectMessage(DialogResult.OK, shown)
                WithoutBrowser(AddressOf g.mnuVisitTheHighScoreWebSite.PerformClick)
                ExpectMessage(DialogResult.Yes)
            End Sub)
        Assert.StartsWith("ZalbeVan,", Setting("Poker Scramble High Scores", "High Score 0"))
        NoErrorLogged()
        oMain.Close()
    End Sub

    <Fact>
    Public Sub HandsPayWhatTheRulesTableSays()
        Dim oMain = StartMenu()
        PlayTrial(Of frmPokerScramble)(oMain, oMain.cmdPokerScramble,
            Sub(g)
                ' Each hand is five tags of rank and suit, with 1 as the ace and 11 to 13 as the
                ' face cards. The order is unsorted, and the ace plays high in the straight and
                ' low in the straight flush.
                Dim hands As New Dictionary(Of String, String()) From {
                    {"1 Pair", {"2 S", "2 H", "5 C", "9 D", "13 S"}},
                    {"2 Pair", {"2 S", "2 H", "9 C", "9 D", "13 S"}},
                    {"3 of a kind", {"7 S", "7 H", "7 C", "9 D", "13 S"}},
                    {"Straight", {"1 S", "10 H", "11 C", "12 D", "13 S"}},
                    {"Flush", {"1 H", "3 H", "8 H", "12 H", "13 H"}},
                    {"Full House", {"4 S", "4 H", "4 C", "9 D", "9 S"}},
                    {"4 of a kind", {"6 S", "6 H", "6 C", "6 D", "13 S"}},
                    {"St. Flush", {"5 D", "1 D", "3 D", "2 D", "4 D"}},
                    {"Royal Flush", {"13 C", "10 C", "12 C", "1 C", "11 C"}},
                    {Res.strNoScore, {"2 S", "4 H", "6 C", "8 D", "0"}}}
                For Each h In hands
                    Dim before = Num(g.lblPointsEarned.Text)
                    ' CheckHand takes five tags, a line number and True for a row. It writes the
                    ' hand name to that row's label and adds the pay to the round points.
                    g.CheckHand(h.Value, 1, True)
                    Assert.Equal(h.Key, g.lblRow1.Text)
                    ' Points earned add up across calls, so each hand's pay is checked as the
                    ' increase since the previous call.
                    Assert.Equal(If(Pay.ContainsKey(h.Key), Pay(h.Key), 0), Num(g.lblPointsEarned.Text) - before)
                Next
                ' False selects a column, so the result goes to column 2's label.
                g.CheckHand({"3 S", "4 H", "5 C", "6 D", "7 S"}, 2, False)
                Assert.Equal("Straight", g.lblCol2.Text)
            End Sub)
        NoErrorLogged()
        oMain.Close()
    End Sub

    <Fact>
    Public Sub BonusRoundAtTheThresholdAndCustomScoresMarked()
        Dim oMain = StartMenu()
        Dim names As New List(Of String)
        Dim rounds As New List(Of String)
        PlayTrial(Of frmPokerScramble)(oMain, oMain.cmdPokerScramble,
            Sub(g)
                ' A 40-second limit with three overwrites, three passes and a 75000 bonus
                ' threshold.
                SetOptions(g, "40", "3", "3", "75000")
                ' just under the bonus score after two rounds: game over
                g.cmdPlay.PerformClick()
                ' TakeScore ends round 1 at once. With the score then set to 74999, the end of
                ' round 2 falls one short of the bonus, so the game ends and asks for a name.
                TakeScore(g, rounds)
                SetScore(g, 74999)
                ExpectHighScore("Low", names)
                g.cmdTakeScore.PerformClick()
                Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                ' at the bonus score: the bonus round, then game over
                g.cmdPlay.PerformClick()
                TakeScore(g, rounds)
                ' At exactly 75000, the end of round 2 opens the bonus round instead of ending the
                ' game. The game keeps running until the bonus round's score is taken.
                SetScore(g, 75000)
                TakeScore(g, rounds)
                Assert.Equal(Res.strRoundBonus, g.lblRound.Text)
                Assert.True(g_bPlayingAGame)
                ExpectHighScore("High", names)
                g.cmdTakeScore.PerformClick()
                Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
            End Sub)
        ' Each game logs round 2's message, and only the game that reached the threshold logs the
        ' bonus-round message.
        Assert.Equal({Res.strPrepareforRound2, Res.strPrepareforRound2, Res.strPrepareforBonusRound}, rounds)
        ' Names entered while custom options are set are stored with a trailing asterisk.
        Assert.Contains("Low*", names)
        Assert.Equal("High*", names(names.Count \ 2))
        NoErrorLogged()
        oMain.Close()
    End Sub
End Class
