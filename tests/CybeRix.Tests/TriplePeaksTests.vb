' Exercises the Triple Peaks form end to end, and each test opens it from the main menu through
' the registration form's Play Trial button. Open sets up handlers for the registration form, an
' optional custom-options notice and the game form, and then clicks the menu button. The test body
' is posted onto the game's message loop; any exception it throws is kept and rethrown once Finish
' returns, and the log's distinct error lines must match those seen just before Play Trial. Inside
' a body, Deal seeds Rnd for a repeatable deal, while Lay, Uncover and Click rewrite card tags and
' visibility directly so that a chosen position can be played. Settings written through
' SaveSetting in one open are read back by the next, so the order of opens inside a test matters.
Imports System.Collections.Generic
Imports System.Reflection

''' <summary>Triple Peaks from the menu through Play Trial: each job of the game, then the rules they rest on.</summary>
Public Class TriplePeaksTests
    ''' <summary>
    ''' Opens the game through Play Trial, noting in notice the custom-options notice that Load must then
    ''' show, and runs play from the game's own message loop (Mono fires no Timer's Tick inside its own Tick).
    ''' </summary>
    Private Shared Sub Open(oMain As frmMain, play As Action(Of frmTriplePeaks), Optional notice As List(Of String) = Nothing)
        ' Play runs in a callback posted to the game, so an exception there cannot reach this
        ' method's caller directly. It is parked here and rethrown after Finish, wrapped so that
        ' the failing step's exception becomes the inner one.
        Dim oError As Exception = Nothing
        Dim strBefore As String = Nothing
        ' The error baseline is taken inside the registration handler after a short pump, so
        ' errors logged by a game closed earlier are already counted before Play Trial is pressed.
        Expect(Of frmRegistration)(Sub(r)
                                       Pump(100)
                                       strBefore = LogErrors()
                                       r.cmdPlayTrial.PerformClick()
                                   End Sub)
        ' The custom-options form is expected only when a notice list is passed. Its info text is
        ' recorded and the form is closed so that loading can go on.
        If notice IsNot Nothing Then
            Expect(Of frmCustomizedOptions)(Sub(f)
                                                notice.Add(f.lbInfo.Text)
                                                f.Close()
                                            End Sub)
        End If
        ' Once the game form appears, play is queued with BeginInvoke rather than run inside the
        ' handler. The Finally step closes the form if it is still visible, and it first queues a
        ' Yes when a game is still running, because closing then asks about the game in progress.
        Expect(Of frmTriplePeaks)(Sub(g) g.BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    play(g)
                Catch ex As Exception
                    oError = ex
                Finally
                    If g_bPlayingAGame Then ExpectMessage(DialogResult.Yes)
                    If g.Visible Then g.Close()
                End Try
            End Sub)))
        ' This click sets off the chain of registration form, optional notice and game form, which
        ' are handled by the expectations registered above.
        oMain.cmdTriplePeaks.PerformClick()
        Finish()
        If oError IsNot Nothing Then Throw New Exception("A step failed", oError)
        ' The set of distinct error lines must equal the one taken just before Play Trial; a new
        ' kind of error fails the test, but a repeat of a kind already there does not.
        Assert.Equal(strBefore, LogErrors())
    End Sub

    ''' <summary>The kinds of error in the log; a closed game left ticking by an earlier test may log its own before this one opens.</summary>
    Private Shared Function LogErrors() As String
        ' FileShare.ReadWrite lets the log be read while the program still holds it open for
        ' writing.
        Using r As New IO.StreamReader(New IO.FileStream(g_strLogFilePath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite))
            ' Lines are split on LF, filtered to those starting with "Error in" and de-duplicated,
            ' so each kind of error appears once, in first-seen order.
            Return String.Join(vbLf, r.ReadToEnd().Split(CChar(vbLf)).Where(Function(l) l.StartsWith("Error in")).Distinct())
        End Using
    End Function

    Private Shared Sub Click(p As Control)
        ' PictureBox has no PerformClick, so the protected Control.OnClick is invoked by
        ' reflection to raise the card's Click event.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(p, {EventArgs.Empty})
    End Sub

    Private Shared Function Field(g As frmTriplePeaks, i As Integer) As PictureBox
        ' Field cards are looked up by name, FieldCard1 to FieldCard28, in the form's own Controls
        ' collection.
        Return CType(g.Controls("FieldCard" & i), PictureBox)
    End Function

    ''' <summary>Deals from a known Rnd state and returns the deal: the 28 field cards and the up card.</summary>
    Private Shared Function Deal(g As frmTriplePeaks, Optional seed As Integer = 7) As String
        ' A negative argument to Rnd reseeds the VB random generator, so the same seed gives the
        ' same deal. Two calls with the default 7 return equal strings, while seed 5 gives a
        ' different one, as the saved-game test relies on.
        Rnd(-seed)
        g.cmdPlay.PerformClick()
        Return Dealt(g)
    End Function

    Private Shared Function Dealt(g As frmTriplePeaks) As String
        ' The 28 field tags plus the up card's tag make 29 comma-separated entries, which callers
        ' compare whole or split to count distinct cards.
        Return String.Join(",", Enumerable.Range(1, 28).Select(Function(i) Field(g, i).Tag)) & "," & g.UpCard1.Tag
    End Function

    ''' <summary>Gives the up card and the field cards the ranks named, in the order given.</summary>
    Private Shared Sub Lay(g As frmTriplePeaks, up As String, ParamArray cards() As Object)
        g.UpCard1.Tag = up
        ' Arguments come in pairs of field number and tag, so cards must hold an even count. For
        ' example, Lay(g, "13 S", 1, "1 H", 2, "5 C") sets the up card to 13 S, field 1 to 1 H and
        ' field 2 to 5 C. Only tags change, not pictures, and a tag is a rank from 1 for Ace to 13
        ' for King followed by a suit letter.
        For i = 0 To cards.Length - 1 Step 2
            Field(g, CInt(cards(i))).Tag = cards(i + 1)
        Next
    End Sub

    ''' <summary>Uncovers a peak top by hiding the cards under it down to the open row.</summary>
    Private Shared Sub Uncover(g As frmTriplePeaks, ParamArray cards() As Integer)
        ' Each listed card is hidden and its tag blanked as if it had been played; in these tests,
        ' Uncover(g, 20, 21) is what lets field card 26 play.
        For Each i In cards
            Field(g, i).Visible = False
            Field(g, i).Tag = ""
        Next
    End Sub

    Private Shared Sub EndGame(g As frmTriplePeaks)
        ' While a game runs, the Play button reads End Game and asks first, so a Yes is queued
        ' before the click.
        ExpectMessage(DialogResult.Yes)
        g.cmdPlay.PerformClick()
    End Sub

    Private Shared Function Score(n As Integer) As String
        ' Uses the same thousands-separator format as the score label, so Score(5600) gives the
        ' current-score text followed by ": 5,600".
        Return Res.strCurrentScore & ": " & Format(n, "###,###,###")
    End Function

    Private Shared Sub WaitFor(done As Func(Of Boolean))
        ' Polls the condition for up to 15 seconds, pumping messages 50 ms at a time so that the
        ' game's timers can tick. A timeout simply returns, and the caller's assertion then fails.
        Dim dEnd = Now.AddSeconds(15)
        Do Until done() OrElse Now > dEnd
            Pump(50)
        Loop
    End Sub

    <Fact>
    Public Sub OpenReadsTheSavedSettingsAndExitAsksThenSavesThemForTheNextOpen()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Dim oGame As frmTriplePeaks = Nothing
        Open(oMain, Sub(g)
                        oGame = g
                        Assert.Equal("Triple Peaks - " & Res.strTrialEdition, g.lblGameName.Text)
                        ' A fresh open shows the splash with the logo timer running, the
                        ' 52-card-deck tip, a high score of 100, the golden-rod deck and sounds
                        ' on.
                        Assert.True(g.picSplashScreen1.Visible AndAlso g.tmrLogoTimer.Enabled)
                        Assert.Equal("Triple Peaks uses a standard 52 card deck", g.lblTip.Text)
                        Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
                        Assert.True(g.mnuPlaySounds.Checked)
                        Assert.True(g.mnuGoldenRod.Checked)
                        Assert.True(g.mnuShowBackgroundImage.Checked)
                        Assert.Equal(New Drawing.Size(808, 604), g.Size)
                        ' The clock bar's maximum is the time limit in seconds; it is 60 here, and
                        ' the 90 saved below shows as 90 on the second open.
                        Assert.Equal(60, g.TimerBar.Maximum)
                        ' The close box asks while a game runs: No keeps the game.
                        Deal(g)
                        Assert.True(g.picPeakImage.Visible)
                        ExpectMessage(DialogResult.No, seen)
                        g.Close()
                        Assert.True(g.Visible)
                        Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                        ' Options > Show background image hides the peaks' picture.
                        g.mnuShowBackgroundImage.PerformClick()
                        Assert.False(g.picPeakImage.Visible Or g.mnuShowBackgroundImage.Checked)
                        ' The width is changed before exit so that the second open can show it was
                        ' saved, and Yes answers the in-progress question that Exit raises.
                        g.Width = 900
                        ExpectMessage(DialogResult.Yes, seen)
                        g.cmdExit.PerformClick()
                        Assert.False(g.Visible)
                    End Sub)
        Assert.Equal({Res.strYouCurrentlyHaveGameInProgress, Res.strYouCurrentlyHaveGameInProgress}, seen)
        ' The closed window's timers are disposed with it.
        Assert.False(oGame.tmrLogoTimer.Enabled)
        Assert.Equal("2", Setting("Stats", "Triple Peaks Playcount"))
        Assert.Equal("3", Setting("Triple Peaks Tips", "Tip Number"))
        Assert.Equal("False", Setting("Triple Peaks Options", "Show Background Image"))
        Assert.Equal("5000", Setting("Triple Peaks Options", "Peak Points"))
        Assert.StartsWith("ZalbeVan,", Setting("Triple Peaks High Scores", "High Score 0"))
        ' These values, written between the opens, are what the second open must show: a 90-second
        ' limit, sounds off, a 5,000 high score, tip 5 and deck type 2, which checks Turquoise.
        SaveSetting(g_strAppName, "Triple Peaks Options", "Time Limit", "90")
        SaveSetting(g_strAppName, "General", "Play Sounds", "False")
        SaveSetting(g_strAppName, "Triple Peaks High Scores", "High Score 0", "Ann,1/1/2020,5000")
        SaveSetting(g_strAppName, "Triple Peaks Tips", "Tip Number", "5")
        g_intDeckType = 2
        seen.Clear()
        ' The saved 90-second limit is a custom option, so this open shows the custom-options
        ' notice, which is collected into seen.
        Open(oMain, Sub(g)
                        Assert.Equal("You can click or drag cards from one position to another", g.lblTip.Text)
                        Assert.Equal(Res.strHighScore & ": 5,000", g.lblHighScore.Text)
                        Assert.False(g.mnuPlaySounds.Checked)
                        Assert.True(g.mnuTurquoise.Checked)
                        Assert.False(g.mnuDeck.Checked Or g.mnuGoldenRod.Checked)
                        Assert.False(g.mnuShowBackgroundImage.Checked)
                        Assert.Equal(900, g.Width)
                        Assert.Equal(90, g.TimerBar.Maximum)
                        Deal(g)
                        Assert.False(g.picPeakImage.Visible)
                        EndGame(g)
                    End Sub, seen)
        Assert.Equal({Res.strWarningCustomOptions}, seen)
        Assert.Equal("3", Setting("Stats", "Triple Peaks Playcount"))
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PlayDealsAndRunsTheClockAndEndGameAsksYesNo()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Open(oMain, Sub(g)
                        Deal(g)
                        Assert.False(g.picSplashScreen1.Visible)
                        ' All 28 field cards are face up with tags, and 29 distinct entries in the
                        ' deal mean that no card was dealt twice.
                        Assert.All(Enumerable.Range(1, 28), Sub(i) Assert.True(Field(g, i).Visible AndAlso CStr(Field(g, i).Tag) <> ""))
                        Assert.Equal(29, Dealt(g).Split(","c).Distinct().Count())
                        Assert.True(g.UpCard1.Visible AndAlso CStr(g.UpCard1.Tag) <> "")
                        ' 52 cards minus 28 on the field and 1 up card leaves 23, so the stack
                        ' shows Deck23 but not Deck24 and the label reads 23.
                        Assert.True(g.Deck23.Visible)
                        Assert.False(g.Deck24.Visible)
                        Assert.Equal(Res.strCards & ": 23", g.lblRemaining.Text)
                        Assert.Equal(Res.strRound & ": 1", g.lblRound.Text)
                        Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                        ' Over a second of pumping lets the game timer advance the bar at least
                        ' once, and the time label must read the limit minus the bar, for example
                        ' 60 - 1 = 59.
                        Pump(1200)
                        Assert.True(g.TimerBar.Value >= 1)
                        Assert.Equal(Res.strTime & ": " & (60 - g.TimerBar.Value), g.lblTimeRemaining.Text)
                        ' No keeps the game, so the cards stay and the timer runs. Yes through the
                        ' Play menu item then ends it: the cards are hidden, the timer stops, the
                        ' splash returns, and Pause turns into Replay.
                        ExpectMessage(DialogResult.No, seen)
                        g.cmdPlay.PerformClick()
                        Assert.True(g.FieldCard1.Visible AndAlso g.tmrGameTimer.Enabled)
                        Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                        ExpectMessage(DialogResult.Yes, seen)
                        g.mnuPlay.PerformClick()
                        Assert.False(g.FieldCard1.Visible Or g.tmrGameTimer.Enabled)
                        Assert.True(g.picSplashScreen1.Visible)
                        Assert.Equal(Res.strPlayCMD, g.cmdPlay.Text)
                        Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                    End Sub)
        Assert.Equal({Res.strYouCurrentlyHaveGameInProgress, Res.strYouCurrentlyHaveGameInProgress}, seen)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub UncoveredCardsOneRankAwayPlayAndScoreTheRunAndThreePeaksEndTheRound()
        Dim oMain = StartMenu()
        Dim messages As New List(Of String)
        Open(oMain, Sub(g)
                        Deal(g)
                        ' A covered card is refused; King and Ace are one rank apart; other ranks are refused.
                        Lay(g, "13 S", 1, "1 H", 2, "5 C", 11, "3 D")
                        Click(g.FieldCard11)
                        Click(g.FieldCard2)
                        Assert.True(g.FieldCard11.Visible And g.FieldCard2.Visible)
                        Click(g.FieldCard1)
                        Assert.False(g.FieldCard1.Visible)
                        Assert.Equal("1 H", g.UpCard1.Tag)
                        Assert.Equal(Score(100), g.lblScore.Text)
                        ' The floating points label is found by name, and it keeps showing the
                        ' value of the last card played.
                        Dim lblFloat = g.Controls("lblScoreLabel")
                        Assert.True(lblFloat.Visible)
                        Assert.Equal("100", lblFloat.Text)
                        ' Each card of the run is worth 100 more than the one before.
                        Lay(g, "1 H", 2, "2 C")
                        Click(g.FieldCard2)
                        Assert.Equal("200", lblFloat.Text)
                        ' With cards 1 and 2 gone, field 11 plays its 3 on the 2, so the run is
                        ' 100 + 200 + 300 = 600 and the next card would earn 400.
                        Click(g.FieldCard11)
                        Assert.Equal(Score(100 + 200 + 300), g.lblScore.Text)
                        Assert.Equal(Res.strCurrentRun & ": 3", g.lblCurrentRun.Text)
                        Assert.Equal(Res.strNextCardValue & ": 400", g.lblNextCardValue.Text)
                        ' A peak's top card shows "Peak n complete".
                        Uncover(g, 20, 21)
                        Lay(g, "3 D", 26, "4 D")
                        Click(g.FieldCard26)
                        Assert.True(g.lblPeak1Complete.Visible)
                        Assert.Equal(Res.strPeak1Complete, g.lblPeak1Complete.Text)
                        ' Hiding 22 to 25 frees 27 and 28, the other two peak tops, and 27 plays
                        ' for 500.
                        Uncover(g, 22, 23, 24, 25)
                        Lay(g, "4 D", 27, "5 D", 28, "6 D")
                        Click(g.FieldCard27)
                        Assert.Equal(Res.strPeak2Complete, g.lblPeak2Complete.Text)
                        ' All three peaks end the round: seconds left x 500 and three peaks x 5,000.
                        Dim nExpected = 100 + 200 + 300 + 400 + 500 + 600 + (60 - g.TimerBar.Value) * 500 + 3 * 5000
                        ' The round-end prompt is handled before the click that brings it, and its
                        ' text is gathered in messages.
                        NextRound(messages)
                        Click(g.FieldCard28)
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                        ' Round 2 deals a new field, so card 28 is back and the peak notices are
                        ' cleared.
                        Assert.True(g.FieldCard28.Visible)
                        Assert.False(g.lblPeak1Complete.Visible)
                        EndGame(g)
                    End Sub)
        Assert.Equal({Res.strPrepareforRound2}, messages)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub TheDeckEndsTheRunPayingALongRunAndTakeScorePaysTimeAndPeaks()
        Dim oMain = StartMenu()
        Dim messages As New List(Of String)
        Open(oMain, Sub(g)
                        Deal(g)
                        ' A run of 6 ends unpaid.
                        Lay(g, "7 S", 1, "8 H", 2, "9 H", 3, "10 H", 4, "11 H", 5, "12 H", 6, "13 H")
                        For i = 1 To 6
                            Click(Field(g, i))
                        Next
                        Dim nExpected = 100 + 200 + 300 + 400 + 500 + 600
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        ' Turning a card from the deck ends the run. Six is under the long-run
                        ' length, so nothing is added; the stack drops to 22, the second up card
                        ' shows, and the run and next value reset to 0 and 100.
                        Click(g.Deck1)
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        Assert.False(g.lblLongRun.Visible)
                        Assert.Equal(Res.strCards & ": 22", g.lblRemaining.Text)
                        Assert.True(g.Upcard2.Visible)
                        Assert.Equal(Res.strCurrentRun & ": 0", g.lblCurrentRun.Text)
                        Assert.Equal(Res.strNextCardValue & ": 100", g.lblNextCardValue.Text)
                        ' A run of 7, the long-run length, pays 7 x 1,000 when the deck is clicked.
                        Lay(g, "1 S", 7, "2 H", 8, "3 H", 9, "4 H", 10, "5 H", 11, "6 H", 12, "7 H", 13, "8 H")
                        For Each i In {7, 8, 9, 10, 11, 12, 13}
                            Click(Field(g, i))
                        Next
                        nExpected += 100 + 200 + 300 + 400 + 500 + 600 + 700
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        Click(g.Deck1)
                        nExpected += 7 * 1000
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        Assert.True(g.lblLongRun.Visible)
                        Assert.Contains("7,000", g.lblLongRun.Text)
                        ' Take Score: seconds left x 500 and one peak cleared x 5,000.
                        Uncover(g, 22, 23)
                        Lay(g, "9 C", 27, "10 C")
                        Click(g.FieldCard27)
                        ' Take Score must add (60 - bar) x 500 for time and 5,000 for the one
                        ' peak, with the bar read before the click.
                        nExpected += 100 + (60 - g.TimerBar.Value) * 500 + 5000
                        NextRound(messages)
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                        EndGame(g)
                    End Sub)
        Assert.Equal({Res.strPrepareforRound2}, messages)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub RoundsEndOnTimeOrTakeScoreThenTheBonusRoundOrGameOverWithNameAndTable()
        Dim oMain = StartMenu()
        ' A bonus of 1,000 a second and a threshold of 40,000 are saved before the open, so they
        ' apply to this game and make its options custom.
        SaveSetting(g_strAppName, "Triple Peaks Options", "Time Remaining Bonus", "1000")
        SaveSetting(g_strAppName, "Triple Peaks Options", "Score For Bonus", "40000")
        Dim messages As New List(Of String)
        ' A fresh list is passed as the notice so that the custom-options form these settings
        ' bring on is handled and then ignored.
        Open(oMain, Sub(g)
                        ' Time runs out twice below the threshold: game over, no high score, Pause becomes Replay.
                        Deal(g)
                        ' Setting the bar one short of its maximum lets the next tick run out the
                        ' clock. The first timeout leads to the round 2 prompt, and the second
                        ' ends the game without a round prompt.
                        g.TimerBar.Value = g.TimerBar.Maximum - 1
                        NextRound(messages)
                        WaitFor(Function() g.lblRound.Text = Res.strRound & ": 2")
                        Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                        g.TimerBar.Value = g.TimerBar.Maximum - 1
                        WaitFor(Function() g.cmdPause.Text = Res.strReplayCMD)
                        Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                        Assert.True(g.picSplashScreen1.Visible)
                        ' Seconds x 1,000 reach the bonus threshold of 40,000 after round 2.
                        Deal(g)
                        ' Each Take Score adds the seconds left x 1,000. Even a bar of 30 in both
                        ' rounds would give 2 x 30,000 = 60,000, which is over 40,000, so round 3
                        ' is the bonus round.
                        Dim nExpected = (60 - g.TimerBar.Value) * 1000
                        NextRound(messages)
                        g.cmdTakeScore.PerformClick()
                        nExpected += (60 - g.TimerBar.Value) * 1000
                        NextRound(messages)
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(Res.strRoundBonus, g.lblRound.Text)
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        nExpected += (60 - g.TimerBar.Value) * 1000
                        ' The name for the high-score entry is queued before the last Take Score,
                        ' which ends the game after the bonus round.
                        ExpectHighScore("Bo")
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        ' Game over after the bonus round restores the idle state, and the new
                        ' total becomes the high score shown.
                        Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                        Assert.True(g.cmdPause.Enabled)
                        Assert.False(g.cmdTakeScore.Enabled)
                        Assert.True(g.mnuGameOptions.Enabled)
                        Assert.True(g.picSplashScreen1.Visible)
                        Assert.Equal(Res.strHighScore & ": " & Format(nExpected, "#,###,###"), g.lblHighScore.Text)
                        ' Custom options mark the entry with "*".
                        Assert.Equal("Bo*", HighScores.PlayerName(0))
                    End Sub, New List(Of String))
        ' Each game brought one round-2 prompt, and the bonus-round prompt came last.
        Assert.Equal({Res.strPrepareforRound2, Res.strPrepareforRound2, Res.strPrepareforBonusRound}, messages)
        Assert.StartsWith("Bo*,", Setting("Triple Peaks High Scores", "High Score 0"))
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PauseHidesTheCardsAndIgnoresClicksAndReplayDealsTheSameGame()
        Dim oMain = StartMenu()
        Open(oMain, Sub(g)
                        Dim strDeal = Deal(g)
                        ' Field 1's 6 could play on the 5, so the later refusal comes from the
                        ' pause and not from the rank.
                        Lay(g, "5 S", 1, "6 H")
                        g.cmdPause.PerformClick()
                        Assert.False(g.tmrGameTimer.Enabled)
                        Assert.Equal(Res.strResumeCMD, g.cmdPause.Text)
                        Assert.True(g.lblMessage.Visible)
                        Assert.Equal(Res.strGamePaused, g.lblMessage.Text)
                        ' While paused, field cards 1 and 28 share one image and the deck is
                        ' hidden. The clicks on field card 1 and the deck then leave the field,
                        ' the up card and the stack unchanged.
                        Assert.Same(g.FieldCard1.Image, g.FieldCard28.Image)
                        Assert.False(g.Deck1.Visible)
                        Click(g.FieldCard1)
                        Click(g.Deck1)
                        Assert.True(g.FieldCard1.Visible)
                        Assert.Equal("5 S", g.UpCard1.Tag)
                        Assert.Equal(Res.strCards & ": 23", g.lblRemaining.Text)
                        ' The Pause menu item resumes the game just as the button does: the timer
                        ' is back on, the deck is shown and the card faces are distinct again.
                        g.mnuPause.PerformClick()
                        Assert.True(g.tmrGameTimer.Enabled AndAlso g.Deck1.Visible)
                        Assert.NotSame(g.FieldCard1.Image, g.FieldCard28.Image)
                        Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                        EndGame(g)
                        ' Rnd is reseeded with 5 before Replay, yet the deal equals the seed-7
                        ' one, so Replay restores the last game's deal rather than drawing afresh.
                        Rnd(-5)
                        g.cmdPause.PerformClick()
                        Assert.Equal(strDeal, Dealt(g))
                        Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                        EndGame(g)
                    End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub SavedGameOpensAndTheNextPlayDealsThatGame()
        Dim oMain = StartMenu()
        ' Any file left by an earlier run is removed so that the save writes it fresh.
        Dim strFile = IO.Path.Combine(g_strAppPath & "Saved Games", "tp-test.trp")
        If IO.File.Exists(strFile) Then IO.File.Delete(strFile)
        Open(oMain, Sub(g)
                        Dim strDeal = Deal(g)
                        ' Saving is disabled while a game runs, so the game is ended first and the
                        ' save dialog is answered with the test's path.
                        Assert.False(g.mnuSaveFile.Enabled)
                        EndGame(g)
                        AnswerFileDialog(g.dlgSaveFile, strFile)
                        g.mnuSaveFile.PerformClick()
                        Assert.Equal(3, IO.File.ReadAllText(strFile).Split(","c).Count(Function(s) IsNumeric(s)))
                        ' Seed 5 on its own deals a different game. After the file is opened, the
                        ' same seed-5 deal reproduces the saved seed-7 game, so the loaded file
                        ' decides the next deal.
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
                        ' Game Options is disabled during play, so the game is ended before the
                        ' menu is used.
                        Assert.False(g.mnuGameOptions.Enabled)
                        EndGame(g)
                        Expect(Of frmTriplePeaksOptions)(Sub(o)
                                                             Assert.Equal("5000 (" & Res.strDefault & ")", o.cboPeakCompletion.Text)
                                                             o.cboTimeLimitScore.Text = "30 " & Res.strSeconds
                                                             o.cboPeakCompletion.Text = "30000"
                                                             o.cboScoreForBonus.Text = "40000"
                                                             o.cmdOK.PerformClick()
                                                         End Sub)
                        ' After OK, the custom-options notice is recorded in seen, and the Custom
                        ' Scoring On warning then reads False.
                        Notice(seen, True)
                        g.mnuGameOptions.PerformClick()
                        Assert.Equal(30, g.TimerBar.Maximum)
                        ' OK applies the options at once: the clock bar's maximum becomes 30 and
                        ' the status line names the 40,000 bonus threshold.
                        Assert.Equal(Res.strMakeXForBonus1 & " 40,000 " & Res.strMakeXForBonus2, g.statusMakeBonus.Text)
                        Assert.Equal("False", Setting("Triple Peaks Warnings", "Custom Scoring On"))
                        ' The next game uses them: one peak pays 30,000, the clock is 30 seconds.
                        Deal(g)
                        Uncover(g, 20, 21)
                        Lay(g, "2 S", 26, "3 S")
                        Click(g.FieldCard26)
                        ' The card earns 100, the one peak earns 30,000 and time adds (30 - bar) x
                        ' 500; for example, a bar of 4 gives 100 + 30,000 + 13,000 = 43,100.
                        Dim nExpected = 100 + 30000 + (30 - g.TimerBar.Value) * 500
                        Expect(Of frmNextRound)(Sub(n) n.cmdOK.PerformClick())
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        EndGame(g)
                        ' Cancel keeps the values; the notice was turned off.
                        Expect(Of frmTriplePeaksOptions)(Sub(o)
                                                             o.cboTimeLimitScore.Text = "90 " & Res.strSeconds
                                                             o.cmdCancel.PerformClick()
                                                         End Sub)
                        g.mnuGameOptions.PerformClick()
                        Assert.Equal(30, g.TimerBar.Maximum)
                    End Sub)
        ' The next open keeps the options and the notice off too.
        Open(oMain, Sub(g)
                        ' The second open passes no notice list because the warning is off, and
                        ' the 30-second limit has been kept.
                        Assert.Equal(30, g.TimerBar.Maximum)
                        Expect(Of frmTriplePeaksOptions)(Sub(o)
                                                             ' Reset Warnings and Default come before OK, so OK
                                                             ' brings the back-to-defaults message and the
                                                             ' 60-second clock, and the warning setting reads
                                                             ' True again.
                                                             o.cmdResetWarnings.PerformClick()
                                                             o.cmdDefault.PerformClick()
                                                             Assert.Equal("5000 (" & Res.strDefault & ")", o.cboPeakCompletion.Text)
                                                             o.cmdOK.PerformClick()
                                                         End Sub)
                        Notice(seen)
                        g.mnuGameOptions.PerformClick()
                        Assert.Equal(60, g.TimerBar.Maximum)
                        Assert.Equal("True", Setting("Triple Peaks Warnings", "Custom Scoring On"))
                    End Sub)
        ' The first open recorded the custom-options notice, and the second recorded the
        ' back-to-defaults message.
        Assert.Equal({Res.strWarningCustomOptions, Res.strGameOptionsAreNowSetToDefault}, seen)
        Assert.Equal("5000", Setting("Triple Peaks Options", "Peak Points"))
        oMain.Close()
    End Sub

    <Fact>
    Public Sub MenusChangeTheDeckSoundsHighScoresAndShowHelp()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        ' PATH is saved before the browser setup and restored in Finally, so later tests see it
        ' unchanged whatever happens in between. strOpened names the file where the opened address
        ' is written.
        Dim strPath = Environ("PATH")
        Dim strOpened = FakeBrowser(True)
        Try
            Open(oMain, Sub(g)
                            Deal(g)
                            Dim oBack = g.Deck1.Image
                            g.mnuTurquoise.PerformClick()
                            ' After Turquoise is chosen, exactly one deck style is checked, the
                            ' back image is replaced and style 2 is saved.
                            Assert.Equal({g.mnuTurquoise}, g.mnuDeck.DropDownItems.OfType(Of ToolStripMenuItem)().Where(Function(m) m.Checked))
                            Assert.NotSame(oBack, g.Deck1.Image)
                            Assert.Equal("2", Setting("General", "Deck Style"))
                            g.mnuPlaySounds.PerformClick()
                            Assert.False(g.mnuPlaySounds.Checked Or g_bPlaySounds)
                            Assert.Equal("False", Setting("General", "Play Sounds"))
                            ' Each dialog pauses the game and resumes it after.
                            Expect(Of frmHighScores)(Sub(h)
                                                         Assert.Equal(Res.strResumeCMD, g.cmdPause.Text)
                                                         h.Close()
                                                     End Sub)
                            g.mnuViewHighScores.PerformClick()
                            Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                            ' A 5,000 entry is planted so that clearing can be seen; after Yes,
                            ' the high score falls back to 100.
                            HighScores.Score(0) = 5000
                            ExpectMessage(DialogResult.Yes, seen)
                            g.mnuClearHighScores.PerformClick()
                            Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
                            ' The rules text is kept for checks after the open, and it must name
                            ' the 60-second rounds and the 5,000 peak multiplier from the default
                            ' options.
                            Expect(Of frmRules)(Sub(r)
                                                    seen.Add(r.GameRules)
                                                    r.Close()
                                                End Sub)
                            g.mnuRules.PerformClick()
                            Expect(Of frmAboutBox)(Sub(a)
                                                       seen.Add(a.GameName & " " & a.PlayCount)
                                                       a.Close()
                                                   End Sub)
                            g.mnuAbout.PerformClick()
                            Expect(Of frmRegistration)(Sub(r) r.Close())
                            g.mnuRegistration.PerformClick()
                            ' The high-score site's address goes to the browser, and the test
                            ' waits on strOpened before ending the game.
                            g.mnuVisitTheHighScoreWebSite.PerformClick()
                            WaitForText(strOpened)
                            EndGame(g)
                        End Sub)
        Finally
            Environment.SetEnvironmentVariable("PATH", strPath)
        End Try
        ' seen holds, in order, the clear-scores question, the rules text, and the about box's
        ' game name with play count 1.
        Assert.Equal(Res.strThisWillClearAllHighScores, seen(0))
        Assert.Contains("each lasting 60 seconds", seen(1))
        Assert.Contains("multiplied by 5,000 points", seen(1))
        Assert.Equal("Triple Peaks 1", seen(2))
        Assert.Equal("http://zalbevan.example/High%20Scores.htm", IO.File.ReadAllText(strOpened).Trim())
        oMain.Close()
    End Sub
End Class
