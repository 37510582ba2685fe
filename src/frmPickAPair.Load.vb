Option Strict Off

Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class frmPickAPair
    Inherits System.Windows.Forms.Form

#Region "Global declarations for this form"

#End Region
#Region "Private methods"
    '****************************************************************
    'Procedure: FindEmptyfieldcard
    'Purpose: This function searches the array of fieldcards looking for an empty card.
    '         An empty card does not have a value assigned to it.
    'Returns: Yes if empty card found, No if cards are all full.
    'Inputs: ctrlPictureBox = name of the card just found empty.
    '****************************************************************
    Private Function FindEmptyFieldCard(ByRef ctrlPictureBox As PictureBox) As Boolean
        ' A field card counts as empty when it is hidden. The cards are tested in order from 1 to
        ' 23, and the first hidden one is passed back through ctrlPictureBox, so empty slots are
        ' filled lowest number first. Example: FieldCard1 and FieldCard2 are showing and
        ' FieldCard3 is hidden; the result is True and ctrlPictureBox is FieldCard3. If all 23 are
        ' showing, the result stays False and ctrlPictureBox keeps the value the caller passed in.
        Try
            FindEmptyFieldCard = False
            If FieldCard1.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard1
            ElseIf FieldCard2.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard2
            ElseIf FieldCard3.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard3
            ElseIf FieldCard4.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard4
            ElseIf FieldCard5.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard5
            ElseIf FieldCard6.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard6
            ElseIf FieldCard7.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard7
            ElseIf FieldCard8.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard8
            ElseIf FieldCard9.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard9
            ElseIf FieldCard10.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard10
            ElseIf FieldCard11.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard11
            ElseIf FieldCard12.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard12
            ElseIf FieldCard13.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard13
            ElseIf FieldCard14.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard14
            ElseIf FieldCard15.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard15
            ElseIf FieldCard16.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard16
            ElseIf FieldCard17.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard17
            ElseIf FieldCard18.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard18
            ElseIf FieldCard19.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard19
            ElseIf FieldCard20.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard20
            ElseIf FieldCard21.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard21
            ElseIf FieldCard22.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard22
            ElseIf FieldCard23.Visible = False Then
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard23
            End If
        Catch Ex As Exception
            ' If an exception occurs, the message is logged and the function returns whatever
            ' result was set before the failure, which is False if no card had been matched yet.
            oLogWriter.WriteLine("Error in FindEmptyFieldCard: " & Ex.Message)
            oLogWriter.Flush()
        End Try
    End Function


