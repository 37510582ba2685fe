Imports System.IO
Imports System.Globalization
Imports CybeRix.Functions_Library

Partial Public Class frmTriplePeaks
    Inherits System.Windows.Forms.Form

    Private Sub frmTriplePeaks_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Minimizing the window pauses a running game. cmdPause_Click is called directly and works
        ' as a toggle, so it is only called when the game is not already paused; otherwise a
        ' paused game would resume while minimized.
        If (Me.WindowState = FormWindowState.Minimized And g_bPlayingAGame = True And bGamePaused = False) Then
            cmdPause_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Deals the next stock card onto the up pile. Dealing always ends the current run, so it
    ''' resets the run counter and the next-card value. A run long enough for the long-run bonus is
    ''' cashed in here, before the reset.
    ''' </summary>
    Private Sub Deck1_Click(sender As Object, e As EventArgs) Handles Deck1.Click
        Try
            ' A paused game ignores deck clicks entirely, so no card is dealt and the run is left
            ' as it is.
            If bGamePaused Then
                Return
            End If

            ' A CardNumber of 52 means the stock has no more cards to deal. The click only beeps
            ' (if sounds are on) and changes nothing.
            If GameDeck.CurrentCard.CardNumber = 52 Then
                If g_bPlaySounds Then
                    Beep()
                End If
                Return
            End If
            ' The remaining-cards label is computed from CardNumber as it stands before
            ' DealADeckCard runs. For example, a CardNumber of 30 shows 22.
            lblRemaining.Text = My.Resources.strCards & ": " & (52 - GameDeck.CurrentCard.CardNumber).ToString
            lblRemaining.Refresh()
            lblScoreLabel.Visible = False
            DealADeckCard()
            ' The long-run bonus is paid when the run reaches intLongRunValue cards. It is paid
            ' once per run, because intRunCounter is zeroed right after. For example, a 9-card run
            ' with an intCardRunValue of 50 adds 450 points.
            If intRunCounter >= intLongRunValue Then
                If g_bPlaySounds Then
                    MyAPI.sndPlaySound(Aud_ChimeUp, MyAPI.SND_ASYNC)
                End If
                dScore = dScore + (intRunCounter * intCardRunValue)
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                ' The same run-times-value product is shown again in the pop-up label.
                ' tmrLongRunTimer hides that label on its first tick.
                lblLongRun.Text = intRunCounter.ToString & My.Resources.strCardRun & ": " & Format(intRunCounter * intCardRunValue, "###,###,###") & " " & My.Resources.strPoints & "!"
                lblLongRun.Visible = True
                tmrLongRunTimer.Enabled = True
                ' Shows the mascot holding cards. tmrEndBlinkTimer swaps the normal mascot image
                ' back in on its first tick and then disables itself.
                picDecorative1.Image = My.Resources.PhydeauxWithCards
                tmrEndBlinkTimer.Interval = intDefaultTimeRemainingPoints
                tmrEndBlinkTimer.Enabled = True
            Else
                'Sound for dealing a card 
                If g_bPlaySounds Then
                    MyAPI.sndPlaySound(Aud_DealOne, MyAPI.SND_ASYNC)
                End If
            End If
            ' Dealing from the stock breaks any run in progress, whether or not a bonus was paid.
            ' So the counter and the next-card value go back to their starting amounts.
            intRunCounter = 0
            lblCurrentRun.Text = My.Resources.strCurrentRun & ": " & intRunCounter.ToString
            intNextCardPoints = intCardPoints
            lblNextCardValue.Text = My.Resources.strNextCardValue & ": " & intNextCardPoints.ToString
            ' intCurrentUpCardCount is incremented before UpdateUpcards runs, so UpdateUpcards
            ' sees the count that includes the card just dealt.
            intCurrentUpCardCount += 1
            UpdateUpcards()
        Catch ex As Exception
            ' Errors are written to the shared log and flushed at once, then swallowed. The click
            ' simply stops partway and the game keeps running.
            oLogWriter.WriteLine("Error in Deck1_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the Upcards.
    ''' </summary>
    Private Sub LoadUpCards()
        ' Shows the back image on every up-card slot from Upcard2 through UpCard52. The slots are
        ' assigned one by one because each is a separate control.
        Try
            'Load the Backs
            Upcard2.Image = GameDeck.BlackCardImage
            Upcard3.Image = GameDeck.BlackCardImage
            Upcard4.Image = GameDeck.BlackCardImage
            Upcard5.Image = GameDeck.BlackCardImage
            Upcard6.Image = GameDeck.BlackCardImage
            Upcard7.Image = GameDeck.BlackCardImage
            Upcard8.Image = GameDeck.BlackCardImage
            Upcard9.Image = GameDeck.BlackCardImage
            Upcard10.Image = GameDeck.BlackCardImage
            Upcard11.Image = GameDeck.BlackCardImage
            Upcard12.Image = GameDeck.BlackCardImage
            Upcard13.Image = GameDeck.BlackCardImage
            Upcard14.Image = GameDeck.BlackCardImage
            Upcard15.Image = GameDeck.BlackCardImage
            Upcard16.Image = GameDeck.BlackCardImage
            Upcard17.Image = GameDeck.BlackCardImage
            Upcard18.Image = GameDeck.BlackCardImage
            Upcard19.Image = GameDeck.BlackCardImage
            Upcard20.Image = GameDeck.BlackCardImage
            Upcard21.Image = GameDeck.BlackCardImage
            Upcard22.Image = GameDeck.BlackCardImage
            Upcard23.Image = GameDeck.BlackCardImage
            Upcard24.Image = GameDeck.BlackCardImage
            Upcard25.Image = GameDeck.BlackCardImage
            Upcard26.Image = GameDeck.BlackCardImage
            Upcard27.Image = GameDeck.BlackCardImage
            Upcard28.Image = GameDeck.BlackCardImage
            UpCard29.Image = GameDeck.BlackCardImage
            UpCard30.Image = GameDeck.BlackCardImage
            UpCard31.Image = GameDeck.BlackCardImage
            UpCard32.Image = GameDeck.BlackCardImage
            UpCard33.Image = GameDeck.BlackCardImage
            UpCard34.Image = GameDeck.BlackCardImage
            UpCard35.Image = GameDeck.BlackCardImage
            UpCard36.Image = GameDeck.BlackCardImage
            UpCard37.Image = GameDeck.BlackCardImage
            UpCard38.Image = GameDeck.BlackCardImage
            UpCard39.Image = GameDeck.BlackCardImage
            UpCard40.Image = GameDeck.BlackCardImage
            UpCard41.Image = GameDeck.BlackCardImage
            UpCard42.Image = GameDeck.BlackCardImage
            UpCard43.Image = GameDeck.BlackCardImage
            UpCard44.Image = GameDeck.BlackCardImage
            UpCard45.Image = GameDeck.BlackCardImage
            UpCard46.Image = GameDeck.BlackCardImage
            UpCard47.Image = GameDeck.BlackCardImage
            UpCard48.Image = GameDeck.BlackCardImage
            UpCard49.Image = GameDeck.BlackCardImage
            UpCard50.Image = GameDeck.BlackCardImage
            UpCard51.Image = GameDeck.BlackCardImage
            UpCard52.Image = GameDeck.BlackCardImage
        Catch ex As Exception
            oLogWriter.WriteLine("Error in LoadUpCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Starts one mascot blink: it shows the eyes-closed image and arms tmrEndBlinkTimer to reopen
    ''' them. It then sets a new random interval so the next blink comes at an irregular time.
    ''' </summary>
    Private Sub tmrBlinkTimer_Tick(sender As Object, e As EventArgs) Handles tmrStartBlinkTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCardsBlink
        tmrEndBlinkTimer.Enabled = True
        ' Timer intervals are in milliseconds, so the next blink comes roughly 2 to 10 seconds
        ' later.
        tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(2000, 10000, 0))
    End Sub

    ''' <summary>
    ''' Ends a blink or a long-run celebration by restoring the plain mascot image. It disables
    ''' itself so it fires only once per arming. The interval reset here replaces whatever
    ''' Deck1_Click set.
    ''' </summary>
    Private Sub tmrEndBlinkTimer_Tick(sender As Object, e As EventArgs) Handles tmrEndBlinkTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrEndBlinkTimer.Enabled = False
        tmrEndBlinkTimer.Interval = intDefaultCardPoints
    End Sub

    ''' <summary>
    ''' Each tick moves all ten splash-screen pictures one step. The index passed with each picture
    ''' lets MoveSplashScreenObject treat them separately.
    ''' </summary>
    Private Sub tmrLogoTimer_Tick(sender As Object, e As EventArgs) Handles tmrLogoTimer.Tick
        Try
            MoveSplashScreenObject(picSplashScreen1, 1)
            MoveSplashScreenObject(picSplashScreen2, 2)
            MoveSplashScreenObject(picSplashScreen3, 3)
            MoveSplashScreenObject(picSplashScreen4, 4)
            MoveSplashScreenObject(picSplashScreen5, 5)
            MoveSplashScreenObject(picSplashScreen6, 6)
            MoveSplashScreenObject(picSplashScreen7, 7)
            MoveSplashScreenObject(picSplashScreen8, 8)
            MoveSplashScreenObject(picSplashScreen9, 9)
            MoveSplashScreenObject(picSplashScreen10, 10)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrLogoTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub mnuClearHighScores_Click(sender As Object, e As EventArgs) Handles mnuClearHighScores.Click
        ' The pause state is captured before any pausing. Afterwards the game is resumed only if
        ' it was running and unpaused when the menu was opened, so a game the player had paused
        ' stays paused.
        Dim bPrevState As Boolean = bGamePaused
        Try
            If (g_bPlayingAGame = True And bGamePaused = False) Then
                cmdPause_Click(sender, e)
            End If

            ' The game name selects which score table is cleared. The second argument is the
            ' default entry the table is reset to.
            ClearHighScores("Triple Peaks", "ZalbeVan, 4/3/2016, 100")
            ' The label then shows the top entry of the cleared table.
            lblHighScore.Text = My.Resources.strHighScore + ": " + Format(HighScores.Score(0), "#,###,###")
            lblHighScore.Refresh()

            If (g_bPlayingAGame = True And bPrevState = False) Then
                cmdPause_Click(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuClearHighScores_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try


    End Sub

    Private Sub mnuSaveFile_Click(sender As Object, e As EventArgs) Handles mnuSaveFile.Click
        Dim strPath As String, objWriter As StreamWriter

        Try
            ' The saved-games folder is built by plain concatenation, so g_strAppPath must already
            ' end with a path separator. Dir returns an empty string when the folder does not
            ' exist.
            strPath = g_strAppPath & "Saved Games"
            If Dir(strPath, FileAttribute.Directory) = "" Then
                Directory.CreateDirectory(strPath)
            End If
            dlgSaveFile.Filter = "Triple Peaks Games (*.trp)|*.trp"
            dlgSaveFile.FilterIndex = 1
            dlgSaveFile.Title = My.Resources.strSaveGame
            dlgSaveFile.InitialDirectory = strPath
            If dlgSaveFile.ShowDialog() <> DialogResult.OK Then dlgSaveFile.FileName = ""
            ' Only the three random seeds are saved, on one line separated by commas. Reopening
            ' re-creates the same deal from those seeds, not the state of a game in progress.
            ' False for append overwrites any existing file.
            If dlgSaveFile.FileName <> "" Then
                strPath = dlgSaveFile.FileName
                objWriter = New StreamWriter(strPath, False)
                objWriter.WriteLine(dRnd1Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd2Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd3Seed.ToString(CultureInfo.InvariantCulture))
                objWriter.Flush()
                objWriter.Close()
            End If
            dlgSaveFile.Dispose()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuSaveFile_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Reads a saved seed file back into the three seed fields. It only sets bOpenedSavedGame,
    ''' leaving the actual deal to whatever code checks that flag.
    ''' </summary>
    Private Sub mnuOpenFile_Click(sender As Object, e As EventArgs) Handles mnuOpenFile.Click
        Dim strPath As String, strData As String = ""

        Try
            strPath = g_strAppPath & "Saved Games"
            If Dir(strPath, FileAttribute.Directory) = "" Then
                Directory.CreateDirectory(strPath)
            End If
            dlgOpenFile.FileName = ""
            dlgOpenFile.Filter = "Triple Peaks Games (*.trp)|*.trp"
            dlgOpenFile.FilterIndex = 1
            dlgOpenFile.Title = My.Resources.strOpenSavedGame
            dlgOpenFile.InitialDirectory = strPath
            dlgOpenFile.Multiselect = False
            If dlgOpenFile.ShowDialog() And dlgOpenFile.FileName <> "" Then
                Dim objReader As New StreamReader(dlgOpenFile.FileName)
                strData = objReader.ReadToEnd
                objReader.Close()

                dlgOpenFile.Dispose()
                ' The seeds are split on the first comma and then the next one. For example,
                ' "0.5,0.25,0.75" gives 0.5, 0.25 and 0.75. If a comma is missing, InStr returns 0
                ' and Left gets a length of -1, which throws. The error is logged and
                ' bOpenedSavedGame is left unchanged.
                dRnd1Seed = Double.Parse(Strings.Left(strData, InStr(strData, ",") - 1), CultureInfo.InvariantCulture)
                strData = Mid(strData, InStr(strData, ",") + 1)
                dRnd2Seed = Double.Parse(Strings.Left(strData, InStr(strData, ",") - 1), CultureInfo.InvariantCulture)
                strData = Mid(strData, InStr(strData, ",") + 1)
                dRnd3Seed = Double.Parse(strData, CultureInfo.InvariantCulture)

                ' This is set only after all three seeds parsed, so a malformed file never marks a
                ' saved game as opened.
                bOpenedSavedGame = True 'We're good to go
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuOpenFile_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the score table for this game. It uses the same pause-then-restore pattern as the
    ''' other menu commands, because the modal dialog would otherwise leave the round clock running.
    ''' </summary>
    Private Sub mnuViewHighScores_Click(sender As Object, e As EventArgs) Handles mnuViewHighScores.Click
        Dim bPrevState As Boolean = bGamePaused
        Dim dlgHighScores As New frmHighScores

        Try
            If (g_bPlayingAGame = True And bGamePaused = False) Then
                cmdPause_Click(sender, e)
            End If

            ' This default entry is the same one mnuClearHighScores resets the table to.
            dlgHighScores.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
            dlgHighScores.CurrentGameName = "Triple Peaks"
            dlgHighScores.ShowDialog()

            If (g_bPlayingAGame = True And bPrevState = False) Then
                cmdPause_Click(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuViewHighScores_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Pauses a running game before opening the high-score page in the browser.
    ''' </summary>
    Private Sub mnuVisitTheHighScoreWebSite_Click(sender As Object, e As EventArgs) Handles mnuVisitTheHighScoreWebSite.Click
        Dim bPrevState As Boolean = bGamePaused
        Try
            If (g_bPlayingAGame = True And bGamePaused = False) Then
                cmdPause_Click(sender, e)
            End If

            OpenWebAddress("http://zalbevan.example/High%20Scores.htm")
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuVisitTheHighScoreWebSite_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' After the registration dialog closes, a now-registered user gets Play enabled from both the
    ''' button and the menu. The title labels are then rewritten.
    ''' </summary>
    Private Sub mnuRegistration_Click(sender As Object, e As EventArgs) Handles mnuRegistration.Click
        Dim bPrevState As Boolean = bGamePaused
        Dim frmReg As New frmRegistration

        Try
            If (g_bPlayingAGame = True And bGamePaused = False) Then
                cmdPause_Click(sender, e)
            End If

            frmReg.ShowDialog()

            If (g_bPlayingAGame = True And bPrevState = False) Then
                cmdPause_Click(sender, e)
            End If

            ' This check runs after the pause has been restored, so registering mid-game does not
            ' alter the game's pause state.
            If g_bRegisteredUser Then
                cmdPlay.Enabled = True
                mnuPlay.Enabled = True
                lblGameName.Text = "Triple Peaks"
                lblPartOf.Text = My.Resources.strPartOf + " ZalbeVan's Game Suite " + My.Resources.strVersion + " 9.1"
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuRegistration_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub mnuRules_Click(sender As Object, e As EventArgs) Handles mnuRules.Click
        Dim bPrevState As Boolean = bGamePaused
        Dim frmRrules As New frmRules

        Try
            If (g_bPlayingAGame = True And bGamePaused = False) Then
                cmdPause_Click(sender, e)
            End If

            ' The rules text is assembled from the live scoring fields, including the time limit,
            ' bonus threshold, card, run, tower and time-remaining points. That way the numbers
            ' shown always match the values the game is using.
            frmRrules.GameName = "Triple Peaks"
            frmRrules.GameRules = "As with most games, the object of Triple-Peaks is to attain the highest number of points possible. The game consists of two rounds, each lasting " & intTimeLimit & " seconds. If you earn more than " + Format(dScoreforBonus, "###,###") + " points in these rounds you are awarded an additional bonus round.

