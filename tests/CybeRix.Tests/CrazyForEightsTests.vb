' Runs Crazy for Eights from the main menu through Play Trial and plays it by its rules. PlayGame
' queues the dialogs the form will show, then runs each scenario on the form's own message loop
' through BeginInvoke, keeps any failure, and ends the game and closes the form before rethrowing.
' Move, Raise and Legal drive card moves and judge them. PlayRound plays a round to its end,
' asserting each move's points, and leaves the last move's figures in shared fields so that
' RoundScore can check the total shown in the round-end dialogs. A saved game of fixed seeds makes
' the rounds come out the same each time.
Imports System.Reflection

''' <summary>Crazy for Eights, each job run from the menu through Play Trial, then its rules.</summary>
Public Class CrazyForEightsTests
    ''' <summary>
    ''' The settings application name under which the game's values are written and read.
    ''' </summary>
    Const W As String = "ZalbeVan's Game Suite"
    ' A saved game (seeds) whose first round sticks after 18 moves and whose second uses all 52 cards
    ' when the first legal move is always played.
    Const strSeeds As String = "-0.03,-0.12,-0.5"
    ''' <summary>
    ''' PlayRound writes these before each scored move, and RoundScore reads them after the round's
    ''' last move, whose checks PlayRound skips. Because they are Shared, they keep their values
    ''' from one call to the next.
    ''' </summary>
    Private Shared dBefore, dMoveTimer As Double
    Private Shared oSpotValue As Label

    ''' <summary>
    ''' Opens the game through Play Trial (answering the notice its Load may show) and runs script
    ''' from the game's own message loop, so that the dialogs it opens can be answered; then closes it.
    ''' </summary>
    Private Shared Sub PlayGame(oMain As frmMain, script As Action(Of frmCrazyForEights), Optional notice As Action(Of frmCustomizedOptions) = Nothing)
        ' A failure inside script happens on the form's message loop, so it is kept here and
        ' rethrown, wrapped, only after Finish.
        Dim oError As Exception = Nothing
        Expect(Of frmRegistration)(Sub(r) r.cmdPlayTrial.PerformClick())
        If notice IsNot Nothing Then Expect(Of frmCustomizedOptions)(notice)
        ' BeginInvoke runs script only once the form is shown and processing its own messages,
        ' after Load has finished.
        Expect(Of frmCrazyForEights)(Sub(g) g.BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    script(g)
                Catch ex As Exception
                    oError = ex
                Finally
                    ' While a game is running, closing asks first, so Yes is queued. The form is
                    ' then closed if it is still visible; a scenario that exits on its own has
                    ' already closed it.
                    If g.Visible AndAlso g_bPlayingAGame Then ExpectMessage(DialogResult.Yes)
                    If g.Visible Then g.Close()
                End Try
            End Sub)))
        oMain.cmdCrazyForEights.PerformClick()
        Finish()
        If oError IsNot Nothing Then Throw New Exception("A step failed", oError)
    End Sub

    Private Shared Sub Raise(c As Control, strMethod As String, e As EventArgs)
        ' The OnX handlers are protected, so they are reached through reflection.
        GetType(Control).GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>Clicks a lower card, then an upper spot.</summary>
    Private Shared Sub Move(card As PictureBox, spot As PictureBox)
        ' A mouse down and up on a card selects it, and the click on the spot then places it
        ' there.
        Raise(card, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(card, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(spot, "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Function Legal(card As String, spot As String) As Boolean
        ' A move is legal when there is a card and the spot is empty, either card is an 8, the
        ' ranks match by Val, or the last characters match. So "5S" may go on "9S" or on "5D", and
        ' any card may go on an empty spot.
        Return card <> "" AndAlso (spot = "" OrElse Val(card) = 8 OrElse Val(spot) = 8 OrElse Val(card) = Val(spot) OrElse Right(card, 1) = Right(spot, 1))
    End Function

    Private Shared Function Score(g As frmCrazyForEights) As Double
        ' Takes the text after the first colon and removes the commas, so "Score: 12,500" gives
        ' 12500.
        Return Val(Replace(Mid(g.lblScore.Text, InStr(g.lblScore.Text, ":") + 1), ",", ""))
    End Function

    Private Shared Function Cards(g As frmCrazyForEights) As PictureBox()
        Return {g.UpCard1, g.UpCard2, g.UpCard3, g.UpCard4, g.UpCard5}
    End Function

    Private Shared Function Board(g As frmCrazyForEights) As String
        ' The Tags of the five up cards and the three piles, joined into one string. Equal strings
        ' mean an unchanged board.
        Return String.Join("|", Cards(g).Concat({g.Pile1, g.Pile2, g.Pile3}).Select(Function(c) c.Tag))
    End Function

    Private Shared Function NoLegalMove(g As frmCrazyForEights) As Boolean
        ' True when no up card may go on any of the three piles.
        Return Not (From c In Cards(g) From s In {g.Pile1, g.Pile2, g.Pile3} Where Legal(c.Tag, s.Tag)).Any()
    End Function

    Private Shared Function SavedGames() As String
        ' TrimEnd removes the trailing backslash before Combine adds the folder name.
        Return IO.Path.Combine(g_strAppPath.TrimEnd("\"c), "Saved Games")
    End Function

    ''' <summary>Puts the seeds in a saved game and opens it through Game, Open.</summary>
    Private Shared Sub OpenSeeds(g As frmCrazyForEights)
        IO.Directory.CreateDirectory(SavedGames())
        ' Writing the seeds before each open makes every game opened this way deal the same
        ' rounds.
        IO.File.WriteAllText(IO.Path.Combine(SavedGames(), "rules.cf8"), strSeeds)
        AnswerFileDialog(g.dlgOpenFile, "rules.cf8")
        g.mnuOpenFile.PerformClick()
    End Sub

    ''' <summary>
    ''' Plays the round out by the rules: each time a move the rules forbid first (it must change
    ''' nothing), then the first legal one, whose points are the spot's value (raised by a rank match
    ''' or an 8) times the move timer. Returns when the game has left the round.
    ''' </summary>
    Private Shared Sub PlayRound(g As frmCrazyForEights)
        Dim strRound = g.lblRound.Text
        Dim spots = {g.Pile1, g.Pile2, g.Pile3}
        Dim values = {g.lbl500, g.lbl200, g.lbl100}
        ' The loop runs while the round label stays the same and Play still reads End Game, so it
        ' stops at a new round, at the bonus round or at game over.
        Do While g.lblRound.Text = strRound AndAlso g.cmdPlay.Text = Res.strEndGameCMD
            ' Finds the first pairing of a filled card with a spot that the rules forbid, if there
            ' is one. That move must leave both the board and the score unchanged.
            Dim bad = (From i In {0, 1, 2} From c In Cards(g) Where c.Tag <> "" AndAlso Not Legal(c.Tag, spots(i).Tag) Select c, i).FirstOrDefault()
            If bad IsNot Nothing Then
                Dim strBoard = Board(g)
                dBefore = Score(g)
                Move(bad.c, spots(bad.i))
                Assert.Equal(strBoard, Board(g))
                Assert.Equal(dBefore, Score(g))
            End If
            ' The first legal pairing. First throws if there is none.
            Dim good = (From i In {0, 1, 2} From c In Cards(g) Where Legal(c.Tag, spots(i).Tag) Select c, i).First()
            Dim strCard As String = good.c.Tag
            Dim strSpot As String = spots(good.i).Tag
            Dim dValue = Val(values(good.i).Text)
            ' The spot's value is raised when the card is an 8, or when it matches the rank of a
            ' filled, non-8 spot. A suit match alone, or any card on an empty spot, leaves the
            ' value as it was.
            Dim bRaise = Val(strCard) = 8 OrElse (strSpot <> "" AndAlso Val(strSpot) <> 8 AndAlso Val(strCard) = Val(strSpot))
            dBefore = Score(g)
            ' The move timer and the score are read before Move, since the move changes them.
            dMoveTimer = Val(g.lblMoveTimerValue.Text)
            oSpotValue = values(good.i)
            Move(good.c, spots(good.i))
            ' The round's last move moves the game to the next round or ends it. Its checks are
            ' therefore left to RoundScore, using the shared fields set above.
            If g.lblRound.Text <> strRound OrElse g.cmdPlay.Text <> Res.strEndGameCMD Then Exit Do
            Assert.Equal(strCard, spots(good.i).Tag)
            ' The raise amounts are 500, 200 and 100 for the three spots. A rank match on a first
            ' spot worth 500 shows 1,000 afterwards.
            Assert.Equal(dValue + If(bRaise, {500, 200, 100}(good.i), 0), Val(values(good.i).Text))
            ' The points are the spot's new value times the move timer read before the move. A
            ' spot of 1,000 with a timer of 20 adds 20,000.
            Assert.Equal(dBefore + Val(values(good.i).Text) * dMoveTimer, Score(g))
        Loop
    End Sub

    ''' <summary>The score the round's last move and its bonuses give: time left x 100, plus the deck's.</summary>
    Private Shared Function RoundScore(g As frmCrazyForEights, dDeckBonus As Double) As Double
        ' Example: 40,000 before, a spot of 1,000 with a timer of 20, the bar at 60 of 90, and the
        ' 50,000 deck bonus. That gives 40,000 + 20,000 + 3,000 + 50,000 = 113,000.
        Return dBefore + Val(oSpotValue.Text) * dMoveTimer + (g.TimerBar.Maximum - g.TimerBar.Value) * 100 + dDeckBonus
    End Function

    ''' <summary>
    ''' Checks the notice text, sets Do Not Show as asked, and closes the notice with OK.
    ''' </summary>
    Private Shared Sub ExpectNotice(strText As String, bDoNotShow As Boolean)
        Expect(Of frmCustomizedOptions)(Sub(n)
                                            Assert.Equal(strText, n.lbInfo.Text)
                                            n.chkDoNotShow.Checked = bDoNotShow
                                            n.cmdOK.PerformClick()
                                        End Sub)
    End Sub

    <Fact>
    Public Sub OpenReadsSavedSettingsShowsSplashTipAndCustomNotice()
        ' Opening and closing the menu lays down clean settings. The values below are then written
        ' before a new frmMain reads them.
        Dim oMain = StartMenu()
        oMain.Close()
        SaveSetting(W, "General", "Deck Style", "2")
        SaveSetting(W, "General", "Play Sounds", "False")
        SaveSetting(W, "Window Size", "Crazy for Eights Width", "900")
        SaveSetting(W, "Window Size", "Crazy for Eights Height", "700")
        SaveSetting(W, "Crazy for Eights Tips", "Tip Number", "5")
        SaveSetting(W, "Crazy for Eights High Scores", "High Score 0", "Ann,1/1/2020,123456")
        SaveSetting(W, "Stats", "Crazy for Eights Playcount", "7")
        ' A move-timer limit that is not the default makes Load show the custom-options notice,
        ' which the last handler answers.
        SaveSetting(W, "Crazy for Eights Options", "High Move Timer Limit", "30")
        oMain = New frmMain
        oMain.Show()
        PlayGame(oMain, Sub(g)
                            Assert.Equal(New Drawing.Size(900, 700), g.Size)
                            ' Deck style 2 checks the Turquoise item, tip number 5 selects the tip
                            ' asserted below, and a playcount of 7 reaches the About box.
                            Assert.True(g.mnuTurquoise.Checked)
                            Assert.False(g.mnuDeck.Checked)
                            Assert.False(g.mnuPlaySounds.Checked)
                            Assert.Equal(Res.strHighScore & ": 123,456", g.lblHighScore.Text)
                            Assert.True(g.lblGameName.Visible AndAlso g.picSplashScreen1.Visible)
                            Assert.Equal("Choose 'Save' from the 'Game' menu to save the current game", g.lblTip.Text)
                            Expect(Of frmAboutBox)(Sub(a)
                                                       Assert.Equal(7, a.PlayCount)
                                                       a.Close()
                                                   End Sub)
                            g.mnuAbout.PerformClick()
                        End Sub, Sub(n)
                                     Assert.Equal(Res.strWarningCustomOptions, n.lbInfo.Text)
                                     n.cmdOK.PerformClick()
                                 End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PlayDealsRunsTheClockAndEndGameAsksFirst()
        Dim oMain = StartMenu()
        PlayGame(oMain, Sub(g)
                            g.cmdPlay.PerformClick()
                            ' Play deals five up cards and leaves the three piles empty.
                            Assert.DoesNotContain("", Cards(g).Select(Function(c) CStr(c.Tag)))
                            Assert.Equal("||", String.Join("|", {g.Pile1.Tag, g.Pile2.Tag, g.Pile3.Tag}))
                            Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                            Assert.False(g.lblGameName.Visible)
                            Pump(1600)
                            Assert.True(g.TimerBar.Value > 0)
                            ' No keeps the game going with both timers running. Yes ends it, and
                            ' the question's text is recorded in seen.
                            ExpectMessage(DialogResult.No)
                            g.cmdPlay.PerformClick()
                            Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                            Assert.True(g.tmrGameTimer.Enabled AndAlso g.tmrMoveTimer.Enabled)
                            Dim seen As New List(Of String)
                            ExpectMessage(DialogResult.Yes, seen)
                            g.cmdPlay.PerformClick()
                            Assert.Equal(Res.strYouCurrentlyHaveGameInProgress, seen(0))
                            Assert.Equal(Res.strPlayCMD, g.cmdPlay.Text)
                            Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                            Assert.True(g.lblGameName.Visible)
                            Assert.False(g.UpCard1.Visible OrElse g.tmrGameTimer.Enabled)
                        End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub MoveACardByClickOrDragScoresRefillsAndResetsTheMoveTimer()
        Dim oMain = StartMenu()
        PlayGame(oMain, Sub(g)
                            ' High 30 and Low 20, a pair whose step used to come out 0.
                            Expect(Of frmCrazyForEightsOptions)(Sub(o)
                                                                    o.cboHighMoveTimer.SelectedItem = "30"
                                                                    o.cboLowMoveTimer.SelectedItem = "20"
                                                                    o.cmdOK.PerformClick()
                                                                End Sub)
                            ExpectNotice(Res.strWarningCustomOptions, False)
                            g.mnuGameOptions.PerformClick()
                            g.cmdPlay.PerformClick()
                            ' The move timer starts at the high limit and, after four seconds, has
                            ' come down to the low limit of 20.
                            Assert.Equal("30", g.lblMoveTimerValue.Text)
                            Pump(4000)
                            Assert.Equal("20", g.lblMoveTimerValue.Text)
                            Dim strCard As String = g.UpCard2.Tag
                            ' Pile1 is empty, so only an 8 raises its 500 to 1,000. The points are
                            ' that value times the timer of 20.
                            Dim dValue = If(Val(strCard) = 8, 1000, 500)
                            Move(g.UpCard2, g.Pile1)
                            ' The private bMouseIsDown flag must be cleared once the move is done.
                            Assert.False(CBool(GetType(frmCrazyForEights).GetField("bMouseIsDown", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(g)))
                            Assert.Equal(strCard, g.Pile1.Tag)
                            ' The emptied up card is refilled, and the count of cards used goes
                            ' up.
                            Assert.NotEqual("", g.UpCard2.Tag)
                            Assert.Equal(Res.strCardsUsed & ": 1", g.lblRemaining.Text)
                            Assert.Equal(dValue * 20, Score(g))
                            Assert.Equal(20, g.MoveBar.Value)
                            ' Drag the third card onto the empty middle spot.
                            strCard = g.UpCard3.Tag
                            Raise(g.UpCard3, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                            ' The drop carries the card's image. DragEnter must offer Move before
                            ' DragDrop places the card on the empty middle spot.
                            Dim e As New DragEventArgs(New DataObject(g.UpCard3.Image), 1, 0, 0, DragDropEffects.Move, DragDropEffects.None)
                            Raise(g.Pile2, "OnDragEnter", e)
                            Assert.Equal(DragDropEffects.Move, e.Effect)
                            Raise(g.Pile2, "OnDragDrop", e)
                            Raise(g.UpCard3, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                            Assert.Equal(strCard, g.Pile2.Tag)
                            Assert.Equal(Res.strCardsUsed & ": 2", g.lblRemaining.Text)
                            ExpectMessage(DialogResult.Yes)
                            g.cmdPlay.PerformClick()
                        End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub RulesNoLegalMoveNoticeDeckBonusAndGameOverUnderTheBonusScore()
        Dim oMain = StartMenu()
        PlayGame(oMain, Sub(g)
                            ' The handlers are queued first, and PlayRound then plays round 1
                            ' until they fire.
                            OpenSeeds(g)
                            g.cmdPlay.PerformClick()
                            ' Round 1 sticks: the notice, switched off, then round 2.
                            Expect(Of frmCustomizedOptions)(Sub(n)
                                                                Assert.Equal(Res.strThereAreNoLegalMovesRemaining, n.lbInfo.Text)
                                                                ' The notice is checked against NoLegalMove while it
                                                                ' is still open. Do Not Show switches the warning
                                                                ' off, and the setting is checked after the round.
                                                                Assert.True(NoLegalMove(g))
                                                                n.chkDoNotShow.Checked = True
                                                                n.cmdOK.PerformClick()
                                                            End Sub)
                            Expect(Of frmNextRound)(Sub(r)
                                                        Assert.Equal(Res.strPrepareforRound2, r.lblMessage.Text)
                                                        ' Round 1 ends stuck, so it earns no deck bonus.
                                                        Assert.Equal(RoundScore(g, 0), Score(g))
                                                        r.cmdOK.PerformClick()
                                                    End Sub)
                            PlayRound(g)
                            Assert.Equal("False", GetSetting(W, "Crazy for Eights Warnings", "No Legal Moves Remain"))
                            ' Round 2 uses all 52 cards: the deck bonus; below 5,000,000 the game is over.
                            Expect(Of frmUserName)(Sub(u)
                                                       ' Using all 52 cards adds the 50,000 deck bonus.
                                                       ' Because the total stays below 5,000,000, the game
                                                       ' ends with the name entry.
                                                       Assert.Equal(RoundScore(g, 50000), Score(g))
                                                       Assert.True(Score(g) < 5000000)
                                                       u.txtUserName.Text = "Bea"
                                                       u.cmdOK.PerformClick()
                                                   End Sub)
                            Expect(Of frmHighScores)(Sub(h)
                                                         Assert.Equal("Bea", HighScores.PlayerName(0))
                                                         h.cmdOK.PerformClick()
                                                     End Sub)
                            ' PlayRound stops once Play no longer reads End Game.
                            PlayRound(g)
                            Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                            Assert.Equal(Res.strPlayCMD, g.cmdPlay.Text)
                        End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub RoundEndNextRoundBonusRoundThenNameAndHighScoresAndReplay()
        Dim oMain = StartMenu()
        PlayGame(oMain, Sub(g)
                            OpenSeeds(g)
                            Expect(Of frmCrazyForEightsOptions)(Sub(o)
                                                                    ' Lowering the bonus-round score to 1,000,000 lets
                                                                    ' the two seeded rounds reach the bonus round.
                                                                    o.cboBonusRoundScore.SelectedItem = "1000000"
                                                                    o.cmdOK.PerformClick()
                                                                End Sub)
                            ExpectNotice(Res.strWarningCustomOptions, False)
                            g.mnuGameOptions.PerformClick()
                            g.cmdPlay.PerformClick()
                            ExpectNotice(Res.strThereAreNoLegalMovesRemaining, False)
                            Expect(Of frmNextRound)(Sub(r) r.cmdOK.PerformClick())
                            PlayRound(g)
                            Expect(Of frmNextRound)(Sub(r)
                                                        Assert.Equal(Res.strPrepareforBonusRound, r.lblMessage.Text)
                                                        Assert.True(Score(g) >= 1000000)
                                                        r.cmdOK.PerformClick()
                                                    End Sub)
                            PlayRound(g)
                            ' After round 2 the round label shows the bonus round. The name and
                            ' high-score handlers are queued before PlayRound plays that round
                            ' out.
                            Assert.Equal(Res.strRoundBonus, g.lblRound.Text)
                            Expect(Of frmUserName)(Sub(u)
                                                       u.txtUserName.Text = "Cy"
                                                       u.cmdOK.PerformClick()
                                                   End Sub)
                            Expect(Of frmHighScores)(Sub(h)
                                                         ' Custom options mark the entry with "*".
                                                         Assert.Equal("Cy*", h.HighScoreList.Items(0).SubItems(1).Text)
                                                         h.cmdOK.PerformClick()
                                                     End Sub)
                            PlayRound(g)
                            Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                            Assert.True(g.mnuPause.Enabled AndAlso Not g.UpCard1.Visible)
                        End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PauseHidesCardsIgnoresClicksResumeAndReplayDealsTheSameGame()
        Dim oMain = StartMenu()
        PlayGame(oMain, Sub(g)
                            g.cmdPlay.PerformClick()
                            Dim strBoard = Board(g)
                            ' UpCard1 is selected before the game is paused.
                            Raise(g.UpCard1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                            Raise(g.UpCard1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                            g.cmdPause.PerformClick()
                            Assert.Equal(Res.strResumeCMD, g.cmdPause.Text)
                            Assert.Equal(Res.strGamePaused, g.lblMessage.Text)
                            Assert.False(g.tmrGameTimer.Enabled OrElse g.tmrMoveTimer.Enabled)
                            ' While paused, all up cards share one image. Clicks on a pile or a
                            ' card change nothing, and no card gains a selection border.
                            Assert.Same(g.UpCard1.Image, g.UpCard5.Image)
                            Raise(g.Pile1, "OnClick", EventArgs.Empty)
                            Raise(g.UpCard2, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                            Assert.Equal(BorderStyle.None, g.UpCard2.BorderStyle)
                            Assert.Equal(strBoard, Board(g))
                            g.cmdPause.PerformClick()
                            Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                            Assert.True(g.tmrGameTimer.Enabled AndAlso g.tmrMoveTimer.Enabled)
                            Assert.NotSame(g.UpCard1.Image, g.UpCard5.Image)
                            ExpectMessage(DialogResult.Yes)
                            g.cmdPlay.PerformClick()
                            ' After End Game, Pause reads Replay and must deal the same board
                            ' again.
                            g.cmdPause.PerformClick()
                            Assert.Equal(strBoard, Board(g))
                            ExpectMessage(DialogResult.Yes)
                            g.cmdPlay.PerformClick()
                        End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub SaveLastGameThenOpenDealsItAgain()
        Dim oMain = StartMenu()
        PlayGame(oMain, Sub(g)
                            Dim strFile = IO.Path.Combine(SavedGames(), "last.cf8")
                            IO.File.Delete(strFile)
                            g.cmdPlay.PerformClick()
                            Dim strBoard = Board(g)
                            ExpectMessage(DialogResult.Yes)
                            g.cmdPlay.PerformClick()
                            AnswerFileDialog(g.dlgSaveFile, "last.cf8")
                            g.mnuSaveFile.PerformClick()
                            ' The saved game holds three comma-separated values.
                            Assert.Equal(3, IO.File.ReadAllText(strFile).Split(","c).Length)
                            ' Play after the save deals a new game, and opening the file then
                            ' makes Play deal the saved one.
                            g.cmdPlay.PerformClick()
                            Assert.NotEqual(strBoard, Board(g))
                            ExpectMessage(DialogResult.Yes)
                            g.cmdPlay.PerformClick()
                            AnswerFileDialog(g.dlgOpenFile, "last.cf8")
                            g.mnuOpenFile.PerformClick()
                            g.cmdPlay.PerformClick()
                            Assert.Equal(strBoard, Board(g))
                            ExpectMessage(DialogResult.Yes)
                            g.cmdPlay.PerformClick()
                        End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub GameOptionsOkCancelDefaultResetWarningsAndNotices()
        Dim oMain = StartMenu()
        PlayGame(oMain, Sub(g)
                            ' OK applies the values, and the next game uses them.
                            Expect(Of frmCrazyForEightsOptions)(Sub(o)
                                                                    ' Index 0 is 30 seconds. Its notice is shown with Do
                                                                    ' Not Show checked.
                                                                    o.cboTimeLimitScore.SelectedIndex = 0
                                                                    o.cmdOK.PerformClick()
                                                                End Sub)
                            ExpectNotice(Res.strWarningCustomOptions, True)
                            g.mnuGameOptions.PerformClick()
                            Assert.Equal(30, g.TimerBar.Maximum)
                            g.cmdPlay.PerformClick()
                            Assert.False(g.mnuGameOptions.Enabled)
                            Pump(1500)
                            ' After 1.5 seconds the label reads 29 of the 30 seconds.
                            Assert.Equal(Res.strTime & ": 29", g.lblTimeRemaining.Text)
                            ExpectMessage(DialogResult.Yes)
                            g.cmdPlay.PerformClick()
                            ' Cancel keeps them; the notice was switched off; Reset Warnings turns it on.
                            Expect(Of frmCrazyForEightsOptions)(Sub(o)
                                                                    Assert.Equal("30 " & Res.strSeconds, o.cboTimeLimitScore.Text)
                                                                    ' Index 2 and Reset Warnings are followed by Cancel.
                                                                    ' The limit stays 30, but the notice that was
                                                                    ' switched off appears again.
                                                                    o.cboTimeLimitScore.SelectedIndex = 2
                                                                    o.cmdResetWarnings.PerformClick()
                                                                    o.cmdCancel.PerformClick()
                                                                End Sub)
                            ExpectNotice(Res.strWarningCustomOptions, False)
                            g.mnuGameOptions.PerformClick()
                            Assert.Equal(30, g.TimerBar.Maximum)
                            ' Default puts every value back, and the default notice follows.
                            Expect(Of frmCrazyForEightsOptions)(Sub(o)
                                                                    ' Default brings back 90 seconds and shows the
                                                                    ' default notice.
                                                                    o.cmdDefault.PerformClick()
                                                                    o.cmdOK.PerformClick()
                                                                End Sub)
                            ExpectNotice(Res.strGameOptionsAreNowSetToDefault, False)
                            g.mnuGameOptions.PerformClick()
                            Assert.Equal(90, g.TimerBar.Maximum)
                        End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub MenusDeckStylesSoundsHighScoresAndHelp()
        Dim oMain = StartMenu()
        PlayGame(oMain, Sub(g)
                            g.mnuFish.PerformClick()
                            ' Fish and then Turquoise are chosen. Deck style 2 is saved, only
                            ' Turquoise is checked among the deck items, and the card back
                            ' changes, with Deck1 and Deck52 sharing it.
                            Dim oBack = g.Deck1.Image
                            g.mnuTurquoise.PerformClick()
                            Assert.Equal("2", GetSetting(W, "General", "Deck Style"))
                            Assert.Equal({g.mnuTurquoise}, g.mnuDeck.DropDownItems.OfType(Of ToolStripMenuItem)().Where(Function(m) m.Checked).ToArray())
                            Assert.NotSame(oBack, g.Deck1.Image)
                            Assert.Same(g.Deck1.Image, g.Deck52.Image)
                            g.mnuPlaySounds.PerformClick()
                            Assert.False(g.mnuPlaySounds.Checked OrElse g_bPlaySounds)
                            Assert.Equal("False", GetSetting(W, "General", "Play Sounds"))
                            g.mnuPlaySounds.PerformClick()
                            Assert.Equal("True", GetSetting(W, "General", "Play Sounds"))
                            Expect(Of frmHighScores)(Sub(h) h.cmdOK.PerformClick())
                            g.mnuViewHighScores.PerformClick()
                            ' Setting a 999 score first shows that Clear really empties the table,
                            ' leaving the 100 default.
                            HighScores.Score(0) = 999
                            ExpectMessage(DialogResult.Yes)
                            g.mnuClearHighScores.PerformClick()
                            Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
                            ' With no web browser on the PATH the program says so.
                            Dim seen As New List(Of String)
                            ExpectMessage(DialogResult.OK, seen)
                            WithoutBrowser(AddressOf g.mnuVisitTheHighScoreWebSite.PerformClick)
                            Assert.Equal("Unable To find Default web browser", seen(0))
                            Expect(Of frmRegistration)(Sub(r) r.Close())
                            g.mnuRegistration.PerformClick()
                            Expect(Of frmRules)(Sub(r)
                                                    ' The rules text states the default 90-second round.
                                                    Assert.Contains("each lasting 90 seconds", r.txtRules.Text)
                                                    r.cmdOK.PerformClick()
                                                End Sub)
                            g.mnuRules.PerformClick()
                            Expect(Of frmAboutBox)(Sub(a) a.cmdOK.PerformClick())
                            g.mnuAbout.PerformClick()
                        End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub ExitAsksWhileAGameRunsSavesAndTheNextOpenReadsBack()
        Dim oMain = StartMenu()
        PlayGame(oMain, Sub(g)
                            Expect(Of frmCrazyForEightsOptions)(Sub(o)
                                                                    o.cboTimeLimitScore.SelectedIndex = 0
                                                                    o.cmdOK.PerformClick()
                                                                End Sub)
                            ' Do Not Show is checked here, so the second open shows no notice and
                            ' PlayGame is called without a notice handler.
                            ExpectNotice(Res.strWarningCustomOptions, True)
                            g.mnuGameOptions.PerformClick()
                            ' The new size is saved on exit and read back by the second open.
                            g.Size = New Drawing.Size(850, 650)
                            g.cmdPlay.PerformClick()
                            ExpectMessage(DialogResult.No)
                            ' No to Exit keeps the game running. The Yes queued next lets mnuExit
                            ' close the form.
                            g.cmdExit.PerformClick()
                            Assert.True(g.Visible AndAlso g_bPlayingAGame)
                            ExpectMessage(DialogResult.Yes)
                            g.mnuExit.PerformClick()
                            Assert.False(g.Visible)
                        End Sub)
        ' The playcount and the next tip number are written on close and read by the second open.
        Assert.Equal("2", GetSetting(W, "Stats", "Crazy for Eights Playcount"))
        Assert.Equal("3", GetSetting(W, "Crazy for Eights Tips", "Tip Number"))
        PlayGame(oMain, Sub(g)
                            Assert.Equal(New Drawing.Size(850, 650), g.Size)
                            Assert.Equal(30, g.TimerBar.Maximum)
                            ' Tip number 3 selects this text.
                            Assert.Equal("A day without sunshine is night", g.lblTip.Text)
                        End Sub)
        oMain.Close()
    End Sub
End Class
