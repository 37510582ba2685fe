' Drives the Flip Three form from the main menu the way a player would, by clicking buttons and
' menu items and raising mouse events on card pictures, then checks labels, tags, images, timers
' and saved settings. Every test goes through Open, which gets past the registration form, runs
' the test's steps on the game form while it is shown, and ends any game still running so the form
' can close. Dialogs the game raises are answered by handlers queued with Expect, ExpectMessage
' and Notice ahead of the click that shows them. Texts those handlers read are gathered in a list
' and checked once the form has closed. Cards are tracked by their Tag strings, a rank followed by
' a suit letter such as "7 C".
Imports System.Collections.Generic
Imports System.Reflection

''' <summary>Flip Three as a user plays it: menu, Play Trial, then the game's own jobs and rules.</summary>
Public Class FlipThreeTests
    ''' <summary>Raises a control's event as the mouse would.</summary>
    Private Shared Sub Raise(c As Control, strEvent As String, e As EventArgs)
        ' Reflection reaches Control's protected On<Event> method, so the form's own handlers for
        ' that event run with the given args and no real input. The name must match an existing On
        ' method, such as "Click", "MouseDown" or "DragDrop".
        GetType(Control).GetMethod("On" & strEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>A click on a card: press, click, release.</summary>
    Private Shared Sub Press(p As PictureBox)
        ' Left button, one click, at point 5,5 inside the picture. The same args serve all three
        ' events.
        Dim m As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        ' The events are raised in the order a real click produces. Handlers hooked to the press,
        ' the click or the release each get their turn, as in play.
        Raise(p, "MouseDown", m) : Raise(p, "Click", m) : Raise(p, "MouseUp", m)
    End Sub

    ''' <summary>Clicks the up card, then the target.</summary>
    Private Shared Sub Move(g As frmFlipThree, target As PictureBox)
        ' Selecting the up card and then a slot plays it by clicks. If the target refuses the
        ' card, the up card keeps its tag, as the legal-moves test checks.
        Press(g.UpCard1) : Press(target)
    End Sub

    ''' <summary>Lays cards in a column's a and b slots, as earlier moves would.</summary>
    Private Shared Sub Lay(a As PictureBox, b As PictureBox, strA As String, strB As String)
        ' Only tags are set and b is shown. a's visibility is left as it is, and nothing is drawn
        ' from the deck, so the deck pictures and Cards Used stay as they were.
        a.Tag = strA : b.Tag = strB : b.Visible = True
    End Sub

    ''' <summary>The rank n places away from the card's, wrapping past the king.</summary>
    Private Shared Function Rank(strCard As String, n As Integer) As Integer
        ' Val reads the leading number of a tag such as "12 H". The 25 is 26 less the 1 added back
        ' at the end, so ranks 1 to 13 pass through 0 to 12 and back. For "12 H" with n = 4: 12 +
        ' 4 + 25 = 41, 41 Mod 13 = 2, plus 1 gives 3. With n = 0 the card's own rank comes back:
        ' 13 + 25 = 38, Mod 13 = 12, plus 1 gives 13.
        Return (CInt(Val(strCard)) + n + 25) Mod 13 + 1
    End Function

    Private Shared Function Score(d As Double) As String
        ' Builds the score label as the form should show it, with thousands grouped, so 5300
        ' becomes "5,300".
        Return Res.strCurrentScore & ": " & Format(d, "###,###,###")
    End Function

    ''' <summary>Opens the game from the menu through Play Trial (Load's custom-options notice, if
    ''' any, goes to seen) and runs play on it; a game left running is ended when the form closes.</summary>
    Private Shared Sub Open(oMain As frmMain, play As Action(Of frmFlipThree), Optional seen As List(Of String) = Nothing)
        ' Opening the game shows the registration form before the game form, so its handler is
        ' queued first. Play Trial dismisses it.
        Expect(Of frmRegistration)(Sub(r) r.cmdPlayTrial.PerformClick())
        ' The custom-options notice Load may raise is captured only when the caller passes a list
        ' to hold it.
        If seen IsNot Nothing Then Notice(seen)
        ' The caller's steps run inside this handler, while the game form is shown.
        Expect(Of frmFlipThree)(Sub(g)
                                    Try
                                        play(g)
                                    Finally
                                        ' Closing with a game in play raises the game-in-progress
                                        ' prompt. A Yes is queued first so the close goes through.
                                        If g_bPlayingAGame Then ExpectMessage(DialogResult.Yes)
                                        ' Some steps close the form themselves, as the Exit test
                                        ' does, so it is closed only if still shown.
                                        If g.Visible Then g.Close()
                                    End Try
                                End Sub)
        ' This click shows the registration form and then the game form, running the handlers
        ' queued above in that order.
        oMain.cmdFlipThree.PerformClick()
        Finish()
        NoErrorLogged()
    End Sub

    ''' <summary>
    ''' Settings written before a new menu form is made are what the game reads on load. Deck style
    ''' "2" checks the turquoise item, the 60-second limit sets the bar and counts as a custom
    ''' option, the stored top score shows as 5,000, and the saved tip number picks the tip shown.
    ''' </summary>
    <Fact>
    Public Sub OpenReadsTheSavedSettingsAndShowsSplashTipAndCustomNotice()
        Dim oMain = StartMenu()
        SaveSetting(g_strAppName, "General", "Deck Style", "2")
        SaveSetting(g_strAppName, "General", "Play Sounds", "False")
        SaveSetting(g_strAppName, "Flip Three High Scores", "High Score 0", "Ann,1/2/2020,5000")
        SaveSetting(g_strAppName, "Stats", "Flip Three Playcount", "7")
        SaveSetting(g_strAppName, "Flip Three Tips", "Tip Number", "6")
        SaveSetting(g_strAppName, "Window Size", "Flip Three Width", "900")
        SaveSetting(g_strAppName, "Flip Three Options", "Time Limit", "60")
        ' The first menu is closed and a fresh one shown, so the game opens from a menu created
        ' after the settings were written.
        oMain.Close()
        oMain = New frmMain
        oMain.Show()
        Dim seen As New List(Of String)
        Open(oMain,
            Sub(g)
                Assert.Equal(Res.strPlayCMD, g.cmdPlay.Text)
                Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                Assert.Equal(Res.strHighScore & ": 5,000", g.lblHighScore.Text)
                Assert.False(g.mnuPlaySounds.Checked)
                Assert.Equal({g.mnuTurquoise}, g.mnuDeck.DropDownItems.OfType(Of ToolStripMenuItem)().Where(Function(m) m.Checked))
                Assert.Equal(60, g.TimerBar.Maximum)
                Assert.Equal(900, g.Width)
                Assert.Equal("You earn more points by creating Triples than Runs", g.lblTip.Text)
                Assert.True(g.lblGameName.Visible AndAlso g.picSplashScreen1.Visible AndAlso g.tmrLogoTimer.Enabled)
                Expect(Of frmAboutBox)(Sub(a)
                                           seen.Add(a.lblStats.Text)
                                           a.cmdOK.PerformClick()
                                       End Sub)
                g.mnuAbout.PerformClick()
            End Sub, seen)
        ' seen(0) comes from Load's custom-options notice and seen(1) from the about box, whose
        ' stats line carries the saved play count of 7.
        Assert.Equal(Res.strWarningCustomOptions, seen(0))
        Assert.Contains("Flip Three 7 ", seen(1))
        oMain.Close()
    End Sub

    ''' <summary>
    ''' Default options give a 120-second bar with sounds on. Play deals and starts the clock, and
    ''' End Game asks before ending.
    ''' </summary>
    <Fact>
    Public Sub PlayDealsRunsTheClockAndEndGameAsksFirst()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Open(oMain,
            Sub(g)
                Assert.Equal(120, g.TimerBar.Maximum)
                Assert.True(g.mnuPlaySounds.Checked)
                Assert.Equal("Flip Three uses a standard 52 card deck", g.lblTip.Text)
                g.cmdPlay.PerformClick()
                Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                Assert.False(g.lblGameName.Visible)
                Assert.True(g.Deck1.Visible AndAlso g.Deck51.Visible AndAlso g.UpCard1.Visible)
                ' Deck52 is hidden once the deal has turned up a card, and Deck51 goes after the
                ' next move, as the move test checks.
                Assert.False(g.Deck52.Visible)
                Assert.NotEqual("", CStr(g.UpCard1.Tag))
                Pump(1600)
                ' TimerBar.Value counts elapsed seconds. After about 1.6 s it should be near 1,
                ' and the range 1 to 3 allows for timer jitter. The label shows 120 minus that
                ' value.
                Assert.InRange(g.TimerBar.Value, 1, 3)
                Assert.Equal(Res.strTime & ": " & (120 - g.TimerBar.Value), g.lblTimeRemaining.Text)
                ' No on the prompt leaves the game running, so the clock keeps going and the
                ' buttons stay as they were.
                ExpectMessage(DialogResult.No, seen)
                g.cmdPlay.PerformClick()
                Assert.True(g.tmrGameTimer.Enabled)
                Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                ' Yes, given through the menu item, ends the game: the clock stops, the cards
                ' hide, the logo returns, and the pause button offers Replay.
                ExpectMessage(DialogResult.Yes, seen)
                g.mnuPlay.PerformClick()
                Assert.False(g.tmrGameTimer.Enabled)
                Assert.False(g.UpCard1.Visible)
                Assert.True(g.lblGameName.Visible AndAlso g.tmrLogoTimer.Enabled)
                Assert.Equal(Res.strPlayCMD, g.cmdPlay.Text)
                Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
            End Sub)
        ' Each End Game attempt asked once, whatever the answer.
        Assert.Equal({Res.strYouCurrentlyHaveGameInProgress, Res.strYouCurrentlyHaveGameInProgress}, seen)
        oMain.Close()
    End Sub

    ''' <summary>
    ''' The up card is played by click and by drag, and each play draws the next up card.
    ''' </summary>
    <Fact>
    Public Sub MoveTheUpCardByClickAndDragOntoAnEmptySlotThenStackIt()
        Dim oMain = StartMenu()
        Open(oMain,
            Sub(g)
                g.cmdPlay.PerformClick()
                Dim c1 = CStr(g.UpCard1.Tag)
                ' Moving onto an empty column's a slot fills it. b stays hidden until a card is
                ' stacked on it.
                Move(g, g.UpCard1a)
                Assert.Equal(c1, g.UpCard1a.Tag)
                Assert.False(g.UpCard1b.Visible)
                Dim c2 = CStr(g.UpCard1.Tag)
                Assert.NotEqual(c1, c2)
                Assert.False(g.Deck51.Visible)
                ' drag: press on the up card, drop on the column
                Dim m As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
                ' A drag is a press on the up card followed by a drop on the column. The
                ' DragEventArgs carry no data and a Move effect.
                Raise(g.UpCard1, "MouseDown", m)
                ' Dropping on a column whose a slot is full stacks the card into b, the next free
                ' slot.
                Raise(g.UpCard1a, "DragDrop", New DragEventArgs(Nothing, 0, 5, 5, DragDropEffects.Move, DragDropEffects.Move))
                Raise(g.UpCard1, "MouseUp", m)
                Assert.Equal(c2, g.UpCard1b.Tag)
                Assert.True(g.UpCard1b.Visible)
                Dim c3 = CStr(g.UpCard1.Tag)
                Move(g, g.UpCard1b)
                ' The third card may complete a scoring set, which clears the column. So either c
                ' holds it or a is emptied, and a new up card follows either way.
                If g.UpCard1c.Visible Then
                    Assert.Equal(c3, g.UpCard1c.Tag)
                Else
                    Assert.Equal("", g.UpCard1a.Tag)
                End If
                Assert.NotEqual(c3, g.UpCard1.Tag)
            End Sub)
        oMain.Close()
    End Sub

    ''' <summary>
    ''' A round is played out with triples only, and the score is checked after Take Score.
    ''' </summary>
    <Fact>
    Public Sub TakeScoreCountsCardsLeftSecondsLeftAndThePlayedOutDeck()
        Dim oMain = StartMenu()
        Open(oMain,
            Sub(g)
                g.cmdPlay.PerformClick()
                ' 16 triples of real cards: two laid in column 1, then made to match the third
                For i = 1 To 16
                    Move(g, g.UpCard1a)
                    Move(g, g.UpCard1a)
                    g.UpCard1a.Tag = Rank(CStr(g.UpCard1.Tag), 0) & " C"
                    g.UpCard1b.Tag = Rank(CStr(g.UpCard1.Tag), 0) & " D"
                    Move(g, g.UpCard1b)
                Next
                ' Cards Used counts cards cleared in sets, three per triple, so 16 passes give 48.
                Assert.Equal(Res.strCardsUsed & ": 48", g.lblRemaining.Text)
                ' The last four cards go to the three piles and the empty column 2, after which no
                ' up card is left.
                For Each p In {g.Pile1, g.Pile2, g.Pile3, g.UpCard2a}
                    Move(g, p)
                Next
                Assert.Equal("", g.UpCard1.Tag)
                Dim dExpected As Double, strShown As String = Nothing
                Expect(Of frmNextRound)(Sub(n)
                                            ' Worked inside the handler so the bar is read when
                                            ' the round ends. The terms are 16 × 6000 = 96,000 for
                                            ' the triples, less 4 × 250 = 1,000 for the four cards
                                            ' left on the board, 200 per second left, and 15,000
                                            ' for the played-out deck. With 100 seconds left:
                                            ' 96,000 − 1,000 + 20,000 + 15,000 = 130,000.
                                            dExpected = 16 * 6000 - 4 * 250 + (120 - g.TimerBar.Value) * 200 + 15000
                                            strShown = g.lblScore.Text
                                            n.cmdOK.PerformClick()
                                        End Sub)
                g.cmdTakeScore.PerformClick()
                Assert.Equal(Score(dExpected), strShown)
                Assert.Equal(strShown, g.lblScore.Text)
                ' After OK the second round begins with the piles emptied.
                Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                Assert.Equal("", g.Pile1.Tag)
            End Sub)
        oMain.Close()
    End Sub

    ''' <summary>
    ''' Pause hides the cards, stops the clock and ignores clicks. Replay deals the same game again.
    ''' </summary>
    <Fact>
    Public Sub PauseHidesTheCardsAndIgnoresClicksThenReplayDealsTheSameGame()
        Dim oMain = StartMenu()
        Open(oMain,
            Sub(g)
                g.cmdPlay.PerformClick()
                ' c1 and c2 record the deal's first two up cards, so Replay can be checked to deal
                ' them again in that order.
                Dim c1 = CStr(g.UpCard1.Tag)
                Move(g, g.Pile1)
                Dim c2 = CStr(g.UpCard1.Tag)
                Dim face = g.Pile1.Image
                ' Pausing replaces Pile1's picture and hides the deck. Resuming puts back the very
                ' same Image object.
                g.cmdPause.PerformClick()
                Assert.Equal(Res.strResumeCMD, g.cmdPause.Text)
                Assert.True(g.lblMessage.Visible)
                Assert.Equal(Res.strGamePaused, g.lblMessage.Text)
                Assert.NotSame(face, g.Pile1.Image)
                Assert.False(g.Deck1.Visible)
                Dim intTime = g.TimerBar.Value
                ' While paused, clicks select nothing: no border appears, and the bar does not
                ' move over 1.1 s.
                Press(g.UpCard1)
                Press(g.Pile1)
                Pump(1100)
                Assert.Equal(intTime, g.TimerBar.Value)
                Assert.Equal(BorderStyle.None, g.UpCard1.BorderStyle)
                Assert.Equal(BorderStyle.None, g.Pile1.BorderStyle)
                g.mnuPause.PerformClick()
                Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                Assert.Same(face, g.Pile1.Image)
                Assert.True(g.Deck1.Visible AndAlso g.tmrGameTimer.Enabled)
                ' Yes ends the game, so the pause button reads Replay, which deals the same game
                ' again.
                ExpectMessage(DialogResult.Yes)
                g.cmdPlay.PerformClick()
                g.cmdPause.PerformClick()
                Assert.Equal(c1, g.UpCard1.Tag)
                Move(g, g.Pile1)
                Assert.Equal(c2, g.UpCard1.Tag)
            End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub SaveTheLastGameThenOpenItAndPlayDealsThatGame()
        Dim oMain = StartMenu()
        Dim strFile = IO.Path.Combine(IO.Path.GetDirectoryName(g_strLogFilePath), "Saved Games", "flip.fp3")
        ' Deleted first so the checks read only what this run writes.
        If IO.File.Exists(strFile) Then IO.File.Delete(strFile)
        Open(oMain,
            Sub(g)
                g.cmdPlay.PerformClick()
                Dim c1 = CStr(g.UpCard1.Tag)
                Move(g, g.Pile1)
                Dim c2 = CStr(g.UpCard1.Tag)
                ' Saving and opening are both off while a game runs.
                Assert.False(g.mnuSaveFile.Enabled OrElse g.mnuOpenFile.Enabled)
                Expect(Of frmNextRound)(Sub(n) n.cmdOK.PerformClick())
                ' The first Take Score ends round 1. The second ends round 2 below 100,000, which
                ' ends the game with the name and high-score forms.
                g.cmdTakeScore.PerformClick()
                ' under 100,000 after two rounds: game over
                Expect(Of frmUserName)(Sub(u) u.cmdOK.PerformClick())
                Expect(Of frmHighScores)(Sub(h) h.cmdOK.PerformClick())
                g.cmdTakeScore.PerformClick()
                Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                AnswerFileDialog(g.dlgSaveFile, strFile)
                g.mnuSaveFile.PerformClick()
                ' The saved file holds three comma-separated fields.
                Assert.Equal(3, IO.File.ReadAllText(strFile).Split(","c).Length)
                g.cmdPlay.PerformClick()
                ' Play starts a new game, which is ended with Yes so the open item is available
                ' again. Play after opening then deals the saved game.
                ExpectMessage(DialogResult.Yes)
                g.cmdPlay.PerformClick()
                AnswerFileDialog(g.dlgOpenFile, strFile)
                g.mnuOpenFile.PerformClick()
                g.cmdPlay.PerformClick()
                Assert.Equal(c1, g.UpCard1.Tag)
                Move(g, g.Pile1)
                Assert.Equal(c2, g.UpCard1.Tag)
            End Sub)
        oMain.Close()
    End Sub

    ''' <summary>
    ''' Custom options lead from round 1 to round 2, then to the bonus round, then to game over with
    ''' a marked high score.
    ''' </summary>
    <Fact>
    Public Sub RoundsEndInNextRoundThenBonusRoundThenGameOverWithNameAndMarkedHighScore()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Open(oMain,
            Sub(g)
                ' Changing these options raises the custom-options notice, which Notice captures.
                Expect(Of frmFlipThreeOptions)(Sub(o)
                                                   o.cboScoreForBonus.SelectedIndex = 0
                                                   o.cboTimeRemaining.SelectedIndex = 6
                                                   o.cmdOK.PerformClick()
                                               End Sub)
                Notice(seen)
                g.mnuGameOptions.PerformClick()
                g.cmdPlay.PerformClick()
                Expect(Of frmNextRound)(Sub(n)
                                            seen.Add(n.lblMessage.Text)
                                            n.cmdOK.PerformClick()
                                        End Sub)
                ' Taking score at once ends round 1 with the round-2 message.
                g.cmdTakeScore.PerformClick()
                Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                ' round 2 runs out of time; over 50,000 the bonus round follows
                Expect(Of frmNextRound)(Sub(n)
                                            seen.Add(n.lblMessage.Text)
                                            n.cmdOK.PerformClick()
                                        End Sub)
                ' With the bar one short of its maximum, the next tick runs the clock out. Pumping
                ' 2.5 s leaves time for that and for the round-end dialog, which announces the
                ' bonus round under the options picked above.
                g.TimerBar.Value = g.TimerBar.Maximum - 1
                Pump(2500)
                Assert.Equal(Res.strRoundBonus, g.lblRound.Text)
                Expect(Of frmUserName)(Sub(u)
                                           u.txtUserName.Text = "Zed"
                                           u.cmdOK.PerformClick()
                                       End Sub)
                Expect(Of frmHighScores)(Sub(h)
                                             seen.Add(h.HighScoreList.Items(0).SubItems(1).Text)
                                             h.cmdOK.PerformClick()
                                         End Sub)
                ' Take Score in the bonus round ends the game. The typed name enters the high
                ' scores with an asterisk marking the new entry, and the same text heads the saved
                ' list.
                g.cmdTakeScore.PerformClick()
                Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                Assert.True(g.lblGameName.Visible AndAlso g.mnuGameOptions.Enabled)
            End Sub)
        Assert.Equal({Res.strWarningCustomOptions, Res.strPrepareforRound2, Res.strPrepareforBonusRound, "Zed*"}, seen)
        Assert.StartsWith("Zed*,", GetSetting(g_strAppName, "Flip Three High Scores", "High Score 0"))
        oMain.Close()
    End Sub

    ''' <summary>
    ''' Options OK, Cancel, Default and Reset Warnings each change what the game does next.
    ''' </summary>
    <Fact>
    Public Sub GameOptionsOkCancelDefaultAndResetWarningsAndTheRulesFollowThem()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Open(oMain,
            Sub(g)
                Expect(Of frmFlipThreeOptions)(Sub(o)
                                                   o.cboTimeLimitScore.SelectedIndex = 0
                                                   o.cmdOK.PerformClick()
                                               End Sub)
                ' Passing True keeps the custom-options notice from coming back until Reset
                ' Warnings. That is why seen ends with just three entries.
                Notice(seen, True)
                g.mnuGameOptions.PerformClick()
                ' Index 0 gives a 30-second limit, which the rules text then states.
                Assert.Equal(30, g.TimerBar.Maximum)
                Expect(Of frmRules)(Sub(r)
                                        seen.Add(r.txtRules.Text)
                                        r.cmdOK.PerformClick()
                                    End Sub)
                g.mnuRules.PerformClick()
                g.cmdPlay.PerformClick()
                ' The options item is off while a game runs, and the limit stays at 30.
                Assert.False(g.mnuGameOptions.Enabled)
                Assert.Equal(30, g.TimerBar.Maximum)
                ExpectMessage(DialogResult.Yes)
                g.cmdPlay.PerformClick()
                ' Cancel keeps 30 s; the notice is off now
                Expect(Of frmFlipThreeOptions)(Sub(o)
                                                   ' Cancel throws away the new pick, so the limit
                                                   ' stays at 30 seconds.
                                                   o.cboTimeLimitScore.SelectedIndex = 1
                                                   o.cmdCancel.PerformClick()
                                               End Sub)
                g.mnuGameOptions.PerformClick()
                Assert.Equal(30, g.TimerBar.Maximum)
                Expect(Of frmFlipThreeOptions)(Sub(o)
                                                   ' Reset Warnings turns the notice setting back on,
                                                   ' which is read as "True" at the end. Default
                                                   ' restores 120 seconds, and OK shows the defaults
                                                   ' message in place of the custom notice.
                                                   o.cmdResetWarnings.PerformClick()
                                                   o.cmdDefault.PerformClick()
                                                   o.cmdOK.PerformClick()
                                               End Sub)
                Notice(seen)
                g.mnuGameOptions.PerformClick()
                Assert.Equal(120, g.TimerBar.Maximum)
            End Sub)
        Assert.Equal(3, seen.Count)
        Assert.Equal(Res.strWarningCustomOptions, seen(0))
        Assert.Contains("each lasting 30 seconds", seen(1))
        Assert.Equal(Res.strGameOptionsAreNowSetToDefault, seen(2))
        Assert.Equal("True", GetSetting(g_strAppName, "Flip Three Warnings", "Custom Scoring On"))
        oMain.Close()
    End Sub

    ''' <summary>
    ''' Deck, sound and high-score menu items take effect at once, and the web-site and registration
    ''' items pause a running game.
    ''' </summary>
    <Fact>
    Public Sub MenusPickTheDeckSoundsHighScoresWebSiteAndRegistration()
        Dim oMain = StartMenu()
        SaveSetting(g_strAppName, "Flip Three High Scores", "High Score 0", "Ann,1/2/2020,5000")
        Dim seen As New List(Of String)
        Open(oMain,
            Sub(g)
                Dim decks = g.mnuDeck.DropDownItems.OfType(Of ToolStripMenuItem)()
                ' Every deck item swaps the back image on all deck pictures, shared as one Image
                ' object. The pick is saved as the Deck Style setting.
                g.mnuClouds.PerformClick()
                Dim back = g.Deck1.Image
                Assert.Same(back, g.Deck52.Image)
                g.mnuTurquoise.PerformClick()
                Assert.Equal({g.mnuTurquoise}, decks.Where(Function(m) m.Checked))
                Assert.NotSame(back, g.Deck1.Image)
                Assert.Same(g.Deck1.Image, g.Deck52.Image)
                Assert.Equal("2", GetSetting(g_strAppName, "General", "Deck Style"))
                ' The sound item sets the menu check, the global flag and the saved setting
                ' together.
                g.mnuPlaySounds.PerformClick()
                Assert.False(g.mnuPlaySounds.Checked OrElse g_bPlaySounds)
                Assert.Equal("False", GetSetting(g_strAppName, "General", "Play Sounds"))
                g.mnuPlaySounds.PerformClick()
                Assert.True(g.mnuPlaySounds.Checked AndAlso g_bPlaySounds)
                Expect(Of frmHighScores)(Sub(h)
                                             seen.Add(h.HighScoreList.Items(0).SubItems(1).Text)
                                             h.cmdOK.PerformClick()
                                         End Sub)
                g.mnuViewHighScores.PerformClick()
                ExpectMessage(DialogResult.Yes, seen)
                ' Clearing asks first. After Yes the high-score label shows 100.
                g.mnuClearHighScores.PerformClick()
                Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
                g.cmdPlay.PerformClick()
                ' A FindExecutable result of 32 or less means no program was found, and in that
                ' case the game shows a message answered here with OK.
                If Functions_Library.MyAPI.FindExecutable("", "", "") <= 32 Then ExpectMessage(DialogResult.OK)
                g.mnuVisitTheHighScoreWebSite.PerformClick()
                ' Opening the web site or the registration form during a game pauses it, so the
                ' pause button reads Resume.
                Assert.Equal(Res.strResumeCMD, g.cmdPause.Text)
                Expect(Of frmRegistration)(Sub(r) r.cmdPlayTrial.PerformClick())
                g.mnuRegistration.PerformClick()
                Assert.Equal(Res.strResumeCMD, g.cmdPause.Text)
            End Sub)
        Assert.Equal({"Ann", Res.strThisWillClearAllHighScores}, seen)
        oMain.Close()
    End Sub

    ''' <summary>
    ''' Exit asks first while a game runs. After closing, the next open reads back the saved width,
    ''' options and tip.
    ''' </summary>
    <Fact>
    Public Sub ExitAsksWhileAGameRunsThenSavesAndTheNextOpenReadsItBack()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Dim game As frmFlipThree = Nothing
        Open(oMain,
            Sub(g)
                game = g
                g.mnuTurquoise.PerformClick()
                Expect(Of frmFlipThreeOptions)(Sub(o)
                                                   o.cboTimeLimitScore.SelectedIndex = 1
                                                   o.cmdOK.PerformClick()
                                               End Sub)
                Notice(seen)
                g.mnuGameOptions.PerformClick()
                g.Width = 900
                g.cmdPlay.PerformClick()
                ' No on the prompt keeps both the game and the form. Yes through the menu item
                ' closes the form.
                ExpectMessage(DialogResult.No, seen)
                g.cmdExit.PerformClick()
                Assert.True(g.Visible AndAlso g_bPlayingAGame)
                ExpectMessage(DialogResult.Yes, seen)
                g.mnuExit.PerformClick()
                Assert.False(g.Visible)
            End Sub)
        ' The play count is saved as 2 after this open.
        Assert.Equal("2", GetSetting(g_strAppName, "Stats", "Flip Three Playcount"))
        ' Closing the form leaves the logo timer stopped.
        Assert.False(game.tmrLogoTimer.Enabled)
        ' The second open reads back width 900, the 60-second limit picked by index 1, and the
        ' next tip. The options are still custom, so the notice is raised again.
        Open(oMain,
            Sub(g)
                Assert.Equal(900, g.Width)
                Assert.Equal(60, g.TimerBar.Maximum)
                Assert.Equal("A day without sunshine is night", g.lblTip.Text)
            End Sub, seen)
        Assert.Equal({Res.strWarningCustomOptions, Res.strYouCurrentlyHaveGameInProgress, Res.strYouCurrentlyHaveGameInProgress, Res.strWarningCustomOptions}, seen)
        oMain.Close()
    End Sub

    ''' <summary>
    ''' Runs, flushes and triples score and clear the column, while other moves are refused or leave
    ''' the cards stacked.
    ''' </summary>
    <Fact>
    Public Sub RunsFlushesAndTriplesScoreAndClearTheColumnOnlyOnLegalMoves()
        Dim oMain = StartMenu()
        Open(oMain,
            Sub(g)
                g.cmdPlay.PerformClick()
                Move(g, g.UpCard1a)
                Move(g, g.UpCard1a)
                ' Pressing a, which lies beneath b, selects nothing. Only the top card of a column
                ' takes the border, and a second press clears it.
                Press(g.UpCard1a)
                Assert.Equal(BorderStyle.None, g.UpCard1a.BorderStyle)
                Press(g.UpCard1b)
                Assert.Equal(BorderStyle.FixedSingle, g.UpCard1b.BorderStyle)
                Press(g.UpCard1b)
                Assert.Equal(BorderStyle.None, g.UpCard1b.BorderStyle)
                ' A pile holds one card, so a second move onto Pile1 is refused and both tags
                ' stay.
                Move(g, g.Pile1)
                Dim strPile = CStr(g.Pile1.Tag), strUp = CStr(g.UpCard1.Tag)
                Move(g, g.Pile1)
                Assert.Equal(strPile, g.Pile1.Tag)
                Assert.Equal(strUp, g.UpCard1.Tag)
                ' A selected pile card can move to an empty column, which leaves the pile empty.
                Press(g.Pile1)
                Press(g.UpCard2a)
                Assert.Equal(strPile, g.UpCard2a.Tag)
                Assert.Equal("", g.Pile1.Tag)
                Dim d As Double
                ' Each row gives column 3's a and b, the pile card played onto b, and the points
                ' it adds. Three clubs 4-5-6 make a run and a flush for 5,300. Q-K-A and K-A-2
                ' wrap past the king, and 3-2-1 descends, at 300 each. Three nines make a triple
                ' for 6,000.
                For Each c In {({"4 C", "5 C", "6 C", "5300"}), ({"12 H", "13 D", "1 S", "300"}), ({"13 H", "1 D", "2 S", "300"}),
                               ({"3 H", "2 D", "1 S", "300"}), ({"9 C", "9 D", "9 S", "6000"})}
                    Lay(g.UpCard3a, g.UpCard3b, c(0), c(1))
                    g.Pile3.Tag = c(2)
                    Press(g.Pile3)
                    Press(g.UpCard3b)
                    d += CDbl(c(3))
                    Assert.Equal(Score(d), g.lblScore.Text)
                    Assert.False(g.UpCard3b.Visible OrElse g.UpCard3c.Visible)
                    Assert.Equal("", g.UpCard3a.Tag)
                Next
                ' The flush also counts as a run, giving 4 runs. Cards Used counts the 15 cards
                ' cleared in five sets, not the cards drawn.
                Assert.Equal(Res.strRuns & ": 4", g.lblRuns.Text)
                Assert.Equal(Res.strFlushes & ": 1", g.lblFlush.Text)
                Assert.Equal(Res.strTriples & ": 1", g.lblTriples.Text)
                Assert.Equal(Res.strCardsUsed & ": 15", g.lblRemaining.Text)
                ' 4, 6, 5 of clubs are one suit but not in order as laid. With no set made, 5 C
                ' stays in c and the score is unchanged.
                Lay(g.UpCard3a, g.UpCard3b, "4 C", "6 C")
                g.Pile3.Tag = "5 C"
                Press(g.Pile3)
                Press(g.UpCard3b)
                Assert.Equal("5 C", g.UpCard3c.Tag)
                Assert.Equal(Score(d), g.lblScore.Text)
            End Sub)
        oMain.Close()
    End Sub

    ''' <summary>
    ''' A round ends at 51 cards used, or when no legal move is left.
    ''' </summary>
    <Fact>
    Public Sub RoundEndsAt51CardsUsedOrWhenEveryEndSlotIsFull()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Open(oMain,
            Sub(g)
                g.cmdPlay.PerformClick()
                Expect(Of frmNextRound)(Sub(n)
                                            seen.Add(g.lblRemaining.Text)
                                            n.cmdOK.PerformClick()
                                        End Sub)
                ' Seventeen triples of sevens cleared through column 4 bring Cards Used to 51,
                ' which ends round 1.
                For i = 1 To 17
                    Lay(g.UpCard4a, g.UpCard4b, "7 C", "7 D")
                    g.Pile2.Tag = "7 H"
                    Press(g.Pile2)
                    Press(g.UpCard4b)
                Next
                Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                ' Every end slot is filled: each pile gets a card, and columns 1 to 3 get three
                ' cards each.
                For Each p In {g.Pile1, g.Pile2, g.Pile3}
                    p.Tag = "2 C"
                Next
                For Each c In {({g.UpCard1a, g.UpCard1b, g.UpCard1c}), ({g.UpCard2a, g.UpCard2b, g.UpCard2c}), ({g.UpCard3a, g.UpCard3b, g.UpCard3c})}
                    Lay(c(0), c(1), "1 C", "4 D")
                    c(2).Tag = "8 H"
                    c(2).Visible = True
                Next
                Dim strUp = CStr(g.UpCard1.Tag)
                ' Column 4 gets ranks 4 and 8 past the up card, so no set can form. For example,
                ' an up card of 10 gives 1 and 5. Moving the up card onto b fills the last slot
                ' and leaves no legal move.
                Lay(g.UpCard4a, g.UpCard4b, Rank(strUp, 4) & " C", Rank(strUp, 8) & " D")
                ' over 100,000 after round 2: the bonus round follows
                Notice(seen)
                Expect(Of frmNextRound)(Sub(n)
                                            seen.Add(n.lblMessage.Text)
                                            n.cmdOK.PerformClick()
                                        End Sub)
                ' The round ends with the no-legal-moves notice. The 102,000 scored from 17
                ' triples puts the score over 100,000, so the bonus round follows.
                Move(g, g.UpCard4b)
                Assert.Equal(Res.strRoundBonus, g.lblRound.Text)
            End Sub)
        Assert.Equal({Res.strCardsUsed & ": 51", Res.strThereAreNoLegalMovesRemaining, Res.strPrepareforBonusRound}, seen)
        oMain.Close()
    End Sub
End Class
