' Tests the parts every game in the suite shares: the menu's blinking timers and web-site link,
' the trial check that counts sessions and expires them, registration, the name prompt and
' high-score table, score submission, and the simple message dialogs. Most tests start the menu
' with StartMenu, queue Expect handlers in the order the dialogs will appear, trigger them with a
' click or ShowDialog, and then call Finish. Message texts go into a list that is checked once the
' dialogs have closed. Tests that swap the browser through FakeBrowser restore PATH in Finally, so
' later tests see it unchanged.
Imports System.Collections.Generic

''' <summary>The menu's own jobs, the trial check and the dialogs that every game shares.</summary>
Public Class SharedTests

    <Fact>
    Public Sub MenuSmileyBlinksAndWebSiteOpensInTheBrowser()
        Dim oMain = StartMenu()
        ' Keeps the message loop running, for up to 3 seconds, so the timers can fire until the
        ' end-blink timer starts.
        Dim dEnd = Now.AddSeconds(3)
        Do Until oMain.tmrEndBlinkTimer.Enabled OrElse Now > dEnd
            Application.DoEvents()
        Loop
        Assert.True(oMain.tmrEndBlinkTimer.Enabled)
        ' The end-blink timer turns itself off within 300 ms, and the next blink is set 1 to 5
        ' seconds away.
        Pump(300)
        Assert.False(oMain.tmrEndBlinkTimer.Enabled)
        Assert.InRange(oMain.tmrStartBlinkTimer.Interval, 1000, 5000)
        Dim strPath = Environ("PATH")
        Try
            ' FakeBrowser returns where the launched browser's argument is written, and
            ' WaitForText reads it.
            Dim strOpened = FakeBrowser(True)
            oMain.cmdWebSite.PerformClick()
            Assert.Equal("http://www.cardgames.example/GameSuite.htm", WaitForText(strOpened))
            ' With no browser, an error message appears and no temporary page is left behind.
            FakeBrowser(False)
            Dim seen As New List(Of String)
            ExpectMessage(DialogResult.OK, seen)
            oMain.cmdWebSite.PerformClick()
            Finish()
            Assert.Equal("Unable To find Default web browser", seen.Single())
            Assert.False(IO.File.Exists(g_strAppPath & "tempdoc.HTM"))
        Finally
            Environment.SetEnvironmentVariable("PATH", strPath)
        End Try
        oMain.Close()
    End Sub

    <Fact>
    Public Sub TrialCheckRecordsThePlayShowsTheSessionAndExpiresAfterSixty()
        Dim oMain = StartMenu()
        Dim strInfo As String = Nothing
        ' The registration dialog is closed without choosing Play Trial, so the game must not
        ' open.
        Expect(Of frmRegistration)(Sub(r)
                                       strInfo = r.lblRegistrationInfo.Text
                                       r.Close()
                                   End Sub)
        oMain.cmdFlipThree.PerformClick()
        Finish()
        ' Opening the dialog already records the play in the saved count.
        Assert.Matches("^[0-9]+FF$", GetSetting(g_strAppName, "Play Count", "Games Played", ""))
        ' The notice names the 60-session limit and the current session number.
        Assert.Contains(" 60 ", strInfo)
        Assert.EndsWith(Res.strThisIsSessionNumber & " 0.", strInfo)
        Assert.True(oMain.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of frmFlipThree)())
        ' Past 60 sessions frmExpired comes first; the game then still opens.
        SaveSetting(g_strAppName, "Stats", "Box E Playcount", "61")
        Dim bExpired, bGame As Boolean
        Expect(Of frmExpired)(Sub(x)
                                  bExpired = True
                                  x.cmdOK.PerformClick()
                              End Sub)
        Expect(Of frmBoxE)(Sub(g)
                               bGame = True
                               g.Close()
                           End Sub)
        oMain.cmdBoxE.PerformClick()
        Finish()
        Assert.True(bExpired And bGame)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub RegistrationRefusesAWrongCodeAndPurchaseGoesToTheShop()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Dim strPath = Environ("PATH")
        Try
            Dim strOpened = FakeBrowser(True)
            Expect(Of frmRegistration)(
                Sub(r)
                    ' Handlers nest: the registration code form is expected only once the
                    ' registration dialog is showing.
                    Expect(Of frmGetRegCode)(Sub(c)
                                                 c.txtRegCode.Text = "12345"
                                                 ExpectMessage(DialogResult.OK, seen)
                                                 ' A wrong code shows a message and leaves the form
                                                 ' open.
                                                 c.cmdRegister.PerformClick()
                                                 Assert.True(c.Visible)
                                                 c.cmdPurchase.PerformClick()
                                                 Assert.StartsWith("https://www.regnow.com/", WaitForText(strOpened))
                                                 c.cmdCancel.PerformClick()
                                             End Sub)
                    ' The game is never opened because registration is closed without playing.
                    r.cmdRegister.PerformClick()
                    r.Close()
                End Sub)
            oMain.cmdPickAPair.PerformClick()
            Finish()
        Finally
            Environment.SetEnvironmentVariable("PATH", strPath)
        End Try
        Assert.Equal(Res.strSorryInvalidRegCode, seen.Single())
        Assert.False(g_bRegisteredUser)
        Assert.Empty(Application.OpenForms.OfType(Of frmPickAPair)())
        oMain.Close()
    End Sub

    <Fact>
    Public Sub GameOverAsksTheNameAndTheHighScoreTableShowsSortsAndClears()
        Dim oMain = StartMenu()
        ' A stale entry where ClearHighScores once read the cleared table back from.
        SaveSetting(g_strAppName, "Flip Three", "High Score 0", "Stale,1/1/2000,999")
        LoadHighScores("Flip Three", g_strDefaultFlipThreeHighScore)
        Dim seen As New List(Of String)
        ' A comma in the name would break that layout, so the name is refused and the prompt stays
        ' open.
        Expect(Of frmUserName)(Sub(u)
                                   Assert.Equal(g_strUserName, u.txtUserName.Text)
                                   u.txtUserName.Text = "Ann, Bob"
                                   ExpectMessage(DialogResult.OK, seen)
                                   u.cmdOK.PerformClick()
                                   Assert.True(u.Visible)
                                   u.txtUserName.Text = "Ann"
                                   u.cmdOK.PerformClick()
                               End Sub)
        ' As the games call it: False when the options differ from the defaults.
        Assert.True(CheckForHighScore(500, False))
        Finish()
        Assert.Equal(Res.strSorryPlayerNameMayNotContain, seen(0))
        Assert.Equal("Ann*", HighScores.PlayerName(0))
        oMain.Close()
        ' Restarting shows the name entered is kept for the next session.
        oMain = StartMenu(False)
        Assert.Equal("Ann", g_strUserName)

        Dim oTable As New frmHighScores With {.CurrentGameName = "Flip Three", .DefaultScoreValue = g_strDefaultFlipThreeHighScore}
        Expect(Of frmHighScores)(
            Sub(h)
                ' The table always has 50 ranked rows, and the first one is selected.
                Assert.Equal(Enumerable.Range(1, 50).Select(Function(n) n.ToString()),
                             h.HighScoreList.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text.Trim()))
                Assert.True(h.HighScoreList.Items(0).Selected)
                Assert.True(h.HighScoreBlinkTimer.Enabled)
                ExpectMessage(DialogResult.OK, seen)
                ' Submitting a starred score is refused with a message.
                h.cmdSubmit.PerformClick()
                ' OnColumnClick is protected and raised through reflection; clicking the rank
                ' column reverses the order, so rank 50 comes first.
                GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                    Invoke(h.HighScoreList, {New ColumnClickEventArgs(0)})
                Assert.Equal("50", h.HighScoreList.Items(0).Text)
                ExpectMessage(DialogResult.Yes, seen)
                ' After confirming, every row is replaced by the default entry and the stale saved
                ' entry does not come back.
                h.cmdClear.PerformClick()
                Assert.Equal(50, h.HighScoreList.Items.Count)
                Assert.All(h.HighScoreList.Items.Cast(Of ListViewItem)(), Sub(i) Assert.Equal("ZalbeVan", i.SubItems(1).Text))
                ' With no row selected Submit does nothing; the form comes for the row selected next.
                h.HighScoreList.SelectedItems.Clear()
                Expect(Of frmComposeHighScore)(Sub(c)
                                                    Assert.True(h.HighScoreList.Items(3).Selected)
                                                    Assert.Equal("ZalbeVan", c.txtName.Text)
                                                    c.cmdCancel.PerformClick()
                                                End Sub)
                h.cmdSubmit.PerformClick()
                h.HighScoreList.Items(3).Selected = True
                h.cmdSubmit.PerformClick()
                h.cmdOK.PerformClick()
            End Sub)
        oTable.ShowDialog()
        Finish()
        Assert.Equal(Res.strSorryCustomizedScoreTryAgain, seen(1))
        Assert.Equal(Res.strThisWillClearAllHighScores, seen(2))
        ' After the clear, the top entry is the default at 100.
        Assert.Equal("ZalbeVan", HighScores.PlayerName(0))
        Assert.Equal(100, HighScores.Score(0))
        oMain.Close()
    End Sub

    <Fact>
    Public Sub SubmittingAScoreShowsTheListingCapsItAndSendsItToTheOutbox()
        Dim oMain = StartMenu()
        LoadHighScores("Pick a Pair", g_strDefaultPickAPairHighScore)
        ' The top score is set so that the compose form checks against 12500.
        HighScores.Score(0) = 12500
        Dim strOutbox = g_strAppPath & "Outbox"
        ' Starts without an outbox so the single file read below is this send's.
        If IO.Directory.Exists(strOutbox) Then IO.Directory.Delete(strOutbox, True)
        Dim seen As New List(Of String)
        ' The sample line is rebuilt from the score, name, town, state and country each time a
        ' field changes.
        Expect(Of frmComposeHighScore)(Sub(c)
                                            c.txtHomeTown.Text = "Springfield"
                                            c.cboState.Text = "Ohio"
                                            c.txtCountry.Text = "USA"
                                            Assert.Equal("12,500 by Ann of Springfield, Ohio, USA", c.txtSample.Text)
                                            c.txtScore.Text = "12,000"
                                            Assert.Equal("12,000 by Ann of Springfield, Ohio, USA", c.txtSample.Text)
                                            ExpectMessage(DialogResult.OK, seen)
                                            ' A score above the recorded one shows a message and
                                            ' is set back to the recorded value, without
                                            ' separators.
                                            c.txtScore.Text = "13,000"
                                            Assert.Equal("12500", c.txtScore.Text)
                                            ' A number too long to read is capped too.
                                            ExpectMessage(DialogResult.OK, seen)
                                            c.txtScore.Text = "99999999999999999999"
                                            Assert.Equal("12500", c.txtScore.Text)
                                            ExpectMessage(DialogResult.OK, seen)
                                            c.cmdSend.PerformClick()
                                        End Sub)
        ' The padded, comma-formatted value is read as 12500.
        Dim oCompose As New frmComposeHighScore With {.GameName = "Pick a Pair", .HighScoreName = "Ann", .HighScoreValue = "    12,500"}
        oCompose.ShowDialog()
        Finish()
        Assert.Equal(Res.strHighestScoreAppearsToBe1 & "12,500" & Res.strHighestScoreAppearsToBe2, seen(0))
        Assert.Equal(seen(0), seen(1))
        Assert.Equal(Res.strMessageHasBeenPlacedInOutbox, seen(2))
        ' The outbox file holds the recipient, a heading with the game name, a blank line and the
        ' sample line.
        Assert.Equal("highscores@submissions.example" & vbCrLf & Res.strHighScoreListingFor & " Pick a Pair" & vbCrLf & vbCrLf &
                     "12,500 by Ann of Springfield, Ohio, USA" & vbCrLf & vbCrLf, IO.File.ReadAllText(IO.Directory.GetFiles(strOutbox).Single()))
        ' The state entered is saved for the next submission.
        Assert.Equal("Ohio", GetSetting(g_strAppName, "General", "Player State", ""))
        ' A file where the Outbox folder should be makes the send fail: the listing goes to the clipboard.
        IO.Directory.Delete(strOutbox, True)
        ' A file at the folder's path makes the send fail, so the form stays open and the listing
        ' goes to the clipboard.
        IO.File.WriteAllText(strOutbox, "")
        Try
            Expect(Of frmComposeHighScore)(Sub(c)
                                                ExpectMessage(DialogResult.OK, seen)
                                                c.cmdSend.PerformClick()
                                                Assert.True(c.Visible)
                                                c.Close()
                                            End Sub)
            oCompose = New frmComposeHighScore With {.GameName = "Pick a Pair", .HighScoreName = "Ann", .HighScoreValue = "100"}
            oCompose.ShowDialog()
            Finish()
        Finally
            ' Removes the blocking file even if the test fails.
            IO.File.Delete(strOutbox)
        End Try
        Assert.StartsWith(Res.strErrorAccessingEmail1, seen(3))
        Assert.Contains(Res.strMailTo & ": highscores@submissions.example", Clipboard.GetText())
        oMain.Close()
    End Sub

    <Fact>
    Public Sub AboutRulesNextRoundAndWarningShowWhatTheGameHandsThem()
        Dim oMain = StartMenu()
        Expect(Of frmAboutBox)(Sub(a)
                                   ' The stats line shows the play count with a separator and the
                                   ' session length.
                                   Assert.StartsWith(Res.strYouHavePlayed & " Box E 1,234 " & Res.strThisGameSessionHasLasted & " 1 " & Res.strMinute & ".", a.lblStats.Text)
                                   Assert.Equal(Res.strTrialEdition, a.lblRegistered.Text)
                                   a.cmdOK.PerformClick()
                               End Sub)
        ' Each dialog shows what its properties were set to before ShowDialog.
        Call New frmAboutBox With {.GameName = "Box E", .PlayCount = 1234}.ShowDialog()
        Expect(Of frmRules)(Sub(r)
                                Assert.Equal("Box E " & Res.strRules, r.Text)
                                Assert.Equal("Clear the boxes.", r.txtRules.Text)
                                r.cmdOK.PerformClick()
                            End Sub)
        Call New frmRules With {.GameName = "Box E", .GameRules = "Clear the boxes."}.ShowDialog()
        Expect(Of frmNextRound)(Sub(n)
                                    Assert.Equal("Round 2", n.lblMessage.Text)
                                    Assert.Equal("&Go", n.cmdOK.Text)
                                    n.cmdOK.PerformClick()
                                End Sub)
        Call New frmNextRound With {.GameName = "Box E", .Message = "Round 2", .ButtonText = "&Go"}.ShowDialog()
        Dim oWarning As New frmCustomizedOptions
        Expect(Of frmCustomizedOptions)(Sub(w)
                                            w.chkDoNotShow.Checked = True
                                            w.cmdOK.PerformClick()
                                        End Sub)
        oWarning.ShowDialog()
        Finish()
        ' The checkbox can still be read after the dialog has closed, so a caller can act on it.
        Assert.True(oWarning.chkDoNotShow.Checked)
        oMain.Close()
    End Sub
End Class
