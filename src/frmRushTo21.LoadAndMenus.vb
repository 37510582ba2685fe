Imports Microsoft.Office.Interop
Imports System.Math

Partial Public Class frmRushTo21
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form loads. It reads the stored options and high scores first, because
    ''' CheckForDefaultSettings, TimerBar and the rules text all depend on those values. It then
    ''' sizes the splash arrays before ShowSplashScreen uses them, and only after the splash is
    ''' showing does it warn about custom scoring. Every value comes from GetSetting, which returns
    ''' the given default when nothing has been saved. The returned strings are converted implicitly
    ''' into the numeric and Boolean variables.
    ''' </summary>
    Private Sub frmRushTo21_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = "Rush to 21"
            Me.Icon = My.Resources.Phydeaux
            ' The wait cursor stays on through all the loading below and is put back to the
            ' default only at the end of the Try block.
            Me.Cursor = Cursors.WaitCursor

            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            cmdHit1.Text = My.Resources.strHitCMD
            cmdHit2.Text = My.Resources.strHitCMD
            cmdHit3.Text = My.Resources.strHitCMD
            cmdHit4.Text = My.Resources.strHitCMD
            cmdTakeScore.Text = My.Resources.strTakeScoreCMD

            ' LoadHighScores must fill HighScores before the next line reads entry 0 of it. The
            ' format string groups thousands, so a score of 1234567 shows as "1,234,567".
            Call LoadHighScores("Rush to 21", "ZalbeVan, 4/3/2016, 100")
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
            ' With no stored play count, this starts at 1. The count is later passed to the About
            ' box.
            intPlayCount = GetSetting("ZalbeVan's Game Suite", "Stats", "Rush to 21 Playcount", 1)

            Call GameDeck.CreateDeck(False)

            ' The menu check and the global sound flag are set from the same stored value, so they
            ' agree when the form opens.
            mnuPlaySounds.Checked = GetSetting("ZalbeVan's Game Suite", "General", "Play Sounds", True)
            g_bPlaySounds = mnuPlaySounds.Checked

            ' A first run opens at 808 by 604 pixels. Later runs use whatever width and height
            ' were saved.
            Me.Width = GetSetting("ZalbeVan's Game Suite", "Window Size", "Rush to 21 Width", 808)
            Me.Height = GetSetting("ZalbeVan's Game Suite", "Window Size", "Rush to 21 Height", 604)

            ' Each scoring option falls back to its default constant, or to 3 for the pass limit.
            ' CheckForDefaultSettings compares these same variables to decide whether the
            ' custom-scoring warning appears.
            intCardPassLimit = GetSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Card Pass Limit", 3)
            intTimeLimit = GetSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Time Limit", intDefaultTimeLimit)
            dScoreforBonus = GetSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Score For Bonus", lDefaultBonusRoundScore)
            intCardsUsedPoints = GetSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Score Per Card", intDefaultCardsUsedPoints)
            intTwentyOnePoints = GetSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Score For Twenty One", intDefaultTwentyOnePoints)
            dDeckCompletionPoints = GetSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Score For Deck Completion", lDefaultDeckCompletionPoints)
            intFiveCardPoints = GetSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Five Card Hand", intDefaultFiveCardPoints)
            intTwentyOneTimer = GetSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Twenty One Timer", intDefaultTwentyOneTimer)
            ' The timer bar's maximum equals the round length in seconds, so a full bar is one
            ' whole round.
            TimerBar.Maximum = intTimeLimit

            g_bPlayingAGame = False
            bOpenedSavedGame = False
            bReplay = False

            ' Rnd returns a value in [0, 1), so each seed falls in (-1, 0]. Passing a negative
            ' number back to Rnd reseeds it with that number, which lets a stored seed rebuild the
            ' same random sequence later.
            dRnd1Seed = -Rnd()
            dRnd2Seed = -Rnd()
            dRnd3Seed = -Rnd()
            dRnd4Seed = -Rnd()

            ' Each of the four columns has five drop slots, a to e. This matches the five-card
            ' column that the rules score and clear.
            Stack1a.AllowDrop = True
            Stack1b.AllowDrop = True
            Stack1c.AllowDrop = True
            Stack1d.AllowDrop = True
            Stack1e.AllowDrop = True

            Stack2a.AllowDrop = True
            Stack2b.AllowDrop = True
            Stack2c.AllowDrop = True
            Stack2d.AllowDrop = True
            Stack2e.AllowDrop = True

            Stack3a.AllowDrop = True
            Stack3b.AllowDrop = True
            Stack3c.AllowDrop = True
            Stack3d.AllowDrop = True
            Stack3e.AllowDrop = True

            Stack4a.AllowDrop = True
            Stack4b.AllowDrop = True
            Stack4c.AllowDrop = True
            Stack4d.AllowDrop = True
            Stack4e.AllowDrop = True

            bMouseIsDown = False
            ' This tip number picks the tip that ShowSplashScreen shows. ShowSplashScreen advances
            ' it each time the splash is displayed.
            intTipNumber = GetSetting("ZalbeVan's Game Suite", "Rush to 21 Tips", "Tip Number", 1)

            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            statusMakeBonus.Text = My.Resources.strWelcomeTo & " Rush to 21"
            statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
            statusTimerInfo.Text = ""

            ' Maps the stored deck design number to its menu item. A number outside 1 to 12
            ' matches no case and leaves every design unchecked.
            Select Case g_intDeckType
                Case 10
                    mnuAstronaut.Checked = True
                Case 7
                    mnuBlueCheckers.Checked = True
                Case 12
                    mnuCar.Checked = True
                Case 1
                    mnuClouds.Checked = True
                Case 3
                    mnuFish.Checked = True
                Case 4
                    mnuFrog.Checked = True
                Case 11
                    mnuGoldenrod.Checked = True
                Case 6
                    mnuIsland.Checked = True
                Case 8
                    mnuMagenta.Checked = True
                Case 5
                    mnuRose.Checked = True
                Case 9
                    mnuSandDune.Checked = True
                Case 2
                    mnuTurquoise.Checked = True
            End Select

            lblZalbeVanPresents.Text = My.Resources.strZalbeVanGamesPresents
            lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
            lblTimeRemaining.Text = My.Resources.strTime & ": 0"

            ' Registered users get the plain title and lose the Registration menu. Unregistered
            ' users are judged by the combined play count of all games.
            If g_bRegisteredUser Then
                lblGameName.Text = "Rush to 21"
                mnuRegistration.Visible = False
            Else
                ' Only a total strictly above 60 ends the trial. At 60 plays, Play is still
                ' enabled; at 61, cmdPlay and mnuPlay are disabled until mnuRegistration_Click
                ' turns them back on.
                If GetPlayCountOfAllGames() > 60 Then
                    lblGameName.Text = "Rush to 21 - " & My.Resources.strExpired & " " & My.Resources.strTrialEdition
                    lblPartOf.Text = My.Resources.strPleaseSeeRegistrationUnderHelpMenu
                    cmdPlay.Enabled = False
                    mnuPlay.Enabled = False
                Else
                    lblGameName.Text = "Rush to 21" & " - " & My.Resources.strTrialEdition
                End If
            End If

            lblGameTip.Text = My.Resources.strTip

            'get ready for the logo
            With objSplashScreenObject
                ' ReDim to LogoNumber gives each array indices 0 to 5, which is six slots.
                ' ShowSplashScreen fills all six, while the timer moves only slots 1 to 5.
                .LogoNumber = 5
                ReDim .LogoLeft(.LogoNumber)
                ReDim .LogoMoveLeft(.LogoNumber)
                ReDim .LogoMoveUp(.LogoNumber)
                ReDim .LogoTop(.LogoNumber)
                ReDim .LogoXDiff(.LogoNumber)
                ReDim .LogoYDiff(.LogoNumber)
            End With
            ' This must come after the ReDim above, because ShowSplashScreen writes into every
            ' slot of those arrays.
            Call ShowSplashScreen(True)
            ' The warning appears only when some option differs from its default and the stored
            ' warning flag is still true. Ticking the do-not-show box saves False, so later loads
            ' skip the dialog.
            If CheckForDefaultSettings() = False Then
                If GetSetting("ZalbeVan's Game Suite", "Rush to 21 Warnings", "Custom Scoring On", True) Then
                    Dim CustomOptions As New frmCustomizedOptions
                    CustomOptions.lbInfo.Text = My.Resources.strWarningCustomOptions
                    CustomOptions.ShowDialog()
                    If CustomOptions.chkDoNotShow.Checked = True Then
                        SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Warnings", "Custom Scoring On", False)
                    End If
                    CustomOptions.Dispose()
                End If
            End If

            ' Reached only if nothing above threw an exception.
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            oLogWriter.WriteLine("Error in g_strTitleRushTo21: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Starts with True and returns False at the first option that differs from its default, so at
    ''' most one mismatch is ever examined. For example, a time limit changed away from
    ''' intDefaultTimeLimit returns False before any scoring value is checked.
    ''' </summary>
    Private Function CheckForDefaultSettings() As Boolean
        Try
            CheckForDefaultSettings = True

            If intTimeLimit <> intDefaultTimeLimit Then
                CheckForDefaultSettings = False
                Exit Function
            End If

            ' The pass limit is compared with 3, the same fallback that the load handler uses when
            ' reading it.
            If intCardPassLimit <> 3 Then
                CheckForDefaultSettings = False
                Exit Function
            End If

            If intCardsUsedPoints <> intDefaultCardsUsedPoints Then
                CheckForDefaultSettings = False
                Exit Function
            End If

            If dDeckCompletionPoints <> 100000 Then
                CheckForDefaultSettings = False
                Exit Function
            End If

            If intTwentyOnePoints <> intDefaultTwentyOnePoints Then
                CheckForDefaultSettings = False
                Exit Function
            End If

            If intFiveCardPoints <> intDefaultFiveCardPoints Then
                CheckForDefaultSettings = False
                Exit Function
            End If

            If intTwentyOneTimer <> intDefaultTwentyOneTimer Then
                CheckForDefaultSettings = False
                Exit Function
            End If

            If dScoreforBonus <> 250000 Then
                CheckForDefaultSettings = False
                Exit Function
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in CheckForDefaultSettings: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' Pauses a running game while the About box is open and resumes it afterwards. The second
    ''' cmdPause_Click call undoes the first.
    ''' </summary>
    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim ThisForm As New frmAboutBox
        ' This is captured before any pause call, so the check after the dialog reflects the state
        ' the player left it in. If the game was already paused, neither call runs and it stays
        ' paused.
        Dim bTempPaused As Boolean = bGamePaused

        If g_bPlayingAGame And Not bGamePaused Then
            Call cmdPause_Click(sender, e)
        End If

        ThisForm.GameName = "Rush to 21"
        ' Shows this game's stored play count, not the combined count that the trial check uses.
        ThisForm.PlayCount = intPlayCount
        ThisForm.ShowDialog()
        ThisForm.Dispose()

        If g_bPlayingAGame And Not bTempPaused Then
            Call cmdPause_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pause and resume pattern as the About box. After the dialog it undoes the
    ''' trial-expiry lockout if the user is now registered.
    ''' </summary>
    Private Sub mnuRegistration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegistration.Click
        Dim bTempPaused As Boolean = bGamePaused
        Dim ThisForm As New frmRegistration
        Try
            If g_bPlayingAGame And Not bGamePaused Then
                Call cmdPause_Click(sender, e)
            End If

            ThisForm.ShowDialog()
            If g_bPlayingAGame And Not bTempPaused Then
                Call cmdPause_Click(sender, e)
            End If

            ' This restores the Play button, the Play menu and the labels that the load handler
            ' changed for an expired trial.
            If g_bRegisteredUser Then
                cmdPlay.Enabled = True
                mnuPlay.Enabled = True
                lblGameName.Text = "Rush to 21"
                lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuRegistration_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' With Show True, it gives every splash slot a random start position, direction and speed,
    ''' picks five random card faces and starts tmrLogoTimer. With Show False, it stops the timer
    ''' and hides the splash controls. The tip label is updated in both cases, but the tip number
    ''' advances only when showing.
    ''' </summary>
    Private Sub ShowSplashScreen(ByVal Show As Boolean)
        Try
            If Show Then
                'generate up to 4 random cards to put in the 1rst 4 locations
                Dim intLogoCounter As Integer

                With objSplashScreenObject
                    'randomoze a start position
                    For intLogoCounter = 0 To .LogoNumber
                        ' Starting positions lie between 30 pixels from the left edge and 30
                        ' pixels short of the Play button, less one card width. These are the same
                        ' horizontal limits at which MoveSplashScreenObject bounces.
                        .LogoLeft(intLogoCounter) = GetRandomNumber(30, cmdPlay.Left - 30 - picSplashScreen1.Width, 0)
                        .LogoTop(intLogoCounter) = GetRandomNumber(lblPartOf.Top + lblPartOf.Height + 30, Me.Height - picSplashScreen1.Height - intDefaultTimeLimit, 0)
                        ' Int(2 * Rnd()) is 0 or 1, so each direction has an even chance.
                        .LogoMoveLeft(intLogoCounter) = Int(2 * Rnd()) = 0
                        .LogoMoveUp(intLogoCounter) = Int(2 * Rnd()) = 0
                        ' Int(10 * Rnd()) + 1 gives a step of 1 to 10 pixels per tick, on each
                        ' axis independently.
                        .LogoXDiff(intLogoCounter) = Int(10 * Rnd()) + 1
                        .LogoYDiff(intLogoCounter) = Int(10 * Rnd()) + 1
                    Next
                End With

                'randomoze a start image
                picSplashScreen1.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " " & "H")
                ' Each image key is the number drawn by GetRandomNumber, then a space, then a suit
                ' letter, such as "12 S". The five cards use the suits H, S, C, D and H again.
                picSplashScreen2.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " " & "S")
                picSplashScreen3.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " " & "C")
                picSplashScreen4.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " " & "D")
                picSplashScreen5.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " " & "H")
            End If

            ' Enabling the timer is what starts tmrLogoTimer_Tick moving the cards. Disabling it
            ' freezes them as they are hidden.
            tmrLogoTimer.Enabled = Show
            picSplashScreen1.Visible = Show
            picSplashScreen2.Visible = Show
            picSplashScreen3.Visible = Show
            picSplashScreen4.Visible = Show
            picSplashScreen5.Visible = Show
            lblZalbeVanPresents.Visible = Show
            lblGameName.Visible = Show
            lblPartOf.Visible = Show
            lblGameTip.Visible = Show
            lblTip.Visible = Show

            ' Tips 1 to 18 each have a case. Any other number, including 0, shows the
            ' scoring-options tip and resets the number to 0. For example, 19 shows that tip,
            ' drops to 0 and then becomes 1, so the next splash starts over at tip 1. If Show is
            ' False, the number stays at 0 and the next splash shows the same catch-all tip again.
            Select Case intTipNumber
                Case 1
                    lblTip.Text = "Rush to 21 uses a standard 52 card deck"
                Case 2
                    lblTip.Text = "Visit the High Score Web Site to gauge your skill against others"
                Case 3
                    lblTip.Text = "The Bonus Value increases with every 21 combination you create"
                Case 4
                    lblTip.Text = "You can drag cards from the deck to the desired location"
                Case 5
                    lblTip.Text = "Choose 'Save' from the 'Game' menu to save the current game"
                Case 6
                    lblTip.Text = "You can replay the last game by choosing the 'Replay' button"
                Case 7
                    lblTip.Text = "You can sort the High Score table by any one of the column headers"
                Case 8
                    lblTip.Text = "You can choose different deck designs from the 'Options' menu"
                Case 9
                    lblTip.Text = "He who laughs last is generally the last to get the joke"
                Case 10
                    lblTip.Text = "You can submit your score to be published on the web site"
                Case 11
                    lblTip.Text = "Updates to the Game Suite are free to registered users"
                Case 12
                    lblTip.Text = "Select 'Rules' from the 'Help' menu for details on scoring"
                Case 13
                    lblTip.Text = "The Bonus Value is reset if you let the Twenty One Timer expire"
                Case 14
                    lblTip.Text = "You receive an added bonus if you use all the cards in the deck"
                Case 15
                    lblTip.Text = "A verbal contract is not worth the paper it's written on"
                Case 16
                    lblTip.Text = "Only scores achieved with default settings may be published to the web"
                Case 17
                    lblTip.Text = "You can turn sounds on or off from the 'Options' menu"
                Case 18
                    lblTip.Text = "Open saved games by choosing the 'Open' command from the 'Game' menu"
                Case Else
                    lblTip.Text = "You can modify the way the game is scored from the 'Options' menu"
                    intTipNumber = 0
            End Select

            If Show Then
                intTipNumber = intTipNumber + 1
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowSplashScreen: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Each tick moves the five pictures using slots 1 to 5 of the shared splash arrays.
    ''' </summary>
    Private Sub tmrLogoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLogoTimer.Tick
        Try
            MoveSplashScreenObject(picSplashScreen1, 1)
            MoveSplashScreenObject(picSplashScreen2, 2)
            MoveSplashScreenObject(picSplashScreen3, 3)
            MoveSplashScreenObject(picSplashScreen4, 4)
            MoveSplashScreenObject(picSplashScreen5, 5)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrLogoTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Advances the stored position by its step, then places the control one further step along.
    ''' For example, with LogoTop 200, a step of 5 and moving up, the stored top becomes 195 and the
    ''' control's Top becomes 190. Direction flags are checked after the move, so a bounce takes
    ''' effect on the next tick.
    ''' </summary>
    Private Sub MoveSplashScreenObject(ByRef ObjectToMove As PictureBox, ByVal intObjectCounter As Integer)
        Try
            'move 
            With objSplashScreenObject
                If .LogoMoveUp(intObjectCounter) Then
                    .LogoTop(intObjectCounter) -= .LogoYDiff(intObjectCounter)
                    ObjectToMove.Top = .LogoTop(intObjectCounter) - .LogoYDiff(intObjectCounter)
                Else
                    .LogoTop(intObjectCounter) += .LogoYDiff(intObjectCounter)
                    ObjectToMove.Top = .LogoTop(intObjectCounter) + .LogoYDiff(intObjectCounter)
                End If
                If .LogoMoveLeft(intObjectCounter) Then
                    .LogoLeft(intObjectCounter) -= .LogoXDiff(intObjectCounter)
                    ObjectToMove.Left = .LogoLeft(intObjectCounter) - .LogoXDiff(intObjectCounter)
                Else
                    .LogoLeft(intObjectCounter) += .LogoXDiff(intObjectCounter)
                    ObjectToMove.Left = .LogoLeft(intObjectCounter) + .LogoXDiff(intObjectCounter)
                End If
                'see if it hits the end..if so reverse directions
                If .LogoLeft(intObjectCounter) <= 30 Then
                    .LogoMoveLeft(intObjectCounter) = False
                ElseIf .LogoLeft(intObjectCounter) > cmdPlay.Left - 30 - picSplashScreen1.Width Then
                    .LogoMoveLeft(intObjectCounter) = True
                End If
                ' The vertical band runs from 30 pixels below lblPartOf down to the form height,
                ' less one card height and 120. For example, on a 604-pixel form with a 100-pixel
                ' card, the card turns upward once its stored top reaches 384.
                If .LogoTop(intObjectCounter) <= lblPartOf.Top + lblPartOf.Height + 30 Then
                    .LogoMoveUp(intObjectCounter) = False
                ElseIf .LogoTop(intObjectCounter) >= Me.Height - picSplashScreen1.Height - 120 Then
                    .LogoMoveUp(intObjectCounter) = True
                End If
            End With

        Catch ex As Exception
            oLogWriter.WriteLine("Error in MoveSplashScreenObject: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Pauses the game around the Rules dialog in the same way as the About box. The text is built
    ''' from the current option values, so custom scoring shows in the rules. For example, a
    ''' 60-second time limit reads "each lasting 60 seconds".
    ''' </summary>
    Private Sub mnuRules_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRules.Click
        Dim bTempPaused As Boolean = bGamePaused
        Dim ThisForm As New frmRules
        Try
            If g_bPlayingAGame And Not bGamePaused Then
                Call cmdPause_Click(sender, e)
            End If

            ThisForm.GameName = "Rush to 21"
            ' The format strings group thousands, so a bonus threshold of 250000 appears as
            ' "250,000".
            ThisForm.GameRules = "As with most games, the object of Rush to 21 is to attain the highest number of points possible. The game consists of three rounds, each lasting " & intTimeLimit.ToString & " seconds. If you earn more than " & Format(dScoreforBonus, "###,###,###") & " points in these rounds you are awarded an additional bonus round." & vbCrLf & vbCrLf & "As in standard black jack, you earn points by creating card combinations that total 21. Each card is worth it's face value (face cards are 10 points each, Aces are worth 1 or 11 points). If any column exceeds 21 points (ie: busted), your score is reduced by 100 points and the round is terminated (you are still awarded any points due from that round). Once you create a 21 combination, those cards are removed from the playing area." & vbCrLf & vbCrLf & "At the end of each round, the total number of 21 combinations that you have created is multiplied by the 'Bonus Value'. The Bonus Value increases by " & Format(intTwentyOnePoints, "###,###") & " each time you create a 21 combination.  Obviously it is to the players benefit to increase the Bonus Value as much as possible." & vbCrLf & vbCrLf & "Unfortunately, if you allow the 'Twenty One Timer' to expire the 21 Bonus Value is reset to its initial value of " & Format(intTwentyOnePoints, "###,###") & ". You can prevent the timer from expiring by creating additional 21 combinations. The 'Twenty One Timer' is reset each time a 21 combination is created." & vbCrLf & vbCrLf & "This means once you create your first 21 combination, you must create another one before the 'Twenty One Timer' expires and so on." & vbCrLf & vbCrLf & "Unless it is reset (by the creation of a 21 combination) the 'Twenty One Timer' will expire in " & intTwentyOneTimer & " seconds. " & vbCrLf & vbCrLf & "You can also earn points by creating columns of 5 cards that do not exceed 21. Each time a column of this type is created you are awarded " & Format(intFiveCardPoints, "###,###") & " points. Each time you create a 21 card combination, or a column containing 5 cards that total 21 or less, the column is automatically cleared." & vbCrLf & vbCrLf & "If you are able to use all the cards in the deck you are awarded an additional " & Format(dDeckCompletionPoints, "###,###,###") & " points. At the end of each round you are also awarded " & Format(intCardsUsedPoints, "###,###") & " points for each card you used during the round." & vbCrLf & vbCrLf & "When you register your copy, you will have unlimited access to all features in all games, as well as free Game Suite upgrades for life. See the 'Registration...' command under the 'Help' menu for more information (this menu item does not appear in the registered version)." & vbCrLf & vbCrLf & "Good luck and have fun!" & vbCrLf & vbCrLf

            ThisForm.ShowDialog()
            If g_bPlayingAGame And Not bTempPaused Then
                Call cmdPause_Click(sender, e)
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuRules_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The Pause button and the Pause menu share this handler. The dialog handlers also call it in
    ''' pairs, first to pause a game and then to resume it.
    ''' </summary>
    Private Sub cmdPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPause.Click, mnuPause.Click
        Call Pause(sender, e)
    End Sub

    ''' <summary>
    ''' Unchecks all thirteen deck design items.
    ''' </summary>
    Private Sub ClearDeckMenuChecks()
        Try
            mnuAstronaut.Checked = False
            mnuBlueCheckers.Checked = False
            mnuCar.Checked = False
            mnuClouds.Checked = False
            mnuFish.Checked = False
            mnuFrog.Checked = False
            mnuGoldenrod.Checked = False
            mnuIsland.Checked = False
            mnuMagenta.Checked = False
            mnuRose.Checked = False
            mnuSandDune.Checked = False
            mnuDeck.Checked = False
            mnuTurquoise.Checked = False
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ClearDeckMenuChecks: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
