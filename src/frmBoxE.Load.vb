Partial Public Class frmBoxE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the game object and splash helper, then reads every saved option from the registry,
    ''' sets up labels and the background, checks the trial state, starts the logo splash and
    ''' finally warns about customised settings. Any exception stops the remaining steps and is
    ''' written to the log instead of being shown.
    ''' </summary>
    Private Sub frmBoxE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = "Box E"
            Me.Icon = My.Resources.Phydeaux

            ' The wait cursor stays up for the whole load and is reset to the default by the last
            ' step of the Try block, or by the Catch.
            Me.Cursor = Cursors.WaitCursor

            ' The board and splash objects are created first because the splash set-up near the
            ' end sizes its arrays on objSplashScreenObject.
            objGameBoard = New clsBoard With {.GameForm = Me}
            objSplashScreenObject = New SplashScreenObject

            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            cmdPlay.Text = My.Resources.strPlayCMD
            cmdPause.Text = My.Resources.strPauseCMD
            cmdTakeScore.Text = My.Resources.strTakeScoreCMD
            cmdExit.Text = My.Resources.strExitCMD
            cmdJumble.Text = My.Resources.strJumbleCMD

            ' The second argument is a default record string passed along with the game name; slot
            ' 0 of HighScores is then shown as the top score, so 12345 displays as "12,345".
            LoadHighScores("Box E", "ZalbeVan, 4/3/2016, 100")
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")

            ' GetSetting reads from the per-user Visual Basic settings area of the registry and
            ' returns text, either the stored value or the default; assigning it to a typed
            ' variable converts it, so the default 1 arrives as "1" and becomes the number 1.
            intPlayCount = GetSetting("ZalbeVan's Game Suite", "Stats", "Box E Playcount", 1)

            ' The menu check is the source of truth here and is copied into the global flag so
            ' other code can test sound without touching the menu.
            mnuPlaySounds.Checked = GetSetting("ZalbeVan's Game Suite", "General", "Play Sounds", True)
            g_bPlaySounds = mnuPlaySounds.Checked

            'Window state is stored as a string the reasons I detailed in another form
            If GetSetting("ZalbeVan's Game Suite", "Box E Options", "Window State", "Normal") = "Normal" Then
                ' Any stored value other than exactly "Normal" falls to the Else branch,
                ' maximising the window and ticking the full-screen menu item to match.
                Me.WindowState = FormWindowState.Normal
            Else
                Me.WindowState = FormWindowState.Maximized
                mnuPlayfullscreen.Checked = True
            End If

            ' Round rules follow; each uses a registry value if present, otherwise the literal or
            ' intDefault/dDefault constant shown as the fallback.
            bDropBoxes = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Drop Boxes", True)   'Can remaining boxes drop?
            bAutoJumble = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Jumble Allowed", True)   'Should things automatically jumble when no legal moves are left?

            intAddAColor = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Add a Color", 3)   'How many boxes will qualify you for a new color?

            intAddAColumn = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Add a Column", 1)   'How many successful jumbles will qualify you for new column?
            intClearAColumnPoints = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Clear a Column Points", intDefaultClearAColumnPoints)   'Boxes remaining in this column * intPointsClearAColumn
            dClearedBoardPoints = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Cleared Board Bonus", intDefaultClearedBoardPoints)   'Boxes remaining in this column * intClearedBoardPoints

            intGroupSize = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Group Size", 3)   'This many of one color makes a valid move

            intInitialColorCount = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Starting Colors", 3)  'How many unique colors to start
            intInitialColumnCount = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Starting Columns", intDefaultInitialColumnCount)  'How many columns to start

            intJumblesAllowed = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Jumbles Allowed", 1)  'How many additional jumbles does a successful jumble get you?
            intTimeBonus = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Time Bonus", intDefaultTimeBonus)  'Time bonus for each 10 seconds left times the round number

            intTimeLimit = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Time Limit", intDefaultTimeLimit)  'Length of each round in seconds
            dScoreForNextRound = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Points For Next Round", dDefaultScoreForNextRound)  'Base score needed to qualify for another round

            bShowBackgroundImage = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Show Background", True)  'Is the background image shown?
            strBackGroundImage = GetSetting("ZalbeVan's Game Suite", "Box E Options", "Custom Background", "Default")   'Name of the Background image to display

            ' The progress bar's range is the round length in seconds, so a 60 second limit gives
            ' a bar from 0 to 60.
            TimerBar.Maximum = intTimeLimit

            ' No game is in progress, loaded from file or being replayed when the form first
            ' opens.
            g_bPlayingAGame = False
            bOpenedSavedGame = False
            bReplay = False

            ' Each seed is stored as the negative of a Rnd() value; Rnd given a negative argument
            ' treats it as a seed and returns the same number for the same argument, so these
            ' thirty values can reproduce fixed results.
            dRnd1Seed = -Rnd()
            dRnd2Seed = -Rnd()
            dRnd3Seed = -Rnd()
            dRnd4Seed = -Rnd()
            dRnd5Seed = -Rnd()

            dRnd6Seed = -Rnd()
            dRnd7Seed = -Rnd()
            dRnd8Seed = -Rnd()
            dRnd9Seed = -Rnd()
            dRnd10Seed = -Rnd()

            dRnd11Seed = -Rnd()
            dRnd12Seed = -Rnd()
            dRnd13Seed = -Rnd()
            dRnd14Seed = -Rnd()
            dRnd15Seed = -Rnd()

            dRnd16Seed = -Rnd()
            dRnd17Seed = -Rnd()
            dRnd18Seed = -Rnd()
            dRnd19Seed = -Rnd()
            dRnd20Seed = -Rnd()

            dRnd21Seed = -Rnd()
            dRnd22Seed = -Rnd()
            dRnd23Seed = -Rnd()
            dRnd24Seed = -Rnd()
            dRnd25Seed = -Rnd()

            dRnd26Seed = -Rnd()
            dRnd27Seed = -Rnd()
            dRnd28Seed = -Rnd()
            dRnd29Seed = -Rnd()
            dRnd30Seed = -Rnd()

            ' The tip index persists between sessions and defaults to 1, so a first run shows tip
            ' 1 rather than tip 0.
            intTipNumber = GetSetting("ZalbeVan's Game Suite", "Box E Tips", "Tip Number", 1)  'Which tip from the splash screen we will display next

            picDecorative1.Image = My.Resources.PhydeauxWithOutCards

            ' Background loading has its own Try so that a missing or unreadable custom file only
            ' shows a warning and the rest of the load still runs.
            Try
                If bShowBackgroundImage Then
                    ' Or evaluates both sides; the built-in image is used when the name is
                    ' "Default" or the path contains "DEFAULT BACKGROUND.JPG" in any letter case,
                    ' because InStr on the upper-cased text returns a non-zero position that
                    ' counts as True.
                    If (strBackGroundImage = "Default" Or (InStr(strBackGroundImage.ToUpper, "DEFAULT BACKGROUND.JPG"))) Then
                        PlayingSurface.Image = My.Resources.Background
                        Me.mnuShowBackgroundImage.Checked = True
                        PlayingSurface.BackgroundImageLayout = ImageLayout.Center
                    Else
                        ' Image.FromFile throws if the path is missing or not an image, which
                        ' lands in the inner Catch below.
                        PlayingSurface.Image = System.Drawing.Image.FromFile(strBackGroundImage)
                        PlayingSurface.BackgroundImageLayout = ImageLayout.Zoom
                    End If
                Else
                    Me.mnuShowBackgroundImage.Checked = False
                End If
            Catch ex As Exception
                MsgBox(My.Resources.strErrorLoadingBackgroundImage, MsgBoxStyle.Exclamation, "ZalbeVan's Game Suite")
            End Try

            statusMakeBonus.Text = My.Resources.strWelcomeTo & " Box E"
            statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
            statusTimerInfo.Text = ""

            lblZalbeVanPresents.Text = My.Resources.strZalbeVanGamesPresents

            'Display the version number
            lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
            lblTimeRemaining.Text = My.Resources.strTime & ": 0"

            ' Registered users get the plain title and no registration menu; everyone else is on
            ' the trial path.
            If g_bRegisteredUser Then
                lblGameName.Text = "Box E"
                mnuRegistration.Visible = False
            Else
                'Has it expired?
                If GetPlayCountOfAllGames() > intDefaultTimeLimit Then
                    lblGameName.Text = "Box E" & " - " & My.Resources.strExpired & " " & My.Resources.strTrialEdition
                    lblPartOf.Text = My.Resources.strPleaseSeeRegistrationUnderHelpMenu
                    cmdPlay.Enabled = False
                    mnuPlay.Enabled = False
                Else
                    lblGameName.Text = "Box E" & " - " & My.Resources.strTrialEdition
                End If
            End If

            lblGameTip.Text = My.Resources.strTip

            ' Ten logos; ReDim with this bound makes each array run from index 0 to 10, which is
            ' the range the splash loop fills.
            objSplashScreenObject.LogoNumber = 10

            ReDim objSplashScreenObject.LogoLeft(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoMoveLeft(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoMoveUp(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoTop(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoXDiff(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoYDiff(objSplashScreenObject.LogoNumber)

            ' The splash is started before the settings check so it is already on screen behind
            ' the modal warning dialog.
            Call ShowSplashScreen(True)

            Dim bDefaultSettings = Me.CheckForDefaultSettings

            ' The warning appears only when the options differ from the defaults and the stored
            ' warning flag is still True; ticking the box saves False so later loads skip the
            ' dialog.
            If Not bDefaultSettings Then
                Dim bScoringChangesOn As String = GetSetting("ZalbeVan's Game Suite", "Box E Warnings", "Custom Scoring On", True)
                If bScoringChangesOn Then
                    Dim CustomizedOptionsMessage = New frmCustomizedOptions()

                    CustomizedOptionsMessage.lbInfo.Text = My.Resources.strWarningCustomOptions
                    ' ShowDialog blocks the rest of the load until the player closes the warning.
                    CustomizedOptionsMessage.ShowDialog()
                    If CustomizedOptionsMessage.chkDoNotShow.Checked Then SaveSetting("ZalbeVan's Game Suite", "Box E Warnings", "Custom Scoring On", False)
                    CustomizedOptionsMessage.Dispose()
                End If
            End If

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmBoxE_Load: " & ex.Message)
            oLogWriter.Flush()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the animated logo splash and tip; on Show it also randomises each logo's
    ''' start position, direction, step size and size, turns the logo timer on, and advances the tip
    ''' index for the next call.
    ''' </summary>
    Private Sub ShowSplashScreen(Show As Boolean)
        Try
            ' With zero logos there are no arrays to fill, so the method does nothing at all: the
            ' timer, logos and labels are left as they are.
            If objSplashScreenObject.LogoNumber = 0 Then Exit Sub

            ' The logo timer runs only while the splash is visible and stops as soon as it is
            ' hidden.
            tmrLogoTimer.Enabled = Show

            If Show Then
                'Set up variables to display a random bunch of logos
                For intCount = 0 To objSplashScreenObject.LogoNumber
                    ' Positions are chosen from picBox1's current size, before the boxes are
                    ' resized below; for example with cmdPlay.Left at 800 and picBox1 100 wide,
                    ' logos start between 30 and 670 from the left, keeping them clear of the
                    ' buttons.
                    objSplashScreenObject.LogoLeft(intCount) = GetRandomNumber(30, cmdPlay.Left - 30 - picBox1.Width, 0)
                    ' Vertically the logos start 30 below the version label and at least the logo
                    ' height plus 90 above the bottom of the form.
                    objSplashScreenObject.LogoTop(intCount) = GetRandomNumber(lblPartOf.Top + lblPartOf.Height + 30, Me.Height - picBox1.Height - 90, 0)
                    ' Int(2 * Rnd()) is 0 or 1 with equal odds, so each logo starts moving left or
                    ' up about half the time.
                    objSplashScreenObject.LogoMoveLeft(intCount) = (Int(2 * Rnd()) = 0)
                    objSplashScreenObject.LogoMoveUp(intCount) = (Int(2 * Rnd()) = 0)
                    ' Int(5 * Rnd()) + 1 gives a whole number from 1 to 5 for each direction, so
                    ' logos drift at different rates.
                    objSplashScreenObject.LogoXDiff(intCount) = Int(5 * Rnd()) + 1
                    objSplashScreenObject.LogoYDiff(intCount) = Int(5 * Rnd()) + 1
                Next intCount
                'Randomize the width of the logos
                'Make the height and width of each image the same
                picBox1.Width = GetRandomNumber(90, 160, 0)
                ' Height copies width so every logo stays square at a random size between 90 and
                ' 160.
                picBox1.Height = picBox1.Width
                picBox2.Width = GetRandomNumber(90, 160, 0)
                picBox2.Height = picBox2.Width
                picBox3.Width = GetRandomNumber(90, 160, 0)
                picBox3.Height = picBox3.Width
                picBox4.Width = GetRandomNumber(90, 160, 0)
                picBox4.Height = picBox4.Width
                picBox5.Width = GetRandomNumber(90, 160, 0)
                picBox5.Height = picBox5.Width
                picBox6.Width = GetRandomNumber(90, 160, 0)
                picBox6.Height = picBox6.Width
                picBox7.Width = GetRandomNumber(90, 160, 0)
                picBox7.Height = picBox7.Width
                picBox8.Width = GetRandomNumber(90, 160, 0)
                picBox8.Height = picBox8.Width
                picBox9.Width = GetRandomNumber(90, 160, 0)
                picBox9.Height = picBox9.Width
                picBox10.Width = GetRandomNumber(90, 160, 0)
                picBox10.Height = picBox10.Width
            End If

            ' Visibility of all logos and splash labels follows the Show flag together, so hiding
            ' clears the whole splash at once.
            picBox1.Visible = Show
            picBox2.Visible = Show
            picBox3.Visible = Show
            picBox4.Visible = Show
            picBox5.Visible = Show
            picBox6.Visible = Show
            picBox7.Visible = Show
            picBox8.Visible = Show
            picBox9.Visible = Show
            picBox10.Visible = Show

            lblZalbeVanPresents.Visible = Show
            lblGameName.Visible = Show
            lblPartOf.Visible = Show
            lblGameTip.Visible = Show
            lblTip.Visible = Show

            ' The current index picks the tip; any value outside 0 to 18, including the first one
            ' past the end, shows the scoring tip and resets the index to 0.
            Select Case intTipNumber
                Case 0
                    lblTip.Text = "You can customize the background in Box E from the Options menu"
                Case 1
                    lblTip.Text = "Visit the High Score Web Site to gauge your skill against others"
                Case 2
                    lblTip.Text = "Box E uses up to ten different colored boxes"
                Case 3
                    lblTip.Text = "The Time Bonus is added to the round score before qualifying you for the next round"
                Case 4
                    lblTip.Text = "The value of the boxes increases exponentially with the number of boxes removed"
                Case 5
                    lblTip.Text = "Open saved games by choosing the 'Open' command from the 'Game' menu"
                Case 6
                    lblTip.Text = "Only scores achieved with default settings may be published to the web"
                Case 7
                    lblTip.Text = "You can submit your score to be published on the web site"
                Case 8
                    lblTip.Text = "Updates to the Game Suite are free to registered users"
                Case 9
                    lblTip.Text = "Select 'Rules' from the 'Help' menu for details on scoring"
                Case 10
                    lblTip.Text = "Wealth is not his that has it, but his who enjoys it"
                Case 11
                    lblTip.Text = "Box E automatically ends the round when there are no legal moves left"
                Case 12
                    lblTip.Text = "You can turn sounds on or off from the 'Options' menu"
                Case 13
                    lblTip.Text = "You can replay the last game by choosing the 'Replay' button"
                Case 14
                    lblTip.Text = "You can sort the High Score table by any one of the column headers"
                Case 15
                    lblTip.Text = "A day without sunshine is night"
                Case 16
                    lblTip.Text = "Box E can display up to 40 columns of Boxes"
                Case 17
                    lblTip.Text = "Choose 'Save' from the 'Game' menu to save the current game"
                Case 18
                    lblTip.Text = "Compete with your friends by using the Replay option"
                Case Else
                    lblTip.Text = "You can modify the way the game is scored from the 'Options' menu"
                    intTipNumber = 0
            End Select

            ' The index moves on only when showing; for example a stored 19 shows the scoring tip,
            ' resets to 0 and is then raised to 1, so the next splash shows tip 1.
            If Show Then intTipNumber += 1

        Catch ex As Exception
            ' Errors here are only logged, so a failed splash never stops the form from loading.
            oLogWriter.WriteLine("Error in ShowSplashScreen: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
