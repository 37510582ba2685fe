Option Strict Off
Option Explicit On

Partial Public Class frmCrazyForEights
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens. Each setting is read before anything that depends on it, such
    ''' as the timer bar maximum and the default-settings check. Any exception skips every remaining
    ''' step, and only its message is logged.
    ''' </summary>
    Private Sub frmCrazyForEights_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try

            Me.Text = "Crazy for Eights"
            Me.Icon = My.Resources.Phydeaux

            Me.Cursor = Cursors.WaitCursor
            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            'Initialize message buttons
            cmdPlay.Text = My.Resources.strPlayCMD
            cmdPause.Text = My.Resources.strPauseCMD
            cmdExit.Text = My.Resources.strExitCMD

            'Show high score
            Call LoadHighScores("Crazy for Eights", "ZalbeVan, 4/3/2016, 100")
            ' The format string adds thousands separators, so a top score of 1234567 shows as
            ' "1,234,567".
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")

            ' The registry value is stored as a string and converted with CInt. If it is missing,
            ' the default "1" is used. If it is not numeric, CInt throws and the rest of the load
            ' is skipped.
            intPlayCount = CInt(GetSetting("ZalbeVan's Game Suite", "Stats", "Crazy for Eights Playcount", CStr(1)))

            'Create deck
            Call GameDeck.CreateDeck(False)

            'Get the menu checkbox values
            mnuPlaySounds.Checked = CBool(GetSetting("ZalbeVan's Game Suite", "General", "Play Sounds", CStr(True)))
            ' Keeps the global sound flag in step with the restored menu check, so code that reads
            ' the global flag matches the menu.
            g_bPlaySounds = mnuPlaySounds.Checked


            ' The 808 by 604 defaults apply only when no size has been saved yet.
            Me.Width = CInt(GetSetting("ZalbeVan's Game Suite", "Window Size", "Crazy for Eights Width", CStr(808)))
            Me.Height = CInt(GetSetting("ZalbeVan's Game Suite", "Window Size", "Crazy for Eights Height", CStr(604)))

            ' The scoring options are loaded here and later compared by CheckForDefaultSettings.
            ' The low move timer's default is the literal 5 here, and that function checks against
            ' the same literal.
            intHighMoveTimerValue = CInt(GetSetting("ZalbeVan's Game Suite", "Crazy for Eights Options", "High Move Timer Limit", CStr(intDefaultHighMoveTimerValue)))
            intLowMoveTimerValue = CInt(GetSetting("ZalbeVan's Game Suite", "Crazy for Eights Options", "Low Move Timer Limit", CStr(5)))
            intTimeLimit = CInt(GetSetting("ZalbeVan's Game Suite", "Crazy for Eights Options", "Time Limit", CStr(intDefaultTimeLimit)))
            intTimeRemainingPoints = CInt(GetSetting("ZalbeVan's Game Suite", "Crazy for Eights Options", "Time Remaining Bonus", CStr(intDefaultTimeRemainingPoints)))
            dScoreforBonus = CDbl(GetSetting("ZalbeVan's Game Suite", "Crazy for Eights Options", "Score For Bonus", CStr(dDefaultBonusRoundScore)))
            dDeckCompletionPoints = CDbl(GetSetting("ZalbeVan's Game Suite", "Crazy for Eights Options", "Deck Completion Bonus", CStr(dDefaultDeckCompletionPoints)))

            ' Set only after intTimeLimit has been read, so the bar's range matches the configured
            ' time limit rather than the designer value.
            TimerBar.Maximum = intTimeLimit

            g_bPlayingAGame = False
            bMouseIsDown = False
            bOpenedSavedGame = False
            bReplay = False

            ' Rnd returns a value from 0 up to but not including 1, so each seed lies in the range
            ' above -1 and up to 0. In VB, passing the same negative number to Rnd always returns
            ' the same value.
            dRnd1Seed = Rnd() * -1
            dRnd2Seed = Rnd() * -1
            dRnd3Seed = Rnd() * -1

            ' Drop targets must be enabled before drag-and-drop events can fire on the three
            ' piles.
            Pile1.AllowDrop = True
            Pile2.AllowDrop = True
            Pile3.AllowDrop = True

            ' The next tip number is restored from the registry, so the tips carry on across
            ' sessions. ShowSplashScreen reads this value and advances it.
            intTipNumber = CInt(GetSetting("ZalbeVan's Game Suite", "Crazy for Eights Tips", "Tip Number", CStr(1)))

            '****************************************************************
            '                      Splash Screen Code
            '****************************************************************

            picDecorative1.Image = My.Resources.PhydeauxWithOutCards

            statusMakeBonus.Text = My.Resources.strWelcomeTo & " Crazy for Eights"
            statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix

            ' Cleared so the status bar holds no timer text while the welcome screen is up.
            statusTimerInfo.Text = ""

            ' Checks the menu item for the current deck design. A value outside 1 to 12 leaves
            ' every deck item unchecked.
            Select Case g_intDeckType
                Case 10 : mnuAstronaut.Checked = True
                Case 7 : mnuBlueCheckers.Checked = True
                Case 12 : mnuCar.Checked = True
                Case 1 : mnuClouds.Checked = True
                Case 3 : mnuFish.Checked = True
                Case 4 : mnuFrog.Checked = True
                Case 11 : mnuGoldenRod.Checked = True
                Case 6 : mnuIsland.Checked = True
                Case 8 : mnuMagenta.Checked = True
                Case 5 : mnuRose.Checked = True
                Case 9 : mnuSandDune.Checked = True
                Case 2 : mnuTurquoise.Checked = True
            End Select

            lblZalbeVanPresents.Text = My.Resources.strZalbeVanGamesPresents
            lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
            lblTimeRemaining.Text = My.Resources.strTime & ": 0"
            lblWild.Text = My.Resources.strWild

            ' Registered users get the plain title and no registration menu. Trial users are
            ' checked against the combined play count of all games.
            If g_bRegisteredUser Then
                lblGameName.Text = "Crazy for Eights"
                mnuRegistration.Visible = False
            Else

                ' The test is strictly greater than 60. At a combined count of exactly 60 the
                ' trial still plays; at 61 both the play button and the play menu are disabled.
                If GetPlayCountOfAllGames() > 60 Then
                    lblGameName.Text = "Crazy for Eights - " & My.Resources.strExpired & " " & My.Resources.strTrialEdition
                    lblPartOf.Text = My.Resources.strPleaseSeeRegistrationUnderHelpMenu

                    cmdPlay.Enabled = False
                    mnuPlay.Enabled = False
                Else
                    lblGameName.Text = "Crazy for Eights - " & My.Resources.strTrialEdition
                End If
            End If

            lblGameTip.Text = My.Resources.strTip

            'Set up the logo data
            objSplashScreenObject.LogoNumber = 5
            ' With LogoNumber set to 5, each ReDim gives bounds 0 to 5, which matches the
            ' 0-to-LogoNumber loop in ShowSplashScreen. The arrays must be sized before that call,
            ' or the loop's first assignment throws.
            ReDim objSplashScreenObject.LogoLeft(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoMoveLeft(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoMoveUp(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoTop(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoXDiff(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoYDiff(objSplashScreenObject.LogoNumber)

            Call ShowSplashScreen(True)

            ' AndAlso reads the warning setting only when some option differs from its default.
            ' The setting defaults to True, so the warning shows until the player opts out.
            If CheckForDefaultSettings() = False AndAlso CBool(GetSetting("ZalbeVan's Game Suite", "Crazy for Eights Warnings", "Custom Scoring On", CStr(True))) Then
                Dim frmMessage As New frmCustomizedOptions
                frmMessage.lbInfo.Text = My.Resources.strWarningCustomOptions

                ' ShowDialog is modal, so the checkbox is read only after the player closes the
                ' warning.
                frmMessage.ShowDialog()

                ' Saving False stops the warning on later launches.
                If frmMessage.chkDoNotShow.Checked Then SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Warnings", _
                                 "Custom Scoring On", CStr(False))
                frmMessage.Dispose()
            End If

            ' Restores the normal cursor set at the start of the load.
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmCrazyForEights_Load: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' With Show True, gives each logo a random position, direction and step, picks random card
    ''' faces, and starts the animation timer. With Show False, it hides the same controls and stops
    ''' the timer. The tip label is set in both cases, but the tip counter advances only when the
    ''' screen is shown.
    ''' </summary>
    Private Sub ShowSplashScreen(ByVal Show As Boolean)
        Try
            If Show Then
                'Set up the logos with random data
                Dim i As Integer
                For i = 0 To objSplashScreenObject.LogoNumber
                    ' The left position is kept between 30 pixels from the form edge and 30 pixels
                    ' short of the play button, allowing for the picture's width. The top position
                    ' starts 30 pixels below lblPartOf, and its bottom bound subtracts the picture
                    ' height and intDefaultTimeLimit from the form height.
                    objSplashScreenObject.LogoLeft(i) = CInt(GetRandomNumber(30, cmdPlay.Left - 30 - picSplashScreen1.Width, 0))
                    objSplashScreenObject.LogoTop(i) = CInt(GetRandomNumber(lblPartOf.Top + lblPartOf.Height + 30, Me.Height - picSplashScreen1.Height - intDefaultTimeLimit, 0))
                    ' Int(2 * Rnd()) yields 0 or 1, so each direction flag is True about half the
                    ' time.
                    objSplashScreenObject.LogoMoveLeft(i) = Int(2 * Rnd()) = 0
                    objSplashScreenObject.LogoMoveUp(i) = Int(2 * Rnd()) = 0
                    ' Int(10 * Rnd()) + 1 gives a step from 1 to 10 pixels.
                    objSplashScreenObject.LogoXDiff(i) = Int(10 * Rnd()) + 1
                    objSplashScreenObject.LogoYDiff(i) = Int(10 * Rnd()) + 1
                Next i

                ' The card key is a number followed by a space and a suit letter, for example "7
                ' H".
                picSplashScreen1.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString() & " H")
                picSplashScreen2.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString() & " S")
                picSplashScreen3.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString() & " C")
                picSplashScreen4.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString() & " D")
                picSplashScreen5.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString() & " H")
            End If

            ' The timer drives tmrLogoTimer_Tick, so the logos move only while the splash screen
            ' is visible.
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

            Select Case intTipNumber
                Case 1 : lblTip.Text = "Crazy for Eights uses a standard 52 card deck"
                Case 2 : lblTip.Text = "Visit the High Score Web Site to gauge your skill against others"
                Case 3 : lblTip.Text = "A day without sunshine is night"
                Case 4 : lblTip.Text = "You can drag cards from the playing field to the desired location"
                Case 5 : lblTip.Text = "Choose 'Save' from the 'Game' menu to save the current game"
                Case 6 : lblTip.Text = "You earn more points by playing on the pile with the highest value"
                Case 7 : lblTip.Text = "Open saved games by choosing the 'Open' command from the 'Game' menu"
                Case 8 : lblTip.Text = "You can play any card on top of an 8, and an 8 on any card"
                Case 9 : lblTip.Text = "Only scores achieved with default settings may be published to the web"
                Case 10 : lblTip.Text = "You can submit your score to be published on the web site"
                Case 11 : lblTip.Text = "Updates to the Game Suite are free to registered users"
                Case 12 : lblTip.Text = "Select 'Rules' from the 'Help' menu for details on scoring"
                Case 13 : lblTip.Text = "Wealth is not his that has it, but his who enjoys it"
                Case 14 : lblTip.Text = "The value of the card stack increases when you play an 8"
                Case 15 : lblTip.Text = "The value of the card stack increases when you match its value"
                Case 16 : lblTip.Text = "You can turn sounds on or off from the 'Options' menu"
                Case 17 : lblTip.Text = "You can choose different deck designs from the 'Options' menu"
                Case 18 : lblTip.Text = "You can replay the last game by choosing the 'Replay' button"
                Case 19 : lblTip.Text = "To play a card it must be an 8, match the suit, or the cards value"
                Case 20 : lblTip.Text = "You can sort the High Score table by any one of the column headers"
                Case Else : lblTip.Text = "You can modify the way the game is scored from the 'Options' menu" : intTipNumber = 0
            End Select

            If Show Then intTipNumber = intTipNumber + 1

        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowSplashScreen: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when all six scoring options equal their defaults. The first mismatch
    ''' returns False at once. If an exception occurs, it is logged and the initial True is
    ''' returned.
    ''' </summary>
    Private Function CheckForDefaultSettings() As Boolean
        CheckForDefaultSettings = True
        Try
            If intHighMoveTimerValue <> intDefaultHighMoveTimerValue Then Return False
            If intLowMoveTimerValue <> 5 Then Return False
            If intTimeLimit <> intDefaultTimeLimit Then Return False
            If intTimeRemainingPoints <> intDefaultTimeRemainingPoints Then Return False
            ' The bonus score and deck completion points are compared with literal values here,
            ' not with the default constants used when loading.
            If dScoreforBonus <> 5000000 Then Return False
            If dDeckCompletionPoints <> 50000 Then Return False
        Catch ex As Exception
            oLogWriter.WriteLine("Error in CheckForDefaultSettings: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' On each tick, moves the five splash pictures, each with its own index from 1 to 5 into the
    ''' logo arrays.
    ''' </summary>
    Private Sub tmrLogoTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrLogoTimer.Tick
        Try
            Call MoveSplashScreenObject(picSplashScreen1, 1)
            Call MoveSplashScreenObject(picSplashScreen2, 2)
            Call MoveSplashScreenObject(picSplashScreen3, 3)
            Call MoveSplashScreenObject(picSplashScreen4, 4)
            Call MoveSplashScreenObject(picSplashScreen5, 5)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrLogoTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
#Region "Windows Form Designer generated code "
#End Region
End Class
