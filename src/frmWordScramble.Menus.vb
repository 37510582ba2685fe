Imports System.Math
Imports System.Timers
Imports System.Threading
Imports System.IO
Imports System.IO.FileStream
Imports System.Data.DataRow
Imports System.Data.DataTable
Imports CybeRix.ConstantsAndObjects
Imports System.Net.Mail
Imports System.Net.Sockets
Imports System.Drawing.Point
Imports Microsoft.Office.Interop
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Environment
Partial Public Class frmWordScramble
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks the player to confirm quitting and returns True only when they answer Yes, leaving the
    ''' form in its idle state with the splash logo showing. On No it puts the game back as it found
    ''' it. An exception is logged and the function returns whatever value had been set before the
    ''' failure.
    ''' </summary>
    Private Function EndGame(sender As Object, e As System.EventArgs) As Boolean
        Try
            ' Records whether the player had already paused, so the No branch does not unpause a
            ' game the player paused on purpose.
            Dim bPausedAlready As Boolean = False
            EndGame = False
            ' cmdPause_Click is called here to pause and later to resume, so each call flips the
            ' paused state and the calls must come in pairs.
            If bGamePaused = False Then
                'pause the game
                cmdPause_Click(sender, e)
            Else
                'game already paused
                bPausedAlready = True
            End If

            'turn the blinking eyes off
            tmrStartBlinkTimer.Enabled = False
            ' The blink timer was disabled just before this, so it cannot swap the frown back to
            ' the normal face while the question is on screen.
            picDecorative1.Image = My.Resources.PhydeauxFrown
            picDecorative1.Refresh()

            'see if the user really wants to quit
            If MsgBox(My.Resources.strYouCurrentlyHaveGameInProgress, vbQuestion + vbYesNo, "Word Scramble") = vbYes Then
                'reset the screen
                cmdPlay.Text = My.Resources.strPlayCMD
                ' The Play command gets its Play caption back for the next game.
                mnuPlay.Text = My.Resources.strPlayCMD
                ' The pause command is relabelled with the replay caption and stays enabled after
                ' quitting, rather than being greyed out.
                mnuPause.Text = My.Resources.strReplayCMD
                cmdPause.Text = My.Resources.strReplayCMD
                cmdPause.Enabled = True
                mnuPause.Enabled = True
                ' With no round running there is nothing to solve, so both Solve It controls are
                ' turned off.
                cmdSolveIt.Enabled = False
                mnuSolveIt.Enabled = False
                ' Saving and opening games are enabled again in the idle state.
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True
                'stop the game
                EndGame = True
                ' Clears the flag that mnuOpenFile_Click sets after loading a file, so loaded
                ' phrases do not carry over into a later game by accident.
                bOpenedSavedGame = False
                bReplay = False
                ' Hides the round's message, clock, round label and timer bar along with the face
                ' picture.
                lblMessage.Visible = False
                lblTimeRemaining.Visible = False
                lblRound.Visible = False
                TimerBar.Visible = False
                picDecorative1.Visible = False
                'reset the status messages at the bottom of the screen
                statusMakeBonus.Text = My.Resources.strWelcomeTo & " Word Scramble"
                ' Status bar text goes back to the welcome messages, and the timer panel is
                ' emptied.
                statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
                statusTimerInfo.Text = ""
                StatusBar.Refresh()
                'reset phrase group frame
                grpPhrase.Visible = False
                'remove the buttons from the screen
                ShowButtons(False)
                'remove the pad from the key board
                PictureBox1.Visible = False
                'hide the guess smilies
                ShowGuessPics(False)
                'hide the guess timer
                GuessBar.Visible = False
                'hide the instructions
                lblInformation.Visible = False
                'deactivate the timer clock
                tmrGameTimer.Enabled = False
                ' Both game timers stop before their bars are zeroed, so no tick can refill a bar
                ' after it is reset.
                tmrGuessTimer.Enabled = False
                'deactivate the blinking bars by setting the value to zero
                GuessBar.Value = 0
                ' Zeroing the main bar as well leaves both bars empty for the splash screen.
                TimerBar.Value = 0
                'show the game logo
                ShowSplashScreen(True)
                'enable the options menu
                mnuGameOptions.Enabled = True
                'redraw the window
                Me.Refresh()
                'let the world know that we are not playing a game at this time
                g_bPlayingAGame = False
            Else
                'restart the game
                If bPausedAlready = False And g_bPlayingAGame = True Then
                    ' Resumes only if this method did the pausing and a game is still marked as in
                    ' progress.
                    cmdPause_Click(sender, e)
                End If
                ' Blinking restarts and the normal face returns after the frown shown during the
                ' question.
                tmrStartBlinkTimer.Enabled = True
                picDecorative1.Image = My.Resources.PhydeauxWithOutCards
                picDecorative1.Refresh()
            End If

        Catch ex As Exception
            ' Every handler in this class catches and logs its own errors and then flushes the
            ' log, so a failure never reaches the user as a crash.
            oLogWriter.WriteLine("Error in EndGame: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' Shows the options dialog, applies its values when the player confirms, and then may show a
    ''' one-time notice about custom or default scoring. The paused state is saved first so the game
    ''' resumes only if this handler paused it.
    ''' </summary>
    Private Sub mnuGameOptions_Click(sender As Object, e As System.EventArgs) Handles mnuGameOptions.Click
        Dim bPausedAlready As Boolean = bGamePaused
        Dim objWordScrambleOptions As New frmWordScrambleOptions
        Try
            'pause the game
            If g_bPlayingAGame = True And bGamePaused = False Then
                ' Pausing before the modal dialog keeps the round clock from running while the
                ' player edits settings.
                cmdPause_Click(sender, e)
            End If

            'initialize the controls
            objWordScrambleOptions.TimeLimit = intTimeLimit
            objWordScrambleOptions.TimeBonusPerSecond = intTimeBonus
            objWordScrambleOptions.PointsForBonusRound = lScoreRequiredForBonus
            objWordScrambleOptions.PointsForPhraseCompletion = lPhraseCompletionBonus
            objWordScrambleOptions.GuessValue = intGuessValue

            'show the Options window and get new settings
            If objWordScrambleOptions.ShowDialog = Windows.Forms.DialogResult.OK Then
                'set the new options
                intTimeLimit = CType(Val(objWordScrambleOptions.cboTimeLimit.Text), Integer)
                intTimeBonus = CType(Val(objWordScrambleOptions.cboTimeBonus.Text), Integer)
                lScoreRequiredForBonus = CType(Val(objWordScrambleOptions.cboScoreForBonus.Text), Long)
                lPhraseCompletionBonus = CType(Val(objWordScrambleOptions.cboPhraseCompletiononus.Text), Long)
                intGuessValue = CType(Val(objWordScrambleOptions.cboGuessValue.Text), Integer)

                'update the status bar text
                TimerBar.Maximum = intTimeLimit
                ' With the "#,###,###" format a value of 0 produces an empty string, so a
                ' threshold of 0 would show a blank number in the status text.
                statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format(lScoreRequiredForBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2
            End If


            ' This check runs whether the dialog ended with OK or Cancel. Its result chooses
            ' between the custom-scoring notice and the default-settings notice, and each notice
            ' has its own registry flag.
            If CheckForDefaultSettings() = False Then
                'if so, show the warning if the it is flagged to display
                If CType(GetSetting("ZalbeVan's Game Suite", "Word Scramble Warnings", "Custom Scoring On", True), Boolean) = True Then
                    Dim frmWarningBox As New frmCustomizedOptions
                    'show the user that the score are being doubled
                    frmWarningBox.lbInfo.Text = My.Resources.strWarningCustomOptions
                    frmWarningBox.ShowDialog()
                    'see if they don't want this message to appear again
                    If frmWarningBox.chkDoNotShow.Checked = True Then
                        ' Stores the string "False", which the GetSetting check above reads as
                        ' False, so this notice is suppressed from then on.
                        SaveSetting("ZalbeVan's Game Suite", "Word Scramble Warnings", "Custom Scoring On", CType(False, String))
                    End If
                    frmWarningBox.Dispose()
                End If
            Else
                'if so, show the warning if the it is flagged to display
                If CType(GetSetting("ZalbeVan's Game Suite", "Word Scramble Warnings", "Custom Scoring Off", True), Boolean) = True Then
                    Dim frmWarningBox As New frmCustomizedOptions
                    'show the user that the score are being doubled
                    frmWarningBox.lbInfo.Text = My.Resources.strGameOptionsAreNowSetToDefault
                    frmWarningBox.ShowDialog()
                    'see if they don't want this message to appear again
                    If frmWarningBox.chkDoNotShow.Checked = True Then
                        ' Same suppression, but for the default-settings notice only; the
                        ' custom-scoring flag is unaffected.
                        SaveSetting("ZalbeVan's Game Suite", "Word Scramble Warnings", "Custom Scoring Off", CType(False, String))
                    End If
                    frmWarningBox.Dispose()
                End If
            End If

            'start the game up again
            If g_bPlayingAGame = True And bPausedAlready = False Then
                ' Undoes the pause from the start of this handler, and only if that pause came
                ' from here.
                cmdPause_Click(sender, e)
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuGameOptions_Click: " & ex.Message)
            oLogWriter.Flush()
        Finally
            objWordScrambleOptions.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' One-shot timer: it restores the normal face after a shocked image set elsewhere, then turns
    ''' itself off so it fires once per enabling.
    ''' </summary>
    Private Sub tmrSmileyTimer_Tick(sender As System.Object, e As System.EventArgs) Handles tmrSmileyTimer.Tick
        'reset the shocked look on Smiley
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrSmileyTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Handles both the button and the menu item. It sets bSolving and disables both pause and
    ''' Solve It, so once Solve It mode starts it cannot be paused or entered a second time in the
    ''' round.
    ''' </summary>
    Private Sub cmdSolveIt_Click(sender As Object, e As System.EventArgs) Handles cmdSolveIt.Click, mnuSolveIt.Click
        bSolving = True 'disable the "solve it" menu item and button, disable the pause menu item and button
        tmrGameTimer.Enabled = False
        'Better wrap it up now!
        cmdPause.Enabled = False
        ' The menu items are disabled together with their buttons, so neither route can reach the
        ' same action.
        mnuPause.Enabled = False
        cmdSolveIt.Enabled = False
        mnuSolveIt.Enabled = False
        'set the guess timer bar to zero - this will disable the timer control and prevent its events from occurring
        GuessBar.Value = 0
        'enable the vowels
        EnableVowels(True)
    End Sub

    ''' <summary>
    ''' Minimizing during an active, unpaused game pauses it. Restoring the window does not resume
    ''' play, so the player must unpause by hand.
    ''' </summary>
    Private Sub frmWordScramble_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        'is the window minimized?
        If Me.WindowState = FormWindowState.Minimized And g_bPlayingAGame = True And bGamePaused = False Then
            cmdPause_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' First half of the blink cycle. It shows the closed-eye image and arms tmrEndBlinkTimer,
    ''' which reopens the eyes, and it picks a new random gap before the next blink.
    ''' </summary>
    Private Sub tmrBlinkTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStartBlinkTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCardsBlink
        'start the blinking timer
        tmrEndBlinkTimer.Enabled = True
        'Set what intervals they will blink at - it will be random
        tmrStartBlinkTimer.Interval = CType(Functions_Library.GetRandomNumber(2000, 10000, 0), Integer)
    End Sub

    ''' <summary>
    ''' Second half of the blink cycle: it reopens the eyes and disables itself, so it runs once per
    ''' blink until tmrBlinkTimer_Tick enables it again.
    ''' </summary>
    Private Sub tmrEndBlinkTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEndBlinkTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrEndBlinkTimer.Enabled = False
        tmrEndBlinkTimer.Interval = intDefaultTimeBonus
    End Sub

    ''' <summary>
    ''' Pauses an active game, clears the stored scores for this game through Functions_Library,
    ''' then redisplays the top entry, Score(0). Formatting with "#,###,###" shows a blank when that
    ''' score is 0.
    ''' </summary>
    Private Sub mnuClearHighScores_Click(sender As Object, e As System.EventArgs) Handles mnuClearHighScores.Click
        ' Purpose: Shows the user the Highscore dialog box to allow user to clear the scores.
        '
        ' Accepts: Nothing
        ' Returns: Nothing
        ' Modifies: Nothing
        Dim bPausedAlready As Boolean = bGamePaused
        Try
            'pause the game
            If g_bPlayingAGame = True And bGamePaused = False Then
                ' Pauses so the round clock does not run during the clearing step.
                cmdPause_Click(sender, e)
            End If

            'clear out the high scores
            Functions_Library.ClearHighScores("Word Scramble", "ZalbeVan, 4/3/2016, 100")

            'update the high score now
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
            ' Refresh repaints the label right away instead of waiting for the next paint cycle.
            lblHighScore.Refresh()

            'start the game up again
            If g_bPlayingAGame = True And bPausedAlready = False Then
                cmdPause_Click(sender, e)
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuClearHighScores_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current game to a .wrd file as nine lines: the three seeds, then phrase and topic
    ''' for rounds 1 to 3. mnuOpenFile_Click reads them back in exactly this order, so the two
    ''' methods must change together.
    ''' </summary>
    Private Sub mnuSaveFile_Click(sender As Object, e As System.EventArgs) Handles mnuSaveFile.Click
        Try
            Dim strFileName As String
            Dim strPath As String = g_strAppPath & "Saved Games"
            Dim oStreamWriter As StreamWriter
            ' Dir returns an empty string when the folder is missing, and in that case the Saved
            ' Games folder is created under the application path.
            If Dir(strPath, vbDirectory) = "" Then
                Dim DInfo As DirectoryInfo = Directory.CreateDirectory(strPath)
            End If

            ' Clearing FileName first means a cancelled dialog leaves it empty, and the check
            ' below then skips writing.
            dlgSaveFile.FileName = ""
            dlgSaveFile.Filter = "Word Scramble Games (*.wrd)|*.wrd"
            dlgSaveFile.FilterIndex = 1
            dlgSaveFile.Title = My.Resources.strSaveGame
            dlgSaveFile.InitialDirectory = strPath
            dlgSaveFile.ShowDialog()

            strFileName = dlgSaveFile.FileName
            If strFileName <> "" Then
                ' Passing False for append means an existing file of the same name is overwritten,
                ' not extended.
                oStreamWriter = New StreamWriter(strFileName, False)
                'if the second and/or third phrases are not currently loaded then load them
                If strPhrase2 = "" Then
                    'get the phrase
                    If mnuRandom.Checked = True Then
                        'pick the phrase type to load
                        intPhraseType = CType(Functions_Library.GetRandomNumber(1, 8, 0), Integer)
                    End If
                    'load the second Phrase with a value
                    LoadPhrase(strPhrase2)
                    ' The topic is read back from grpPhrase.Text after LoadPhrase runs, so
                    ' unplayed rounds are filled in before saving and the file always holds all
                    ' three phrases.
                    strTopic2 = grpPhrase.Text
                End If

                ' Round 3's phrase is loaded the same way when it is still empty. With random
                ' topics on, a phrase type from 1 to 8 is picked for each load.
                If strPhrase3 = "" Then
                    'get the phrase
                    If mnuRandom.Checked = True Then
                        'pick the phrase type to load
                        intPhraseType = CType(Functions_Library.GetRandomNumber(1, 8, 0), Integer)
                    End If
                    'load the third Phrase with a value
                    LoadPhrase(strPhrase3)
                    strTopic3 = grpPhrase.Text
                End If

                'set the current game phrase and current game topic
                'depending on the round
                Select Case intRound
                    ' Loading spare phrases changed grpPhrase.Text, so the phrase and caption of
                    ' the round in play are put back here. A round number outside 1 to 3 leaves
                    ' them as they were.
                    Case 1
                        strCurrentGamePhrase = strPhrase1
                        grpPhrase.Text = strTopic1
                    Case 2
                        strCurrentGamePhrase = strPhrase2
                        grpPhrase.Text = strTopic2
                    Case 3
                        strCurrentGamePhrase = strPhrase3
                        grpPhrase.Text = strTopic3
                End Select

                ' Joining the values with vbCrLf inside one WriteLine gives one value per line,
                ' nine lines in all.
                oStreamWriter.WriteLine(dRnd1Seed.ToString & vbCrLf & dRnd2Seed.ToString & vbCrLf & dRnd3Seed.ToString & vbCrLf & _
                         strPhrase1 & vbCrLf & strTopic1 & vbCrLf & strPhrase2 & vbCrLf & strTopic2 & vbCrLf & strPhrase3 & vbCrLf & strTopic3)
                oStreamWriter.Flush()
                oStreamWriter.Close()
            End If
            dlgSaveFile.Dispose()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuSaveFile_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Reads a .wrd file written by mnuSaveFile_Click back into the seed, phrase and topic fields
    ''' and sets bOpenedSavedGame. Nothing here starts a game.
    ''' </summary>
    Private Sub mnuOpenFile_Click(sender As Object, e As System.EventArgs) Handles mnuOpenFile.Click
        Dim oFileNum As Long
        Dim strPath As String = g_strAppPath & "Saved Games"
        Try
            ' As when saving, the Saved Games folder is created if it is missing so the dialog can
            ' open there.
            If Dir(strPath, vbDirectory) = "" Then
                Dim DInfo As DirectoryInfo = Directory.CreateDirectory(strPath)
            End If

            dlgOpenFile.FileName = ""
            dlgOpenFile.Filter = "Word Scramble Games (*.wrd)|*.wrd"
            dlgOpenFile.FilterIndex = 1
            dlgOpenFile.Title = My.Resources.strOpenSavedGame
            dlgOpenFile.InitialDirectory = strPath
            dlgOpenFile.Multiselect = False
            ' CBool of any non-zero DialogResult, including Cancel, is True. The empty-FileName
            ' check, set up by clearing the name above, is what actually skips a cancelled dialog.
            If CBool(dlgOpenFile.ShowDialog) And dlgOpenFile.FileName <> "" Then
                ' FreeFile returns an unused file number for the FileOpen, LineInput and FileClose
                ' calls that follow.
                oFileNum = FreeFile()
                FileOpen(CType(oFileNum, Integer), dlgOpenFile.FileName, OpenMode.Input)
                Try
                    ' Lines are read in the order they were saved: three seeds converted to Double,
                    ' then phrase and topic pairs. If the file has fewer lines, LineInput throws and
                    ' the error is logged, and fields read before that point keep their new values.
                    dRnd1Seed = CType(LineInput(CType(oFileNum, Integer)), Double)
                    dRnd2Seed = CType(LineInput(CType(oFileNum, Integer)), Double)
                    dRnd3Seed = CType(LineInput(CType(oFileNum, Integer)), Double)
                    strPhrase1 = LineInput(CType(oFileNum, Integer))
                    strTopic1 = LineInput(CType(oFileNum, Integer))
                    strPhrase2 = LineInput(CType(oFileNum, Integer))
                    strTopic2 = LineInput(CType(oFileNum, Integer))
                    strPhrase3 = LineInput(CType(oFileNum, Integer))
                    strTopic3 = LineInput(CType(oFileNum, Integer))
                Finally
                    FileClose(CType(oFileNum, Integer))
                End Try
                ' The flag is set only after all nine lines are read, so a failed read leaves it
                ' unchanged.
                bOpenedSavedGame = True
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuOpenFile_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the high-score dialog for this game with its default entry, wrapped in the same pause
    ''' and resume pairing used by the other menu handlers.
    ''' </summary>
    Private Sub mnuViewHighScores_Click(sender As Object, e As System.EventArgs) Handles mnuViewHighScores.Click
        ' Purpose: Shows the user the Highscore dialog box.
        '
        ' Accepts: Nothing
        ' Returns: Nothing
        ' Modifies: Nothing
        Dim bPausedAlready As Boolean = bGamePaused
        Dim objHighScores As New frmHighScores
        Try
            'pause the game
            If g_bPlayingAGame = True And bGamePaused = False Then
                cmdPause_Click(sender, e)
            End If

            'set the default score value and game name
            objHighScores.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
            objHighScores.CurrentGameName = "Word Scramble"
            'update the high scores Grid
            objHighScores.ShowDialog()

            'start the game up again
            If g_bPlayingAGame = True And bPausedAlready = False Then
                cmdPause_Click(sender, e)
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuViewHighScores_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Pauses an active game before opening the high-score page through OpenWebAddress.
    ''' </summary>
    Private Sub mnuVisitTheHighScoreWebSite_Click(sender As Object, e As System.EventArgs) Handles mnuVisitTheHighScoreWebSite.Click
        Dim bPausedAlready As Boolean = bGamePaused
        Try
            'pause the game
            If g_bPlayingAGame = True And bGamePaused = False Then
                cmdPause_Click(sender, e)
            End If

            OpenWebAddress("http://www.gamesuite.example/High%20Scores.htm")

        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuVisitTheHighScoreWebSite_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the registration dialog with the game paused. Afterwards, if g_bRegisteredUser is set,
    ''' it enables Play and shows the game title and version.
    ''' </summary>
    Private Sub mnuRegistration_Click(sender As Object, e As System.EventArgs) Handles mnuRegistration.Click
        Dim bPausedAlready As Boolean = bGamePaused
        Dim objRegistration As New frmRegistration
        Try
            'pause the game
            If g_bPlayingAGame = True And bGamePaused = False Then
                cmdPause_Click(sender, e)
            End If

            objRegistration.ShowDialog()

            'start the game up again
            If g_bPlayingAGame = True And bPausedAlready = False Then
                cmdPause_Click(sender, e)
            End If

            'if the user is registered show him the version information
            If g_bRegisteredUser = True Then
                ' Play is enabled here only for registered users, both as a button and as a menu
                ' item.
                cmdPlay.Enabled = True
                mnuPlay.Enabled = True
                lblGameName.Text = "Word Scramble"
                lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
            End If


        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuRegistration_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Builds the rules text when clicked from the current time limit, bonus threshold, completion
    ''' bonus, guess value and time bonus, so the text always matches the latest settings.
    ''' </summary>
    Private Sub mnuRules_Click(sender As Object, e As System.EventArgs) Handles mnuRules.Click
        Dim bPausedAlready As Boolean = bGamePaused
        Dim objRules As New frmRules
        Try
            'pause the game
            If g_bPlayingAGame = True And bGamePaused = False Then
                cmdPause_Click(sender, e)
            End If
            objRules.GameName = "Word Scramble"
            ' Each setting is formatted with "###,###,###" or "###,###", which produce an empty
            ' string for 0, so a zero setting appears as a blank in the rules.
            objRules.GameRules = "As with most games, the object of Word Scramble! is to attain the highest number of points possible. The game consists of two rounds, each lasting " & intTimeLimit.ToString & " seconds. If you earn more than " & Format(lScoreRequiredForBonus, "###,###,###") & " points in these rounds you are awarded an additional bonus round." & vbCrLf & vbCrLf & _
                "The game begins by displaying a combination of empty boxes, each of which represents a letter in a common phrase or name. Your job is to figure out what the phrase or name is by choosing letters from the alphabet. Initially you can select only consonants. Once you have selected a letter which appears in the phrase you are allowed to select vowels (this is why the buttons for the vowels are disabled at the start of each round)." & vbCrLf & vbCrLf & _
                "You are allowed 7 incorrect letter selections (or 'guesses') in each round. If you exceed this number, the phrase is displayed and the round is terminated. You are allowed to keep any points earned during the round." & vbCrLf & vbCrLf & _
                "When you solve the phrase you are awarded an additional " & Format(lPhraseCompletionBonus, "###,###,###") & " points. In addition, you are awarded " & Format(intGuessValue, "###,###,###") & " points for each remaining guess. Remaining guesses are represented by smiley faces located near the bottom of the Word Scramble window." & vbCrLf & vbCrLf & _
                "When you select a letter which appears in the phrase, you are awarded a certain number of points for each occurrence of the letter. The number of points awarded for each letter (known as the letter value) will fall between 250 and 180,000. The letter value is randomly generated and is based on the number of characters in the phrase. The average letter value will be significantly higher for phrases containing fewer characters. This algorithm was adopted to create a level playing field for each round regardless of the number of characters in the phrase. The current letter value is displayed in the center of the Word Scramble window. " & vbCrLf & vbCrLf & _
                "When you think you know the solution to the phrase you can click on the 'Solve It' command button. Selecting this command will cause two things to happen: One, the main game clock is stopped, and two, the letter value is locked for the duration of the round. Its obvious that using the 'Solve It' command button has it's advantages! Once you know the solution, wait for a high letter value and lock it in! Likewise, if you are running out of time, clicking the 'Solve It' command button can help. Note that the Guess timer continues to run when in Solve It mode." & vbCrLf & vbCrLf & _
                "Unfortunately, the 'Solve It' command button has its down side as well. Once you click it you must solve the phrase without making any errors. If you select a letter which does not appear in the phrase the round is terminated. You are allowed to keep any points earned during the round." & vbCrLf & vbCrLf & _
                "When you reach the Bonus Round things get a little trickier. As in rounds 1 and 2, you are presented with a blank phrase. You begin the round by selecting 5 consonants and 1 vowel. If any of them appear in the phrase they will be uncovered. You must then solve the puzzle by selecting additional letters. However any incorrect letter selection will terminate the round." & vbCrLf & vbCrLf & _
                "Timers: There are two timers used in Word Scramble. The main game timer, which appears in the upper left corner of the window, describes the time remaining in the current round. The second timer, called the 'guess timer', appears just above the alphabet command buttons. In rounds 1 and 2, you must select letters before the guess timer expires. If you fail to do so, one of your 'guesses' is eliminated. Each time you select a letter, the guess timer is reset to 0." & vbCrLf & vbCrLf & _
                "Additional points: When you complete each round, you are awarded " & Format(intTimeBonus, "###,###") & " points for each second remaining in the round." & vbCrLf & vbCrLf & _
                "When you register your copy, you will have unlimited access to all features in all games, as well as free Game Suite upgrades for life. See the 'Registration...' command under the 'Help' menu for more information (this menu item does not appear in the registered version)." & vbCrLf & vbCrLf & _
                "Good luck and have fun!"

            ' The dialog is widened to 600 pixels before it is shown to fit the long text.
            objRules.Width = 600
            objRules.ShowDialog()

            'start the game up again
            If g_bPlayingAGame = True And bPausedAlready = False Then
                cmdPause_Click(sender, e)
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuRules_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the about box with the game name and the play count, pausing and resuming the same way
    ''' as the other dialogs.
    ''' </summary>
    Private Sub mnuAbout_Click(sender As Object, e As System.EventArgs) Handles mnuAbout.Click
        Dim objAboutBox As New frmAboutBox
        Dim bPausedAlready As Boolean = bGamePaused
        Try
            'pause the game
            If g_bPlayingAGame = True And bGamePaused = False Then
                cmdPause_Click(sender, e)
            End If
            'set the game name
            objAboutBox.GameName = "Word Scramble"
            'set the play count
            objAboutBox.PlayCount = intPlayCount

            objAboutBox.ShowDialog()

            'start the game up again
            If g_bPlayingAGame = True And bPausedAlready = False Then
                cmdPause_Click(sender, e)
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuAbout_Click: " & ex.Message)
            oLogWriter.Flush()
        Finally
            objAboutBox.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Adds ScoreToAdd to dScore and repaints the label at once. A negative value lowers the score.
    ''' For example, 1200 plus 350 displays "1,550", and the "##0" ending makes a zero score show
    ''' "0" rather than a blank.
    ''' </summary>
    Private Sub UpDateScore(ByVal ScoreToAdd As Long)

        ' Purpose: Writes the current score to the form score board
        '
        ' Accepts: Score to add to the current score
        ' Returns: Nothing
        ' Modifies: 'dScore'
        Try
            dScore += ScoreToAdd
            lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,##0")
            lblScore.Refresh()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpDateScore: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Runs the splash-logo animation by moving twelve picture boxes, each with its own index from
    ''' 1 to 12, on every tick. It stops moving them as soon as a game is being played.
    ''' </summary>
    Private Sub tmrLogoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLogoTimer.Tick
        ' A Static local keeps its value between ticks, so the one-second pause below happens only
        ' on the first tick that runs the animation.
        Static bActive = False
        Try
            ' While a game is in progress the tick returns at once, leaving the logo pieces where
            ' they are.
            If g_bPlayingAGame = True Then Exit Sub
            If Not bActive Then
                ' MyAPI.Sleep runs on the form's thread, so the window does not respond during
                ' that first second.
                MyAPI.Sleep(1000)   'sleep for 1 second before starting the animation
                bActive = True
            End If
            'start the game logo animation
            MoveSplashScreenObject(picBox1, 1)
            MoveSplashScreenObject(picBox2, 2)
            MoveSplashScreenObject(picBox3, 3)
            MoveSplashScreenObject(picBox4, 4)
            MoveSplashScreenObject(picBox5, 5)
            MoveSplashScreenObject(picBox6, 6)
            MoveSplashScreenObject(picBox7, 7)
            MoveSplashScreenObject(picBox8, 8)
            MoveSplashScreenObject(picBox9, 9)
            MoveSplashScreenObject(picBox10, 10)
            MoveSplashScreenObject(picBox11, 11)
            MoveSplashScreenObject(picBox12, 12)

        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrLogoTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