You earn points in a number ways:

1. Clicking on exposed cards to create runs. For example, Ace-2-3 or 9-8-7-6-5. A run may span from a King to an Ace and vice versa. For example Queen-King-Ace-2 and 3-2-Ace-King are both valid runs. The longer the run, the more points you earn. Each time a new card is added to a run, the selected card's value increases by " & Format(intCardPoints, "###,###") & " points.

2. Creating an eight card run (or longer). When you create a run containing eight or more cards you will receive an additional " & Format(intCardRunValue, "###,###") & " points for each card in the run.

3. Clearing Towers. The upper card area is layed out in a manner that represents three 'Towers'. You can earn an additional bonus by clearing these Towers. This bonus is equal to the number of Towers cleared multiplied by " & Format(intPeakPoints, "###,###") & " points.

4. Time Bonus. If you have no playable cards remaining, clicking the 'Take Score' button will end the current round and award you " & Format(intTimeRemainingPoints, "###,###") & " points for each second remaining on the clock. You must clear at least one Tower to receive the Time Bonus.

When you register your copy, you will have unlimited access to all features in all games, as well as free Game Suite upgrades for life. See the 'Registration...' command under the 'Help' menu for more information (this menu item does not appear in the registered version).

Good luck and have fun!

"
            frmRrules.Width = 600
            frmRrules.ShowDialog()

            If (g_bPlayingAGame = True And bPrevState = False) Then
                cmdPause_Click(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuRules_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try


    End Sub

    ''' <summary>
    ''' Shows the credits dialog with the play count, pausing and resuming the game around it like
    ''' the other menu commands.
    ''' </summary>
    Private Sub mnuAbout_Click(sender As Object, e As EventArgs) Handles mnuAbout.Click
        Dim frmShowCredits As New frmAboutBox
        Dim bPrevState As Boolean = bGamePaused

        Try
            If (g_bPlayingAGame = True And bGamePaused = False) Then
                cmdPause_Click(sender, e)
            End If

            frmShowCredits.GameName = "Triple Peaks"
            frmShowCredits.PlayCount = intPlayCount
            frmShowCredits.ShowDialog()

            If (g_bPlayingAGame = True And bPrevState = False) Then
                cmdPause_Click(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuAbout_Click: " & ex.Message)
            oLogWriter.Flush()
        Finally
            frmShowCredits.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reports the field as complete when FieldCard26, FieldCard27 and FieldCard28 all have an
    ''' empty Tag. The result is False by default, so an exception during the check also yields
    ''' False.
    ''' </summary>
    Private Function CompletedField() As Boolean
        Try
            CompletedField = False

            If FieldCard26.Tag = "" And FieldCard27.Tag = "" And FieldCard28.Tag = "" Then
                CompletedField = True
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in CompletedField: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' One-shot timer: hides the long-run pop-up on its first tick and then stops until Deck1_Click
    ''' re-enables it.
    ''' </summary>
    Private Sub tmrLongRunTimer_Tick(sender As Object, e As EventArgs) Handles tmrLongRunTimer.Tick
        lblLongRun.Visible = False
        tmrLongRunTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows a hand cursor over the deck only while cards remain to be dealt. While paused, the
    ''' cursor is left as it was.
    ''' </summary>
    Private Sub Deck1_MouseEnter(sender As Object, e As EventArgs) Handles Deck1.MouseEnter
        If Not bGamePaused Then
            If GameDeck.CurrentCard.CardNumber < 52 Then
                sender.Cursor = Cursors.Hand
            Else
                sender.Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' One-shot timer that hides the scoring pop-up label after its interval.
    ''' </summary>
    Private Sub tmrScoringLabelTimer_Tick(sender As Object, e As EventArgs) Handles tmrScoringLabelTimer.Tick
        lblScoreLabel.Visible = False
        tmrScoringLabelTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Toggles the background image option. bShowBackgroundImage keeps the player's choice. When
    ''' the option is turned on, the image is shown straight away only during a game; otherwise it
    ''' stays hidden until then.
    ''' </summary>
    Private Sub ShowBackgroundImageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuShowBackgroundImage.Click
        If mnuShowBackgroundImage.Checked = True Then
            mnuShowBackgroundImage.Checked = False
            picPeakImage.Visible = False
            bShowBackgroundImage = False
        Else
            mnuShowBackgroundImage.Checked = True
            If g_bPlayingAGame Then
                picPeakImage.Visible = True
            End If
            bShowBackgroundImage = True
        End If
    End Sub

End Class
