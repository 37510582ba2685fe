Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class frmFlipThree
    Inherits System.Windows.Forms.Form

    Private Sub frmFlipThree_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'This sub is called when the form is loaded
        Try
            'set the text to be displayed in the title bar
            Text = "Flip Three"
            Icon = My.Resources.Phydeaux
            ' The wait cursor is put back by the last step of this Try, or by the Catch after it
            ' logs the error.
            Cursor = Cursors.WaitCursor
            ' Flushing after each write makes the entry reach the log at once, so it is kept even
            ' if the program stops soon after; every Catch in this form does the same.
            oLogWriter.WriteLine("Opening " & Text & " dialog")
            oLogWriter.Flush()

            cmdPlay.Text = My.Resources.strPlayCMD
            cmdPause.Text = My.Resources.strPauseCMD
            cmdTakeScore.Text = My.Resources.strTakeScoreCMD
            cmdExit.Text = My.Resources.strExitCMD

            ' The same game name and default entry string are passed by the clear and view
            ' commands, so all three work on one table. Score(0) is read as the top score, and the
            ' format adds thousands separators, e.g. 1234567 shows as "1,234,567".
            LoadHighScores("Flip Three", "ZalbeVan, 4/3/2016, 100")
            'update the high score label
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")

            ' The play count is read under the Stats section with a default of 1 when the key has
            ' never been saved.
            intPlayCount = CInt(GetSetting("ZalbeVan's Game Suite", "Stats", "Flip Three Playcount", CStr(1)))

            'create a standard deck
            GameDeck.CreateDeck(False)
            'should I play sounds
            mnuPlaySounds.Checked = CBool(GetSetting("ZalbeVan's Game Suite", "General", "Play Sounds", CStr(True)))
            ' Copying the menu's checked state into the shared g_bPlaySounds keeps the flag and
            ' the menu in agreement from the start; the stored default is True.
            g_bPlaySounds = mnuPlaySounds.Checked

            'get the last size of the game board
            Me.Width = CInt(GetSetting("ZalbeVan's Game Suite", "Window Size", "Flip Three Width", CStr(808)))
            ' The saved width and height restore the board to its last size, with 808 by 604 when
            ' nothing is stored; the splash positions worked out below depend on this size, so
            ' this must come before ShowSplashScreen.
            Me.Height = CInt(GetSetting("ZalbeVan's Game Suite", "Window Size", "Flip Three Height", CStr(604)))
            'get any custom settings that may be in place
            intCardDeductionPoints = CInt(GetSetting("ZalbeVan's Game Suite", "Flip Three Options", "Card Deduction Value", CStr(intDefaultCardDeductionPoints)))
            ' Each scoring value falls back to its default constant when the key is missing, so a
            ' first run always starts on default scoring and CheckForDefaultSettings then returns
            ' True.
            intTriplePoints = CInt(GetSetting("ZalbeVan's Game Suite", "Flip Three Options", "Triple Point Value", CStr(intDefaultTriplePoints)))
            intRunPoints = CInt(GetSetting("ZalbeVan's Game Suite", "Flip Three Options", "Run Point Value", CStr(intDefaultRunPoints)))
            ' The time limit also becomes TimerBar.Maximum below, and the rules text quotes it in
            ' seconds, so the bar spans one full round.
            intTimeLimit = CInt(GetSetting("ZalbeVan's Game Suite", "Flip Three Options", "Time Limit", CStr(intDefaultTimeLimit)))
            intFlushPoints = CInt(GetSetting("ZalbeVan's Game Suite", "Flip Three Options", "Flush Point Value", CStr(intDefaultFlushPoints)))
            intTimeRemainingPoints = CInt(GetSetting("ZalbeVan's Game Suite", "Flip Three Options", "Time Remaining Bonus", CStr(intDefaultTimeRemainingPoints)))
            ' The bonus threshold and the deck completion bonus are read with CDbl as Doubles,
            ' while the other scoring values are Integers read with CInt.
            dScoreforBonus = CDbl(GetSetting("ZalbeVan's Game Suite", "Flip Three Options", "Score For Bonus", CStr(dDefaultBonusRoundScore)))
            dDeckCompletionPoints = CDbl(GetSetting("ZalbeVan's Game Suite", "Flip Three Options", "Deck Completion Bonus", CStr(dDefaultDeckCompletionPoints)))
            TimerBar.Maximum = intTimeLimit

            ' No game is in progress at load, so the pause logic in the menu handlers, which tests
            ' g_bPlayingAGame, leaves the game state alone until play starts.
            g_bPlayingAGame = False

            bOpenedSavedGame = False
            'set up the random number seeds
            bReplay = False
            ' Each seed is the negation of a fresh Rnd value, so it lies between -1 and 0. VB's
            ' Rnd returns the same number every time it is called with the same negative argument,
            ' so a stored negative value can repeat a draw; with bReplay False a new set is taken
            ' on every load.
            dRnd1Seed = -Rnd()
            dRnd2Seed = -Rnd()
            dRnd3Seed = -Rnd()
            'allow the cards to be dropped into the playing cards
            UpCard1a.AllowDrop = True
            UpCard1b.AllowDrop = True
            UpCard1c.AllowDrop = True

            UpCard2a.AllowDrop = True
            UpCard2b.AllowDrop = True
            UpCard2c.AllowDrop = True

            UpCard3a.AllowDrop = True
            UpCard3b.AllowDrop = True
            UpCard3c.AllowDrop = True

            UpCard4a.AllowDrop = True
            UpCard4b.AllowDrop = True
            UpCard4c.AllowDrop = True

            Pile1.AllowDrop = True
            Pile2.AllowDrop = True
            Pile3.AllowDrop = True

            ' The mouse starts as released, so no drag is treated as in progress when the form
            ' first appears.
            bMouseIsDown = False

            ' The tip number resumes from the stored value, or 1 by default; ShowSplashScreen
            ' shows that tip and then advances the number.
            intTipNumber = CInt(GetSetting("ZalbeVan's Game Suite", "Flip Three Tips", "Tip Number", CStr(1)))

            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            statusMakeBonus.Text = My.Resources.strWelcomeTo & " Flip Three"
            statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
            statusTimerInfo.Text = ""

            ' Only the menu item matching g_intDeckType is checked; a value not in this list
            ' leaves every deck item unchecked.
            Select Case g_intDeckType
                Case DeckTypes.Astronaut
                    mnuAstronaut.Checked = True
                Case DeckTypes.BlueCheckers
                    mnuBlueCheckers.Checked = True
                Case DeckTypes.Car
                    mnuCar.Checked = True
                Case DeckTypes.Clouds
                    mnuClouds.Checked = True
                Case DeckTypes.Fish
                    mnuFish.Checked = True
                Case DeckTypes.Frog
                    mnuFrog.Checked = True
                Case DeckTypes.GoldenRod
                    mnuGoldenRod.Checked = True
                Case DeckTypes.Island
                    mnuIsland.Checked = True
                Case DeckTypes.Magenta
                    mnuMagenta.Checked = True
                Case DeckTypes.Rose
                    mnuRose.Checked = True
                Case DeckTypes.SandDune
                    mnuSandDune.Checked = True
                Case DeckTypes.Deck
                    mnuTurquoise.Checked = True
            End Select
            lblZalbeVanPresents.Text = My.Resources.strZalbeVanGamesPresents
            lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
            lblTimeRemaining.Text = My.Resources.strTime & ": 0"

            ' There are three states: registered, expired trial and trial. The limit counts plays
            ' across all games: a total of 60 still plays, while 61 disables both the Play button
            ' and the Play menu item, which mnuRegistration_Click can enable again.
            If g_bRegisteredUser Then ' registered user so just display the game name
                lblGameName.Text = "Flip Three"
                mnuRegistration.Visible = False
            ElseIf GetPlayCountOfAllGames() > 60 Then ' trial expired - no more
                lblGameName.Text = "Flip Three - " & My.Resources.strExpired & " " & My.Resources.strTrialEdition
                lblPartOf.Text = My.Resources.strPleaseSeeRegistrationUnderHelpMenu
                cmdPlay.Enabled = False
                mnuPlay.Enabled = False
            Else
                lblGameName.Text = "Flip Three - " & My.Resources.strTrialEdition
            End If

            lblGameTip.Text = My.Resources.strTip
            '
            ' set up the Splash Screen
            objSplashScreenObject.LogoNumber = 5
            ReDim objSplashScreenObject.LogoLeft(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoMoveLeft(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoMoveUp(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoTop(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoXDiff(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoYDiff(objSplashScreenObject.LogoNumber)
            ' The arrays must be sized first because ShowSplashScreen writes into them at once; it
            ' also starts the animation timer and shows the first tip.
            ShowSplashScreen(True)

            ' have the user confirm that they know what they are doing with a non-default setting
            If Not CheckForDefaultSettings() Then
                If CBool(GetSetting("ZalbeVan's Game Suite", "Flip Three Warnings", "Custom Scoring On", CStr(True))) Then
                    Dim x As New frmCustomizedOptions
                    x.lbInfo.Text = My.Resources.strWarningCustomOptions
                    x.ShowDialog()
                    If x.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Flip Three Warnings", "Custom Scoring On", CStr(False))
                    End If
                    x.Dispose()
                End If
            End If

            Cursor = Cursors.Default
        Catch y As Exception
            oLogWriter.WriteLine("Error in frmFlipThree_Load: " & y.Message)
            oLogWriter.Flush()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' With Show True this picks new random positions, directions, step sizes and cards, then
    ''' starts the animation; with Show False it hides the pictures and labels and stops the timer.
    ''' Either way the tip label is set from intTipNumber, but the number only advances when the
    ''' screen is shown.
    ''' </summary>
    Private Sub ShowSplashScreen(ByVal Show As Boolean)
        ' make calculations about the when all the images should be exploding the 
        ' the screen in case the shape of the form got larger
        Try
            Dim i As Integer

            If Show Then
                For i = 0 To objSplashScreenObject.LogoNumber
                    ' The horizontal start range runs from 30 pixels in from the left edge to 30
                    ' pixels short of the Play button, less one picture width. The vertical range
                    ' runs from 30 below lblPartOf down to 90 above the form's bottom edge, less a
                    ' picture height.
                    objSplashScreenObject.LogoLeft(i) = CInt(GetRandomNumber(30, cmdPlay.Left - 30 - picSplashScreen1.Width, 0))
                    objSplashScreenObject.LogoTop(i) = CInt(GetRandomNumber(lblPartOf.Top + lblPartOf.Height + 30, Me.Height - picSplashScreen1.Height - 90, 0))
                    ' Int(2 * Rnd()) is either 0 or 1, so each direction is an even chance for
                    ' every picture.
                    objSplashScreenObject.LogoMoveLeft(i) = CBool(Int(2 * Rnd()) = 0)
                    objSplashScreenObject.LogoMoveUp(i) = CBool(Int(2 * Rnd()) = 0)
                    ' Int(10 * Rnd()) is 0 to 9, and adding 1 gives a step of 1 to 10 pixels per
                    ' tick, chosen separately for each axis; for example XDiff 3 with YDiff 7
                    ' makes a steep diagonal.
                    objSplashScreenObject.LogoXDiff(i) = CInt(Int(10 * Rnd()) + 1)
                    objSplashScreenObject.LogoYDiff(i) = CInt(Int(10 * Rnd()) + 1)
                Next i
                ' load the splash screen logos 
                picSplashScreen1.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " H")
                picSplashScreen2.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " S")
                picSplashScreen3.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " C")
                picSplashScreen4.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " D")
                picSplashScreen5.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " H")
            End If
            ' tell the timer to display
            tmrLogoTimer.Enabled = Show
            'make the images and labels visible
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

            ' Tips 1 to 19 each have their own text. Any other value, including the 0 left by a
            ' wrap or a negative stored value, shows the Options tip and resets the counter to 0.
            ' For example, a stored 19 shows tip 19 and becomes 20; the next shown call falls to
            ' Case Else, resets to 0 and is then raised to 1, so tip 1 follows.
            Select Case intTipNumber
                Case 1
                    lblTip.Text = "Flip Three uses a standard 52 card deck"
                Case 2
                    lblTip.Text = "Visit the High Score Web Site to gauge your skill against others"
                Case 3
                    lblTip.Text = "A day without sunshine is night"
                Case 4
                    lblTip.Text = "You can click or drag cards from one position to another"
                Case 5
                    lblTip.Text = "Choose 'Save' from the 'Game' menu to save the current game"
                Case 6
                    lblTip.Text = "You earn more points by creating Triples than Runs"
                Case 7
                    lblTip.Text = "Open saved games by choosing the 'Open' command from the 'Game' menu"
                Case 8
                    lblTip.Text = "Creating a Run - Flush earns higher points"
                Case 9
                    lblTip.Text = "Only scores achieved with default settings may be published to the web"
                Case 10
                    lblTip.Text = "You can submit your score to be published on the web site"
                Case 11
                    lblTip.Text = "Updates to the Game Suite are free to registered users"
                Case 12
                    lblTip.Text = "Select 'Rules' from the 'Help' menu for details on scoring"
                Case 13
                    lblTip.Text = "Wealth is not his that has it, but his who enjoys it"
                Case 14
                    lblTip.Text = "The deck is considered 'cleared' if all cards leave the deck"
                Case 15
                    lblTip.Text = "You loose points for cards in the playing field at the end of a round"
                Case 16
                    lblTip.Text = "You can turn sounds on or off from the 'Options' menu"
                Case 17
                    lblTip.Text = "You can choose different deck designs from the 'Options' menu"
                Case 18
                    lblTip.Text = "You can replay the last game by choosing the 'Replay' button"
                Case 19
                    lblTip.Text = "You can sort the High Score table by any one of the column headers"
                Case Else
                    lblTip.Text = "You can modify the way the game is scored from the 'Options' menu"
                    intTipNumber = 0
            End Select

            ' Advancing only when the screen is shown means that hiding it does not use up a tip.
            ' After Case Else with Show False, the value stays at 0, so the Options tip appears
            ' again the next time the screen is shown.
            If Show Then
                intTipNumber += 1
            End If
        Catch y As Exception
            oLogWriter.WriteLine("Error in ShowSplashScreen: " & y.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Compares each loaded scoring value with its default and returns False at the first one that
    ''' differs. Assigning True to the function name first makes True the result when nothing
    ''' differs, and also when an exception is caught, because the Catch leaves that value in place.
    ''' </summary>
    Private Function CheckForDefaultSettings() As Boolean
        'this function checks if any setting is different from default
        Try
            CheckForDefaultSettings = True
            If intTriplePoints <> intDefaultTriplePoints Then
                Return False
            End If
            If intRunPoints <> intDefaultRunPoints Then
                Return False
            End If
            If intTimeLimit <> intDefaultTimeLimit Then
                Return False
            End If
            If intTimeRemainingPoints <> intDefaultTimeRemainingPoints Then
                Return False
            End If
            ' The two Double settings are checked against the fixed numbers 100000 and 15000, so
            ' changing either one away from those numbers makes the game count as customised.
            If dScoreforBonus <> 100000 Then
                Return False
            End If
            If dDeckCompletionPoints <> 15000 Then
                Return False
            End If
            If intCardDeductionPoints <> intDefaultCardDeductionPoints Then
                Return False
            End If
            If intFlushPoints <> intDefaultFlushPoints Then
                Return False
            End If
        Catch y As Exception
            oLogWriter.WriteLine("Error in CheckForDefaultSettings: " & y.Message)
            oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' Each tick moves pictures 1 through 5, passing the index that selects each picture's slot in
    ''' the splash arrays.
    ''' </summary>
    Private Sub tmrLogoTimer_Tick(sender As Object, e As EventArgs) Handles tmrLogoTimer.Tick
        'this sub moves the images and labels at a random diagnoal dirction around the screen
        Try
            Call MoveSplashScreenObject(picSplashScreen1, 1)
            Call MoveSplashScreenObject(picSplashScreen2, 2)
            Call MoveSplashScreenObject(picSplashScreen3, 3)
            Call MoveSplashScreenObject(picSplashScreen4, 4)
            Call MoveSplashScreenObject(picSplashScreen5, 5)
        Catch y As Exception
            oLogWriter.WriteLine("Error in tmrLogoTimer_Tick: " & y.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Steps one picture along each axis by its stored amount, then turns it around at the edges.
    ''' The edge test runs after the move, so a picture can pass a limit by up to one step before it
    ''' turns. For example, LogoLeft 35 with XDiff 8 moving left becomes 27; since 27 is at most 30,
    ''' LogoMoveLeft becomes False and the next tick moves it right.
    ''' </summary>
    Private Sub MoveSplashScreenObject(ByRef ObjectToMove As PictureBox, ByVal intObjectCounter As Integer)
        ' this sub moves the contents of the Splash Screen
        Try
            ' Only the stored LogoTop and LogoLeft values are tested against the limits below, so
            ' the arrays, not the control's own position, decide when a picture turns.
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
            ' establish the boundries for when the image is removed from the screen
            ' at the bottom of the screen is the Time bar
            'Reverse direction if we bump into a wall
            If objSplashScreenObject.LogoLeft(intObjectCounter) <= 30 Then
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoLeft(intObjectCounter) > cmdPlay.Left - 30 - picSplashScreen1.Width Then
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = True
            End If
            ' The top limit is 30 below lblPartOf. The bottom limit is the form height less a
            ' picture height less intDefaultTimeLimit, so the bottom margin follows that constant
            ' and the current form height.
            If objSplashScreenObject.LogoTop(intObjectCounter) <= lblPartOf.Top + lblPartOf.Height + 30 Then
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoTop(intObjectCounter) >= Me.Height - picSplashScreen1.Height - intDefaultTimeLimit Then
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = True
            End If
        Catch y As Exception
            oLogWriter.WriteLine("Error in MoveSplashScreenObject: " & y.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Clears this game's table without asking for confirmation, then shows the new top score in
    ''' the label.
    ''' </summary>
    Private Sub mnuClearHighScores_Click(sender As Object, e As EventArgs) Handles mnuClearHighScores.Click
        ' this sub handles a click to clear all of the high scores
        Dim previousGamePaused As Boolean = bGamePaused
        Try
            ' Only a running, unpaused game is paused while the action takes place.
            ' previousGamePaused, taken before this call, later decides whether cmdPause_Click is
            ' called again, so a game the player had already paused stays paused.
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If
            ' The same game name and default entry as in Load are used, so the table cleared here
            ' is the one the label reads next.
            ClearHighScores("Flip Three", "ZalbeVan, 4/3/2016, 100")
            'update the high score label
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
            ' Refresh repaints the label at once instead of waiting for the next paint.
            lblHighScore.Refresh()
            ' This matches the pause above: the call is made only when the game was running
            ' unpaused before this handler began.
            If g_bPlayingAGame And Not previousGamePaused Then
                cmdPause_Click(sender, e)
            End If
        Catch y As Exception
            oLogWriter.WriteLine("Error in mnuClearHighScores_Click: " & y.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub mnuViewHighScores_Click(sender As Object, e As EventArgs) Handles mnuViewHighScores.Click
        ' this sub handles a click to view the high scores
        Dim previousGamePaused As Boolean = bGamePaused
        Dim newForm As New frmHighScores
        Try
            ' The game clock is held while the modal high score dialog is open.
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If
            ' get the high scores from the high score file
            newForm.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
            ' The dialog gets the same game name and default entry as LoadHighScores in Load, set
            ' before ShowDialog so that it opens on this game's table.
            newForm.CurrentGameName = "Flip Three"
            newForm.ShowDialog()
            If g_bPlayingAGame And Not previousGamePaused Then
                cmdPause_Click(sender, e)
            End If
        Catch y As Exception
            oLogWriter.WriteLine("Error in mnuViewHighScores_Click: " & y.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub mnuVisitTheHighScoreWebSite_Click(sender As Object, e As EventArgs) Handles mnuVisitTheHighScoreWebSite.Click
        ' launch web browser & go to High Score web page
        Dim previousGamePaused As Boolean = bGamePaused
        Try
            ' This handler pauses a running game but makes no second cmdPause_Click call, so the
            ' game stays paused after the page opens.
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If
            OpenWebAddress("http://highscores.example/High%20Scores.htm")
        Catch y As Exception
            oLogWriter.WriteLine("Error in mnuVisitTheHighScoreWebSite_Click: " & y.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub mnuRegistration_Click(sender As Object, e As EventArgs) Handles mnuRegistration.Click
        ' this sub executes when the Register... command is clicked from the Help menu. It will pause the game
        ' and display the Registration form
        Dim previousGamePaused As Boolean = bGamePaused
        Dim newForm As New frmRegistration
        Try
            ' The game is paused while the modal registration dialog is open, and the earlier
            ' paused state is restored after it closes.
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If
            newForm.ShowDialog()
            If g_bPlayingAGame And Not previousGamePaused Then
                cmdPause_Click(sender, e)
            End If
            ' If the dialog left the user registered, the expired-trial state set in Load is
            ' undone: Play is enabled again and the labels show the plain game name and suite
            ' line. The Registration menu item is only hidden by Load, so it stays visible until
            ' the form loads again.
            If g_bRegisteredUser Then
                cmdPlay.Enabled = True
                mnuPlay.Enabled = True
                lblGameName.Text = "Flip Three"
                lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
            End If
        Catch y As Exception
            oLogWriter.WriteLine("Error in mnuRegistration_Click: " & y.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub mnuRules_Click(sender As Object, e As EventArgs) Handles mnuRules.Click
        ' this sub executes when the Rules of the game are clicked under the Help Menu heading
        ' it will pause the game and display the rules form.
        Dim previousGamePaused As Boolean = bGamePaused
        Dim newForm As New frmRules
        Try
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If
            ' The rules text is built on each click from the current values, so custom scoring
            ' shows its real numbers. The time bonus uses "###,###" while the others use
            ' "#,###,###"; both show 5000 as "5,000".
            newForm.GameName = "Flip Three"
            newForm.GameRules = "As with most games, the object of Flip Three is to attain the " & _
                             "highest number of points possible. The game consists of two " & _
                             "rounds, each lasting " & intTimeLimit & " seconds. If you earn more " & _
                             "than " & Format(dScoreforBonus, "#,###,###") & " points in these rounds you are awarded an " & _
                             "additional bonus round." & vbNewLine & vbNewLine & _
                             "The Flip Three game board is separated into three sections: a storage " & _
                             "area, the playing field, and the deck. The playing field consists of " & _
                             "four columns, each of which holds up to three cards. You earn points " & _
                             "by creating '3 card runs' (a Run) and '3 of a kinds' (a Triple) in " & _
                             "each column. To accomplish this you may move cards from the deck to " & _
                             "the playing field, or place them into the storage area at the top of " & _
                             "the board. When creating runs an Ace may be low or high. For example, " & _
                             "valid runs include A-2-3, Q-K-A, A-K-Q and K-A-2." & vbNewLine & vbNewLine & _
                             "The storage area can hold up to three cards at one time and is used to " & _
                             "store cards that are not needed at the moment. You may also move the " & _
                             "top card of a column in the playing field from one column to another " & _
                             "(provided the target column has room available)." & vbNewLine & vbNewLine & _
                             "Each time a column is populated with a Triple or Run, the column will " & _
                             "be cleared automatically. For each Triple you create you are awarded " & _
                             Format(intTriplePoints, "#,###,###") & " points while each Run gives you " & _
                             Format(intRunPoints, "#,###,###") & " points. If the Run you create also " & _
                             "happens to be a flush (all the same suite), you are awarded an " & _
                             "additional " & Format(intFlushPoints, "#,###,###") & " points. Points earned from Runs and Triples " & _
                             "are awarded during game play (not at the end of the round)." & vbNewLine & vbNewLine & _
                             "If you manage to clear the deck you are awarded a bonus of " & _
                             Format(dDeckCompletionPoints, "#,###,###") & " points at the end of the round. " & _
                             "In this game, clearing the deck means getting all cards into play. " & _
                             "You do not need to use them all to create runs and triples. In fact " & _
                             "it isn't even possible to use all the cards because a 52 card deck " & _
                             "cannot be equally divided by 3. When the round ends, " & Format(intCardDeductionPoints, "#,###,###") & _
                             " points will be deducted from your score for each " & _
                             "remaining card on the playing field." & vbNewLine & vbNewLine & _
                             "If during game play you feel that you have no more moves remaining, " & _
                             "click on the 'Take Score' button to end the round. You will be awarded " & _
                             Format(intTimeRemainingPoints, "###,###") & " points for each second remaining in the " & _
                             "round. The round is automatically ended if you use 51 of the 52 cards " & _
                             "since there will be no legal moves remaining." & vbNewLine & vbNewLine & _
                             "Strategy: This game moves very quickly. While it is important to " & _
                             "clear the deck, don't overlook the value of the straight flush. " & _
                             "It can really pay off!" & vbNewLine & vbNewLine & _
                             "When you register your copy, you will have unlimited access to all " & _
                             "features in all games, as well as free Game Suite upgrades for life. " & _
                             "See the 'Registration...' command under the 'Help' menu for more " & _
                             "information (this menu item does not appear in the registered version)." & _
                             vbNewLine & vbNewLine & _
                             "Good luck and have fun!" & vbNewLine & vbNewLine
            ' The width is set before ShowDialog so the dialog opens 600 pixels wide to fit the
            ' long text.
            newForm.Width = 600
            newForm.ShowDialog()
            ' The game resumes only if it was running and unpaused before the rules opened, the
            ' same rule used by the other dialog handlers.
            If g_bPlayingAGame And Not previousGamePaused Then
                cmdPause_Click(sender, e)
            End If
        Catch y As Exception
            oLogWriter.WriteLine("Error in mnuRules_Click: " & y.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
