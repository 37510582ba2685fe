Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Windows.Forms

Partial Public Class frmTriplePeaks
    Inherits Form

    ''' <summary>
    ''' Restores persisted state, prepares the deck and the splash animation, applies trial rules,
    ''' then may warn about custom scoring. Order matters here. The options must be read before
    ''' TimerBar.Maximum and CheckForDefaultSettings use them. The deck must exist before the splash
    ''' cards are drawn. The logo arrays must be sized before ShowSplashScreen indexes them. Any
    ''' exception is logged, and every step after the failing one is skipped.
    ''' </summary>
    Private Sub frmTriplePeaks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = "Triple Peaks"
            Me.Icon = My.Resources.Phydeaux
            ' The wait cursor is restored near the end of the Try block, after the warning dialog,
            ' if one was shown, has closed.
            Cursor = Cursors.WaitCursor
            ConstantsAndObjects.oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            ConstantsAndObjects.oLogWriter.Flush()
            cmdPlay.Text = My.Resources.strPlayCMD
            cmdPause.Text = My.Resources.strPauseCMD
            cmdTakeScore.Text = My.Resources.strTakeScoreCMD
            cmdExit.Text = My.Resources.strExitCMD
            ' The high score table must be loaded before Score(0) is read on the next line. The
            ' second argument is passed as the fallback value.
            Functions_Library.LoadHighScores("Triple Peaks", "ZalbeVan, 4/3/2016, 100")
            ' The format inserts group separators and drops leading zeros. For example, 60000
            ' displays as "60,000".
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
            ' GetSetting reads a string from the VB registry store, or returns the given default
            ' when the key is absent. Here the string is implicitly converted to Integer. A
            ' non-numeric stored value would throw, and the Catch would end the load.
            intPlayCount = GetSetting("ZalbeVan's Game Suite", "Stats", "Triple Peaks Playcount", 1)
            ' The deck must be created before ShowSplashScreen asks it for card images.
            GameDeck.CreateDeck(False)
            ' Defaults to "True" when no setting exists, and CBool turns that text back into a
            ' Boolean.
            mnuPlaySounds.Checked = CBool(GetSetting("ZalbeVan's Game Suite", "General", "Play Sounds", CStr(True)))
            ' Copied into the shared global so that code outside this form sees the same sound
            ' preference.
            ConstantsAndObjects.g_bPlaySounds = mnuPlaySounds.Checked
            ' Restores the saved window size, with a default of 808 by 604. The splash logo bounds
            ' are derived from Me.Height, so the size must be restored before ShowSplashScreen
            ' runs.
            Me.Width = GetSetting("ZalbeVan's Game Suite", "Window Size", "Triple Peaks Width", 808)
            Me.Height = GetSetting("ZalbeVan's Game Suite", "Window Size", "Triple Peaks Height", 604)
            ' Each scoring option falls back to its default when unset, so a first run produces
            ' values that CheckForDefaultSettings treats as default.
            intLongRunValue = GetSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Long Run Value", CStr(7))
            intCardPoints = GetSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Card Points", CStr(intDefaultCardPoints))
            intCardRunValue = GetSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Run Points", CStr(intDefaultRunPoints))
            intTimeRemainingPoints = GetSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Time Remaining Bonus", CStr(intDefaultTimeRemainingPoints))
            intTimeLimit = GetSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Time Limit", CStr(intDefaultTimeLimit))
            dScoreforBonus = GetSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Score For Bonus", CStr(dDefaultBonusRoundScore))
            intPeakPoints = GetSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Peak Points", CStr(intDefaultPeakPoints))
            bShowBackgroundImage = CBool(GetSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Show Background Image", CStr(True)))
            mnuShowBackgroundImage.Checked = bShowBackgroundImage
            ' Ties the progress bar's range to the loaded limit. A ProgressBar rejects a maximum
            ' below zero, so a stored negative limit would throw here.
            TimerBar.Maximum = intTimeLimit
            ConstantsAndObjects.g_bPlayingAGame = False
            bOpenedSavedGame = False
            bReplay = False
            ' Each call to Rnd draws the next value in its sequence, so the three seeds differ
            ' from one another.
            dRnd1Seed = -Rnd()
            dRnd2Seed = -Rnd()
            dRnd3Seed = -Rnd()
            LoadUpCards()
            ' The tip shown next. Values 1 to 18 select a specific tip, and any other value
            ' selects the fallback tip in ShowSplashScreen.
            intTipNumber = GetSetting("ZalbeVan's Game Suite", "Triple Peaks Tips", "Tip Number", CStr(1))
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            statusMakeBonus.Text = My.Resources.strWelcomeTo & " Triple Peaks"
            statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
            statusTimerInfo.Text = ""
            ' Maps the global deck number to its menu item. A number outside 1 to 12 leaves every
            ' deck item unchecked.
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
                    mnuGoldenRod.Checked = True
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
            lblScoreLabel.Font = New Font("Trebuchet MS", 10)
            ' Registered users see the plain title and no registration menu. Otherwise the trial
            ' edition title is shown, and play is disabled once the play count over all games
            ' passes the limit.
            If ConstantsAndObjects.g_bRegisteredUser Then
                lblGameName.Text = "Triple Peaks"
                mnuRegistration.Visible = False
            Else
                ' This compares the combined count from every game, not this game's intPlayCount.
                ' For example, a total of 61 disables both the Play button and the Play menu.
                If Functions_Library.GetPlayCountOfAllGames > intDefaultTimeLimit Then
                    lblGameName.Text = "Triple Peaks - " & My.Resources.strExpired & " " & My.Resources.strTrialEdition
                    lblPartOf.Text = My.Resources.strPleaseSeeRegistrationUnderHelpMenu
                    cmdPlay.Enabled = False
                    mnuPlay.Enabled = False
                Else
                    lblGameName.Text = "Triple Peaks - " & My.Resources.strTrialEdition
                End If
            End If
            lblGameTip.Text = My.Resources.strTip
            ' ReDim with an upper bound of 10 gives 11 slots, indexed 0 to 10. That matches the
            ' 0-to-LogoNumber loop in ShowSplashScreen.
            objSplashScreenObject.LogoNumber = 10
            ReDim objSplashScreenObject.LogoLeft(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoMoveLeft(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoMoveUp(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoTop(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoXDiff(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoYDiff(objSplashScreenObject.LogoNumber)
            ' The animation needs the arrays above and the deck already created.
            ShowSplashScreen(True)
            ' The warning appears only when at least one scoring option differs from its default
            ' and the user has not opted out. Ticking the box stores False, so later loads skip
            ' the dialog.
            If Not CheckForDefaultSettings() Then
                ' Check the status of the "show me again" setting
                If CBool(GetSetting("ZalbeVan's Game Suite", "Triple Peaks Warnings", "Custom Scoring On", CStr(True))) Then
                    ' If value is still set to true, instantiate the dialog
                    Dim frmCustom As New frmCustomizedOptions
                    ' Change the info box to show specific text
                    frmCustom.lbInfo.Text = My.Resources.strWarningCustomOptions
                    ' Show the form
                    frmCustom.ShowDialog()
                    ' Reset the appropriate value depending on if the checkbox is check or not
                    If frmCustom.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Warnings", "Custom Scoring On", CStr(False))
                    End If
                    frmCustom.Dispose()
                End If
            End If
            Cursor = Cursors.Default
        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmTriplePeaks_Load: " & ex.Message)
            oLogWriter.Flush()
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' With Show True, this randomises each logo's start position, direction and speed, deals a
    ''' random card face to each of the ten splash pictures, starts the animation timer and reveals
    ''' the splash controls. With Show False it stops the timer and hides those controls. Either way
    ''' the tip label text is set, but only a showing call advances the tip number. The caller must
    ''' have sized the logo arrays and created the deck first.
    ''' </summary>
    Private Sub ShowSplashScreen(ByVal Show As Boolean)
        Dim intIndex As Integer
        Try
            If Show Then
                For intIndex = 0 To objSplashScreenObject.LogoNumber
                    ' The start area matches the region MoveSplashScreenObject bounces within. It
                    ' begins 30 pixels from the left edge and ends 30 pixels short of the Play
                    ' button, less one picture width. Vertically it runs from 30 pixels below
                    ' lblPartOf to 90 pixels above the form's bottom edge, less one picture
                    ' height.
                    objSplashScreenObject.LogoLeft(intIndex) = Functions_Library.GetRandomNumber(30, cmdPlay.Left - 30 - picSplashScreen1.Width)
                    objSplashScreenObject.LogoTop(intIndex) = Functions_Library.GetRandomNumber(lblPartOf.Top + lblPartOf.Height + 30, Me.Height - picSplashScreen1.Height - 90)
                    ' Int(2 * Rnd()) yields 0 or 1, so each direction flag is a coin toss.
                    objSplashScreenObject.LogoMoveLeft(intIndex) = (Int(2 * Rnd()) = 0)
                    objSplashScreenObject.LogoMoveUp(intIndex) = (Int(2 * Rnd()) = 0)
                    ' Int(10 * Rnd()) + 1 gives a step size of 1 to 10 pixels per move on each
                    ' axis.
                    objSplashScreenObject.LogoXDiff(intIndex) = Int(10 * Rnd()) + 1
                    objSplashScreenObject.LogoYDiff(intIndex) = Int(10 * Rnd()) + 1
                Next
                ' Card keys are a rank, a space and a suit letter, for example "7 H". The suits
                ' cycle H, S, C, D across the ten pictures.
                picSplashScreen1.Image = GameDeck.GetACardImage(Functions_Library.GetRandomNumber(1, 13).ToString & " H")
                picSplashScreen2.Image = GameDeck.GetACardImage(Functions_Library.GetRandomNumber(1, 13).ToString & " S")
                picSplashScreen3.Image = GameDeck.GetACardImage(Functions_Library.GetRandomNumber(1, 13).ToString & " C")
                picSplashScreen4.Image = GameDeck.GetACardImage(Functions_Library.GetRandomNumber(1, 13).ToString & " D")
                picSplashScreen5.Image = GameDeck.GetACardImage(Functions_Library.GetRandomNumber(1, 13).ToString & " H")
                picSplashScreen6.Image = GameDeck.GetACardImage(Functions_Library.GetRandomNumber(1, 13).ToString & " S")
                picSplashScreen7.Image = GameDeck.GetACardImage(Functions_Library.GetRandomNumber(1, 13).ToString & " C")
                picSplashScreen8.Image = GameDeck.GetACardImage(Functions_Library.GetRandomNumber(1, 13).ToString & " D")
                picSplashScreen9.Image = GameDeck.GetACardImage(Functions_Library.GetRandomNumber(1, 13).ToString & " H")
                picSplashScreen10.Image = GameDeck.GetACardImage(Functions_Library.GetRandomNumber(1, 13).ToString & " S")
            End If
            ' Hiding only stops the timer and the visibility. The logo arrays keep their last
            ' values until the next showing call rerandomises them.
            tmrLogoTimer.Enabled = Show
            picSplashScreen1.Visible = Show
            picSplashScreen2.Visible = Show
            picSplashScreen3.Visible = Show
            picSplashScreen4.Visible = Show
            picSplashScreen5.Visible = Show
            picSplashScreen6.Visible = Show
            picSplashScreen7.Visible = Show
            picSplashScreen8.Visible = Show
            picSplashScreen9.Visible = Show
            picSplashScreen10.Visible = Show
            lblZalbeVanPresents.Visible = Show
            lblGameName.Visible = Show
            lblPartOf.Visible = Show
            lblGameTip.Visible = Show
            lblTip.Visible = Show
            ' Any number outside 1 to 18 shows the options tip and resets the counter to 0. For
            ' example, after tip 18 the counter becomes 19. The next show hits Case Else, sets 0,
            ' and the increment below makes it 1, so the cycle restarts.
            Select Case intTipNumber
                Case 1
                    lblTip.Text = "Triple Peaks uses a standard 52 card deck"
                Case 2
                    lblTip.Text = "Visit the High Score Web Site to gauge your skill against others"
                Case 3
                    lblTip.Text = "A day without sunshine is night"
                Case 4
                    lblTip.Text = "A run may extend from a King to an Ace and vice versa"
                Case 5
                    lblTip.Text = "You can click or drag cards from one position to another"
                Case 6
                    lblTip.Text = "Choose 'Save' from the 'Game' menu to save the current game"
                Case 7
                    lblTip.Text = "Runs of 8 or more cards are worth extra points!"
                Case 8
                    lblTip.Text = "Open saved games by choosing the 'Open' command from the 'Game' menu"
                Case 9
                    lblTip.Text = "Clearing all three peaks will automatically end the round"
                Case 10
                    lblTip.Text = "Only scores achieved with default settings may be published to the web"
                Case 11
                    lblTip.Text = "You can submit your score to be published on the web site"
                Case 12
                    lblTip.Text = "Updates to the Game Suite are free to registered users"
                Case 13
                    lblTip.Text = "Select 'Rules' from the 'Help' menu for details on scoring"
                Case 14
                    lblTip.Text = "Wealth is not his that has it, but his who enjoys it"
                Case 15
                    lblTip.Text = "You can turn sounds on or off from the 'Options' menu"
                Case 16
                    lblTip.Text = "You can choose different deck designs from the 'Options' menu"
                Case 17
                    lblTip.Text = "You can replay the last game by choosing the 'Replay' button"
                Case 18
                    lblTip.Text = "You can sort the High Score table by any one of the column headers"
                Case Else
                    lblTip.Text = "You can modify the way the game is scored from the 'Options' menu"
                    intTipNumber = 0
            End Select
            ' A hiding call leaves the counter unchanged, so the same tip appears on the next
            ' show. If that call hit Case Else, the counter stays 0, and the next show displays
            ' the options tip again.
            If Show Then
                intTipNumber += 1
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowSplashScreen: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when all seven scoring options equal their defaults. It returns False at
    ''' the first mismatch, without checking the rest. For example, Card Points saved as 150 returns
    ''' False at the fourth test. Load calls it after reading the options, to decide whether to show
    ''' the custom-scoring warning.
    ''' </summary>
    Private Function CheckForDefaultSettings() As Boolean
        Try
            ' Check each option setting against the default setting to see if any setting is different from the default
            CheckForDefaultSettings = True
            If intLongRunValue <> 7 Then
                CheckForDefaultSettings = False
                Exit Function
            End If
            If intCardRunValue <> intDefaultRunPoints Then
                CheckForDefaultSettings = False
                Exit Function
            End If
            If intPeakPoints <> intDefaultPeakPoints Then
                CheckForDefaultSettings = False
                Exit Function
            End If
            If intCardPoints <> intDefaultCardPoints Then
                CheckForDefaultSettings = False
                Exit Function
            End If
            If intTimeLimit <> intDefaultTimeLimit Then
                CheckForDefaultSettings = False
                Exit Function
            End If
            If intTimeRemainingPoints <> intDefaultTimeRemainingPoints Then
                CheckForDefaultSettings = False
                Exit Function
            End If
            If dScoreforBonus <> dDefaultBonusRoundScore Then
                CheckForDefaultSettings = False
                Exit Function
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in CheckForDefaultSettings: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function
    ''' <summary>
    ''' Advances one splash picture by its own step on each axis and reverses a direction once the
    ''' stored position crosses a bound. The control itself is placed one further step beyond the
    ''' stored position. For example, a stored Left of 35 with step 7 moving left becomes 28, the
    ''' control goes to 21, and since 28 is 30 or less the logo turns right.
    ''' </summary>
    Private Sub MoveSplashScreenObject(ByRef ObjectToMove As PictureBox, ByVal intObjectCounter As Integer)
        Try
            If objSplashScreenObject.LogoMoveUp(intObjectCounter) Then
                objSplashScreenObject.LogoTop(intObjectCounter) = objSplashScreenObject.LogoTop(intObjectCounter) - objSplashScreenObject.LogoYDiff(intObjectCounter)
                ObjectToMove.Top = objSplashScreenObject.LogoTop(intObjectCounter) - objSplashScreenObject.LogoYDiff(intObjectCounter)
            Else
                objSplashScreenObject.LogoTop(intObjectCounter) = objSplashScreenObject.LogoTop(intObjectCounter) + objSplashScreenObject.LogoYDiff(intObjectCounter)
                ObjectToMove.Top = objSplashScreenObject.LogoTop(intObjectCounter) + objSplashScreenObject.LogoYDiff(intObjectCounter)
            End If
            If objSplashScreenObject.LogoMoveLeft(intObjectCounter) Then
                objSplashScreenObject.LogoLeft(intObjectCounter) = objSplashScreenObject.LogoLeft(intObjectCounter) - objSplashScreenObject.LogoXDiff(intObjectCounter)
                ObjectToMove.Left = objSplashScreenObject.LogoLeft(intObjectCounter) - objSplashScreenObject.LogoXDiff(intObjectCounter)
            Else
                objSplashScreenObject.LogoLeft(intObjectCounter) = objSplashScreenObject.LogoLeft(intObjectCounter) + objSplashScreenObject.LogoXDiff(intObjectCounter)
                ObjectToMove.Left = objSplashScreenObject.LogoLeft(intObjectCounter) + objSplashScreenObject.LogoXDiff(intObjectCounter)
            End If
            ' The horizontal bounds match those used for the random start in ShowSplashScreen. A
            ' logo past either edge reverses on this same call.
            If objSplashScreenObject.LogoLeft(intObjectCounter) <= 30 Then
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoLeft(intObjectCounter) > cmdPlay.Left - 30 - picSplashScreen1.Width Then
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = True
            End If
            ' The lower turning point uses 120 pixels from the bottom, while the start range in
            ' ShowSplashScreen uses 90. A logo can therefore start below this bound and turn
            ' upward on its first move.
            If objSplashScreenObject.LogoTop(intObjectCounter) <= lblPartOf.Top + lblPartOf.Height + 30 Then
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoTop(intObjectCounter) >= Me.Height - picSplashScreen1.Height - 120 Then
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = True
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in MoveSplashScreenObject: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Unchecks all thirteen deck design items. A caller can then check exactly one design.
    ''' </summary>
    Private Sub ClearDeckMenuChecks()
        Try
            mnuAstronaut.Checked = False
            mnuBlueCheckers.Checked = False
            mnuCar.Checked = False
            mnuClouds.Checked = False
            mnuFish.Checked = False
            mnuFrog.Checked = False
            mnuGoldenRod.Checked = False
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
    ''' <summary>
    ''' Hides the 28 field card pictures and the single up card. Unlike the other methods here it
    ''' has no Try block, so any exception passes to the caller.
    ''' </summary>
    Private Sub HideFieldCards()
        FieldCard1.Visible = False
        FieldCard2.Visible = False
        FieldCard3.Visible = False
        FieldCard4.Visible = False
        FieldCard5.Visible = False
        FieldCard6.Visible = False
        FieldCard7.Visible = False
        FieldCard8.Visible = False
        FieldCard9.Visible = False
        FieldCard10.Visible = False
        FieldCard11.Visible = False
        FieldCard12.Visible = False
        FieldCard13.Visible = False
        FieldCard14.Visible = False
        FieldCard15.Visible = False
        FieldCard16.Visible = False
        FieldCard17.Visible = False
        FieldCard18.Visible = False
        FieldCard19.Visible = False
        FieldCard20.Visible = False
        FieldCard21.Visible = False
        FieldCard22.Visible = False
        FieldCard23.Visible = False
        FieldCard24.Visible = False
        FieldCard25.Visible = False
        FieldCard26.Visible = False
        FieldCard27.Visible = False
        FieldCard28.Visible = False
        UpCard1.Visible = False
    End Sub
End Class
