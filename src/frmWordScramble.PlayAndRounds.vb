Option Strict On
Option Explicit On

Imports System.Drawing.Color

Imports CybeRix.ConstantsAndObjects
Imports CybeRix.Functions_Library

Partial Public Class frmWordScramble
    Inherits System.Windows.Forms.Form

#Region "Menu Event Procedures"
    ''' <summary>
    ''' One handler serves the Pause button and menu item, and its caption decides the action. The
    ''' Pause caption pauses the game, the Resume caption resumes it, and any other caption replays
    ''' the finished game. TakeScore sets that other caption to the Replay caption at game end. The
    ''' Static locals keep their values between clicks for the life of the form.
    ''' </summary>
    Private Sub cmdPause_Click(ByVal sender As System.Object,
                               ByVal e As System.EventArgs) _
                           Handles mnuPause.Click, cmdPause.Click
        Static bPauseMeansStart As Boolean = False
        ' Holds the information label text from the moment of pausing, so Resume can put back
        ' whatever the label said before the paused message replaced it.
        Static strOldGameInfo As String = ""

        Try
            ' Stopping both timers freezes TimerBar, so no time passes and the game timer cannot
            ' call TakeScore while paused. Hiding the phrase group and disabling Solve stops the
            ' player from studying or solving the phrase during the pause.
            If cmdPause.Text = My.Resources.strPauseCMD Then
                tmrGameTimer.Enabled = False
                tmrGuessTimer.Enabled = False
                bGamePaused = True
                grpPhrase.Visible = False
                cmdSolveIt.Enabled = False
                mnuSolveIt.Enabled = False
                cmdPause.Text = My.Resources.strResumeCMD
                mnuPause.Text = My.Resources.strResumeCMD
                ' The label text has to be copied before it is overwritten on the next line,
                ' otherwise Resume has nothing to restore.
                strOldGameInfo = lblInformation.Text
                lblInformation.Text = My.Resources.strGamePaused
            ElseIf (cmdPause.Text = My.Resources.strResumeCMD) Then 'paused, so start
                ' The captions switch back to Pause first, so the next click pauses again instead
                ' of resuming twice.
                cmdPause.Text = My.Resources.strPauseCMD
                mnuPause.Text = My.Resources.strPauseCMD
                bGamePaused = False
                lblInformation.Text = strOldGameInfo
                cmdSolveIt.Enabled = True
                mnuSolveIt.Enabled = True
                grpPhrase.Visible = True

                'start the timers...
                tmrGameTimer.Enabled = True
                ' During bonus letter selection only the game timer runs, the same rule
                ' InitializeRound applies when it starts a round.
                If bSelectingBonusLetters = False Then tmrGuessTimer.Enabled = True
            Else 'end the game
                ' The captions here are neither Pause nor Resume, which happens after TakeScore
                ' has ended the game and set the Replay caption. bReplay makes PlayGame reuse the
                ' stored round-1 seed and makes InitializeRound read the stored phrases instead of
                ' loading new ones.
                bReplay = True
                ' InitializeRound reads strPhrase2 and strPhrase3 directly on replay. A game that
                ' ended after round 1 or round 2 may never have loaded them, so they are filled
                ' here. The topic is read from the phrase group caption right after LoadPhrase,
                ' the same way InitializeRound records it.
                If strPhrase2 = "" Then 'have to have one
                    ' In random mode a fresh phrase type is drawn before each load, so each filled
                    ' phrase can come from a different type.
                    If mnuRandom.Checked Then
                        intPhraseType =
                          CInt(GetRandomNumber(1, 8, 0))
                    End If
                    LoadPhrase(strPhrase2)
                    strTopic2 = grpPhrase.Text
                End If

                If strPhrase3 = "" Then
                    If mnuRandom.Checked Then
                        intPhraseType =
                          CInt(GetRandomNumber(1, 8, 0))
                    End If
                    LoadPhrase(strPhrase3)
                    strTopic3 = grpPhrase.Text
                End If

                ' PlayGame runs the whole start-up path again, and with bReplay set it replays the
                ' stored phrases round by round.
                PlayGame(sender:=sender, e:=e)
            End If
        Catch ex As Exception
            ' Errors are logged and swallowed, so the buttons keep whatever state they reached
            ' before the failure.
            oLogWriter.WriteLine($"Error in Pause: {ex.Message}")
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the high-score table, window size, play count, options and tip number with
    ''' SaveSetting. SaveSetting stores them in the current user's registry area for VB program
    ''' settings.
    ''' </summary>
    Private Sub frmWordScramble_FormClosing(ByVal sender As System.Object,
                                            ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                        Handles Me.FormClosing
        Try
            ' EndGame is only consulted while a game is in progress. If it returns False, the
            ' close is cancelled before anything is saved.
            If g_bPlayingAGame AndAlso Not EndGame(sender, e) Then
                e.Cancel = True
                Exit Sub
            End If

            ' Slots 0 to 49 are written as "name,date,score". Str puts a leading space before a
            ' positive number, so Trim is needed: Str(5) is " 5" and the key becomes "High Score
            ' 5".
            For intScoreIndex As Integer = 0 To 49
                SaveSetting(AppName:="ZalbeVan's Game Suite",
                            Section:="Word Scramble High Scores",
                            Key:="High Score " & Trim(Str(intScoreIndex)),
                            Setting:=HighScores.PlayerName(intScoreIndex) & "," &
                                     CStr(HighScores.ScoreDate(intScoreIndex)) & "," &
                                     CStr(HighScores.Score(intScoreIndex)))
            Next

            SaveSetting(AppName:="ZalbeVan's Game Suite",
                        Section:="Window Size",
                        Key:="Word Scramble Width",
                        Setting:=CStr(Me.Width))
            SaveSetting(AppName:="ZalbeVan's Game Suite",
                        Section:="Window Size",
                        Key:="Word Scramble Height",
                        Setting:=CStr(Me.Height))
            ' The stored count is always one more than intPlayCount, so each close of the form
            ' adds one.
            SaveSetting(AppName:="ZalbeVan's Game Suite",
                        Section:="Stats",
                        Key:="Word Scramble Playcount",
                        Setting:=CStr(intPlayCount + 1))
            SaveSetting(AppName:="ZalbeVan's Game Suite",
                        Section:="Word Scramble Options",
                        Key:="Time Limit",
                        Setting:=CStr(intTimeLimit))
            SaveSetting(AppName:="ZalbeVan's Game Suite",
                        Section:="Word Scramble Options",
                        Key:="Time Bonus",
                        Setting:=CStr(intTimeBonus))
            SaveSetting(AppName:="ZalbeVan's Game Suite",
                        Section:="Word Scramble Options",
                        Key:="Guess Value",
                        Setting:=CStr(intGuessValue))
            SaveSetting(AppName:="ZalbeVan's Game Suite",
                        Section:="Word Scramble Options",
                        Key:="Phrase Completion Bonus",
                        Setting:=CStr(lPhraseCompletionBonus))
            SaveSetting(AppName:="ZalbeVan's Game Suite",
                        Section:="Word Scramble Options",
                        Key:="Score Needed For Bonus",
                        Setting:=CStr(lScoreRequiredForBonus))
            ' Random mode is stored as phrase type 9 instead of intPhraseType, because random mode
            ' overwrites intPhraseType with a drawn value every round.
            If mnuRandom.Checked Then
                SaveSetting(AppName:="ZalbeVan's Game Suite",
                            Section:="Word Scramble Options",
                            Key:="Phrase Type",
                            Setting:=CStr(9))
            Else
                SaveSetting(AppName:="ZalbeVan's Game Suite",
                            Section:="Word Scramble Options",
                            Key:="Phrase Type",
                            Setting:=CStr(intPhraseType))
            End If
            SaveSetting(AppName:="ZalbeVan's Game Suite",
                        Section:="Word Scramble Tips",
                        Key:="Tip Number",
                        Setting:=CStr(intTipNumber))

            oLogWriter.WriteLine("Closing " & Text & " dialog")
            oLogWriter.Flush()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmWordScramble_FormClosing: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, so exiting during a game still goes through the EndGame check and
    ''' the settings save.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object,
                              ByVal e As System.EventArgs) _
                          Handles mnuExit.Click, cmdExit.Click
        Me.Close()
    End Sub