#End Region
#Region "Form Load Event"
    '****************************************************************
    'Procedure: frmPickAPair_Load()
    'Purpose: Loads all variables needed to run the game.
    'Returns:
    'Comments:
    '****************************************************************
    Private Sub frmPickAPair_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The steps in this handler depend on their order. The settings are read first, then the
        ' controls that depend on them are set, then the splash arrays are sized, and only then is
        ' the splash screen shown. A stored value that CInt, CDbl or CBool cannot convert raises
        ' an exception; the Catch below logs it, and every step after that point is skipped.
        Try
            ' set the image and other text
            Text = "Pick a Pair"
            Icon = My.Resources.Phydeaux
            Cursor = Cursors.WaitCursor
            oLogWriter.WriteLine("Opening " & Text & " dialog")
            oLogWriter.Flush()
            cmdPlay.Text = My.Resources.strPlayCMD
            cmdPause.Text = My.Resources.strPauseCMD
            cmdTakeScore.Text = My.Resources.strTakeScoreCMD
            cmdExit.Text = My.Resources.strExitCMD
            ' The high scores have to be loaded before the next line reads the top entry,
            ' HighScores.Score(0), into the label. The "#,###,###" format adds thousands
            ' separators, so 1234567 shows as "1,234,567".
            LoadHighScores("Pick a Pair", "ZalbeVan, 4/3/2016, 100")
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
            ' GetSetting reads a per-user application setting under the suite name. The last
            ' argument is returned when the key does not exist yet, so the first run starts with a
            ' play count of 1.
            intPlayCount = CInt(GetSetting("ZalbeVan's Game Suite", "Stats", "Pick a Pair Playcount", CStr(1)))
            GameDeck.CreateDeck(False)
            'play sounds
            mnuPlaySounds.Checked = CBool(GetSetting("ZalbeVan's Game Suite", "General", "Play Sounds", CStr(True)))  ' the default is true because I am setting play sounds to default to on the first time
            g_bPlaySounds = mnuPlaySounds.Checked
            ' Window size
            Me.Width = CInt(GetSetting("ZalbeVan's Game Suite", "Window Size", "Pick a Pair Width", CStr(808)))
            Me.Height = CInt(GetSetting("ZalbeVan's Game Suite", "Window Size", "Pick a Pair Height", CStr(604)))
            ' build the settings information
            intTimeLimit = CInt(GetSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Time Limit", CStr(intDefaultTimeLimit)))
            intTimeRemainingPoints = CInt(GetSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Time Remaining Bonus", CStr(intDefaultTimeRemainingPoints)))
            dScoreforBonus = CDbl(GetSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Score For Bonus", CStr(dDefaultBonusRoundScore)))
            dFieldCompletionBonus = CDbl(GetSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Deck Completion Bonus", CStr(dDefaultFieldCompletionBonus)))
            intCardRemainingPoints = CInt(GetSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Card Remaining Points", CStr(500)))
            intPairPoints = CInt(GetSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Pair Points", CStr(intDefaultPairPoints)))
            intRunPoints = CInt(GetSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Run Points", CStr(500)))
            bShowBackgroundImage = CBool(GetSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Show Background Image", CStr(True)))
            mnuShowBackgroundImage.Checked = bShowBackgroundImage
            ' The maximum of the time bar is set only after intTimeLimit has been read, so the
            ' bar's range matches the current time limit.
            TimerBar.Maximum = intTimeLimit
            ' set the globals
            g_bPlayingAGame = False
            bOpenedSavedGame = False
            bReplay = False
            ' Rnd returns values from 0 up to but not including 1, so each stored seed lies
            ' between -1 and 0, with 0 possible.
            dRnd1Seed = -Rnd()
            dRnd2Seed = -Rnd()
            dRnd3Seed = -Rnd()
            LoadUpCards()
            ' The tip number that was saved is used for the first tip on the opening screen;
            ' ShowSplashScreen then moves it on.
            intTipNumber = CInt(GetSetting("ZalbeVan's Game Suite", "Pick a Pair Tips", "Tip Number", CStr(1)))
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            statusMakeBonus.Text = My.Resources.strWelcomeTo & " Pick a Pair"
            statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
            statusTimerInfo.Text = ""
            ' The current deck type is turned into a single checked deck menu item. A value not
            ' listed here leaves every item in this list unchecked.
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
            ' let draw the opening screen
            lblZalbeVanPresents.Text = My.Resources.strZalbeVanGamesPresents
            lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
            lblTimeRemaining.Text = My.Resources.strTime & ": 0"
            ' Registered users see the plain title and no registration menu. Unregistered users
            ' get the trial title, and once over the limit, Play is also blocked.
            If g_bRegisteredUser Then
                lblGameName.Text = "Pick a Pair"
                mnuRegistration.Visible = False
            Else
                ' if more than x number of games played go to ended trail limits
                If GetPlayCountOfAllGames() > intDefaultTimeLimit Then
                    lblGameName.Text = "Pick a Pair - " & My.Resources.strExpired & " " & My.Resources.strTrialEdition
                    lblPartOf.Text = My.Resources.strPleaseSeeRegistrationUnderHelpMenu
                    cmdPlay.Enabled = False
                    mnuPlay.Enabled = False
                Else
                    lblGameName.Text = "Pick a Pair - " & My.Resources.strTrialEdition
                End If
            End If

            lblGameTip.Text = My.Resources.strTip

            ' Set up the opening screen
            objSplashScreenObject.LogoNumber = 5
            ReDim objSplashScreenObject.LogoLeft(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoMoveLeft(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoMoveUp(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoTop(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoXDiff(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoYDiff(objSplashScreenObject.LogoNumber)
            ' This call starts the animation timer and shows a tip, which also moves intTipNumber
            ' on to the next tip.
            ShowSplashScreen(True)
            ' display changed options window if necessary.
            If CheckForDefaultSettings() = False Then
                If CBool(GetSetting("ZalbeVan's Game Suite", "Pick a Pair Warnings", "Custom Scoring On", CStr(True))) Then
                    Dim frm As New frmCustomizedOptions
                    frm.lbInfo.Text = My.Resources.strWarningCustomOptions   ' the game is being played with user options changed from the defaults
                    frm.ShowDialog()
                    ' Ticking the box stores False under "Custom Scoring On", so the check above
                    ' skips the dialog on every later load.
                    If frm.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Warnings", "Custom Scoring On", CStr(False))
                    End If
                    frm.Dispose()
                End If
            End If
            ' The normal cursor is restored here, or by the Catch after an exception.
            Cursor = Cursors.Default
        Catch Ex As Exception
            oLogWriter.WriteLine("Error in frmPickAPair_Load: " & Ex.Message)
            oLogWriter.Flush()
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region
#Region "Show Splash Screen"
    '****************************************************************
    'Procedure: ShowSplashScreen()
    'Purpose: Shows the splash screen to the user at the beginning of the game.
    'Returns:
    'Inputs: Show = Yes to show, No to hide
    'Comments:
    '****************************************************************
    Private Sub ShowSplashScreen(ByVal Show As Boolean)
        ' A single Show flag controls both directions. True picks new random positions,
        ' directions, speeds and card faces, then makes everything visible. False skips the
        ' randomising and only hides the objects and stops the timer.
        Try
            Dim intMessageCounter As Integer
            ' This procedure will be called to show or hide all the splash screen objects
            ' If the show value is set to TRUE then the objects are shown.
            ' If set to FALSE then all the splash screen objects are hidden.
            If Show Then
                ' Each start position is a random point inside the animation area. Horizontally it
                ' runs from 30 to 30 pixels short of cmdPlay, less one card width. Vertically it
                ' runs from 30 pixels below lblPartOf to 90 pixels above the bottom of the form,
                ' less one card height.
                For intMessageCounter = 0 To objSplashScreenObject.LogoNumber
                    objSplashScreenObject.LogoLeft(intMessageCounter) = CInt(GetRandomNumber(30, cmdPlay.Left - 30 - picSplashScreen1.Width, 0))
                    objSplashScreenObject.LogoTop(intMessageCounter) = CInt(GetRandomNumber(lblPartOf.Top + lblPartOf.Height + 30, Height - picSplashScreen1.Height - 90, 0))
                    ' Int(2 * Rnd()) gives 0 or 1, so each direction is a coin toss. Int(10 *
                    ' Rnd() + 1) gives a whole step size from 1 to 10 pixels per tick. For
                    ' example, Rnd() = 0.37 gives Int(4.7), which is 4.
                    objSplashScreenObject.LogoMoveLeft(intMessageCounter) = (Int(2 * Rnd()) = 0)
                    objSplashScreenObject.LogoMoveUp(intMessageCounter) = (Int(2 * Rnd()) = 0)
                    objSplashScreenObject.LogoXDiff(intMessageCounter) = CInt(Int((10 * Rnd()) + 1))
                    objSplashScreenObject.LogoYDiff(intMessageCounter) = CInt(Int((10 * Rnd()) + 1))
                Next intMessageCounter

                ' populate the five random cards
                picSplashScreen1.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString() & " H")
                picSplashScreen2.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString() & " S")
                picSplashScreen3.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString() & " C")
                picSplashScreen4.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString() & " D")
                picSplashScreen5.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString() & " H")
            End If

            ' turns the splash screen timer on or off
            tmrLogoTimer.Enabled = Show

            ' shows the splash screen components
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
            ' Cases 1 to 17 each show one fixed tip. Any other value shows the Options tip and
            ' resets the counter to 0. Example: at 17 the sort tip is shown and the counter
            ' becomes 18; at the next show, 18 falls to Case Else, the counter is set to 0, and
            ' then it becomes 1, so the tips loop.
            Select Case intTipNumber
                Case 1 : lblTip.Text = "Pick a Pair uses a standard 52 card deck"
                Case 2 : lblTip.Text = "Visit the High Score Web Site to gauge your skill against others"
                Case 3 : lblTip.Text = "A day without sunshine is night"
                Case 4 : lblTip.Text = "Compete with your friends by using the Replay option"
                Case 5 : lblTip.Text = "Choose 'Save' from the 'Game' menu to save the current game"
                Case 6 : lblTip.Text = "You earn more points by creating Pairs than Runs"
                Case 7 : lblTip.Text = "Open saved games by choosing the 'Open' command from the 'Game' menu"
                Case 8 : lblTip.Text = "Only scores achieved with default settings may be published to the web"
                Case 9 : lblTip.Text = "You can submit your score to be published on the web site"
                Case 10 : lblTip.Text = "Updates to the Game Suite are free to registered users"
                Case 11 : lblTip.Text = "Select 'Rules' from the 'Help' menu for details on scoring"
                Case 12 : lblTip.Text = "Wealth is not his that has it, but his who enjoys it"
                Case 13 : lblTip.Text = "The deck is considered 'cleared' if all cards leave the deck"
                Case 14 : lblTip.Text = "You can turn sounds on or off from the 'Options' menu"
                Case 15 : lblTip.Text = "You can choose different deck designs from the 'Options' menu"
                Case 16 : lblTip.Text = "You can replay the last game by choosing the 'Replay' button"
                Case 17 : lblTip.Text = "You can sort the High Score table by any one of the column headers"
                Case Else : lblTip.Text = "You can modify the way the game is scored from the 'Options' menu" : intTipNumber = 0
            End Select
            ' The counter moves on only when showing. A hide call still sets the label text, and
            ' in Case Else it leaves the counter at 0, so the next show repeats the Options tip
            ' before the loop starts again at 1.
            If Show Then intTipNumber = intTipNumber + 1
        Catch Ex As Exception
            oLogWriter.WriteLine("Error in ShowSplashScreen: " & Ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
#End Region
#Region "Check for default Settings"
    '****************************************************************
    'Procedure: CheckForDefaultSettings
    'Purpose:   Check to see if any of the options have been changed.
    'Returns:  True if defaults are still being used.
    'Inputs:  None
    '****************************************************************
    Private Function CheckForDefaultSettings() As Boolean
        ' The result starts as True, and the first option that differs from its default returns
        ' False. If an exception occurs, the result stays True. The doubles are compared for exact
        ' equality with 80000 and 10000.
        Try
            CheckForDefaultSettings = True
            If intCardRemainingPoints <> 500 Then Return False
            If intPairPoints <> intDefaultPairPoints Then Return False
            If intRunPoints <> 500 Then Return False
            If intTimeLimit <> intDefaultTimeLimit Then Return False
            If intTimeRemainingPoints <> intDefaultTimeRemainingPoints Then Return False
            If dScoreforBonus <> 80000 Then Return False
            If dFieldCompletionBonus <> 10000 Then Return False
        Catch Ex As Exception
            oLogWriter.WriteLine("Error in CheckForDefaultSettings: " & Ex.Message)
            oLogWriter.Flush()
        End Try
    End Function
#End Region
#Region "Move Splash Screen Cards"
    '****************************************************************
    'Procedure: MoveSplashScreenObject()
    'Purpose:   Moves cards in the Splash screen.
    'Returns: No return value.
    'Comments: ObjectToMove is the card to be moved and intObjectCounter
    '          identifies its position and direction data. The card turns
    '          around when it reaches the edge of its area.
    '****************************************************************
    Private Sub MoveSplashScreenObject(ByRef ObjectToMove As PictureBox, ByVal intObjectCounter As Integer)
        ' Each call moves one card by its own step sizes in its current directions. The stored
        ' position changes by one step, and the control itself is placed one further step along in
        ' the same direction. The checks that follow reverse a direction when the stored position
        ' crosses an edge.
        Try
            If objSplashScreenObject.LogoMoveUp(intObjectCounter) Then
                objSplashScreenObject.LogoTop(intObjectCounter) = objSplashScreenObject.LogoTop(intObjectCounter) - objSplashScreenObject.LogoYDiff(intObjectCounter)
                ObjectToMove.Top = (objSplashScreenObject.LogoTop(intObjectCounter) - objSplashScreenObject.LogoYDiff(intObjectCounter))
            Else
                objSplashScreenObject.LogoTop(intObjectCounter) = objSplashScreenObject.LogoTop(intObjectCounter) + objSplashScreenObject.LogoYDiff(intObjectCounter)
                ObjectToMove.Top = (objSplashScreenObject.LogoTop(intObjectCounter) + objSplashScreenObject.LogoYDiff(intObjectCounter))
            End If
            If objSplashScreenObject.LogoMoveLeft(intObjectCounter) Then
                objSplashScreenObject.LogoLeft(intObjectCounter) = objSplashScreenObject.LogoLeft(intObjectCounter) - objSplashScreenObject.LogoXDiff(intObjectCounter)
                ObjectToMove.Left = (objSplashScreenObject.LogoLeft(intObjectCounter) - objSplashScreenObject.LogoXDiff(intObjectCounter))
            Else
                objSplashScreenObject.LogoLeft(intObjectCounter) = objSplashScreenObject.LogoLeft(intObjectCounter) + objSplashScreenObject.LogoXDiff(intObjectCounter)
                ObjectToMove.Left = (objSplashScreenObject.LogoLeft(intObjectCounter) + objSplashScreenObject.LogoXDiff(intObjectCounter))
            End If

            ' check to see if card has hit boundary
            If objSplashScreenObject.LogoLeft(intObjectCounter) <= 30 Then
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoLeft(intObjectCounter) > (cmdPlay.Left - 30 - picSplashScreen1.Width) Then
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = True
            End If

            ' if the object has reached the top/bottom of the screen
            If objSplashScreenObject.LogoTop(intObjectCounter) <= (lblPartOf.Top + lblPartOf.Height + 30) Then
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoTop(intObjectCounter) >= (Me.Height - picSplashScreen1.Height - 120) Then
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = True
            End If
        Catch Ex As Exception
            oLogWriter.WriteLine("Error in MoveSplashScreenObject: " & Ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
#End Region
#Region "Clear deck menu checks"
    '****************************************************************
    'Procedure: ClearDeckMenuChecks()
    'Purpose:   Resets all the menu checks for choosing a deck.
    'Returns: no value
    'Inputs: no input values
    '****************************************************************
    Private Sub ClearDeckMenuChecks()
        ' Every deck menu item is unchecked, including mnuTurquoise, so that a caller can then
        ' check exactly one item.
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
        Catch Ex As Exception
            oLogWriter.WriteLine("Error in ClearDeckMenuChecks: " & Ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
#End Region
#Region "Procedure: Hide FieldcardS"
    '****************************************************************
    'Procedure: HideFieldcardS()
    'Purpose:   Hides all of the field cards prior to making a new game layout. 
    'Returns: no value
    'Inputs: no input values
    '****************************************************************
    Private Sub HideFieldCards()
        ' this function will hide all fieldCards and the up card.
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
        ' Hiding a card is what marks it empty for FindEmptyFieldCard. After this call all 23
        ' field slots are free, and the next search returns FieldCard1.
        UpCard1.Visible = False
    End Sub
#End Region

End Class
