Option Explicit On

Imports System.IO
Imports System.Globalization

Partial Public Class frmBoxE
    Inherits System.Windows.Forms.Form

#Region "Constants and Declarations"
    '''''''''''''''''''
    'form variables

#End Region

#Region "Procedures"
    ''' <summary>
    ''' Sets up clears the board and sets up the next round
    ''' </summary>
    Private Sub InitializeRound()
        ' Any exception is written to oLogWriter and the rest of the round setup is skipped, so
        ' the labels, board and buttons can be left half set up.
        Try
            ' Extra pixels taken off the surface in the maximized fit loop below; it grows by 5 on
            ' every pass, so the surface shrinks by 30, then 35, then 40 and so on until it fits.
            Dim intTestHeight As Integer = 30 'sometimes the height needs to be adjusted to keep the score board visible

            lblMessage.Visible = False
            lblZalbeVanPresents.Visible = False
            lblGameName.Visible = False
            lblPartOf.Visible = False
            lblScoreForNextRound.Visible = True
            lblRound.Visible = True
            lblGroupValue.Visible = True
            ' The board's cleared percentage is set back to 0 so the grid label's "0%" matches the
            ' board state.
            objGameBoard.PercentCleared = 0
            ' The round target is held as a whole number; the label on the next line still formats
            ' the Double value.
            dPointsForNextRound = CLng(dScoreForNextRound)
            ' The pattern keeps at least one digit and groups thousands, so 2500 shows as "2,500"
            ' and 0 shows as "0".
            lblScoreForNextRound.Text = My.Resources.strPointsNeededForNextRound & ": " & Format(dScoreForNextRound, "###,###,###,##0")
            lblGroupValue.Text = My.Resources.strGroupValue & ": 0"
            lblGridSize.Visible = True
            lblGridSize.Refresh()
            lblGroupValue.Refresh()
            lblScore.Visible = True
            lblHighScore.Visible = True
            ' Starts the random blink cycle; tmrBlinkTimer_Tick and tmrEndBlinkTimer_Tick then
            ' keep passing control to each other.
            tmrStartBlinkTimer.Enabled = True
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Visible = True
            lblScoreForNextRound.ForeColor = Color.DarkOrange
            lblRound.Text = My.Resources.strRound & ": " & intRound.ToString()
            ' Per-round counters and flags are reset here, so nothing scored, jumbled or dropped
            ' in the last round carries over.
            dCurrentRoundScore = 0
            objGameBoard.DropColumns = bDropBoxes
            lblMessage.Visible = False
            intJumblesTaken = 0

            'the playing surface width depends on how many columns there are, and we have to allow for the spacing between the boxes
            PlayingSurface.Width = Me.Width - cmdPlay.Width - 70
            PlayingSurface.Height = Me.Height - 110
            mnuPlayfullscreen.Enabled = False
            ' For example a 700 pixel wide surface with 14 columns and spacing 2 gives 700 / 14 -
            ' 2 = 48; CInt rounds a fractional result to the nearest whole number.
            intBoxSize = CInt(PlayingSurface.Width / intColumns - intSpacing)
            objGameBoard.BoxSize = intBoxSize

            ' Must run after intBoxSize is known and before InitializeBoardArray, because the
            ' array is sized from intRows.
            CalculateRows() 'ChangeGridSize may have changed this, adjust the number of rows for the board size

            'Redimension and initialize the Game Board array for this round
            objGameBoard.InitializeBoardArray(intColumns - 1, intRows - 1, intBoxSize, intColorCount, intSpacing, intGroupSize)

            'the playing surface width depends on how many columns there are, and we have to allow for the spacing between the boxes
            'the last column and row are one number lower than the game board array
            'because the arrays start at 0, but the size of the game array starts at 1
            PlayingSurface.Width = objGameBoard.aBoxArray(intColumns - 1, intRows - 1).X + intBoxSize + 3 * intSpacing
            PlayingSurface.Height = objGameBoard.aBoxArray(intColumns - 1, intRows - 1).Y + intBoxSize + 3 * intSpacing

            'make sure the heights fit on the screen
            'if the screen is maximized, make sure the playing surface is not too big to fit
            'smaller columns may extend the height
            If Me.WindowState = FormWindowState.Maximized Then
                ' Runs only while maximized; each pass shrinks the first estimate by
                ' intTestHeight, rebuilds the whole board array and measures it again, and the
                ' loop ends only once the height is at most the form height less 175.
                While PlayingSurface.Height > Me.Height - 175
                    PlayingSurface.Width = Me.Width - cmdPlay.Width - 70 - intTestHeight
                    PlayingSurface.Height = Me.Height - 110 - intTestHeight
                    mnuPlayfullscreen.Enabled = False
                    intBoxSize = CInt(PlayingSurface.Width / intColumns - intSpacing)
                    objGameBoard.BoxSize = intBoxSize

                    CalculateRows() 'ChangeGridSize may have changed this, adjust the number of rows for the board size

                    'Redimension and initialize the Game Board array for this round
                    objGameBoard.InitializeBoardArray(intColumns - 1, intRows - 1, intBoxSize, intColorCount, intSpacing, intGroupSize)

                    'the playing surface width depends on how many columns there are, and we have to allow for the spacing between the boxes
                    'the last column and row are one number lower than the game board array
                    'because the arrays start at 0, but the size of the game array starts at 1
                    PlayingSurface.Width = objGameBoard.aBoxArray(intColumns - 1, intRows - 1).X + intBoxSize + 3 * intSpacing
                    PlayingSurface.Height = objGameBoard.aBoxArray(intColumns - 1, intRows - 1).Y + intBoxSize + 3 * intSpacing
                    intTestHeight = intTestHeight + 5
                End While
            End If

            lblGridSize.Text = My.Resources.strGridSize & ": " & intColumns.ToString() & " X " & intRows.ToString() & ", " & My.Resources.strPercentComplete & ": 0%"
            'Position the score board
            lblGridSize.Top = PlayingSurface.Top + PlayingSurface.Height + 2
            ' The score board labels are placed only after the final surface size is known, so
            ' they sit just under the board and line up with its right edge.
            lblScoreForNextRound.Top = lblGridSize.Top
            lblScoreForNextRound.Left = PlayingSurface.Left + PlayingSurface.Width - lblScoreForNextRound.Width
            lblGroupValue.Top = lblGridSize.Top + lblGridSize.Height + 2
            lblInfo.Top = lblGroupValue.Top
            lblInfo.Left = lblScoreForNextRound.Left
            TimerBar.Visible = True
            lblTimeRemaining.Visible = True
            ' Setting the bar back to 0 gives a full countdown, because the tick handler counts
            ' the time left as intTimeLimit minus the bar value.
            TimerBar.Value = 0


            'set up the buttons and menus 
            cmdPlay.Text = My.Resources.strEndGameCMD
            ' While a round runs, the Play controls act as End Game and the Pause controls act as
            ' Pause; EndGame later changes them to Play and Replay.
            mnuPlay.Text = My.Resources.strEndGameCMD
            cmdJumble.Text = My.Resources.strJumbleCMD
            mnuJumble.Text = My.Resources.strJumbleCMD
            cmdTakeScore.Text = My.Resources.strTakeScoreCMD
            cmdPause.Text = My.Resources.strPauseCMD
            mnuPause.Text = My.Resources.strPauseCMD
            cmdExit.Text = My.Resources.strExitCMD
            mnuJumble.Enabled = True
            mnuPause.Enabled = True
            cmdJumble.Enabled = True
            cmdTakeScore.Enabled = True
            cmdPause.Enabled = True
            ' The countdown starts last, after the board and controls are ready, so no tick can
            ' run against a board that is still being built.
            tmrGameTimer.Enabled = True

        Catch ex As Exception
            ' Errors are logged and flushed at once rather than shown to the player.
            oLogWriter.WriteLine("Error in InitializeRound: " & ex.Message)
            oLogWriter.Flush()

        End Try
    End Sub

    ''' <summary>
    ''' Sets whether the sounds should play
    ''' </summary>
    Private Sub mnuPlaySounds_Click(sender As Object, e As EventArgs) Handles mnuPlaySounds.Click

        Try
            ' Checked and g_bPlaySounds are always flipped together, so the menu tick and the
            ' global sound flag stay the same.
            If mnuPlaySounds.Checked Then
                mnuPlaySounds.Checked = False
                g_bPlaySounds = False
            Else
                mnuPlaySounds.Checked = True
                g_bPlaySounds = True
            End If
            ' The Boolean is stored as the text "True" or "False" in the per-user settings the
            ' Visual Basic SaveSetting function keeps, under the suite's General section.
            SaveSetting("ZalbeVan's Game Suite", "General", "Play Sounds", mnuPlaySounds.Checked)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuPlaySounds_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    ''' <summary>
    ''' Keeps track of the user's Time Remaining
    ''' </summary>
    Private Sub tmrGameTimer_Tick(sender As Object, e As EventArgs) Handles tmrGameTimer.Tick

        Try
            ' A Static local keeps its value between ticks and is never reset, so the odd or even
            ' count carries on from one round to the next.
            Static iTimerCycle As Integer = 1


            ' The bar moves on every second tick only: ticks 2, 4, 6 each add 1, so one unit of
            ' the bar, which is one second of the limit, takes two ticks.
            If iTimerCycle Mod 2 = 0 Then
                TimerBar.Value = TimerBar.Value + 1
            End If
            iTimerCycle += 1


            ' With a limit of 120 and a bar value of 100 the label reads "Time: 20".
            lblTimeRemaining.Text = My.Resources.strTime & ": " & Int(intTimeLimit - TimerBar.Value).ToString()
            ' Only the first matching Case runs. Under 15 seconds left, the label switches between
            ' red and white on each tick, and the tick sound plays only as it turns red and only
            ' while time is still above 0. From 15 to 30 seconds it turns yellow, and above 30 it
            ' is lime.
            Select Case intTimeLimit - TimerBar.Value
                Case Is < 15
                    If lblTimeRemaining.ForeColor = Color.Red Then
                        lblTimeRemaining.ForeColor = Color.White
                    Else
                        lblTimeRemaining.ForeColor = Color.Red
                        If intTimeLimit - TimerBar.Value > 0 Then
                            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tick, 1)
                        End If
                    End If
                    statusTimerInfo.Text = My.Resources.strTimeisJustAboutGone


                Case intDefaultInitialColumnCount
                    lblTimeRemaining.ForeColor = Color.Red
                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tick, 1)


                Case Is <= 30
                    lblTimeRemaining.ForeColor = Color.Yellow
                    statusTimerInfo.Text = My.Resources.strBetterHurry

                Case Else
                    lblTimeRemaining.ForeColor = Color.Lime

            End Select

            ' When the bar reaches Maximum the label is forced to 0 and shown at once, then
            ' TakeScore ends the round.
            If TimerBar.Value = TimerBar.Maximum Then
                lblTimeRemaining.Text = My.Resources.strTime & ": 0"
                lblTimeRemaining.Refresh()
                TakeScore()
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrGameTimer_Tick: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    ''' <summary>
    ''' Checks to see if the user wants to end the game
    ''' </summary>
    ''' <param name="sender">The control that raised this event</param>
    ''' <param name="e">information about the event</param>
    ''' <returns>Boolean indicating that the game has ended</returns>
    Private Function EndGame(sender As Object, e As EventArgs) As Boolean
        ' Returns True only when the player confirms; answering No, or an exception, leaves it
        ' False.
        Try
            ' Records whether the game was already paused before this call, so answering No does
            ' not resume a game the player had paused.
            Dim bGamePausedCheck As Boolean = False
            EndGame = False
            'if a game is in session, pause it first 

            If Not bGamePaused Then
                ' The game is paused before the question is asked, so the countdown stops while
                ' the message box is open.
                cmdPause_Click(sender, e)
            Else
                bGamePausedCheck = True
            End If
            tmrStartBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxFrown
            picDecorative1.Refresh()

            ' On Yes the form goes back to the splash state: the Pause control becomes Replay,
            ' Save and Open are enabled, the round labels, timer and board are hidden, and the
            ' game timer stops.
            If MsgBox(My.Resources.strYouCurrentlyHaveGameInProgress, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Box E") = MsgBoxResult.Yes Then
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD
                mnuPause.Text = My.Resources.strReplayCMD
                cmdPause.Text = My.Resources.strReplayCMD
                cmdPause.Enabled = True
                cmdTakeScore.Enabled = False
                mnuPause.Enabled = True
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True
                mnuPlayfullscreen.Enabled = True
                cmdJumble.Enabled = False
                mnuJumble.Enabled = False
                EndGame = True
                bOpenedSavedGame = False
                bReplay = False
                lblMessage.Visible = False

                lblTimeRemaining.Visible = False
                lblRound.Visible = False
                lblScoreForNextRound.Visible = False
                lblGroupValue.Visible = False
                TimerBar.Visible = False
                lblGridSize.Visible = False
                picDecorative1.Visible = False
                statusMakeBonus.Text = My.Resources.strWelcomeTo & " Box E"
                statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
                statusTimerInfo.Text = ""
                StatusBar.Refresh()
                PlayingSurface.Visible = False
                tmrGameTimer.Enabled = False
                ShowSplashScreen(True)
                mnuGameOptions.Enabled = True
                Refresh()
                ' Cleared last; from here on frmBoxE_SizeChanged shows the splash screen on every
                ' resize.
                g_bPlayingAGame = False
            Else
                'if the game was paused before the user clicked End Game, do not resume it
                'just leave it paused
                If Not bGamePausedCheck And g_bPlayingAGame Then cmdPause_Click(sender, e)
                tmrStartBlinkTimer.Enabled = True
                picDecorative1.Image = My.Resources.PhydeauxWithOutCards
                picDecorative1.Refresh()

            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in EndGame: " & ex.Message)
            oLogWriter.Flush()

        End Try
    End Function
    ''' <summary>
    ''' Sets the game options, 
    ''' </summary>
    Private Sub mnuGameOptions_Click(sender As Object, e As EventArgs) Handles mnuGameOptions.Click

        ' Records the pause state before this method pauses anything, so the last line can put the
        ' game back as it was.
        Dim bTempCheck As Boolean = bGamePaused
        Dim frmTemp As New frmBoxEOptions()

        Try
            'if a game is in session, pause it before changing the game options
            'then put the game back into its previous pause setting.  For instance
            'if the user pauses, then goes to game options, the game should not start
            'when the Game Options dialog closes.
            If g_bPlayingAGame And Not bGamePaused Then cmdPause_Click(sender, e)
            'fill the options form with the current game options
            frmTemp.TimeLimit = intTimeLimit
            ' The dialog is filled from the current fields, so a Cancel leaves every option
            ' unchanged.
            frmTemp.TimeBonusPerSecond = intTimeBonus
            frmTemp.StartingNumberOfColors = intInitialColorCount
            frmTemp.StartingNumberOfColumns = intInitialColumnCount
            frmTemp.ColumnPoints = intClearAColumnPoints
            frmTemp.PointsNeededForNextRound = dScoreForNextRound
            frmTemp.PointsForAClearedBoard = dClearedBoardPoints
            frmTemp.MinimumGroupSize = intGroupSize
            frmTemp.JumblesPerRound = intJumblesAllowed
            frmTemp.DropBoxes = bDropBoxes
            frmTemp.AddAColor = intAddAColor
            frmTemp.AddAColumn = intAddAColumn
            frmTemp.AutoJumble = bAutoJumble
            ' Only OK applies the changes; even after Cancel, the default-settings check below
            ' still runs and may show its notice.
            If frmTemp.ShowDialog() = DialogResult.OK Then
                'save the updated game options
                intTimeLimit = Val(frmTemp.cboTimeLimit.Text)
                ' Val reads the leading number of the combo text and gives 0 when there is none,
                ' so "120" gives 120 and an empty box gives 0.
                intTimeBonus = Val(frmTemp.cboTimeBonus.Text)
                intInitialColorCount = Val(frmTemp.cboColors.Text)
                intInitialColumnCount = Val(frmTemp.cboColumnCount.Text)
                intClearAColumnPoints = Val(frmTemp.cboColumnPoints.Text)
                dScoreForNextRound = Val(frmTemp.cboScoreForNextRound.Text)
                dClearedBoardPoints = Val(frmTemp.cboClearedBoardPoints.Text)
                intGroupSize = Val(frmTemp.cboGroupSize.Text)
                intJumblesAllowed = Val(frmTemp.cboJumblesPerRound.Text)
                ' DropBoxes and AutoJumble are read from the form's properties, not from combo
                ' text.
                bDropBoxes = frmTemp.DropBoxes
                intAddAColor = Val(frmTemp.AddAColor)
                intAddAColumn = Val(frmTemp.AddAColumn)
                bAutoJumble = frmTemp.AutoJumble
                ' The bar's range follows the new time limit at once, even when a round is under
                ' way.
                TimerBar.Maximum = intTimeLimit
                ' With the "#,###,###" pattern, 2500 shows as "2,500".
                statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format(dScoreForNextRound, "#,###,###") & " " & My.Resources.strMakeXForBonus2
            End If

            ' With custom settings the custom-scoring warning is shown, otherwise the
            ' back-to-defaults notice; each is shown only until the player ticks do-not-show,
            ' which saves False under its own key.
            If Not CheckForDefaultSettings() Then
                If GetSetting("ZalbeVan's Game Suite", "Box E Warnings", "Custom Scoring On", True) Then
                    Dim frmCustomWarning As New frmCustomizedOptions
                    frmCustomWarning.lbInfo.Text = My.Resources.strWarningCustomOptions
                    frmCustomWarning.ShowDialog()
                    If frmCustomWarning.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Box E Warnings", "Custom Scoring On", False)
                    End If
                    frmCustomWarning.Dispose()

                End If
            Else
                If GetSetting("ZalbeVan's Game Suite", "Box E Warnings", "Custom Scoring Off", True) Then
                    Dim frmCustomWarning As New frmCustomizedOptions
                    frmCustomWarning.lbInfo.Text = My.Resources.strGameOptionsAreNowSetToDefault
                    frmCustomWarning.ShowDialog()
                    If frmCustomWarning.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Box E Warnings", "Custom Scoring Off", False)
                    End If
                    frmCustomWarning.Dispose()

                End If

            End If
            ' The game is resumed only if it was running before the dialog opened.
            If g_bPlayingAGame And Not bTempCheck Then cmdPause_Click(sender, e)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuGameOptions_Click: " & ex.Message)
            oLogWriter.Flush()

        Finally
            frmTemp.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' When the timer tick expires, bring the smile back
    ''' </summary>
    Private Sub tmrSmileyTimer_Tick(sender As Object, e As EventArgs) Handles tmrSmileyTimer.Tick

        ' Restores the normal picture and then turns itself off, so each start of the timer gives
        ' a single tick.
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrSmileyTimer.Enabled = False

    End Sub
    ''' <summary>
    ''' Manage the take score button
    ''' </summary>
    ''' <param name="sender">Object that triggered the click event</param>
    ''' <param name="e">Arguments of the event</param>
    Private Sub cmdTakeScore_Click(sender As Object, e As EventArgs) Handles cmdTakeScore.Click
        ' The button and the end of the timer both score the round through the same TakeScore
        ' method.
        TakeScore()

    End Sub
    ''' <summary>
    ''' Pauses the game if the user minimizes the game
    ''' </summary>
    ''' <param name="sender">The control that triggered the event</param>
    ''' <param name="e">Arguments of the event</param>
    Private Sub frmBoxE_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Minimizing pauses a running game, and only when it is not already paused.
        If Me.WindowState = FormWindowState.Minimized And g_bPlayingAGame And Not bGamePaused Then cmdPause_Click(sender, e)
        ' Any resize while no game is playing shows the splash screen again.
        If g_bPlayingAGame = False Then
            ShowSplashScreen(True)
        End If

    End Sub

    ''' <summary>
    ''' Blinks Phydeaux the bull dog from smile to wink
    ''' </summary>
    ''' <param name="sender">The control that triggered the event</param>
    ''' <param name="e">Arguments of the event</param>
    Private Sub tmrBlinkTimer_Tick(sender As Object, e As EventArgs) Handles tmrStartBlinkTimer.Tick
        ' Shows the blink picture and starts the end timer, which puts the normal picture back
        ' after its interval.
        picDecorative1.Image = My.Resources.PhydeauxWithOutCardsBlink
        tmrEndBlinkTimer.Enabled = True
        ' The next blink comes after a random delay from GetRandomNumber(2000, 10000, 0), used as
        ' milliseconds by the Windows Forms timer.
        tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(2000, 10000, 0))

    End Sub
    ''' <summary>
    ''' When the blink timer ends turn off the blink timer
    ''' </summary>
    ''' <param name="sender">The control that triggered the event</param>
    ''' <param name="e">Arguments of the event</param>
    Private Sub tmrEndBlinkTimer_Tick(sender As Object, e As EventArgs) Handles tmrEndBlinkTimer.Tick

        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrEndBlinkTimer.Enabled = False
        ' The blink length is reset to the value of intDefaultTimeBonus, that is 100 ms, each
        ' time.
        tmrEndBlinkTimer.Interval = intDefaultTimeBonus

    End Sub

    ''' <summary>
    ''' Clears the high scores for Box E
    ''' </summary>
    Private Sub mnuClearHighScores_Click(sender As Object, e As EventArgs) Handles mnuClearHighScores.Click
        ' Records the pause state before anything is paused, so the game goes back to it once the
        ' scores are cleared.
        Dim bTempCheck As Boolean = bGamePaused

        Try
            'if a game is in session, pause it before clearing the high scores
            'then put the game back into its previous pause setting.  For instance
            'if the user pauses, then clear high scores, the game should not start
            'when the Clear High Scores dialog closes.
            If g_bPlayingAGame And Not bGamePaused Then cmdPause_Click(sender, e)
            'clear the high scores
            ClearHighScores("Box E", "ZalbeVan, 4/3/2016, 100")

            ' The label shows the first entry of HighScores after clearing; the "#,###,###"
            ' pattern shows 100 as "100".
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
            lblHighScore.Refresh()
            If g_bPlayingAGame And Not bTempCheck Then cmdPause_Click(sender, e)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuClearHighScores_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try
    End Sub

    ''' <summary>
    ''' Writes the thirty seed fields as one comma-separated text line to a .box file the player
    ''' chooses, in the Saved Games folder under g_strAppPath.
    ''' </summary>
    Private Sub mnuSaveFile_Click(sender As Object, e As EventArgs) Handles mnuSaveFile.Click

        Try
            Dim sDir As String
            'the folder may or may not be there if the user deleted it
            sDir = g_strAppPath & "Saved Games"
            'if the directory does not exist, recreate it
            If Dir(sDir, FileAttribute.Directory) = "" Then
                Directory.CreateDirectory(sDir)
            End If
            ' The filter allows only .box files, and FilterIndex 1 selects that filter.
            dlgSaveFile.Filter = "Box E Games (*.box)|*.box"
            dlgSaveFile.FilterIndex = 1
            dlgSaveFile.Title = My.Resources.strSaveGame
            dlgSaveFile.InitialDirectory = sDir
            ' A file is written only when the player confirms the dialog and FileName is set.
            If dlgSaveFile.ShowDialog() = DialogResult.OK AndAlso dlgSaveFile.FileName <> "" Then
                sDir = dlgSaveFile.FileName
                ' False makes StreamWriter replace any existing file instead of adding to it.
                Dim oSWriter As New StreamWriter(sDir, False)
                ' Each seed uses Double.ToString, and they are joined in order from 1 to 30 with
                ' commas between them.
                oSWriter.WriteLine(dRnd1Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd2Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd3Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd4Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd5Seed.ToString(CultureInfo.InvariantCulture) & "," &
                dRnd6Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd7Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd8Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd9Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd10Seed.ToString(CultureInfo.InvariantCulture) & "," &
                dRnd11Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd12Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd13Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd14Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd15Seed.ToString(CultureInfo.InvariantCulture) & "," &
                dRnd16Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd17Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd18Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd19Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd20Seed.ToString(CultureInfo.InvariantCulture) & "," &
                dRnd21Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd22Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd23Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd24Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd25Seed.ToString(CultureInfo.InvariantCulture) & "," &
                dRnd26Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd27Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd28Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd29Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd30Seed.ToString(CultureInfo.InvariantCulture))
                oSWriter.Flush()
                oSWriter.Close()
            End If
            ' The dialog is disposed after each save, both when a file is written and when none
            ' is.
            dlgSaveFile.Dispose()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuSaveFile_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try
    End Sub
#End Region
End Class
