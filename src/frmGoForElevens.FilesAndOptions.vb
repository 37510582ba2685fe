Imports System.IO
Imports System.Globalization
Imports CybeRix.ConstantsAndObjects

Partial Public Class frmGoForElevens
    Inherits System.Windows.Forms.Form

#Region "             Variables"

    ''' <summary>
    ''' Factory defaults for the custom-scoring check; the cards-remaining and elevens defaults of
    ''' 1000 are written inline in CheckForDefaultSettings instead.
    ''' </summary>
    Private Const intDefaultTimeLimit As Integer = 90
    Private Const intDefaultDeckCompletionScore As Integer = 10000
    Private Const intDefaultSecondsScore As Integer = 100
    Private Const lDefaultBonusRoundScore As Integer = 80000

#End Region


    Private Sub mnuRules_Click(sender As Object, e As EventArgs) Handles mnuRules.Click

        ' The paused state is captured before any pause happens so the resume step further down
        ' can tell a game paused by this handler from one the player had already paused.
        Dim bWasGameAlreadyPaused = bGamePaused
        Dim frmRules As New frmRules

        ' The game is paused only if one is in progress and running, so the rules dialog never
        ' leaves the clock going in the background.
        If g_bPlayingAGame And Not bGamePaused Then
            cmdPause_Click(sender, e)
        End If

        frmRules.GameName = "Go 4 Elevens"
        ' The rules text is assembled from the live option values, so custom scoring shows up in
        ' it; the "#,###,###" format groups digits, for example 80000 becomes 80,000.
        frmRules.GameRules = "As with most games, the object of Go 4 Elevens is to attain the highest number of points possible. The game consists of two rounds, each lasting " & intTimeLimit.ToString & " seconds. If you earn more than " & Format(lScoreforBonus, "#,###,###") & " points in these rounds you are awarded an additional bonus round. You earn points in several ways:" & vbNewLine & vbNewLine &
                                "1. Elevens: Selecting exposed cards that total eleven. You are awarded " & intElevensScore.ToString & " points for each combination of 11's you select. These points are awarded at the end of each round. When selecting cards, each card is worth its face value, aces are worth 1. The deck consists of 52 cards; 16 Aces, 4 of each card 2 thru 10 and no face cards." & vbNewLine & vbNewLine &
                                "2. Completion Bonus: If you clear all of the exposed cards (upper deck) you are awarded an additional " & Format(intDeckCompletionScore, "#,###,###") & " points. Exposed cards are those in the upper playing area. When you complete the upper deck you are also awarded an additional " & Format(intCardsScore, "#,###,###") & " points for each card remaining in the deck. Consequently it is to your advantage to clear the upper deck as quickly as possible. Note: This Card Bonus is not available when using the standard scoring routine." & vbNewLine & vbNewLine &
                                "3. Time Bonus: You are awarded " & Format(intSecondsScore, "#,###,###") & " points for each second remaining in the round after selecting the 'Take Score' command button." & vbNewLine & vbNewLine &
                                "4. Creating Eleven Combinations: When you are selecting cards to create an '11' combination, the location of the cards determines points awarded when 11 is reached. The 'Field cards' (upper deck) are displayed in 6 tiers. Selected cards in tier one (the bottom one) are worth 100 points, cards in tier two are worth 200 and so on to tier six which are worth 600 points. The points awarded for cards selected from the deck vary with the number of cards remaining in the upper playing area. A card selected from the deck is worth the same number of points as the deepest card used in the upper playing field. For example, if there are no cards remaining in tier one, and one card has been removed from tier two, the value of the deck card is 200 points (since the first available open card is in tier two). If all cards have been used from tier one and no cards have been used from tier two, the deck card is worth 100 points." & vbNewLine & vbNewLine &
                                "5. If you select a card from the deck and there are empty spaces in the upper playing area, the current play card will be pushed to the upper playing area. When this happens your score is reduced by the number of points scored by that tier. For example, if you have cleared tiers one and two, and you have cleared two cars from tier three, taking a new card from deck will move the current Up Card to tier three. This will cost you 300 points. " & vbNewLine & vbNewLine &
                                "Strategy: The clock does not start until you have created your first 11 combination. Use this to your advantage by studying the underlying card layout. Look for 11 combinations which will become exposed in the early part of the game. Also, clear the upper deck early! The number of points gained by clearing the upper deck is much greater the sooner you accomplish it. This is because of the " & Format(intCardsScore, "#,###,###") & " point Card Bonus awarded for each card remaining in the deck." & vbNewLine & vbNewLine &
                                "The game puts a strong emphasis on clearing all of the exposed cards (upper deck). It is extremely difficult, if not impossible, to reach the bonus round unless you clear the upper deck in at least one of the first two rounds." & vbNewLine & vbNewLine &
                                "When you register your copy, you will have unlimited access to all features in all games, as well as free Game Suite upgrades for life. See the 'Registration...' command under the 'Help' menu for more information (this menu item does not appear in the registered version)." & vbNewLine & vbNewLine &
                                "Good luck and have fun!" & vbNewLine & vbNewLine

        ' ShowDialog is modal, so the resume step below runs only after the rules window closes.
        frmRules.ShowDialog()

        ' cmdPause_Click is called here a second time, which resumes the game; that happens only
        ' if it was running before the dialog opened.
        If g_bPlayingAGame And Not bWasGameAlreadyPaused Then
            cmdPause_Click(sender, e)
        End If

    End Sub

    Private Sub tmrSmileyTimer_Tick(sender As Object, e As EventArgs) Handles tmrSmileyTimer.Tick

        ' The timer fires once: it restores the plain image and then turns itself off.
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrSmileyTimer.Enabled = False

    End Sub

    Private Sub frmGoForElevens_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd

        ' Centers the label vertically on the deck picture; for example, a Top of 100, a Height of
        ' 140 and a label height of 20 give 100 + 70 - 10 = 160.
        lblRemaining.Top = CInt(Deck1.Top + (Deck1.Height / 2) - (lblRemaining.Height / 2))

    End Sub

    Private Sub tmrBlinkTimer_Tick(sender As Object, e As EventArgs) Handles tmrStartBlinkTimer.Tick

        ' Shows the blink frame and starts the end timer, which puts the normal frame back.
        picDecorative1.Image = My.Resources.PhydeauxWithOutCardsBlink
        tmrEndBlinkTimer.Enabled = True
        ' Gives the next blink a new interval from GetRandomNumber, so the blinks do not come at a
        ' steady rhythm.
        tmrStartBlinkTimer.Interval = GetRandomNumber(2000, intDefaultDeckCompletionScore, 0)

    End Sub

    Private Sub tmrEndBlinkTimer_Tick(sender As Object, e As EventArgs) Handles tmrEndBlinkTimer.Tick

        ' Ends a blink by restoring the normal frame; the timer disables itself so each blink
        ' happens only once.
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrEndBlinkTimer.Enabled = False

    End Sub

    Private Sub frmGoForElevens_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        ' Minimizing pauses a game that is running; nothing resumes it when the window is
        ' restored, so the player has to unpause.
        If Me.WindowState = FormWindowState.Minimized And g_bPlayingAGame And Not bGamePaused Then
            cmdPause_Click(sender, e)
        End If

    End Sub

    Private Sub tmrLogoTimer_Tick(sender As Object, e As EventArgs) Handles tmrLogoTimer.Tick

        ' Each tick moves all five logos one step, and each uses its own slot in
        ' objSplashScreenObject.
        MoveSplashScreenObject(picSplashScreen1, 1)
        MoveSplashScreenObject(picSplashScreen2, 2)
        MoveSplashScreenObject(picSplashScreen3, 3)
        MoveSplashScreenObject(picSplashScreen4, 4)
        MoveSplashScreenObject(picSplashScreen5, 5)

    End Sub

    ''' <summary>
    ''' The logical position is kept in objSplashScreenObject, while the control is placed one extra
    ''' step ahead in the direction of travel. The edge checks then reverse direction; for example,
    ''' with LogoLeft at 32, a step of 5 and leftward motion, LogoLeft becomes 27, the control's
    ''' Left becomes 22, and because 27 &lt;= 30 the logo starts moving right.
    ''' </summary>
    Private Sub MoveSplashScreenObject(ByRef ObjectToMove As PictureBox, ByVal intObjectCounter As Integer)

        Try
            If objSplashScreenObject.LogoMoveUp(intObjectCounter) Then
                objSplashScreenObject.LogoTop(intObjectCounter) -= objSplashScreenObject.LogoYDiff(intObjectCounter)
                ObjectToMove.Top = objSplashScreenObject.LogoTop(intObjectCounter) - objSplashScreenObject.LogoYDiff(intObjectCounter)
            Else
                objSplashScreenObject.LogoTop(intObjectCounter) += objSplashScreenObject.LogoYDiff(intObjectCounter)
                ObjectToMove.Top = objSplashScreenObject.LogoTop(intObjectCounter) + objSplashScreenObject.LogoYDiff(intObjectCounter)
            End If
            If objSplashScreenObject.LogoMoveLeft(intObjectCounter) Then
                objSplashScreenObject.LogoLeft(intObjectCounter) -= objSplashScreenObject.LogoXDiff(intObjectCounter)
                ObjectToMove.Left = objSplashScreenObject.LogoLeft(intObjectCounter) - objSplashScreenObject.LogoXDiff(intObjectCounter)
            Else
                objSplashScreenObject.LogoLeft(intObjectCounter) += objSplashScreenObject.LogoXDiff(intObjectCounter)
                ObjectToMove.Left = objSplashScreenObject.LogoLeft(intObjectCounter) + objSplashScreenObject.LogoXDiff(intObjectCounter)
            End If
            ' The horizontal bounds are a 30-pixel margin on the left and, on the right, the play
            ' button's left edge less 30 and a logo width.
            If objSplashScreenObject.LogoLeft(intObjectCounter) <= 30 Then
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoLeft(intObjectCounter) > cmdPlay.Left - 30 - picSplashScreen1.Width Then
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = True
            End If
            ' The vertical bounds run from 30 pixels below lblPartOf to 120 pixels above the
            ' bottom of the form, so the logos stay out of the title area.
            If objSplashScreenObject.LogoTop(intObjectCounter) <= lblPartOf.Top + lblPartOf.Height + 30 Then
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoTop(intObjectCounter) >= Me.Height - picSplashScreen1.Height - 120 Then
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = True
            End If

        Catch ex As Exception

            ' An error is logged and the tick goes on, so one bad logo slot does not stop the
            ' animation timer.
            oLogWriter.WriteLine("Error in MoveSplashScreenObject: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

#Region "             File Commands"

    Private Sub mnuSaveFile_Click(sender As Object, e As EventArgs) Handles mnuSaveFile.Click

        Try
            ' Saved games default to a folder under the application path, which is created on
            ' first use so the dialog has somewhere to open.
            Dim strPathName As String = g_strAppPath & "Saved Games"
            Dim sw As StreamWriter

            If Dir(strPathName, vbDirectory) = "" Then
                Directory.CreateDirectory(strPathName)
            End If

            dlgSaveFile.Filter = "Go 4 Elevens Games (*.g4e)|*.g4e"
            dlgSaveFile.FilterIndex = 1
            dlgSaveFile.Title = My.Resources.strSaveGame
            dlgSaveFile.InitialDirectory = strPathName
            ' The write happens only when the dialog returns OK and has a file name.
            If dlgSaveFile.ShowDialog() = DialogResult.OK And dlgSaveFile.FileName <> "" Then
                strPathName = dlgSaveFile.FileName
                ' Passing False overwrites any existing file rather than appending to it, so each
                ' save file holds exactly one line.
                sw = New StreamWriter(strPathName, False)
                ' The format is one line with three comma-separated seeds, which is the layout
                ' mnuOpenFile_Click parses field by field.
                sw.WriteLine(dRnd1Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd2Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd3Seed.ToString(CultureInfo.InvariantCulture))
                sw.Flush()
                sw.Close()
            End If

            dlgSaveFile.Dispose()

        Catch ex As Exception

            oLogWriter.WriteLine("Error in mnuSaveFile_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    Private Sub mnuOpenFile_Click(sender As Object, e As EventArgs) Handles mnuOpenFile.Click

        Dim strPathName As String
        Dim strCurrentLine As String = ""

        Try
            strPathName = g_strAppPath & "Saved Games"

            If Dir(strPathName, vbDirectory) = "" Then
                Directory.CreateDirectory(strPathName)
            End If

            ' FileName is cleared first, so a cancelled dialog leaves it empty and the load is
            ' skipped.
            dlgOpenFile.FileName = ""
            dlgOpenFile.Filter = "Go 4 Elevens Games (*.g4e)|*.g4e"
            dlgOpenFile.FilterIndex = 1
            dlgOpenFile.Title = My.Resources.strOpenSavedGame
            dlgOpenFile.InitialDirectory = strPathName
            dlgOpenFile.Multiselect = False
            If dlgOpenFile.ShowDialog() <> DialogResult.None And dlgOpenFile.FileName <> "" Then
                ' The whole file is read, including the trailing line break that the save wrote
                ' after the third seed.
                Dim sr As New StreamReader(dlgOpenFile.FileName)
                strCurrentLine = sr.ReadToEnd()
                sr.Close()
                dlgOpenFile.Dispose()
                ' Sets delimited variables with saved values.
                dRnd1Seed = Double.Parse(Microsoft.VisualBasic.Left(strCurrentLine, InStr(strCurrentLine, ",") - 1), CultureInfo.InvariantCulture)
                ' Each pass drops the first field and its comma; for example, "0.5,0.25,0.75"
                ' gives 0.5, then "0.25,0.75" gives 0.25, and the remaining "0.75" becomes the
                ' third seed.
                strCurrentLine = Mid(strCurrentLine, InStr(strCurrentLine, ",") + 1)
                dRnd2Seed = Double.Parse(Microsoft.VisualBasic.Left(strCurrentLine, InStr(strCurrentLine, ",") - 1), CultureInfo.InvariantCulture)
                strCurrentLine = Mid(strCurrentLine, InStr(strCurrentLine, ",") + 1)
                dRnd3Seed = Double.Parse(strCurrentLine, CultureInfo.InvariantCulture)

                ' This flag is set only after all three seeds parse, so a malformed file raises an
                ' exception that the Catch logs, and the flag is not set.
                bOpenedSavedGame = True
                ' Once a saved game has been loaded, the Take Score button is disabled.
                cmdTakeScore.Enabled = False
            End If

        Catch ex As Exception

            oLogWriter.WriteLine("Error in mnuOpenFile_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

#End Region

#Region "             Options Commands"

    Private Sub mnuRegistration_Click(sender As Object, e As EventArgs) Handles mnuRegistration.Click

        ' This uses the same pause, show dialog, resume pattern as the rules menu, so registering
        ' in the middle of a game does not cost time.
        Dim bWasGameAlreadyPaused = bGamePaused
        Dim frmRegistration As New frmRegistration

        Try
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If

            frmRegistration.ShowDialog()

            If g_bPlayingAGame And Not bWasGameAlreadyPaused Then
                cmdPause_Click(sender, e)
            End If

            ' Registration status is read after the dialog closes, and a successful registration
            ' unlocks the play button, the play menu and the full title text right away.
            If g_bRegisteredUser Then
                cmdPlay.Enabled = True
                mnuPlay.Enabled = True
                lblGameName.Text = "Go 4 Elevens"
                lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
            End If

        Catch ex As Exception

            oLogWriter.WriteLine("Error in mnuRegistration_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    Private Sub mnuGameOptions_Click(sender As Object, e As EventArgs) Handles mnuGameOptions.Click

        Dim bWasGameAlreadyPaused = bGamePaused
        Dim frmGoForElevensOptions As New frmGoForElevensOptions

        Try
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If

            ' The dialog is filled with the current values so that it opens showing the settings
            ' in force.
            frmGoForElevensOptions.CardsRemainingPoints = intCardsScore
            frmGoForElevensOptions.CompleteUpperPoints = intDeckCompletionScore
            frmGoForElevensOptions.ElevensPoints = intElevensScore
            frmGoForElevensOptions.SecondsRemainingPoints = intSecondsScore
            frmGoForElevensOptions.TimeLimit = intTimeLimit
            frmGoForElevensOptions.ScoreForBonus = lScoreforBonus

            ' The settings change only when the dialog returns OK; cancelling keeps the old
            ' values.
            If frmGoForElevensOptions.ShowDialog() = DialogResult.OK Then
                ' Val reads the leading number in each combo box's text, for example "90" gives
                ' 90, and the Double it returns is narrowed to the Integer fields.
                intCardsScore = Val(frmGoForElevensOptions.cboRemainingCardsScore.Text)
                intElevensScore = Val(frmGoForElevensOptions.cboElevensScore.Text)
                intSecondsScore = Val(frmGoForElevensOptions.cboSecondsScore.Text)
                intTimeLimit = Val(frmGoForElevensOptions.cboTimeLimitScore.Text)
                intDeckCompletionScore = Val(frmGoForElevensOptions.cboDeckCompletion.Text)
                lScoreforBonus = Val(frmGoForElevensOptions.cboScoreForBonus.Text)
                ' The progress bar's maximum follows the new time limit so the bar spans exactly
                ' one round.
                TimerBar.Maximum = intTimeLimit
                ' The status bar message is rebuilt because it shows the bonus-round threshold,
                ' which the dialog may have changed.
                statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format(lScoreforBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2
            End If

            ' This check runs even after a cancel, so the player is told whether the settings in
            ' force are custom or default every time the options dialog closes.
            If Not CheckForDefaultSettings() Then
                ' The registry value defaults to True, so the custom-scoring warning appears until
                ' the player ticks "do not show", which stores False under the same key.
                If CBool(GetSetting("ZalbeVan's Game Suite", "Go 4 Elevens Warnings", "Custom Scoring On", CStr(True))) Then
                    Dim frmCustomizedOptions As New frmCustomizedOptions
                    frmCustomizedOptions.lbInfo.Text = My.Resources.strWarningCustomOptions
                    frmCustomizedOptions.ShowDialog()
                    If frmCustomizedOptions.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Go 4 Elevens Warnings", "Custom Scoring On", CStr(False))
                    End If
                    frmCustomizedOptions.Dispose()
                End If
            Else
                ' The notice that defaults are back in force has its own registry value, so
                ' turning off one message does not turn off the other.
                If CBool(GetSetting("ZalbeVan's Game Suite", "Go 4 Elevens Warnings", "Custom Scoring Off", CStr(True))) Then
                    Dim frmCustomizedOptions As New frmCustomizedOptions
                    frmCustomizedOptions.lbInfo.Text = My.Resources.strGameOptionsAreNowSetToDefault
                    frmCustomizedOptions.ShowDialog()
                    If frmCustomizedOptions.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Go 4 Elevens Warnings", "Custom Scoring Off", CStr(False))
                    End If
                    frmCustomizedOptions.Dispose()
                End If
            End If

            ' The resume step comes after the warning dialogs, so the game stays paused while any
            ' of them is open.
            If g_bPlayingAGame And Not bWasGameAlreadyPaused Then
                cmdPause_Click(sender, e)
            End If

        Catch ex As Exception

            oLogWriter.WriteLine("Error in mnuGameOptions_Click: " & ex.Message)
            oLogWriter.Flush()

        Finally
            frmGoForElevensOptions.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when all six scoring settings equal their defaults; these are 1000 for
    ''' cards remaining, 10000 for deck completion, 1000 for elevens, 100 per second, a 90-second
    ''' time limit and an 80000 bonus threshold.
    ''' </summary>
    Private Function CheckForDefaultSettings() As Boolean

        Dim bAreDefaultsSet As Boolean = True

        Try
            ' The first value that differs jumps to LeaveFunction, so the remaining checks are
            ' skipped; for example, a time limit of 60 alone makes the result False.
            If intCardsScore <> 1000 Then GoTo LeaveFunction
            If intDeckCompletionScore <> intDefaultDeckCompletionScore Then GoTo LeaveFunction
            If intElevensScore <> 1000 Then GoTo LeaveFunction
            If intSecondsScore <> intDefaultSecondsScore Then GoTo LeaveFunction
            If intTimeLimit <> intDefaultTimeLimit Then GoTo LeaveFunction
            If lScoreforBonus <> lDefaultBonusRoundScore Then GoTo LeaveFunction

            ' The early Return is the only way out with True; code that falls through to the label
            ' always ends with False.
            Return bAreDefaultsSet

LeaveFunction:

            bAreDefaultsSet = False

        Catch ex As Exception

            oLogWriter.WriteLine("Error in CheckForDefaultSettings: " & ex.Message)
            oLogWriter.Flush()

        End Try

        ' The result is assigned through the function name here, so both the mismatch path and the
        ' error path return whatever bAreDefaultsSet holds at that point.
        CheckForDefaultSettings = bAreDefaultsSet

    End Function

#End Region

End Class
