''' <summary>Word Scramble from the menu: the phrase files, letters, Solve It, rounds, the bonus round, menus and settings.</summary>
Public Class WordScrambleTests
    ''' <summary>
    ''' Twenty consonants in alphabetical order, with Y counted apart from them. Letters plays them
    ''' before the vowels, and Misses draws its wrong guesses only from them, because vowels stay
    ''' locked until the first hit.
    ''' </summary>
    Private Const strConsonants As String = "BCDFGHJKLMNPQRSTVWXZ"

    ''' <summary>The round's phrase, its words one space apart (its tiles show no letter until found).</summary>
    Private Shared Function Phrase(g As frmWordScramble) As String
        ' Reads the form's private phrase field by reflection, using the NonPublic and Instance
        ' flags, because the tiles stay blank until letters are found and cannot be read on
        ' screen.
        Dim s = CStr(GetType(frmWordScramble).GetField("strCurrentGamePhrase", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(g))
        ' Upper-cases the phrase and drops empty entries from the space split, so runs of spaces
        ' collapse. For example, "rainy  afternoon " becomes "RAINY AFTERNOON", which tests
        ' compare with literals and count tiles against with the spaces removed.
        Return String.Join(" ", UCase(s).Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    ''' <summary>Guesses left less one (the smileys show it only as pictures).</summary>
    Private Shared Function GuessNumber(g As frmWordScramble) As Integer
        ' Reads the private guess counter by reflection. In these tests a fresh round reads 7, and
        ' each miss or expired guess timer lowers it by one, down to 0.
        Return CInt(GetType(frmWordScramble).GetField("intGuessNumber", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(g))
    End Function

    ''' <summary>
    ''' Searches the whole control tree for the button named "btn" plus the letter. Indexing the
    ''' first match throws if no such button exists.
    ''' </summary>
    Private Shared Function Letter(g As frmWordScramble, c As Char) As Button
        Return CType(g.Controls.Find("btn" & c, True)(0), Button)
    End Function

    ''' <summary>The number after the colon of a label such as "Next letter is worth: 10,750".</summary>
    Private Shared Function Number(s As String) As Long
        ' Takes the text after the first colon; if there is no colon, InStr gives 0 and Mid keeps
        ' the whole string. Commas are removed and Val reads the leading number. For example,
        ' "Next letter is worth: 10,750" becomes " 10750", which gives 10750; text with no digits
        ' gives 0.
        Return CLng(Val(Replace(Mid(s, InStr(s, ":") + 1), ",", "")))
    End Function

    ''' <summary>The phrase's letters still hidden, in a playable order: consonants first, as the vowels open after the first hit.</summary>
    Private Shared Function Letters(g As frmWordScramble) As List(Of Char)
        ' Walks the consonants and then AEIOUY. It keeps each letter that occurs in the phrase and
        ' is not yet the text of any tile label. For "CAT NAP" with nothing found, the result is
        ' C, N, P, T, A. The list is rebuilt on each call, so it shrinks as letters are found.
        Return (strConsonants & "AEIOUY").Where(Function(c) Phrase(g).Contains(c) AndAlso Not g.grpPhrase.Controls.OfType(Of Label)().Any(Function(l) l.Text = c)).ToList()
    End Function

    ''' <summary>
    ''' Consonants absent from the phrase, in alphabetical order. Vowels are never included, since
    ''' they are disabled before the first hit and a click on them could do nothing.
    ''' </summary>
    Private Shared Function Misses(g As frmWordScramble) As List(Of Char)
        Return strConsonants.Where(Function(c) Not Phrase(g).Contains(c)).ToList()
    End Function

    Private Shared Sub Solve(g As frmWordScramble)
        ' The list is built once before the loop, so clicks that reveal letters do not change the
        ' iteration. The last click completes the phrase and ends the round, so the handler for
        ' the dialog that follows has to be queued before calling this.
        For Each c In Letters(g)
            Letter(g, c).PerformClick()
        Next
    End Sub

    ''' <summary>Opens the game through Play Trial; a failed step ends a running game first, so that it closes.</summary>
    Private Shared Sub Play(oMain As frmMain, act As Action(Of frmWordScramble))
        ' The Try wraps only the test's own steps. The exception filter is evaluated before the
        ' stack unwinds, and it queues a Yes answer only while a game is running; the end-game
        ' prompt then accepts and the form can close. Throw rethrows the original exception with
        ' its stack intact.
        PlayTrial(Of frmWordScramble)(oMain, oMain.cmdWordScramble,
            Sub(g)
                Try
                    act(g)
                Catch ex As Exception When g_bPlayingAGame
                    ExpectMessage(DialogResult.Yes)
                    Throw
                End Try
            End Sub)
    End Sub

    Private Shared Sub NextRound()
        ' Queues an OK click for the next round dialog. Callers invoke this before the click or
        ' tick that ends the round, because the dialog opens during that action.
        Expect(Of frmNextRound)(Sub(n) n.cmdOK.PerformClick())
    End Sub

    Private Shared Sub EndTheGame(g As frmWordScramble)
        ' While a game runs, cmdPlay acts as End Game and asks for confirmation first, so the Yes
        ' answer is queued before the click.
        ExpectMessage(DialogResult.Yes)
        g.cmdPlay.PerformClick()
    End Sub

    <Fact>
    Public Sub OpenReadsTheSavedSettingsAndShowsSplashTipAndCustomNotice()
        ' The first Play checks the values a fresh start shows: width 808, a 60-second clock,
        ' sounds on, random topic, splash shown and the first tip.
        Dim oMain = StartMenu()
        Play(oMain,
            Sub(g)
                Assert.Equal(808, g.Width)
                Assert.Equal(60, g.TimerBar.Maximum)
                Assert.True(g.mnuPlaySounds.Checked)
                Assert.True(g.mnuRandom.Checked)
                Assert.True(g.lblGameName.Visible)
                Assert.True(g.picBox1.Visible)
                Assert.Equal("Visit the High Score Web Site to gauge your skill against others", g.lblTip.Text)
            End Sub)
        ' Each non-default value is written before the second open so that its effect can be told
        ' apart. Phrase Type 2 comes back as the Sports menu item checked, and the 60-second
        ' default becomes 30.
        SaveSetting(g_strAppName, "Word Scramble Options", "Time Limit", "30")
        SaveSetting(g_strAppName, "Word Scramble Options", "Phrase Type", "2")
        SaveSetting(g_strAppName, "Word Scramble High Scores", "High Score 0", "Zed,1/1/2020,5000")
        SaveSetting(g_strAppName, "Window Size", "Word Scramble Width", "900")
        SaveSetting(g_strAppName, "Word Scramble Tips", "Tip Number", "5")
        SaveSetting(g_strAppName, "General", "Play Sounds", "False")
        SaveSetting(g_strAppName, "Stats", "Word Scramble Playcount", "7")
        ' The handlers are queued in the order the windows appear: registration, then the
        ' custom-options notice raised by the changed time limit, then the game form itself.
        Expect(Of frmRegistration)(Sub(r) r.cmdPlayTrial.PerformClick())
        Dim seen As New List(Of String)
        Expect(Of frmCustomizedOptions)(Sub(w)
                                            seen.Add(w.lbInfo.Text)
                                            w.cmdOK.PerformClick()
                                        End Sub)
        Expect(Of frmWordScramble)(Sub(g)
                                       ' The form is closed first; its control values can still be
                                       ' read for the assertions that follow.
                                       g.Close()
                                       Assert.Equal(900, g.Width)
                                       Assert.Equal(30, g.TimerBar.Maximum)
                                       Assert.False(g.mnuPlaySounds.Checked)
                                       Assert.True(g.mnuSports.Checked)
                                       ' The high-score label shows the top saved entry's score
                                       ' with a thousands separator, so 5000 reads "5,000".
                                       Assert.Equal(Res.strHighScore & ": 5,000", g.lblHighScore.Text)
                                       Assert.Equal("Open saved games by choosing the 'Open' command from the 'Game' menu", g.lblTip.Text)
                                   End Sub)
        oMain.cmdWordScramble.PerformClick()
        Finish()
        Assert.Equal(Res.strWarningCustomOptions, seen(0))
        ' Each open adds one to the play count, so the 7 written above reads 8 after this open.
        Assert.Equal("8", GetSetting(g_strAppName, "Stats", "Word Scramble Playcount"))
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PlayLaysOutAPhraseRunsTheClockAndEndGameAsksFirst()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        ' The phrase file path is g_strAppPath with its backslashes turned into slashes, followed
        ' by the topic file name.
        Dim strFile = Replace(g_strAppPath, "\", "/") & "Phrases/Miscellaneous.dat"
        ' The original text is kept and written back in Finally, so later tests see the real
        ' phrase list even if an assertion fails.
        Dim strOld = IO.File.ReadAllText(strFile)
        ' The file holds a CURRENT_PHRASE_NUMBER header and then one phrase per line. The same
        ' phrase appears twice, so whichever line is dealt, the row check below sees "RAINY
        ' AFTERNOON".
        IO.File.WriteAllText(strFile, "CURRENT_PHRASE_NUMBER=0" & vbCrLf & "rainy afternoon" & vbCrLf & "rainy afternoon" & vbCrLf)
        Try
            Play(oMain,
                Sub(g)
                    g.cmdPlay.PerformClick()
                    Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                    Assert.True(g.grpPhrase.Visible)
                    Assert.NotEqual("", Phrase(g))
                    Dim tiles = g.grpPhrase.Controls.OfType(Of Label)().Where(Function(l) l.Visible).ToList()
                    ' There is one visible tile per letter, with spaces taking none: "RAINY
                    ' AFTERNOON" gives 14 tiles.
                    Assert.Equal(Phrase(g).Replace(" ", "").Length, tiles.Count)
                    Assert.True(tiles.All(Function(l) l.Text = ""))
                    Assert.False(g.lblGameName.Visible)
                    Assert.False(g.mnuGameOptions.Enabled)
                    ' About a second of pumping lets the game timer tick at least once. TimerBar
                    ' counts elapsed seconds, not remaining ones.
                    Pump(1300)
                    Assert.True(g.TimerBar.Value >= 1)
                    ' Answering No to the game-in-progress prompt keeps the game running and
                    ' unpaused. The prompt text is recorded and checked after Play returns.
                    ExpectMessage(DialogResult.No, seen)
                    g.cmdPlay.PerformClick()
                    Assert.True(g.tmrGameTimer.Enabled)
                    Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                    Assert.True(g.grpPhrase.Visible)
                    EndTheGame(g)
                    Assert.Equal(Res.strPlayCMD, g.cmdPlay.Text)
                    Assert.True(g.lblGameName.Visible)
                    Assert.False(g.grpPhrase.Visible)
                    Assert.False(g.tmrGameTimer.Enabled)
                    ' A phrase that fills the first row to its last column stays on that row.
                    g.mnuMisc.PerformClick()
                    g.cmdPlay.PerformClick()
                    Assert.Equal("RAINY AFTERNOON", Phrase(g))
                    ' A single distinct Top value among the visible tiles means every tile sits on
                    ' one row.
                    Assert.Single(g.grpPhrase.Controls.OfType(Of Label)().Where(Function(l) l.Visible).Select(Function(l) l.Top).Distinct())
                    EndTheGame(g)
                End Sub)
        Finally
            ' The original phrase list is restored whether or not the test passed.
            IO.File.WriteAllText(strFile, strOld)
        End Try
        Assert.Equal(Res.strYouCurrentlyHaveGameInProgress, seen(0))
        oMain.Close()
    End Sub

    <Fact>
    Public Sub LettersScoreEachOccurrenceMissesAndTheGuessTimerCostGuessesUpToTheLastThenTheClockEndsTheGame()
        Dim oMain = StartMenu()
        Play(oMain,
            Sub(g)
                g.cmdPlay.PerformClick()
                ' Vowel buttons start disabled.
                Assert.False(g.btnA.Enabled)
                Dim lMisses = Misses(g)
                Dim lScore = Number(g.lblScore.Text)
                ' A consonant missing from the phrase costs one guess (7 becomes 6), leaves the
                ' score alone and disables its button.
                Letter(g, lMisses(0)).PerformClick()
                Assert.Equal(6, GuessNumber(g))
                Assert.Equal(lScore, Number(g.lblScore.Text))
                Assert.False(Letter(g, lMisses(0)).Enabled)
                Dim c = Letters(g)(0)
                ' The information label holds the value of the next letter. The score grows by
                ' that value once per occurrence: with 1,000 shown and two Rs in the phrase, it
                ' grows by 2,000.
                Dim lValue = Number(g.lblInformation.Text)
                Letter(g, c).PerformClick()
                Assert.Equal(lScore + Phrase(g).Count(Function(x) x = c) * lValue, Number(g.lblScore.Text))
                ' The first hit unlocks the vowel buttons.
                Assert.True(g.btnA.Enabled)
                Assert.Equal(Phrase(g).Count(Function(x) x = c), g.grpPhrase.Controls.OfType(Of Label)().Count(Function(l) l.Text = c))
                ' Filling GuessBar makes the next guess-timer tick count as a miss. It costs a
                ' guess and empties the bar, as the two asserts after the pump show.
                g.GuessBar.Value = g.GuessBar.Maximum
                Pump(700)
                Assert.Equal(5, GuessNumber(g))
                Assert.Equal(0, g.GuessBar.Value)
                ' Five further misses, lMisses(1) through lMisses(5), take the counter from 5 to
                ' 0, leaving the round on its last guess.
                For i = 1 To 5
                    Letter(g, lMisses(i)).PerformClick()
                Next
                Assert.Equal(0, GuessNumber(g))
                ' The timer takes the last guess: the round ends and round 2 begins.
                NextRound()
                ' The bar is filled again so that the timer takes the last guess; the round dialog
                ' was queued just before.
                g.GuessBar.Value = g.GuessBar.Maximum
                Pump(700)
                Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                ' The new round starts with the guess counter back at 7.
                Assert.Equal(7, GuessNumber(g))
                ' The clock runs out in round 2: game over, the name and the table.
                Expect(Of frmUserName)(Sub(u) u.cmdOK.PerformClick())
                Expect(Of frmHighScores)(Sub(h) h.cmdOK.PerformClick())
                ' With the bar one short of its maximum, a single tick exhausts the clock.
                g.TimerBar.Value = g.TimerBar.Maximum - 1
                Pump(1300)
                Assert.Equal(Res.strTime & ": 0", g.lblTimeRemaining.Text)
                ' After game over, the pause button becomes Replay.
                Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
            End Sub)
        NoErrorLogged()
        oMain.Close()
    End Sub

    <Fact>
    Public Sub SolvingScoresTimeGuessesAndCompletionAndSolveItStopsTheClockUntilAMissEndsTheGame()
        Dim oMain = StartMenu()
        Play(oMain,
            Sub(g)
                g.cmdPlay.PerformClick()
                Dim lLetters = Letters(g)
                For Each cLetter In lLetters.Take(lLetters.Count - 1)
                    Letter(g, cLetter).PerformClick()
                Next
                Dim cLast = lLetters.Last()
                ' Solving the phrase adds the letter's value per occurrence, 100 per remaining
                ' second, 3000 for each of the eight unused guesses (the counter's 7 plus one) and
                ' 30000 for completion. With 5 seconds elapsed, that is 5500 + 24000 + 30000 on
                ' top of the letter points.
                Dim lExpected = Number(g.lblScore.Text) + Phrase(g).Count(Function(x) x = cLast) * Number(g.lblInformation.Text) +
                                (60 - g.TimerBar.Value) * 100 + 8 * 3000 + 30000
                Dim lScore = 0L
                ' The score is captured inside the dialog handler, while the finished round's
                ' total still shows and before OK starts round 2.
                Expect(Of frmNextRound)(Sub(n)
                                            lScore = Number(g.lblScore.Text)
                                            n.cmdOK.PerformClick()
                                        End Sub)
                Letter(g, cLast).PerformClick()
                Assert.Equal(lExpected, lScore)

                ' Round 2 in Solve It mode.
                Letter(g, Letters(g)(0)).PerformClick()
                g.cmdSolveIt.PerformClick()
                ' Solve It stops the clock and disables Pause, yet the vowels stay playable.
                Assert.False(g.tmrGameTimer.Enabled)
                Assert.False(g.cmdPause.Enabled)
                Assert.True(g.btnE.Enabled)
                Dim lValue = Number(g.lblInformation.Text)
                Dim intTime = g.TimerBar.Value
                Pump(1300)
                ' The bar does not move while solving.
                Assert.Equal(intTime, g.TimerBar.Value)
                lScore = Number(g.lblScore.Text)
                Dim c = Letters(g)(0)
                Letter(g, c).PerformClick()
                Assert.Equal(lScore + Phrase(g).Count(Function(x) x = c) * lValue, Number(g.lblScore.Text))
                ' In Solve It mode the letter value stays fixed after a hit.
                Assert.Equal(lValue, Number(g.lblInformation.Text))
                ' A miss ends the round, and with it the game (the score is under the bonus threshold).
                Expect(Of frmUserName)(Sub(u)
                                           u.txtUserName.Text = "Ann"
                                           u.cmdOK.PerformClick()
                                       End Sub)
                Dim strFirst = ""
                Expect(Of frmHighScores)(Sub(h)
                                             ' The first table row's subitems are joined with
                                             ' commas, so the name must appear first, followed by
                                             ' a comma.
                                             strFirst = String.Join(",", h.HighScoreList.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(x) x.Text))
                                             h.cmdOK.PerformClick()
                                         End Sub)
                Letter(g, Misses(g)(0)).PerformClick()
                Assert.Contains("Ann,", strFirst)
                ' The entered name is stored as the top high-score entry.
                Assert.Equal("Ann", HighScores.PlayerName(0))
                Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                Assert.True(g.cmdPause.Enabled)
                Assert.Equal(Res.strPlayCMD, g.cmdPlay.Text)
                Assert.True(g.lblGameName.Visible)
                Assert.True(g.mnuGameOptions.Enabled)
            End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PhraseFilesKeepEveryPhraseAndTheBonusRoundUncoversSixPicksAndEndsOnce()
        Dim oMain = StartMenu()
        Dim strFile = Replace(g_strAppPath, "\", "/") & "Phrases/Miscellaneous.dat"
        Dim strOld = IO.File.ReadAllText(strFile)
        Try
            ' There are three phrases and the header is at 0. They are dealt in file order, and
            ' the header is checked to read 3 afterwards with the phrase lines unchanged.
            IO.File.WriteAllText(strFile, "CURRENT_PHRASE_NUMBER=0" & vbCrLf & "rainy day" & vbCrLf & "alarm clock" & vbCrLf & "cat nap" & vbCrLf)
            Play(oMain,
                Sub(g)
                    g.mnuMisc.PerformClick()
                    ' Both option boxes are set to 100000. With these values the bonus round
                    ' follows the second solved phrase. The handler is queued before the options
                    ' menu click that opens the dialog.
                    Expect(Of frmWordScrambleOptions)(Sub(o)
                                                          o.cboPhraseCompletiononus.Text = "100000"
                                                          o.cboScoreForBonus.Text = "100000"
                                                          o.cmdOK.PerformClick()
                                                      End Sub)
                    ' Changed options raise the custom-scoring notice, which is dismissed.
                    Expect(Of frmCustomizedOptions)(Sub(w) w.cmdOK.PerformClick())
                    g.mnuGameOptions.PerformClick()
                    g.cmdPlay.PerformClick()
                    Assert.Equal(Res.strTopicMiscellaneous, g.grpPhrase.Text)
                    Assert.Equal("RAINY DAY", Phrase(g))
                    ' Queued before Solve, because solving round 1 opens the round dialog.
                    NextRound()
                    Solve(g)
                    Assert.Equal("ALARM CLOCK", Phrase(g))
                    Dim strMessage = ""
                    ' This time the dialog's message is captured to show it announces the bonus
                    ' round.
                    Expect(Of frmNextRound)(Sub(n)
                                                strMessage = n.lblMessage.Text
                                                n.cmdOK.PerformClick()
                                            End Sub)
                    Solve(g)
                    Assert.Equal(Res.strPrepareforBonusRound, strMessage)
                    Assert.Equal(Res.strRoundBonus, g.lblRound.Text)
                    Assert.Equal("CAT NAP", Phrase(g))
                    ' In the bonus round the player picks letters instead of guessing, and Solve
                    ' It is unavailable.
                    Assert.Equal(Res.strSelect5ConsonantsAnd1Vowel, g.lblInformation.Text)
                    Assert.False(g.cmdSolveIt.Enabled)
                    ' C, T, N and P are four consonants and A is the one vowel. Once the vowel is
                    ' picked the other vowels lock, while a fifth consonant, B, is still open.
                    For Each c In "CTNPA"
                        Letter(g, c).PerformClick()
                    Next
                    Assert.False(g.btnE.Enabled)
                    Assert.True(g.btnB.Enabled)
                    ' The sixth pick uncovers the picks; the fifth completes the phrase: one name, one table.
                    Expect(Of frmUserName)(Sub(u)
                                               u.txtUserName.Text = "Ann"
                                               u.cmdOK.PerformClick()
                                           End Sub)
                    Expect(Of frmHighScores)(Sub(h) h.cmdOK.PerformClick())
                    ' The sixth pick reveals the picks and ends the game, so only one name dialog
                    ' and one table appear.
                    g.btnB.PerformClick()
                    ' A game finished through the bonus round stores the name with a trailing
                    ' asterisk.
                    Assert.Equal("Ann*", HighScores.PlayerName(0))
                    Assert.Equal("ZalbeVan", HighScores.PlayerName(1))
                    Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                End Sub)
            ' The header advances by one per phrase dealt, from 0 to 3; the phrase lines are
            ' written back as they were.
            Assert.Equal("CURRENT_PHRASE_NUMBER=3" & vbCrLf & "rainy day" & vbCrLf & "alarm clock" & vbCrLf & "cat nap" & vbCrLf,
                         IO.File.ReadAllText(strFile))
            NoErrorLogged()
        Finally
            IO.File.WriteAllText(strFile, strOld)
        End Try
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PauseIgnoresLettersAndReplayDealsTheSameGameFromZero()
        Dim oMain = StartMenu()
        Play(oMain,
            Sub(g)
                g.cmdPlay.PerformClick()
                ' The phrase and topic are kept so Replay can be compared against them.
                Dim strPhrase = Phrase(g)
                Dim strTopic = g.grpPhrase.Text
                Letter(g, Letters(g)(0)).PerformClick()
                Dim lScore = Number(g.lblScore.Text)
                Assert.True(lScore > 0)
                ' Pausing hides the phrase and stops the clock.
                g.cmdPause.PerformClick()
                Assert.Equal(Res.strResumeCMD, g.cmdPause.Text)
                Assert.False(g.grpPhrase.Visible)
                Dim intTime = g.TimerBar.Value
                Dim c = Letters(g)(0)
                ' A letter clicked while paused is ignored: the button stays enabled and the score
                ' is unchanged.
                Letter(g, c).PerformClick()
                Pump(1300)
                Assert.Equal(intTime, g.TimerBar.Value)
                Assert.True(Letter(g, c).Enabled)
                Assert.Equal(lScore, Number(g.lblScore.Text))
                g.cmdPause.PerformClick()
                Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                Assert.True(g.tmrGameTimer.Enabled)
                Assert.True(g.grpPhrase.Visible)
                EndTheGame(g)
                ' After the game ends, Pause turns into Replay.
                Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
                ' Replay deals the same phrase and topic again with the score back at zero, and
                ' starts a game, hence the second EndTheGame.
                g.cmdPause.PerformClick()
                Assert.Equal(strPhrase, Phrase(g))
                Assert.Equal(strTopic, g.grpPhrase.Text)
                Assert.Equal(Res.strCurrentScore & ": 0", g.lblScore.Text)
                EndTheGame(g)
            End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub SaveLastGameAndOpenDealsTheSavedGame()
        Dim oMain = StartMenu()
        ' A file in the temp folder, deleted at the end.
        Dim strFile = IO.Path.Combine(IO.Path.GetTempPath(), "ws-test.wrd")
        Play(oMain,
            Sub(g)
                g.cmdPlay.PerformClick()
                Dim strPhrase = Phrase(g)
                ' Saving is disabled while a game runs and becomes available once it ends.
                Assert.False(g.mnuSaveFile.Enabled)
                EndTheGame(g)
                ' The predicate matches any form except the game itself, meaning the file dialog.
                ' The handler sets the file name on the game's dialog component and closes it with
                ' OK.
                Expect(Function(f) Not TypeOf f Is frmWordScramble, Sub(f)
                                                                         g.dlgSaveFile.FileName = strFile
                                                                         f.DialogResult = DialogResult.OK
                                                                     End Sub)
                g.mnuSaveFile.PerformClick()
                Dim astrLines = IO.File.ReadAllLines(strFile)
                Assert.Equal(strPhrase, UCase(astrLines(3)))
                Assert.True(astrLines.Skip(3).All(Function(l) l <> ""))
                ' The phrase and the following line are overwritten. The second value comes back
                ' as the group caption, so it holds the topic text.
                astrLines(3) = "open sesame"
                astrLines(4) = "Saved"
                IO.File.WriteAllLines(strFile, astrLines)
                Expect(Function(f) Not TypeOf f Is frmWordScramble, Sub(f)
                                                                         g.dlgOpenFile.FileName = strFile
                                                                         f.DialogResult = DialogResult.OK
                                                                     End Sub)
                g.mnuOpenFile.PerformClick()
                ' Opening a file prepares its game, and Play deals it.
                g.cmdPlay.PerformClick()
                Assert.Equal("OPEN SESAME", Phrase(g))
                Assert.Equal("Saved", g.grpPhrase.Text)
                EndTheGame(g)
            End Sub)
        IO.File.Delete(strFile)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub GameOptionsApplyCancelDefaultAndResetWarningsBetweenGames()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Play(oMain,
            Sub(g)
                Expect(Of frmWordScrambleOptions)(Sub(o)
                                                      ' The options dialog is recorded before changing it,
                                                      ' to show the default time-limit text.
                                                      seen.Add(o.cboTimeLimit.Text)
                                                      ' Index 0 is the 30-second limit.
                                                      o.cboTimeLimit.SelectedIndex = 0
                                                      o.cmdOK.PerformClick()
                                                  End Sub)
                Expect(Of frmCustomizedOptions)(Sub(w)
                                                    seen.Add(w.lbInfo.Text)
                                                    ' Checking "do not show" suppresses the notice, so
                                                    ' the Cancel below raises none.
                                                    w.chkDoNotShow.Checked = True
                                                    w.cmdOK.PerformClick()
                                                End Sub)
                g.mnuGameOptions.PerformClick()
                Assert.Equal(30, g.TimerBar.Maximum)
                ' Cancel keeps the values; the custom notice is no longer asked for.
                Expect(Of frmWordScrambleOptions)(Sub(o)
                                                      ' Index 5 is chosen and then cancelled, which leaves
                                                      ' the 30-second limit in place.
                                                      o.cboTimeLimit.SelectedIndex = 5
                                                      o.cmdCancel.PerformClick()
                                                  End Sub)
                g.mnuGameOptions.PerformClick()
                Assert.Equal(30, g.TimerBar.Maximum)
                g.cmdPlay.PerformClick()
                ' The options menu is disabled during a game, and the running clock keeps the
                ' 30-second limit.
                Assert.False(g.mnuGameOptions.Enabled)
                Assert.Equal(30, g.TimerBar.Maximum)
                Pump(1300)
                Assert.True(Number(g.lblTimeRemaining.Text) < 30)
                EndTheGame(g)
                Expect(Of frmWordScrambleOptions)(Sub(o)
                                                      ' Default restores the 60-second limit and raises
                                                      ' the notice again with the reset text.
                                                      o.cmdDefault.PerformClick()
                                                      o.cmdOK.PerformClick()
                                                  End Sub)
                Expect(Of frmCustomizedOptions)(Sub(w)
                                                    seen.Add(w.lbInfo.Text)
                                                    w.chkDoNotShow.Checked = True
                                                    w.cmdOK.PerformClick()
                                                End Sub)
                g.mnuGameOptions.PerformClick()
                Assert.Equal(60, g.TimerBar.Maximum)
                Expect(Of frmWordScrambleOptions)(Sub(o)
                                                      ' Resetting warnings takes effect even though the
                                                      ' dialog is then cancelled. The notice appears once
                                                      ' more, and the Custom Scoring On warning setting
                                                      ' reads True.
                                                      o.cmdResetWarnings.PerformClick()
                                                      o.cmdCancel.PerformClick()
                                                  End Sub)
                Expect(Of frmCustomizedOptions)(Sub(w)
                                                    seen.Add(w.lbInfo.Text)
                                                    w.cmdOK.PerformClick()
                                                End Sub)
                g.mnuGameOptions.PerformClick()
                Assert.Equal("True", GetSetting(g_strAppName, "Word Scramble Warnings", "Custom Scoring On"))
            End Sub)
        ' The four recorded texts, in order: the initial time-limit text, the custom-options
        ' warning, and the reset notice twice.
        Assert.Equal({"60 " & Res.strSeconds & " (" & Res.strDefault & ")", Res.strWarningCustomOptions,
                      Res.strGameOptionsAreNowSetToDefault, Res.strGameOptionsAreNowSetToDefault}, seen)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub MenusTopicsSoundsHighScoresAndHelp()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        ' Every phrase played: the file's one phrase, after its header, is shuffled into play.
        Dim strFile = Replace(g_strAppPath, "\", "/") & "Phrases/Sports.dat"
        Dim strOld = IO.File.ReadAllText(strFile)
        ' The file holds one phrase, so choosing Sports deals "home run". The file text is checked
        ' to be unchanged after the game.
        IO.File.WriteAllText(strFile, "CURRENT_PHRASE_NUMBER=1" & vbCrLf & "home run" & vbCrLf)
        Try
            Play(oMain,
                Sub(g)
                    ' Choosing a topic unchecks Random.
                    g.mnuSports.PerformClick()
                    Assert.True(g.mnuSports.Checked)
                    Assert.False(g.mnuRandom.Checked)
                    g.cmdPlay.PerformClick()
                    Assert.Equal(Res.strTopicSports, g.grpPhrase.Text)
                    Assert.Equal("HOME RUN", Phrase(g))
                    ' Opening the phrase-editing help pauses the game while its window is up; the
                    ' button reads Resume inside the handler and Pause again afterwards.
                    Expect(Of frmRules)(Sub(r)
                                            seen.Add(r.txtRules.Text)
                                            seen.Add(g.cmdPause.Text)
                                            r.cmdOK.PerformClick()
                                        End Sub)
                    g.mnuHowToModfyThePhrases.PerformClick()
                    Assert.Contains("CURRENT_PHRASE_NUMBER=n", seen(0))
                    Assert.Equal(Res.strResumeCMD, seen(1))
                    Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                    EndTheGame(g)
                    ' Toggling sounds writes the new value to the General settings at once.
                    g.mnuPlaySounds.PerformClick()
                    Assert.False(g.mnuPlaySounds.Checked)
                    Assert.Equal("False", GetSetting(g_strAppName, "General", "Play Sounds"))
                    Dim intRows = 0
                    Expect(Of frmHighScores)(Sub(h)
                                                 intRows = h.HighScoreList.Items.Count
                                                 h.cmdOK.PerformClick()
                                             End Sub)
                    g.mnuViewHighScores.PerformClick()
                    ' The high-score table always lists 50 rows.
                    Assert.Equal(50, intRows)
                    SaveSetting(g_strAppName, "Word Scramble High Scores", "High Score 0", "Zed,1/1/2020,5000")
                    ' Yes answers the clear confirmation. Its text is recorded third, after the
                    ' help text and the button caption.
                    ExpectMessage(DialogResult.Yes, seen)
                    g.mnuClearHighScores.PerformClick()
                    ' Clearing resets the label to the built-in entry's score of 100 and writes
                    ' that entry back as High Score 0.
                    Assert.Equal(Res.strHighScore & ": 100", g.lblHighScore.Text)
                    Assert.Equal("ZalbeVan, 4/3/2016, 100", GetSetting(g_strAppName, "Word Scramble High Scores", "High Score 0"))
                    ' The page opens through xdg-open: a stand-in on the PATH records the address.
                    Dim strPath = Environ("PATH")
                    ' FakeBrowser returns a file that receives the address the page is opened
                    ' with.
                    Dim strOpened = FakeBrowser(True)
                    g.mnuVisitTheHighScoreWebSite.PerformClick()
                    ' PATH is restored straight after the click, so later steps and tests use the
                    ' real one.
                    Environment.SetEnvironmentVariable("PATH", strPath)
                    ' The address carries its spaces encoded as %20.
                    Assert.Contains("High%20Scores.htm", WaitForText(strOpened))
                    Expect(Of frmRegistration)(Sub(r) r.Close())
                    g.mnuRegistration.PerformClick()
                    Expect(Of frmRules)(Sub(r)
                                            seen.Add(r.txtRules.Text)
                                            r.cmdOK.PerformClick()
                                        End Sub)
                    g.mnuRules.PerformClick()
                    ' The rules text describes rounds of 60 seconds each.
                    Assert.Contains("each lasting 60 seconds", seen(3))
                    Expect(Of frmAboutBox)(Sub(a)
                                               seen.Add(a.lblStats.Text)
                                               a.cmdOK.PerformClick()
                                           End Sub)
                    g.mnuAbout.PerformClick()
                    ' The about box's stats line includes the game's name followed by 1.
                    Assert.Contains("Word Scramble 1 ", seen(4))
                End Sub)
            Assert.Equal(Res.strThisWillClearAllHighScores, seen(2))
            ' Choosing Sports saved Phrase Type 2, the value the first test wrote to reach the
            ' same topic.
            Assert.Equal("2", GetSetting(g_strAppName, "Word Scramble Options", "Phrase Type"))
            Assert.Equal("CURRENT_PHRASE_NUMBER=1" & vbCrLf & "home run" & vbCrLf, IO.File.ReadAllText(strFile))
        Finally
            IO.File.WriteAllText(strFile, strOld)
        End Try
        NoErrorLogged()
        oMain.Close()
    End Sub

    <Fact>
    Public Sub ExitAsksWhileAGameRunsSavesTheSettingsAndTheNextOpenReadsThem()
        Dim oMain = StartMenu()
        Dim oGame As frmWordScramble = Nothing
        Play(oMain,
            Sub(g)
                oGame = g
                ' The width set here is saved when the form closes and read back by the next open.
                g.Width = 900
                g.cmdPlay.PerformClick()
                ' No keeps the game open with its clock running; the Yes that follows closes it.
                ExpectMessage(DialogResult.No)
                g.cmdExit.PerformClick()
                Assert.True(g.Visible)
                Assert.True(g.tmrGameTimer.Enabled)
                ExpectMessage(DialogResult.Yes)
                g.cmdExit.PerformClick()
                Assert.False(g.Visible)
            End Sub)
        ' Once the form is hidden its picture stops moving: the position is the same before and
        ' after pumping.
        Dim intLeft = oGame.picBox1.Left
        Pump(300)
        Assert.Equal(intLeft, oGame.picBox1.Left)
        ' Each open adds one to the play count, so the next open reads 3. The saved tip number
        ' decides which tip that open shows.
        Assert.Equal("2", GetSetting(g_strAppName, "Stats", "Word Scramble Playcount"))
        Assert.Equal("900", GetSetting(g_strAppName, "Window Size", "Word Scramble Width"))
        Assert.Equal("3", GetSetting(g_strAppName, "Word Scramble Tips", "Tip Number"))
        Play(oMain,
            Sub(g)
                Assert.Equal(900, g.Width)
                Assert.Equal("There are 6 phrase topics to choose from under the 'Options' menu", g.lblTip.Text)
            End Sub)
        Assert.Equal("3", GetSetting(g_strAppName, "Stats", "Word Scramble Playcount"))
        oMain.Close()
    End Sub
End Class