#End Region

#Region "PlayCMD Event Procedures"
    ''' <summary>
    ''' The Play caption starts a new game. Any other caption is the End Game caption set by
    ''' InitializeRound, and EndGame's return value is ignored here.
    ''' </summary>
    Private Sub cmdPlay_Click(ByVal sender As System.Object,
                              ByVal e As System.EventArgs) _
                          Handles mnuPlay.Click, cmdPlay.Click
        Try
            If cmdPlay.Text = My.Resources.strPlayCMD Then
                ' The score is cleared here and not in the pause handler's replay path, so only a
                ' fresh Play starts from zero at this point.
                dScore = 0
                PlayGame(sender:=sender, e:=e)
            Else  'we must be quitting
                EndGame(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdPlay_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Starts a game at round 1, whether it is new, a replay or an opened saved game. The option,
    ''' open and save menus stay disabled until TakeScore's end-of-game branch turns them back on.
    ''' </summary>
    Private Sub PlayGame(ByVal sender As System.Object,
                         ByVal e As System.EventArgs)
        Try
            mnuGameOptions.Enabled = False
            mnuOpenFile.Enabled = False
            mnuSaveFile.Enabled = False
            'get rid of the splash screen
            ShowSplashScreen(False)
            Me.Refresh()

            ' A new game clears all stored phrases and topics and makes a new seed. Rnd() returns
            ' a value in [0, 1), so negating it gives a negative seed. Calling Rnd with a negative
            ' number reseeds the generator, so the Rnd draws that follow can be repeated by
            ' reseeding with the same value.
            If Not bReplay And Not bOpenedSavedGame Then
                'this is a new game
                strPhrase1 = "" : strPhrase2 = "" : strPhrase3 = ""
                strTopic1 = "" : strTopic2 = "" : strTopic3 = ""
                dRnd1Seed = -Rnd()
                Rnd(CSng(dRnd1Seed))
            Else
                ' A replay or opened save reseeds with the stored round-1 seed, so later Rnd draws
                ' match those of the original game.
                Rnd(CSng(dRnd1Seed))
            End If

            ' The bonus round hides guess pictures 2 to 8, so they are shown again for every new
            ' game.
            picGuess8.Visible = True
            picGuess7.Visible = True
            picGuess6.Visible = True
            picGuess5.Visible = True
            picGuess4.Visible = True
            picGuess3.Visible = True
            picGuess2.Visible = True

            g_bPlayingAGame = True
            bGamePaused = False
            bSelectingBonusLetters = False

            'initialize the board
            intRound = 0  'an easy trick
            ' InitializeRound adds one to intRound before using it, so starting from 0 makes this
            ' round 1.
            InitializeRound()

            dScore = 0
            UpDateScore(0)
            SetLetterValue()
            ' The "###,###" format turns 25000 into "25,000". A threshold of 0 would print as an
            ' empty string, because the format has only # placeholders.
            statusMakeBonus.Text =
                  My.Resources.strMakeXForBonus1 & " " &
                  Format(lScoreRequiredForBonus, "###,###") &
                  " " & My.Resources.strMakeXForBonus2

        Catch ex As Exception
            oLogWriter.WriteLine("Error in PlayGame: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Ends the current round: it stops the timers, awards the bonuses and then moves to round 2,
    ''' the bonus round or the end of the game. The game timer calls it when TimerBar reaches its
    ''' maximum.
    ''' </summary>
    Private Sub TakeScore()
        Try
            Me.Cursor = Cursors.WaitCursor
            tmrGameTimer.Enabled = False
            tmrGuessTimer.Enabled = False
            HideAllLetterLabels(True)

            ' The round counts as solved only if the bar is not full and the guesses are not used
            ' up (intGuessNumber of -1). If the bar is not full but intGuessNumber is -1, neither
            ' branch runs and no time or guess message is shown.
            If TimerBar.Value <> TimerBar.Maximum And intGuessNumber <> -1 Then
                tmrStartBlinkTimer.Enabled = False
                tmrEndBlinkTimer.Enabled = False

                'the user guessed the right answer
                picDecorative1.Image = My.Resources.PhydeauxEyesRight
                picDecorative1.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_ChimeUp, 1)

                'time bonus first
                UpDateScore((intTimeLimit - TimerBar.Value) * intTimeBonus)
                lblMessage.Text =
                      $"{My.Resources.strTimeBonus}: {Format((intTimeLimit - TimerBar.Value) * intTimeBonus, "#,###,###")}"
                lblMessage.Visible = True
                lblMessage.Refresh()
                ' Sleep blocks the UI thread, so each message is refreshed first to make sure it
                ' paints before the two-second freeze.
                MyAPI.Sleep(2000)

                'guess bonus
                If intRound <> 3 Then  'bonus round doesn't count for guesses
                    ' Guesses left is intGuessNumber + 1. InitializeRound sets it to 7, so an
                    ' unused set earns 8 × intGuessValue. With 4 left in the counter and a value
                    ' of 50, the bonus is 5 × 50 = 250.
                    UpDateScore(intGuessValue * (intGuessNumber + 1))
                    lblMessage.Text =
                          $"{(intGuessNumber + 1)} {My.Resources.strGuessesRemaining}: {Format(intGuessValue * (intGuessNumber + 1), "#,###,###")}"
                    lblMessage.Visible = True
                    lblMessage.Refresh()
                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1)
                    MyAPI.Sleep(2000)
                Else
                    ' The bonus round always pays a flat single guess value, whatever the counter
                    ' holds.
                    UpDateScore(intGuessValue)
                    lblMessage.Text =
                          $"1 {My.Resources.strGuessesRemaining}: {Format(intGuessValue, "#,###,###")}"
                    lblMessage.Visible = True
                    lblMessage.Refresh()
                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1)
                    MyAPI.Sleep(2000)
                End If
            ElseIf TimerBar.Value = TimerBar.Maximum Then
                'no time bonus, maybe a guess bonus
                lblMessage.Text = My.Resources.strTimeHasExpired
                lblMessage.Visible = True
                lblMessage.Refresh()
                MyAPI.Sleep(2000)
            End If

            'do completion bonus if needed
            If bCompleted Then
                ' The completion bonus is added on top of the time and guess bonuses whenever
                ' bCompleted was set during the round, including when time ran out.
                UpDateScore(lPhraseCompletionBonus)
                lblMessage.Text =
                    $"{My.Resources.strPhraseCompletionBonus}: {Format(lPhraseCompletionBonus, "#,###,###")}"
                lblMessage.Visible = True
                lblMessage.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1)
                MyAPI.Sleep(2000)
            End If

            'now prepare for the next round
            If intRound = 1 Then
                'go onto round 2, if possible
                Dim nextRound As New frmNextRound
                lblMessage.Text = My.Resources.strPrepareforRound2
                lblMessage.Refresh()
                nextRound.GameName = "Word Scramble"
                nextRound.ButtonText = My.Resources.strLetsPlayCMD
                nextRound.Message = My.Resources.strPrepareforRound2
                ' ShowDialog is modal, so the next round is not set up and its timers do not start
                ' until the player dismisses the dialog.
                nextRound.ShowDialog()
                lblMessage.Visible = False
                InitializeRound()
                'get a different random # generator
                If bReplay Or bOpenedSavedGame Then
                    Rnd(CSng(dRnd2Seed))
                Else
                    dRnd2Seed = -Rnd()
                    Rnd(CSng(dRnd2Seed))
                End If
            ElseIf (intRound = 2) And (dScore > lScoreRequiredForBonus) Then
                'bonus round
                Dim nextRound As New frmNextRound
                lblMessage.Text = My.Resources.strPrepareforBonusRound
                lblMessage.Refresh()
                nextRound.GameName = "Word Scramble"
                nextRound.ButtonText = My.Resources.strLetsPlayCMD
                nextRound.Message = My.Resources.strPrepareforBonusRound
                nextRound.ShowDialog()
                lblMessage.Visible = False
                ' The flag must be set before InitializeRound, which reads it to leave the guess
                ' timer off while letters are picked. The game timer still runs.
                bSelectingBonusLetters = True
                InitializeRound()

                lblInformation.Text = My.Resources.strSelect5ConsonantsAnd1Vowel
                lblInformation.Visible = True
                lblInformation.Refresh()
                EnableVowels(True)
                ' A value of -1 marks that no vowel has been picked yet.
                intVowelSelected = -1
                intConsonantsSelected = 0
                intArrayTracker = 0

                'disable the solve picture
                cmdSolveIt.Enabled = False
                mnuSolveIt.Enabled = False
                ' The bonus round has no guess counter to show, so the pictures are hidden.
                ' PlayGame shows them again for the next game.
                picGuess8.Visible = False
                picGuess7.Visible = False
                picGuess6.Visible = False
                picGuess5.Visible = False
                picGuess4.Visible = False
                picGuess3.Visible = False
                picGuess2.Visible = False

                'get a different random # generator
                If bReplay Or bOpenedSavedGame Then
                    Rnd(CSng(dRnd3Seed))
                Else
                    dRnd3Seed = -Rnd()
                    Rnd(CSng(dRnd3Seed))
                End If
            Else
                'end of game
                lblMessage.Text = My.Resources.strGameOver
                lblMessage.Refresh()
                mnuGameOptions.Enabled = True
                Me.Refresh()
                'check for highscore
                If CheckForHighScore(CLng(dScore),
                            CheckForDefaultSettings()) Then

                    ' The label shows slot 0 of the table as the high score.
                    lblHighScore.Text = $"{My.Resources.strHighScore}: {Format(HighScores.Score(0), "#,###,###")}"
                    Dim frmScores As New frmHighScores
                    ' The default entry uses the same "name,date,score" layout that FormClosing
                    ' writes for each slot.
                    frmScores.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
                    frmScores.CurrentGameName = "Word Scramble"
                    frmScores.ShowDialog()
                Else
                    MyAPI.Sleep(1000)
                End If
                lblMessage.Visible = False
                TimerBar.Visible = False
                cmdSolveIt.Enabled = False
                mnuSolveIt.Enabled = False
                picDecorative1.Visible = False
                lblRound.Visible = False
                lblTimeRemaining.Visible = False
                g_bPlayingAGame = False
                ' Clearing these flags makes the next Play a fresh game. The stored phrases,
                ' topics and seeds are kept, so the Replay caption set below can replay them
                ' through the pause handler.
                bOpenedSavedGame = False
                bReplay = False
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True
                mnuPause.Text = My.Resources.strReplayCMD
                cmdPause.Text = My.Resources.strReplayCMD 'if the player wants to replay
                mnuPause.Enabled = True
                cmdPause.Enabled = True
                grpPhrase.Visible = False
                ShowButtons(False)
                PictureBox1.Visible = False
                ShowGuessPics(False)
                GuessBar.Visible = False
                lblInformation.Text = ""
                lblInformation.Refresh()
                lblInformation.Visible = False
                statusTimerInfo.Text = ""
                'back to the splash screen
                ShowSplashScreen(True)
            End If
            ' The cursor is also reset in the Catch, so a failure does not leave the wait cursor
            ' showing.
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            oLogWriter.WriteLine("Error in TakeScore: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the next round: it adds one to intRound, resets the per-round state, picks the
    ''' phrase and starts the timers. Callers set intRound to one less than the round they want, as
    ''' PlayGame does with 0.
    ''' </summary>
    Private Sub InitializeRound()
        'redoes all menus for the next round
        Try
            lblMessage.Visible = False
            lblZalbeVanPresents.Visible = False
            lblGameName.Visible = False
            lblPartOf.Visible = False
            lblRound.Visible = True 'these will get changed later
            lblScore.Visible = True
            lblHighScore.Visible = True
            tmrStartBlinkTimer.Enabled = True
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Visible = True
            intRound = intRound + 1
            ' Round 3 is always labelled as the bonus round.
            If intRound = 3 Then
                lblRound.Text = My.Resources.strRoundBonus
            Else
                lblRound.Text = My.Resources.strRound & ": " & intRound.ToString
            End If

            lblMessage.Visible = False
            bVowelsUncovered = False
            ' A counter of 7 means 8 guesses remain, as TakeScore counts them with +1.
            intGuessNumber = 7
            bCompleted = False
            bSolving = False
            ' TimerBar counts elapsed seconds upward, and the time left is always intTimeLimit
            ' minus its value.
            TimerBar.Value = 0   'seconds
            TimerBar.Visible = True
            lblTimeRemaining.Visible = True
            GuessBar.Value = 0   '# of guesses remaining
            GuessBar.Visible = True
            cmdPlay.Text = My.Resources.strEndGameCMD
            mnuPlay.Text = My.Resources.strEndGameCMD
            cmdPause.Text = My.Resources.strPauseCMD
            mnuPause.Text = My.Resources.strPauseCMD
            cmdExit.Text = My.Resources.strExitCMD
            mnuPause.Enabled = True
            cmdSolveIt.Enabled = True
            mnuSolveIt.Enabled = True
            cmdPause.Enabled = True
            HideAllLetterLabels(True)
            PictureBox1.Visible = True
            ShowButtons(True)
            EnableVowels(False)
            grpPhrase.Visible = True

            'now get the phrase for this round
            If mnuRandom.Checked Then
                ' In random mode the type is drawn every round, even on replay, where the stored
                ' phrase is used anyway.
                intPhraseType =
                      CInt(GetRandomNumber(1, 8, 0))
            End If
            ' A replay or opened save takes the phrase and topic stored for this round number
            ' instead of loading a new one.
            If bReplay Or bOpenedSavedGame Then
                Select Case intRound
                    Case 1 : strCurrentGamePhrase = strPhrase1 : grpPhrase.Text = strTopic1
                    Case 2 : strCurrentGamePhrase = strPhrase2 : grpPhrase.Text = strTopic2
                    Case 3 : strCurrentGamePhrase = strPhrase3 : grpPhrase.Text = strTopic3
                End Select
            Else
                ' The phrase is trimmed before it is stored, so a replay shows exactly the text
                ' used here. The topic is taken from the phrase group caption after LoadPhrase has
                ' run.
                LoadPhrase(strCurrentGamePhrase)
                strCurrentGamePhrase = Trim(strCurrentGamePhrase)

                Select Case intRound
                    Case 1
                        strPhrase1 = strCurrentGamePhrase
                        strTopic1 = grpPhrase.Text
                    Case 2
                        strPhrase2 = strCurrentGamePhrase
                        strTopic2 = grpPhrase.Text
                    Case 3
                        strPhrase3 = strCurrentGamePhrase
                        strTopic3 = grpPhrase.Text
                End Select
            End If

            ShowPhrase(strCurrentGamePhrase)

            ReloadGuessPics()
            ShowGuessPics(True)

            'start the timers...
            tmrGameTimer.Enabled = True
            ' Only the game timer starts during bonus letter selection.
            If bSelectingBonusLetters = False Then tmrGuessTimer.Enabled = True

        Catch ex As Exception
            oLogWriter.WriteLine("Error in InitializeRound: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' A Show argument of True hides the labels, since visibility is set to Not Show. Either way
    ''' every label loses its text and goes back to black.
    ''' </summary>
    Private Sub HideAllLetterLabels(ByVal Show As Boolean)
        For Each lblLetter As Label In alblPhraseLabels
            lblLetter.Visible = Not Show
            lblLetter.Text = ""
            lblLetter.ForeColor = Black
            lblLetter.Refresh()
        Next
    End Sub

    ''' <summary>
    ''' Every button is re-enabled as well as shown or hidden, which undoes any disabling left from
    ''' the last round.
    ''' </summary>
    Private Sub ShowButtons(ByVal Show As Boolean)
        For Each btnButton As Button In abtnLetterButtons
            btnButton.Visible = Show
            btnButton.Enabled = True
        Next
    End Sub
#End Region

#Region "Timer Event Routines"
    ''' <summary>
    ''' The sound setting is saved as soon as it changes, unlike the other options, which are saved
    ''' only on close. It is stored as the text "True" or "False".
    ''' </summary>
    Private Sub mnuPlaySounds_Click _
                  (ByVal sender As System.Object,
                   ByVal e As System.EventArgs) _
                    Handles mnuPlaySounds.Click

        Try
            If mnuPlaySounds.Checked Then
                mnuPlaySounds.Checked = False
                g_bPlaySounds = False
            Else
                mnuPlaySounds.Checked = True
                g_bPlaySounds = True
            End If

            SaveSetting(AppName:="ZalbeVan's Game Suite",
                        Section:="General",
                        Key:="Play Sounds",
                        Setting:=CStr(mnuPlaySounds.Checked))
        Catch ex As Exception
            oLogWriter.WriteLine($"Error in mnuPlaySounds_Click: {ex.Message}")
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub tmrGameTimer_Tick(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) _
                               Handles tmrGameTimer.Tick

        ' The Static counter starts at 1 and survives pauses. The bar advances only on even counts
        ' (2, 4, 6 and so on), so it moves once every second tick.
        Static intWaitCount As Integer = 1

        Try
            'this timer handles all of the time labels
            'the way I got around the 500 ms delay on the timers is to put in
            'a counter and only do this every second time through to avoid 500 ms delay
            If ((intWaitCount Mod 2) = 0) Then
                TimerBar.Value = TimerBar.Value + 1  'simpler with the progress bar
            End If
            intWaitCount += 1

            'now check the status of the time available
            lblTimeRemaining.Text = $"{My.Resources.strTime}: {CInt(Int(intTimeLimit - TimerBar.Value))}"
            ' With less than 15 seconds left, the label flips between red and white on each tick.
            ' It plays a tick sound on the red flips until no time is left. From 15 to 30 seconds
            ' it is yellow, and above that it is lime.
            Select Case intTimeLimit - TimerBar.Value
                Case Is < 15
                    If lblTimeRemaining.ForeColor = Red Then
                        lblTimeRemaining.ForeColor = White
                    Else
                        lblTimeRemaining.ForeColor = Red
                        'play a tick to let them know
                        If (intTimeLimit - TimerBar.Value) > 0 Then
                            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tick, 1)
                        End If
                    End If
                    statusTimerInfo.Text = My.Resources.strTimeisJustAboutGone
                Case 14
                    lblTimeRemaining.ForeColor = Red
                    'play a tick to let them know
                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tick, 1)
                Case Is <= 30
                    lblTimeRemaining.ForeColor = Yellow
                    statusTimerInfo.Text = My.Resources.strBetterHurry
                Case Else
                    lblTimeRemaining.ForeColor = Lime
            End Select

            'check to see if time has run out
            If TimerBar.Value = TimerBar.Maximum Then
                lblTimeRemaining.Text = $"{My.Resources.strTime}: 0"
                lblTimeRemaining.Refresh()
                ' TakeScore stops this timer as its first step, so it is not re-entered from later
                ' ticks while it waits through its messages.
                TakeScore()
            End If
        Catch ex As Exception
            ' Errors are logged and the timer keeps running, so the next tick tries again.
            oLogWriter.WriteLine($"Error in tmrGameTimer_Tick: {ex.Message}")
            oLogWriter.Flush()
        End Try
    End Sub
#End Region

End Class
