Partial Public Class frmBoxE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every option still matches its built-in default; the first setting
    ''' that differs returns False. At game over, TakeScore passes this result to CheckForHighScore
    ''' alongside the final score.
    ''' </summary>
    Private Function CheckForDefaultSettings() As Boolean
        Try
            CheckForDefaultSettings = True
            If Not bDropBoxes Then Return False
            If intAddAColor <> 3 Then Return False
            If intAddAColumn <> 1 Then Return False
            If intClearAColumnPoints <> 500 Then Return False
            If dClearedBoardPoints <> 50000 Then Return False
            If intGroupSize <> 3 Then Return False
            If intInitialColorCount <> 3 Then Return False
            If intInitialColumnCount <> intDefaultInitialColumnCount Then Return False
            If intTimeLimit <> intDefaultTimeLimit Then Return False
            If intTimeBonus <> intDefaultTimeBonus Then Return False
            If intJumblesAllowed <> 1 Then Return False
            If dScoreForNextRound <> 40000 Then Return False
        Catch Exc As Exception
            oLogWriter.WriteLine("Error in CheckForDefaultSettings: " & Exc.Message)
            oLogWriter.Flush()
        End Try
    End Function


    ''' <summary>
    ''' The button caption acts as a three-state switch. "Pause" means a game is running, "Resume"
    ''' means it is paused, and any other caption means the game is over: TakeScore sets the caption
    ''' to the Replay text at game over, which leads to the replay branch.
    ''' </summary>
    Private Sub cmdPause_Click(sender As System.Object, e As System.EventArgs) Handles cmdPause.Click, mnuPause.Click
        Static bGamePlayedFlag As Boolean = False
        Try
            'Pause Game.
            If cmdPause.Text = My.Resources.Resources.strPauseCMD Then
                ' Hiding the board and stopping the game timer freeze the round. bGamePaused
                ' records the paused state for the rest of the form.
                PlayingSurface.Visible = False
                tmrGameTimer.Enabled = False
                bGamePaused = True
                cmdPause.Text = My.Resources.Resources.strResumeCMD
                mnuPause.Text = My.Resources.Resources.strResumeCMD
                lblMessage.Text = My.Resources.Resources.strGamePaused
                lblMessage.Visible = True
                lblMessage.Refresh()
                ' Jumble and Take Score are turned off while paused and turned back on when the
                ' game resumes.
                cmdJumble.Enabled = False
                cmdTakeScore.Enabled = False
            ElseIf cmdPause.Text = My.Resources.Resources.strResumeCMD Then      'Resume Game.
                PlayingSurface.Visible = True
                cmdPause.Text = My.Resources.Resources.strPauseCMD
                mnuPause.Text = My.Resources.Resources.strPauseCMD
                bGamePaused = False
                lblMessage.Visible = False
                cmdTakeScore.Enabled = True
                ' Jumble is re-enabled only while jumbles remain. For example, with 1 allowed and
                ' 1 already taken, it stays disabled.
                If intJumblesTaken < intJumblesAllowed Then
                    cmdJumble.Enabled = True
                End If
                ' The timer restarts last, once the board and controls are back, so play time only
                ' counts while the board can be seen.
                tmrGameTimer.Enabled = True
            Else                                                      'Replay Game.
                ' Rnd with a negative argument reseeds the generator. Reseeding with the stored
                ' round-one seed makes PlayGame deal the same boards again, and bReplay makes
                ' PlayGame and TakeScore reuse stored seeds instead of drawing new ones.
                bReplay = True
                Rnd(CSng(dRnd1Seed))
                PlayGame(sender, e)
            End If
        Catch Exc As Exception
            oLogWriter.WriteLine("Error in Pause: " & Exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Saves all scores and options when the window closes. If a game is still running, EndGame is
    ''' asked first, and a False result cancels the close before anything is saved.
    ''' </summary>
    Private Sub frmBoxE_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim intCount As Integer
        Try
            If g_bPlayingAGame = True Then
                If EndGame(sender, e) = False Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            'Save the high scores.
            For intCount = 0 To 49
                ' Each of the 50 high-score slots is stored as one comma-joined string of name,
                ' date and score, under a key such as "High Score 0".
                SaveSetting("ZalbeVan's Game Suite", "Box E High Scores", "High Score " & Trim(Str(intCount)), HighScores.PlayerName(intCount) & "," & HighScores.ScoreDate(intCount) & "," & HighScores.Score(intCount))
            Next
            'Save the program settings.
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Window State", WindowState.ToString)
            ' The play count is written one higher than the value held in memory, so every close
            ' of the form adds one.
            SaveSetting("ZalbeVan's Game Suite", "Stats", "Box E Playcount", intPlayCount + 1)
            ' SaveSetting takes string values, so booleans and integers here are stored as their
            ' text forms.
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Drop Boxes", bDropBoxes)
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Jumble Allowed", bAutoJumble)
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Add a Color", intAddAColor)
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Add a Column", intAddAColumn)
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Clear a Column Points", intClearAColumnPoints)
            ' The double-valued settings are converted with CStr explicitly before saving.
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Cleared Board Bonus", CStr(dClearedBoardPoints))
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Group Size", intGroupSize)
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Starting Colors", intInitialColorCount)
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Starting Columns", intInitialColumnCount)
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Jumbles Allowed", intJumblesAllowed)
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Time Bonus", intTimeBonus)
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Time Limit", intTimeLimit)
            SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Points For Next Round", CStr(dScoreForNextRound))
            SaveSetting("ZalbeVan's Game Suite", "Box E Tips", "Tip Number", intTipNumber)
            oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
            oLogWriter.Flush()
        Catch Exc As Exception
            oLogWriter.WriteLine("Error in frmBoxE_FormClosing: " & Exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, so exiting from here or from the menu still saves settings and can
    ''' be cancelled by EndGame.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click, mnuExit.Click
        Me.Close()         'Close the game.
    End Sub

    ''' <summary>
    ''' The caption switches this button between starting a game and quitting the current one. The
    ''' Quit path hands off to EndGame.
    ''' </summary>
    Private Sub cmdPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlay.Click, mnuPlay.Click
        'Start the game.
        Try
            If cmdPlay.Text = My.Resources.Resources.strPlayCMD Then
                If bReplay = True Or bOpenedSavedGame = True Then
                    ' A replay or a game opened from a saved file reseeds from the stored
                    ' round-one seed so the same board comes back.
                    Rnd(CSng(dRnd1Seed))
                Else
                    ' A new game takes the next random value, negates it into the range -1 to 0,
                    ' and reseeds with it. PlayGame repeats this seeding, so for a new game the
                    ' seed kept in dRnd1Seed is the one PlayGame draws.
                    dRnd1Seed = -Rnd()      'Initialize and get next random number.
                    Rnd(CSng(dRnd1Seed))
                End If
                PlayGame(sender, e)
            Else                                                 'Quit Game.
                EndGame(sender, e)
            End If
        Catch Exc As Exception
            oLogWriter.WriteLine("Error in cmdPlay_Click: " & Exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Starts a game at round 1 using the initial column and color counts from the options, then
    ''' builds the first board through InitializeRound. Options and Open File stay disabled until
    ''' TakeScore ends the game.
    ''' </summary>
    Private Sub PlayGame(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            mnuGameOptions.Enabled = False
            mnuOpenFile.Enabled = False
            ShowSplashScreen(False)
            Me.Refresh()
            ' Same seeding rule as cmdPlay_Click: a stored seed for replays and saved games, a
            ' fresh negative seed otherwise.
            If bReplay = True Or bOpenedSavedGame = True Then
                Rnd(CSng(dRnd1Seed))
            Else
                dRnd1Seed = -Rnd()        'Initialize and get next random number.
                Rnd(CSng(dRnd1Seed))
            End If
            g_bPlayingAGame = True
            bGamePaused = False
            ' The round, spacing, color count and column count must be set before InitializeRound,
            ' which builds the board from them.
            intRound = 1
            intSpacing = 2
            intColorCount = intInitialColorCount
            intColumns = intInitialColumnCount
            InitializeRound()
            ' For example, a target of 40000 shows as "40,000" in the status text between the two
            ' resource phrases.
            statusMakeBonus.Text = My.Resources.Resources.strMakeXForBonus1 & " " & Format(dScoreForNextRound, "#,###,###") & " " & My.Resources.Resources.strMakeXForBonus2
            dScore = 0
            lblScore.Text = My.Resources.Resources.strCurrentScore & ": " & Format(dScore, "###,###,##0")
            intRound = 1
            PlayingSurface.Visible = True
        Catch Exc As Exception
            oLogWriter.WriteLine("Error in PlayGame: " & Exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Sets intRows from intColumns so the board is always wider than tall, and the gap grows as
    ''' columns are added. The cases step down by about one row for every two extra columns.
    ''' </summary>
    Sub CalculateRows()
        'Based on the number of columns, how many rows should there be to make the playing surface
        'look nice and leave room for score information.
        Select Case intColumns
            ' Worked values: 10 columns gives 7 rows, 12 gives 8, 20 gives 12, and 44 gives 24.
            Case 10
                intRows = intColumns - 3
            Case 11 To 12
                intRows = intColumns - 4
            Case 13 To 14
                intRows = intColumns - 5
            Case 15 To 16
                intRows = intColumns - 6
            Case 17 To 18
                intRows = intColumns - 7
            Case 19 To 20
                intRows = intColumns - 8
            Case 21 To 23
                intRows = intColumns - 9
            Case 24 To 25
                intRows = intColumns - 10
            Case 26 To 27
                intRows = intColumns - 11
            Case 28 To 29
                intRows = intColumns - 12
            Case 30 To 31
                intRows = intColumns - 13
            Case 32
                ' Column count 32 subtracts intDefaultInitialColumnCount rather than a fixed
                ' number, so the row count there follows that field.
                intRows = intColumns - intDefaultInitialColumnCount
            Case 33 To 34
                intRows = intColumns - 15
            Case 35 To 36
                intRows = intColumns - 16
            Case 37 To 38
                intRows = intColumns - 17
            Case 39 To 40
                intRows = intColumns - 18
            Case 41 To 42
                intRows = intColumns - 19
            Case 43 To 44
                intRows = intColumns - 20
            ' Every count not listed falls here, including 45 and above. For example, 45 columns
            ' gives 24 rows.
            Case Else
                intRows = intColumns - 21
        End Select
    End Sub

    ''' <summary>
    ''' Ends the current round. It awards the time bonus unless time ran out and adds the
    ''' cleared-board bonus. If the round score reached the target, it reseeds and builds the next,
    ''' larger round; otherwise it ends the game, checks for a high score and returns the form to
    ''' its idle state.
    ''' </summary>
    Private Sub TakeScore()
        Try
            'Get the session started.  We use the timer to add time to the score and give the player
            'a celebratory score and to enforce a rest period before the start of the next round.
            tmrGameTimer.Enabled = False
            ' The wait cursor covers the pauses below. The catch block restores the default cursor
            ' too, so a failure does not leave the wait cursor showing.
            Me.Cursor = Cursors.WaitCursor
            PlayingSurface.Visible = False
            Me.Refresh()
            ' A full timer bar means time expired. That path gives no time bonus and leaves
            ' dCurrentRoundScore unchanged.
            If TimerBar.Value = TimerBar.Maximum Then
                tmrStartBlinkTimer.Enabled = False
                picDecorative1.Image = My.Resources.Resources.PhydeauxFrown
                picDecorative1.Refresh()
                If g_bPlaySounds = True Then
                    MyAPI.sndPlaySound(Aud_RoundOver, 1)
                End If
                lblMessage.Text = My.Resources.Resources.strTimesUp
                lblMessage.Visible = True
                lblMessage.Refresh()
                statusTimerInfo.Text = My.Resources.Resources.strTimeHasExpired
            Else
                tmrStartBlinkTimer.Enabled = False
                tmrEndBlinkTimer.Enabled = False
                picDecorative1.Image = My.Resources.Resources.PhydeauxEyesLeft
                picDecorative1.Refresh()
                If g_bPlaySounds = True Then
                    MyAPI.sndPlaySound(Aud_ChimeUp, 1)
                End If
                ' The bonus is the unused time units times the bonus rate, added to both the round
                ' score and the total. For example, a limit of 120, a bar at 90 and a rate of 10
                ' give 30 × 10 = 300 points.
                dCurrentRoundScore = dCurrentRoundScore + ((intTimeLimit - TimerBar.Value) * intTimeBonus)
                dScore = dScore + ((intTimeLimit - TimerBar.Value) * intTimeBonus)
                lblScore.Text = My.Resources.Resources.strCurrentScore & ": " & Format(dScore, "###,###,##0")
                lblMessage.Text = My.Resources.Resources.strTimeBonus & ": " & Format((intTimeLimit - TimerBar.Value) * intTimeBonus, "#,###,###")
                lblMessage.Visible = True
                lblMessage.Refresh()
                ' Points still needed are clamped at zero. For example, a target of 40000 and a
                ' round score of 42000 gives -2000, which shows as 0.
                dPointsForNextRound = CLng(dScoreForNextRound - dCurrentRoundScore)
                If dPointsForNextRound < 0 Then dPointsForNextRound = 0
                lblScoreForNextRound.Text = My.Resources.Resources.strPointsNeededForNextRound & ": " & Format(dPointsForNextRound, "###,###,###,##0")  'Concatenate status.
                If dPointsForNextRound = 0 Then
                    ' The DarkOrange color marks that the target was not yet reached, so the chime
                    ' plays only on the first time the label turns Lime.
                    If g_bPlaySounds = True And lblScoreForNextRound.ForeColor = Color.DarkOrange Then        'Give the player a premature reward.
                        MyAPI.sndPlaySound(Aud_ChimeUp, 1)
                    End If
                    lblScoreForNextRound.ForeColor = Color.Lime
                End If
            End If
            lblInfo.Visible = False
            lblInfo.Refresh()
            lblScore.Refresh()
            ' Sleep blocks the UI thread for two seconds. The explicit Refresh calls above make
            ' the messages and score paint before the pause.
            MyAPI.Sleep(2000)
            ' A completely cleared board adds the fixed dClearedBoardPoints on top of any time
            ' bonus. It goes into the total score but not into dCurrentRoundScore.
            If objGameBoard.PercentCleared = 100 Then         'Check for a cleared board and give player a reward.
                If g_bPlaySounds = True Then
                    MyAPI.sndPlaySound(Aud_Applause, 1)
                End If
                dScore = dScore + dClearedBoardPoints
                lblScore.Text = My.Resources.Resources.strCurrentScore & ": " & Format(dScore, "###,###,##0")
                lblScore.Refresh()
                lblMessage.Text = My.Resources.Resources.strClearedBoardBonus & ": " & Format(dClearedBoardPoints, "#,###,###")
                lblMessage.Visible = True
                lblMessage.Refresh()
                MyAPI.Sleep(2000)
            End If
            ' The round number advances before the target check, so the Prepare message and the
            ' column and color rules below see the upcoming round.
            intRound = intRound + 1
            lblRound.Text = My.Resources.Resources.strRound & ": " & intRound.ToString
            picDecorative1.Image = My.Resources.Resources.PhydeauxWithOutCards
            picDecorative1.Refresh()
            tmrStartBlinkTimer.Enabled = True    'Setup the next round.
            ' Advancing depends only on dCurrentRoundScore. In the time-up case, that score
            ' excludes any time bonus.
            If dCurrentRoundScore >= dScoreForNextRound Then
                Dim frmTest As New frmNextRound
                lblScoreForNextRound.ForeColor = Color.DarkOrange
                lblScoreForNextRound.Text = My.Resources.Resources.strScoreNeededForNextRound & ": " & Format(dScoreForNextRound, "###,###,###,##0")
                lblMessage.Text = My.Resources.Resources.strPrepareForRound & ": " & intRound.ToString
                lblMessage.Refresh()
                frmTest.GameName = "Box E"
                frmTest.ButtonText = My.Resources.Resources.strLetsPlayCMD
                frmTest.Message = My.Resources.Resources.strPrepareForRound & ": " & intRound.ToString
                ' The modal dialog holds play until the player confirms, and the game timer stays
                ' off until then.
                frmTest.ShowDialog()
                ' A replay or saved game reseeds from the stored seed of this round. Otherwise,
                ' each round from 2 to 30 draws a fresh negative seed into its matching field
                ' before reseeding. Rounds past 30 match no case and keep using the running sequence.
                If bReplay = True Or bOpenedSavedGame = True Then
                    Rnd(CSng(Choose(intRound - 1, dRnd2Seed, dRnd3Seed, dRnd4Seed, dRnd5Seed, dRnd6Seed, dRnd7Seed, dRnd8Seed, dRnd9Seed, dRnd10Seed, dRnd11Seed,
                        dRnd12Seed, dRnd13Seed, dRnd14Seed, dRnd15Seed, dRnd16Seed, dRnd17Seed, dRnd18Seed, dRnd19Seed, dRnd20Seed, dRnd21Seed,
                        dRnd22Seed, dRnd23Seed, dRnd24Seed, dRnd25Seed, dRnd26Seed, dRnd27Seed, dRnd28Seed, dRnd29Seed, dRnd30Seed)))
                Else
                    Select Case intRound                               'Next random number.
                        Case 2
                            dRnd2Seed = -Rnd()
                            Rnd(CSng(dRnd2Seed))
                        Case 3
                            dRnd3Seed = -Rnd()
                            Rnd(CSng(dRnd3Seed))
                        Case 4
                            dRnd4Seed = -Rnd()
                            Rnd(CSng(dRnd4Seed))
                        Case 5
                            dRnd5Seed = -Rnd()
                            Rnd(CSng(dRnd5Seed))
                        Case 6
                            dRnd6Seed = -Rnd()
                            Rnd(CSng(dRnd6Seed))
                        Case 7
                            dRnd7Seed = -Rnd()
                            Rnd(CSng(dRnd7Seed))
                        Case 8
                            dRnd8Seed = -Rnd()
                            Rnd(CSng(dRnd8Seed))
                        Case 9
                            dRnd9Seed = -Rnd()
                            Rnd(CSng(dRnd9Seed))
                        Case 10
                            dRnd10Seed = -Rnd()
                            Rnd(CSng(dRnd10Seed))
                        Case 11
                            dRnd11Seed = -Rnd()
                            Rnd(CSng(dRnd11Seed))
                        Case 12
                            dRnd12Seed = -Rnd()
                            Rnd(CSng(dRnd12Seed))
                        Case 13
                            dRnd13Seed = -Rnd()
                            Rnd(CSng(dRnd13Seed))
                        Case 14
                            dRnd14Seed = -Rnd()
                            Rnd(CSng(dRnd14Seed))
                        Case 15
                            dRnd15Seed = -Rnd()
                            Rnd(CSng(dRnd15Seed))
                        Case 16
                            dRnd16Seed = -Rnd()
                            Rnd(CSng(dRnd16Seed))
                        Case 17
                            dRnd17Seed = -Rnd()
                            Rnd(CSng(dRnd17Seed))
                        Case 18
                            dRnd18Seed = -Rnd()
                            Rnd(CSng(dRnd18Seed))
                        Case 19
                            dRnd19Seed = -Rnd()
                            Rnd(CSng(dRnd19Seed))
                        Case 20
                            dRnd20Seed = -Rnd()
                            Rnd(CSng(dRnd20Seed))
                        Case 21
                            dRnd21Seed = -Rnd()
                            Rnd(CSng(dRnd21Seed))
                        Case 22
                            dRnd22Seed = -Rnd()
                            Rnd(CSng(dRnd22Seed))
                        Case 23
                            dRnd23Seed = -Rnd()
                            Rnd(CSng(dRnd23Seed))
                        Case 24
                            dRnd24Seed = -Rnd()
                            Rnd(CSng(dRnd24Seed))
                        Case 25
                            dRnd25Seed = -Rnd()
                            Rnd(CSng(dRnd25Seed))
                        Case 26
                            dRnd26Seed = -Rnd()
                            Rnd(CSng(dRnd26Seed))
                        Case 27
                            dRnd27Seed = -Rnd()
                            Rnd(CSng(dRnd27Seed))
                        Case 28
                            dRnd28Seed = -Rnd()
                            Rnd(CSng(dRnd28Seed))
                        Case 29
                            dRnd29Seed = -Rnd()
                            Rnd(CSng(dRnd29Seed))
                        Case 30
                            dRnd30Seed = -Rnd()
                            Rnd(CSng(dRnd30Seed))
                    End Select
                End If
                If intRound <> 1 Then               'Increase columns if necessary.
                    ' An intAddAColumn of 0 turns column growth off, and this check also keeps the
                    ' Mod below from dividing by zero. With a value of 1, every round adds a
                    ' column; with 2, only even rounds do.
                    If intAddAColumn <> 0 Then
                        If intRound Mod intAddAColumn = 0 Then
                            intColumns = intColumns + 1
                        End If
                    End If
                    ' A color is added when the round just finished is a multiple of intAddAColor.
                    ' With 3, colors are added entering rounds 4, 7, 10 and so on, until all ten
                    ' colors are in use.
                    If ((intRound - 1) Mod intAddAColor = 0) And intColorCount < 10 Then
                        intColorCount = intColorCount + 1      'Add a color every x rounds.
                    End If
                End If
                ' Rows must be recalculated from the new column count before the grid label and
                ' InitializeRound use them.
                CalculateRows()
                lblGridSize.Text = My.Resources.Resources.strGridSize & ": " & intColumns.ToString & " X " & intRows.ToString & ", " & My.Resources.Resources.strPercentComplete & ": 0%"
                InitializeRound()
                PlayingSurface.Visible = True
            Else
                ' Game over. The replay and saved-game flags are cleared so the next Play draws
                ' new seeds, unless Replay or Open File sets them again.
                bOpenedSavedGame = False
                bReplay = False
                cmdPause.Enabled = False
                mnuPause.Enabled = False
                mnuJumble.Enabled = False
                cmdTakeScore.Enabled = False
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True
                lblMessage.Text = My.Resources.Resources.strGameOver
                lblMessage.Refresh()
                ' The final score is converted to Long for the check, and the defaults flag is
                ' passed along with it. On a new high score, the top-score label is refreshed from
                ' slot 0 and the high score dialog is shown; otherwise there is only a two-second
                ' pause.
                If CheckForHighScore(CLng(dScore), CheckForDefaultSettings) = True Then          'Check for high score or it's ole golly time!!!
                    lblHighScore.Text = My.Resources.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
                    Dim f As New frmHighScores
                    ' This fixed entry is passed to the high score dialog as its default value.
                    f.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
                    f.CurrentGameName = "Box E"
                    f.ShowDialog()
                Else
                    MyAPI.Sleep(2000)
                End If
                lblRound.Visible = False
                lblScoreForNextRound.Visible = False
                lblGroupValue.Visible = False
                lblGridSize.Visible = False
                lblTimeRemaining.Visible = False
                cmdPlay.Text = My.Resources.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.Resources.strPlayCMD
                mnuPause.Text = My.Resources.Resources.strReplayCMD
                mnuPlayfullscreen.Enabled = True
                ' Setting the caption to the Replay text makes the next cmdPause_Click take its
                ' replay branch.
                cmdPause.Text = My.Resources.Resources.strReplayCMD
                cmdJumble.Enabled = False
                cmdPause.Enabled = True
                mnuPause.Enabled = True
                mnuOpenFile.Enabled = True
                lblMessage.Visible = False
                TimerBar.Visible = False
                picDecorative1.Visible = False
                PlayingSurface.Visible = False
                ShowSplashScreen(True)
                mnuGameOptions.Enabled = True
                ' Clearing this flag lets FormClosing save without calling EndGame.
                g_bPlayingAGame = False
            End If
            ' The timer status line is cleared on both paths, whether the game continues or ends.
            statusTimerInfo.Text = ""
            StatusBar.Refresh()
            Me.Cursor = Cursors.Default
        Catch Exc As Exception
            ' The cursor is reset here because an exception skips the reset at the end of the Try
            ' block.
            Me.Cursor = Cursors.Default
            oLogWriter.WriteLine("Error in TakeScore: " & Exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub
End Class
