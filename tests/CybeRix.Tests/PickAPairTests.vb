' Tests Pick a Pair through the menu, following each round from deal to score and saving the
' settings between opens. Open queues the steps that answer the trial dialog and the
' custom-options notice. It then posts the test's play action onto the game's own message loop and
' finally clicks the menu button. Tests share state that outlives a single open: the saved
' settings under g_strAppName, g_bPlayingAGame and the VB Rnd generator. Deal reseeds Rnd, so each
' seed always gives the same cards. Click, Field, Score and Matches read and drive the cards the
' way a player would.
Imports System.Collections.Generic
Imports System.Reflection

''' <summary>Pick a Pair from the menu through Play Trial: each job of the game, then the rules they rest on.</summary>
Public Class PickAPairTests
    ''' <summary>
    ''' Opens the game through Play Trial, noting the custom-options notice in seen when Load shows it,
    ''' and runs play from the game's own message loop (Mono fires no Timer's Tick inside its own Tick).
    ''' </summary>
    Private Shared Function Open(oMain As frmMain, play As Action(Of frmPickAPair), Optional seen As List(Of String) = Nothing) As frmPickAPair
        ' The play action runs inside a BeginInvoke callback, outside any harness step's Try, so
        ' its exception is kept here and rethrown after Finish.
        Dim oError As Exception = Nothing
        ' Kept so a caller can still inspect the game after it is closed, as the timer check after
        ' the first open does.
        Dim oGame As frmPickAPair = Nothing
        ' Clicking the menu button brings up the registration dialog first; Play Trial goes on to
        ' load the game.
        Expect(Of frmRegistration)(Sub(r) r.cmdPlayTrial.PerformClick())
        ' True while a custom-options notice is open, which happens when Load finds saved options
        ' that differ from the defaults.
        Dim Noticed = Function() Application.OpenForms.OfType(Of frmCustomizedOptions)().Any()
        ' This step takes the notice if one is shown, but takes the game only while no notice is
        ' open. Either way exactly one step is used up. When no notice comes, the step takes the
        ' game form and does nothing, and the next step then takes the same form again.
        Expect(Function(f) TypeOf f Is frmCustomizedOptions OrElse TypeOf f Is frmPickAPair AndAlso Not Noticed(),
               Sub(f)
                   ' Records the notice's text and closes it. The game form is left for the
                   ' following step.
                   If TypeOf f Is frmCustomizedOptions Then
                       If seen IsNot Nothing Then seen.Add(CType(f, frmCustomizedOptions).lbInfo.Text)
                       f.Close()
                   End If
               End Sub)
        ' Posting play onto the game's queue lets this step return at once, so that later steps
        ' can answer the dialogs play opens. If play ran inside the harness Tick, those steps
        ' would never tick.
        Expect(Of frmPickAPair)(Sub(g) g.BeginInvoke(New MethodInvoker(
            Sub()
                oGame = g
                Try
                    play(g)
                Catch ex As Exception
                    oError = ex
                Finally
                    ' Closing while a game runs asks for confirmation, for example after a failed
                    ' assertion mid-game. Queuing Yes stops that box from being left open.
                    If g_bPlayingAGame Then ExpectMessage(DialogResult.Yes)
                    ' Play may already have closed the game, as happens when it clicks Exit.
                    If g.Visible Then g.Close()
                End Try
            End Sub)))
        ' Finish runs right after this click, so every queued step must have been taken by the
        ' time the click returns.
        oMain.cmdPickAPair.PerformClick()
        ' Throws if a harness step failed. It also fails if a queued step never found its form,
        ' such as an ExpectMessage for a box that never came.
        Finish()
        If oError IsNot Nothing Then Throw New Exception("A step failed", oError)
        ' Checks that the program logged no error during the whole open.
        NoErrorLogged()
        Return oGame
    End Function

    ''' <summary>
    ''' A PictureBox has no PerformClick. Calling the protected OnClick through reflection raises
    ''' the same Click handlers a mouse click would.
    ''' </summary>
    Private Shared Sub Click(p As PictureBox)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(p, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Looks the card up by name among the form's own controls. Field cards are numbered 1 to 23.
    ''' </summary>
    Private Shared Function Field(g As frmPickAPair, i As Integer) As PictureBox
        Return CType(g.Controls("FieldCard" & i), PictureBox)
    End Function

    ''' <summary>Deals from a known Rnd state, so the cards read below are the same on every run.</summary>
    Private Shared Function Deal(g As frmPickAPair, Optional seed As Integer = 7) As String
        ' A negative argument reseeds the VB generator, so the shuffle after it repeats. The
        ' returned string joins the 23 field tags and the up card's tag, so two deals can be
        ' compared.
        Rnd(-seed)
        g.cmdPlay.PerformClick()
        Return String.Join(",", Enumerable.Range(1, 23).Select(Function(i) Field(g, i).Tag)) & "," & g.UpCard1.Tag
    End Function

    ''' <summary>
    ''' While a game runs, cmdPlay reads End Game and asks first. The Yes answer is queued before
    ''' the click because the click waits in the message box.
    ''' </summary>
    Private Shared Sub EndGame(g As frmPickAPair)
        ExpectMessage(DialogResult.Yes)
        g.cmdPlay.PerformClick()
    End Sub

    ''' <summary>
    ''' The format adds thousands separators, so 17500 is shown as "17,500".
    ''' </summary>
    Private Shared Function Score(n As Integer) As String
        Return Res.strCurrentScore & ": " & Format(n, "###,###,###")
    End Function

    ''' <summary>The rank rule of a pair or a run: equal ranks, ranks one apart, or King and Ace.</summary>
    Private Shared Function Matches(a As Object, b As Object) As Boolean
        ' Val reads the leading rank of a tag such as "13 H" as 13. AndAlso binds tighter than
        ' OrElse, so the last clause needs both conditions. Only the pair 13 and 1 has a sum of 14
        ' and a product of 13; for example, 6 and 8 sum to 14, but their product is 48.
        Dim x = Val(a), y = Val(b)
        Return x = y OrElse Math.Abs(x - y) = 1 OrElse x + y = 14 AndAlso x * y = 13
    End Function

    <Fact>
    Public Sub OpenReadsTheSavedSettingsAndExitAsksThenSavesThemForTheNextOpen()
        ' Clean settings mean the first open must show the defaults asserted below.
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Dim oGame = Open(oMain, Sub(g)
                        Assert.Equal("Pick a Pair - " & Res.strTrialEdition, g.lblGameName.Text)
                        Assert.True(g.picSplashScreen1.Visible AndAlso g.tmrLogoTimer.Enabled)
                        Assert.Equal("Pick a Pair uses a standard 52 card deck", g.lblTip.Text)
                        Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
                        Assert.True(g.mnuPlaySounds.Checked)
                        Assert.True(g.mnuGoldenRod.Checked)
                        Assert.True(g.mnuShowBackgroundImage.Checked)
                        Assert.Equal(New Drawing.Size(808, 604), g.Size)
                        Assert.Equal(60, g.TimerBar.Maximum)
                        ' The close box asks while a game runs: No keeps the game.
                        Deal(g)
                        ' The answer is queued before Close because Close waits in the message box
                        ' until it is answered.
                        ExpectMessage(DialogResult.No, seen)
                        g.Close()
                        ' No cancels the close, and the game keeps running, unpaused.
                        Assert.True(g.Visible)
                        Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                        ' Both the hidden background and the new width are saved on exit and read
                        ' back by the second open.
                        g.mnuShowBackgroundImage.PerformClick()
                        g.Width = 900
                        ExpectMessage(DialogResult.Yes, seen)
                        g.cmdExit.PerformClick()
                        Assert.False(g.Visible)
                    End Sub, seen)
        Assert.Equal({Res.strYouCurrentlyHaveGameInProgress, Res.strYouCurrentlyHaveGameInProgress}, seen)
        ' The play count goes up by one with each open, reaching 3 after the second open.
        Assert.Equal("2", Setting("Stats", "Pick a Pair Playcount"))
        Assert.Equal("3", Setting("Pick a Pair Tips", "Tip Number"))
        Assert.Equal("False", Setting("Pick a Pair Options", "Show Background Image"))
        Assert.Equal("60", Setting("Pick a Pair Options", "Time Limit"))
        Assert.StartsWith("ZalbeVan,", Setting("Pick a Pair High Scores", "High Score 0"))
        ' These saved values, together with the deck type below, are what the second open must
        ' read back.
        SaveSetting(g_strAppName, "Pick a Pair Options", "Time Limit", "90")
        SaveSetting(g_strAppName, "General", "Play Sounds", "False")
        SaveSetting(g_strAppName, "Pick a Pair High Scores", "High Score 0", "Ann,1/1/2020,5000")
        SaveSetting(g_strAppName, "Pick a Pair Tips", "Tip Number", "5")
        ' Deck type 2 selects the turquoise deck, which matches the "Deck Style" setting of "2"
        ' that the turquoise menu item saves in the menu test.
        g_intDeckType = 2
        seen.Clear()
        ' The closed game's timers stop with it.
        Assert.False(oGame.tmrLogoTimer.Enabled Or oGame.tmrStartBlinkTimer.Enabled)
        ' The 90-second time limit differs from the default, so Load shows the custom-options
        ' notice that is recorded in seen.
        Open(oMain, Sub(g)
                        Assert.Equal("Choose 'Save' from the 'Game' menu to save the current game", g.lblTip.Text)
                        ' The high score is read from the saved entry's last field, 5000, and
                        ' shown with grouping as 5,000.
                        Assert.Equal(Res.strHighScore & ": 5,000", g.lblHighScore.Text)
                        Assert.False(g.mnuPlaySounds.Checked)
                        Assert.True(g.mnuTurquoise.Checked)
                        Assert.False(g.mnuDeck.Checked Or g.mnuGoldenRod.Checked)
                        Assert.False(g.mnuShowBackgroundImage.Checked)
                        Assert.Equal(900, g.Width)
                        Assert.Equal(90, g.TimerBar.Maximum)
                    End Sub, seen)
        Assert.Equal({Res.strWarningCustomOptions}, seen)
        Assert.Equal("3", Setting("Stats", "Pick a Pair Playcount"))
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PlayDealsAndRunsTheClockAndEndGameAsksYesNo()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Open(oMain, Sub(g)
                        Deal(g)
                        Assert.False(g.picSplashScreen1.Visible)
                        ' A full deal puts all 23 field cards face up and turns one up card, which
                        ' leaves 52 − 23 − 1 = 28 cards in the deck. One deck picture is shown per
                        ' remaining card.
                        Assert.All(Enumerable.Range(1, 23), Sub(i) Assert.True(Field(g, i).Visible AndAlso CStr(Field(g, i).Tag) <> ""))
                        Assert.True(g.UpCard1.Visible AndAlso CStr(g.UpCard1.Tag) <> "")
                        Assert.True(g.Deck28.Visible)
                        Assert.False(g.Deck29.Visible)
                        Assert.Equal(Res.strCards & ": 28", g.lblRemaining.Text)
                        Assert.Equal(Res.strRound & ": 1", g.lblRound.Text)
                        Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                        ' Waiting 1.2 seconds lets the game timer tick at least once. The time
                        ' label always shows the limit minus the bar's value.
                        Pump(1200)
                        Assert.True(g.TimerBar.Value >= 1)
                        Assert.Equal(Res.strTime & ": " & (60 - g.TimerBar.Value), g.lblTimeRemaining.Text)
                        ' No keeps the game going. The later Yes, given through the menu, ends it
                        ' and brings back the splash screen with the Play and Replay captions.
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

    ''' <summary>The deal of seed 7: bottom row FieldCard19 to 23 = 6, 4, 2, 5, 5, FieldCard18 = 9 under 22 and 23, up card 8.</summary>
    <Fact>
    Public Sub UncoveredCardsPairOrRunAndTheDeckFillsTheLowestSlotThenTheSpareStack()
        Dim oMain = StartMenu()
        Open(oMain, Sub(g)
                        Deal(g)
                        ' These are the seed-7 ranks that the rest of the test relies on.
                        Assert.Equal({6, 4, 2, 5, 5, 9, 8}, {g.FieldCard19, g.FieldCard20, g.FieldCard21, g.FieldCard22, g.FieldCard23, g.FieldCard18, g.UpCard1}.Select(Function(p) CInt(Val(p.Tag))))
                        ' A covered card can't be picked; a card that neither pairs nor runs takes the selection.
                        Click(g.FieldCard18)
                        ' FieldCard18 is still covered by 22 and 23, so the click selects nothing.
                        Assert.Equal(BorderStyle.None, g.FieldCard18.BorderStyle)
                        ' A 6 and a 2 are four apart, which is neither a pair nor a run, so the
                        ' selection moves to 21.
                        Click(g.FieldCard19)
                        Click(g.FieldCard21)
                        Assert.Equal(BorderStyle.None, g.FieldCard19.BorderStyle)
                        Assert.Equal(BorderStyle.FixedSingle, g.FieldCard21.BorderStyle)
                        ' Clicking the selected card again clears the selection.
                        Click(g.FieldCard21)
                        Assert.Equal(BorderStyle.None, g.FieldCard21.BorderStyle)
                        ' Full field: the up card goes onto the spare stack.
                        Dim t0 = g.UpCard1.Tag
                        ' With no empty slot on the field, the old up card goes to the spare stack
                        ' (Upcard2) and a new one is drawn, so the count falls from 28 to 27.
                        Click(g.Deck1)
                        Assert.True(g.Upcard2.Visible)
                        Assert.NotEqual(t0, g.UpCard1.Tag)
                        Assert.Equal(Res.strCards & ": 27", g.lblRemaining.Text)
                        ' The two 5s form a pair, so both leave the field.
                        Click(g.FieldCard22)
                        Click(g.FieldCard23)
                        Assert.False(g.FieldCard22.Visible Or g.FieldCard23.Visible)
                        Assert.Equal(Res.strPairs & ": 1", g.lblPairs.Text)
                        ' The deck fills the lowest empty slot, 22.
                        Dim t1 = g.UpCard1.Tag
                        ' Slots 22 and 23 are empty; the up card goes to 22, and the count falls
                        ' from 27 to 26.
                        Click(g.Deck1)
                        Assert.True(g.FieldCard22.Visible)
                        Assert.Equal(t1, g.FieldCard22.Tag)
                        Assert.Equal(Res.strCards & ": 26", g.lblRemaining.Text)
                        ' A pair or run with the up card brings back the spare stack's card.
                        Dim Bottom = Function() {19, 20, 21, 22}.Select(Function(i) Field(g, i)).FirstOrDefault(Function(p) Matches(p.Tag, g.UpCard1.Tag))
                        ' Draws from the deck until such a card shows up or the deck is empty.
                        Do While Bottom() Is Nothing AndAlso g.lblRemaining.Text <> Res.strCards & ": 0"
                            Click(g.Deck1)
                        Loop
                        Dim pic = Bottom()
                        ' Decides which counter should move: a pair makes the pair count 2 (one
                        ' pair was taken earlier), and anything else makes the run count 1.
                        Dim bPair = Val(pic.Tag) = Val(g.UpCard1.Tag)
                        ' Counts the visible spare-stack pictures, Upcard2 to Upcard28.
                        Dim nStack = Enumerable.Range(2, 27).Count(Function(i) g.Controls("Upcard" & i).Visible)
                        Click(g.UpCard1)
                        Click(pic)
                        Assert.False(pic.Visible)
                        Assert.Equal(If(bPair, Res.strPairs & ": 2", Res.strRuns & ": 1"), If(bPair, g.lblPairs.Text, g.lblRuns.Text))
                        ' The pair or run takes one card off the spare stack, so it has exactly
                        ' one fewer.
                        Assert.Equal(nStack - 1, Enumerable.Range(2, 27).Count(Function(i) g.Controls("Upcard" & i).Visible))
                        EndGame(g)
                    End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PairsRunsAndKingAceCountAndTakeScorePaysTimeRunsPairsDeckAndFieldBonuses()
        Dim oMain = StartMenu()
        Dim messages As New List(Of String)
        Open(oMain, Sub(g)
                        Deal(g)
                        ' 5 and 5 make a pair. That uncovers FieldCard18 (9), which then runs with
                        ' the up card (8).
                        Click(g.FieldCard22)
                        Click(g.FieldCard23)
                        Click(g.UpCard1)
                        Click(g.FieldCard18)
                        Assert.Equal(Res.strPairs & ": 1", g.lblPairs.Text)
                        Assert.Equal(Res.strRuns & ": 1", g.lblRuns.Text)
                        ' The spare stack is empty, so the new up card comes from the deck, and
                        ' the count falls from 28 to 27.
                        Assert.NotEqual("", CStr(g.UpCard1.Tag))
                        Assert.Equal(Res.strCards & ": 27", g.lblRemaining.Text)
                        ' Take Score: seconds left x 100, 500 a run, 3,000 a pair, 500 a card left in the deck.
                        Dim nExpected = (60 - g.TimerBar.Value) * 100 + 500 + 3000 + 27 * 500
                        ' Take Score shows the round dialog and waits in it, so the answer must be
                        ' queued first.
                        NextRound(messages)
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        ' A new round resets the pair count and deals a fresh 28-card deck.
                        Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                        Assert.Equal(Res.strPairs & ": 0", g.lblPairs.Text)
                        Assert.Equal(Res.strCards & ": 28", g.lblRemaining.Text)
                        ' King-Ace is a run; clearing the top row ends the round with the field bonus.
                        For i = 1 To 18
                            Field(g, i).Visible = False
                        Next
                        g.FieldCard1.Tag = "" : g.FieldCard2.Tag = "" : g.FieldCard3.Tag = "" : g.FieldCard4.Tag = "" : g.FieldCard5.Tag = ""
                        ' Val reads these as 13 and 1, the King-Ace run.
                        g.FieldCard19.Tag = "13 H"
                        g.FieldCard20.Tag = "1 S"
                        Click(g.FieldCard19)
                        ' This round adds seconds × 100, one run (500), 28 × 500 for the deck and
                        ' 10000 for clearing the field. For example, with 58 seconds left: 5800 +
                        ' 500 + 14000 + 10000 = 30300.
                        nExpected += (60 - g.TimerBar.Value) * 100 + 500 + 28 * 500 + 10000
                        ' Clearing the field here ends the game, so the name prompt and the score
                        ' table are answered ahead of the click.
                        ExpectHighScore("Ann")
                        Click(g.FieldCard20)
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                        Assert.Equal("Ann", HighScores.PlayerName(0))
                    End Sub)
        Assert.Equal({Res.strPrepareforRound2}, messages)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub RoundsEndOnTimeThenTheBonusRoundThenGameOverWithNameAndTable()
        Dim oMain = StartMenu()
        ' Setting these two non-default options brings up the custom-options notice, which Open
        ' closes into the throwaway list passed below.
        SaveSetting(g_strAppName, "Pick a Pair Options", "Time Remaining Bonus", "1000")
        SaveSetting(g_strAppName, "Pick a Pair Options", "Score For Bonus", "40000")
        Dim messages As New List(Of String)
        Open(oMain, Sub(g)
                        Deal(g)
                        ' Time runs out: the round ends with no time bonus.
                        g.TimerBar.Value = g.TimerBar.Maximum - 1
                        NextRound(messages)
                        ' Waits for up to 15 seconds for the timer to end round 1 and for the
                        ' round dialog to be answered.
                        Dim dEnd = Now.AddSeconds(15)
                        Do While g.lblRound.Text <> Res.strRound & ": 2" AndAlso Now < dEnd
                            Pump(50)
                        Loop
                        ' A timed-out round with no pairs or runs scores only the deck: 28 × 500 =
                        ' 14000.
                        Assert.Equal(Score(28 * 500), g.lblScore.Text)
                        ' Seconds x 1,000 reach the bonus threshold of 40,000 after round 2.
                        Dim nExpected = 2 * 28 * 500 + (60 - g.TimerBar.Value) * 1000
                        NextRound(messages)
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(Res.strRoundBonus, g.lblRound.Text)
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        nExpected += 28 * 500 + (60 - g.TimerBar.Value) * 1000
                        ExpectHighScore("Bo")
                        ' Taking the score in the bonus round ends the game, so the name prompt
                        ' and table steps are queued before the click.
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                        Assert.True(g.cmdPause.Enabled)
                        Assert.False(g.cmdTakeScore.Enabled)
                        Assert.True(g.picSplashScreen1.Visible)
                        ' The high-score label uses the "#,###,###" format.
                        Assert.Equal(Res.strHighScore & ": " & Format(nExpected, "#,###,###"), g.lblHighScore.Text)
                        ' Custom options mark the entry with "*".
                        Assert.Equal("Bo*", HighScores.PlayerName(0))
                    End Sub, New List(Of String))
        Assert.Equal({Res.strPrepareforRound2, Res.strPrepareforBonusRound}, messages)
        ' The star is also saved in the high-score setting.
        Assert.StartsWith("Bo*,", Setting("Pick a Pair High Scores", "High Score 0"))
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PauseHidesTheCardsAndIgnoresClicksAndReplayDealsTheSameGame()
        Dim oMain = StartMenu()
        Open(oMain, Sub(g)
                        Dim strDeal = Deal(g)
                        g.cmdPause.PerformClick()
                        Assert.False(g.tmrGameTimer.Enabled)
                        Assert.Equal(Res.strResumeCMD, g.cmdPause.Text)
                        Assert.True(g.lblMessage.Visible)
                        Assert.Equal(Res.strGamePaused, g.lblMessage.Text)
                        ' While paused, the field pictures share one image object, so no card face
                        ' can be seen.
                        Assert.Same(g.FieldCard19.Image, g.FieldCard23.Image)
                        Assert.False(g.Deck1.Visible)
                        ' Clicks on the field and the deck are ignored while paused: nothing is
                        ' selected, and no card is drawn.
                        Click(g.FieldCard22)
                        Click(g.Deck1)
                        Assert.Equal(BorderStyle.None, g.FieldCard22.BorderStyle)
                        Assert.Equal(Res.strCards & ": 28", g.lblRemaining.Text)
                        ' The menu's Pause item resumes the game, just as the button does.
                        g.mnuPause.PerformClick()
                        Assert.True(g.tmrGameTimer.Enabled AndAlso g.Deck1.Visible)
                        Assert.NotSame(g.FieldCard19.Image, g.FieldCard23.Image)
                        Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                        EndGame(g)
                        ' Reseeding with another value before Replay shows that Replay deals the
                        ' last game again rather than a fresh shuffle.
                        Rnd(-5)
                        g.cmdPause.PerformClick()
                        Assert.Equal(strDeal, String.Join(",", Enumerable.Range(1, 23).Select(Function(i) Field(g, i).Tag)) & "," & g.UpCard1.Tag)
                        Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                        EndGame(g)
                    End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub SavedGameOpensAndTheNextPlayDealsThatGame()
        Dim oMain = StartMenu()
        ' The file lives in the program's Saved Games folder. Any copy left from an earlier run is
        ' deleted first.
        Dim strFile = IO.Path.Combine(g_strAppPath & "Saved Games", "pap-test.pap")
        If IO.File.Exists(strFile) Then IO.File.Delete(strFile)
        Open(oMain, Sub(g)
                        Dim strDeal = Deal(g)
                        ' Saving is allowed only between games.
                        Assert.False(g.mnuSaveFile.Enabled)
                        EndGame(g)
                        ' The file dialog waits for its answer, so the answer is queued before the
                        ' menu click.
                        AnswerFileDialog(g.dlgSaveFile, strFile)
                        g.mnuSaveFile.PerformClick()
                        ' The saved file holds exactly three numeric fields, separated by commas.
                        Assert.Equal(3, IO.File.ReadAllText(strFile).Split(","c).Count(Function(s) IsNumeric(s)))
                        ' Seed 5 gives a different deal, which makes the check after opening the
                        ' file meaningful.
                        Assert.NotEqual(strDeal, Deal(g, 5))
                        EndGame(g)
                        AnswerFileDialog(g.dlgOpenFile, strFile)
                        g.mnuOpenFile.PerformClick()
                        ' After the file is opened, the next Play deals the saved game whatever
                        ' the Rnd seed.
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
                        ' The options menu is disabled during a game, so the game is ended before
                        ' the options are opened.
                        Assert.False(g.mnuGameOptions.Enabled)
                        EndGame(g)
                        Expect(Of frmPickAPairOptions)(Sub(o)
                                                           Assert.Equal("60 " & Res.strSeconds & " (" & Res.strDefault & ")", o.cboTimeLimitScore.Text)
                                                           o.cboTimeLimitScore.Text = "90 " & Res.strSeconds
                                                           o.cboPairPoints.Text = "5000"
                                                           o.cboScoreForBonus.Text = "40000"
                                                           o.cmdOK.PerformClick()
                                                       End Sub)
                        ' Checking "do not show" turns the custom-scoring notice off and saves
                        ' that choice as False.
                        Notice(seen, True)
                        g.mnuGameOptions.PerformClick()
                        Assert.Equal(90, g.TimerBar.Maximum)
                        Assert.Equal(Res.strMakeXForBonus1 & " 40,000 " & Res.strMakeXForBonus2, g.statusMakeBonus.Text)
                        Assert.Equal("False", Setting("Pick a Pair Warnings", "Custom Scoring On"))
                        Deal(g)
                        Click(g.FieldCard22)
                        Click(g.FieldCard23)
                        ' The score adds pair points, deck and time. For example, with 88 seconds
                        ' left: 5000 + 14000 + 8800 = 27800.
                        Dim nExpected = 5000 + 28 * 500 + (90 - g.TimerBar.Value) * 100
                        Expect(Of frmNextRound)(Sub(n) n.cmdOK.PerformClick())
                        g.cmdTakeScore.PerformClick()
                        Assert.Equal(Score(nExpected), g.lblScore.Text)
                        EndGame(g)
                        ' Cancel keeps the values; the notice was turned off.
                        Expect(Of frmPickAPairOptions)(Sub(o)
                                                           ' Changing a value and then clicking Cancel must
                                                           ' leave the 90-second limit in place.
                                                           o.cboTimeLimitScore.Text = "30 " & Res.strSeconds
                                                           o.cmdCancel.PerformClick()
                                                       End Sub)
                        g.mnuGameOptions.PerformClick()
                        Assert.Equal(90, g.TimerBar.Maximum)
                    End Sub, seen)
        ' The next open keeps the notice off too.
        Open(oMain, Sub(g)
                        ' The notice was turned off, so this open adds nothing to seen.
                        Assert.Equal(90, g.TimerBar.Maximum)
                        Expect(Of frmPickAPairOptions)(Sub(o)
                                                           ' Resetting the warnings turns the notice back on.
                                                           ' With the options set to the defaults, the notice
                                                           ' then says so, and the setting returns to True.
                                                           o.cmdResetWarnings.PerformClick()
                                                           o.cmdDefault.PerformClick()
                                                           Assert.Equal("3000 (" & Res.strDefault & ")", o.cboPairPoints.Text)
                                                           o.cmdOK.PerformClick()
                                                       End Sub)
                        Notice(seen)
                        g.mnuGameOptions.PerformClick()
                        Assert.Equal(60, g.TimerBar.Maximum)
                        Assert.Equal("True", Setting("Pick a Pair Warnings", "Custom Scoring On"))
                    End Sub, seen)
        Assert.Equal({Res.strWarningCustomOptions, Res.strGameOptionsAreNowSetToDefault}, seen)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub MenusChangeTheDeckSoundsHighScoresAndShowHelp()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        ' FakeBrowser replaces PATH, so the old value is restored in Finally even if the test
        ' fails.
        Dim strPath = Environ("PATH")
        ' The fake xdg-open writes the address it is given into this file.
        Dim strOpened = FakeBrowser(True)
        Try
            Open(oMain, Sub(g)
                            Deal(g)
                            Dim oBack = g.Deck1.Image
                            g.mnuTurquoise.PerformClick()
                            ' Only the turquoise item is checked in the deck menu.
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
                            ' Setting a top score makes the reset to 100 visible after clearing.
                            HighScores.Score(0) = 5000
                            ' The clear-scores confirmation text goes to seen(0), the rules text
                            ' to seen(1) and the about-box text to seen(2).
                            ExpectMessage(DialogResult.Yes, seen)
                            g.mnuClearHighScores.PerformClick()
                            Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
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
                            ' The web site menu runs xdg-open from PATH. WaitForText pumps
                            ' messages for up to 5 seconds until the fake script has written the
                            ' address.
                            g.mnuVisitTheHighScoreWebSite.PerformClick()
                            WaitForText(strOpened)
                            EndGame(g)
                        End Sub)
        Finally
            Environment.SetEnvironmentVariable("PATH", strPath)
        End Try
        Assert.Equal(Res.strThisWillClearAllHighScores, seen(0))
        Assert.Contains("each lasting 60 seconds", seen(1))
        Assert.Contains("awarded 3,000 points for each pair", seen(1))
        Assert.Equal("Pick a Pair 1", seen(2))
        ' The fake browser must have received the high-score page address.
        Assert.Equal("http://zalbevan.example/High%20Scores.htm", IO.File.ReadAllText(strOpened).Trim())
        oMain.Close()
    End Sub
End Class
