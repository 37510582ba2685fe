Partial Public Class frmCrazyForEights
    Inherits System.Windows.Forms.Form

#Region " Procedures "

    ''' <summary>
    ''' This procedure moves the splash screen object in the manner specified.
    ''' </summary>
    ''' <param name="ObjectToMove">The splash screen object</param>
    ''' <param name="intObjectCounter">The number of the splash screen object</param>
    ''' <remarks></remarks>
    Private Sub MoveSplashScreenObject(ByRef ObjectToMove As PictureBox,
                                       intObjectCounter As Integer)
        ' Each call moves one logo by a single animation step and then updates its direction
        ' flags. The logo's position, step size and direction are kept in the
        ' objSplashScreenObject arrays, indexed by intObjectCounter, so the caller must pass the
        ' same counter for the same PictureBox on every tick. Any exception is written to the log
        ' and swallowed, so a failed step leaves the logo where it was and the next call carries
        ' on.
        Try

            ' The vertical move comes first. The stored LogoTop changes by LogoYDiff in the
            ' current direction, and the control's Top is then placed one more LogoYDiff beyond
            ' that stored value.
            If objSplashScreenObject.LogoMoveUp(intObjectCounter) = True Then

                'The logo is moving upward
                objSplashScreenObject.LogoTop(intObjectCounter) -= objSplashScreenObject.LogoYDiff(intObjectCounter)
                ' Example: with LogoTop 200 and LogoYDiff 4 moving up, the stored LogoTop becomes
                ' 196 and Top becomes 192.
                ObjectToMove.Top = objSplashScreenObject.LogoTop(intObjectCounter) - objSplashScreenObject.LogoYDiff(intObjectCounter)
            Else

                'The logo is moving downward
                objSplashScreenObject.LogoTop(intObjectCounter) += objSplashScreenObject.LogoYDiff(intObjectCounter)
                ' Moving down with the same numbers, the stored LogoTop becomes 204 and Top
                ' becomes 208.
                ObjectToMove.Top = objSplashScreenObject.LogoTop(intObjectCounter) + objSplashScreenObject.LogoYDiff(intObjectCounter)
            End If

            ' The horizontal move works the same way, using LogoLeft, LogoXDiff and LogoMoveLeft
            ' in place of the vertical values.
            If objSplashScreenObject.LogoMoveLeft(intObjectCounter) = True Then

                'The logo is moving left
                objSplashScreenObject.LogoLeft(intObjectCounter) -= objSplashScreenObject.LogoXDiff(intObjectCounter)
                ' Example: with LogoLeft 100 and LogoXDiff 5 moving left, the stored LogoLeft
                ' becomes 95 and Left becomes 90.
                ObjectToMove.Left = objSplashScreenObject.LogoLeft(intObjectCounter) - objSplashScreenObject.LogoXDiff(intObjectCounter)
            Else

                'The logo is moving right
                objSplashScreenObject.LogoLeft(intObjectCounter) += objSplashScreenObject.LogoXDiff(intObjectCounter)
                ObjectToMove.Left = objSplashScreenObject.LogoLeft(intObjectCounter) + objSplashScreenObject.LogoXDiff(intObjectCounter)
            End If

            ' The bounds are tested on the stored value after the move, and only the direction
            ' flag changes here. A logo can therefore pass a limit by up to one step before it
            ' turns back. Example: LogoLeft 34 and LogoXDiff 5 moving left gives 29, which is at
            ' most 30, so the next call moves right to 34. The right limit uses picSplashScreen1's
            ' width for every logo and keeps it 30 pixels clear of cmdPlay.
            If objSplashScreenObject.LogoLeft(intObjectCounter) <= 30 Then

                'The logo has reached the left edge of the splash screen
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoLeft(intObjectCounter) > (cmdPlay.Left - 30 - picSplashScreen1.Width) Then

                'The logo has reached the right edge of the splash screen
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = True
            End If

            ' The top limit sits 30 pixels below the bottom of lblPartOf, so the logos stay below
            ' the title labels. The bottom limit keeps picSplashScreen1's height plus 120 pixels
            ' clear of the form's bottom edge. A logo between the two limits keeps its current
            ' direction.
            If objSplashScreenObject.LogoTop(intObjectCounter) <= (lblPartOf.Top + lblPartOf.Height + 30) Then

                'The logo has reached the top edge of the splash screen
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoTop(intObjectCounter) >= (Me.Height - picSplashScreen1.Height - 120) Then

                'The logo has reached the bottom edge of the splash screen
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = True
            End If
        Catch ex As Exception

            'Output the error message to the log file
            oLogWriter.WriteLine("Error in MoveSplashScreenObject: " & ex.Message)
            ' Flushing right after each write puts the entry in the log file at once, instead of
            ' when the writer is closed.
            oLogWriter.Flush()
        End Try
    End Sub


#End Region

#Region " Events "

    ''' <summary>
    ''' Every deck handler takes the same steps in the same order: clear all deck checks, set
    ''' g_intDeckType, redraw the card backs, save the number, then check its own item.
    ''' g_intDeckType has to be set before UpdateDeckCardImage, because that method reads it. The
    ''' number saved must equal the one assigned, so that the stored setting names the same design.
    ''' The Fish design is number 3.
    ''' </summary>
    Private Sub mnuFish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFish.Click
        'PURPOSE: Change the card deck style

        ClearDeckMenuChecks()

        'Set the card deck style
        g_intDeckType = 3

        'Update all deck images
        UpdateDeckCardImage()

        'Write the deck style to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 3)

        'Update the checks
        mnuFish.Checked = True
    End Sub

    ''' <summary>
    ''' Same steps as mnuFish_Click, with design number 4.
    ''' </summary>
    Private Sub mnuFrog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFrog.Click
        'PURPOSE: Change the card deck style

        ClearDeckMenuChecks()

        'Set the card deck style
        g_intDeckType = 4

        'Update all deck images
        UpdateDeckCardImage()

        'Write the deck style to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 4)

        'Update the checks
        mnuFrog.Checked = True
    End Sub

    ''' <summary>
    ''' Same steps as mnuFish_Click, with design number 5.
    ''' </summary>
    Private Sub mnuRose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRose.Click
        'PURPOSE: Change the card deck style

        ClearDeckMenuChecks()

        'Set the card deck style
        g_intDeckType = 5

        'Update all deck images
        UpdateDeckCardImage()

        'Write the deck style to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 5)

        'Update the checks
        mnuRose.Checked = True
    End Sub

    ''' <summary>
    ''' Same steps as mnuFish_Click, with design number 6.
    ''' </summary>
    Private Sub mnuIsland_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIsland.Click
        'PURPOSE: Change the card deck style

        ClearDeckMenuChecks()

        'Set the card deck style
        g_intDeckType = 6

        'Update all deck images
        UpdateDeckCardImage()

        'Write the deck style to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 6)

        'Update the checks
        mnuIsland.Checked = True
    End Sub

    ''' <summary>
    ''' Same steps as mnuFish_Click, with design number 7.
    ''' </summary>
    Private Sub mnuBlueCheckers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBlueCheckers.Click
        'PURPOSE: Change the card deck style

        ClearDeckMenuChecks()

        'Set the card deck style
        g_intDeckType = 7

        'Update all deck images
        UpdateDeckCardImage()

        'Write the deck style to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 7)

        'Update the checks
        mnuBlueCheckers.Checked = True
    End Sub

    ''' <summary>
    ''' Same steps as mnuFish_Click, with design number 8.
    ''' </summary>
    Private Sub mnuMagenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMagenta.Click
        'PURPOSE: Change the card deck style

        ClearDeckMenuChecks()

        'Set the card deck style
        g_intDeckType = 8

        'Update all deck images
        UpdateDeckCardImage()

        'Write the deck style to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 8)

        'Update the checks
        mnuMagenta.Checked = True
    End Sub

    ''' <summary>
    ''' Same steps as mnuFish_Click, with design number 9.
    ''' </summary>
    Private Sub mnuSandDune_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSandDune.Click
        'PURPOSE: Change the card deck style

        ClearDeckMenuChecks()

        'Set the card deck style
        g_intDeckType = 9

        'Update all deck images
        UpdateDeckCardImage()

        'Write the deck style to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 9)

        'Update the checks
        mnuSandDune.Checked = True
    End Sub

    ''' <summary>
    ''' Same steps as mnuFish_Click, with design number 10.
    ''' </summary>
    Private Sub mnuAstronaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAstronaut.Click
        'PURPOSE: Change the card deck style

        ClearDeckMenuChecks()

        'Set the card deck style
        g_intDeckType = 10

        'Update all deck images
        UpdateDeckCardImage()

        'Write the deck style to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 10)

        'Update the checks
        mnuAstronaut.Checked = True
    End Sub

    ''' <summary>
    ''' Pauses a running game, clears the stored scores and shows the new top score. It resumes only
    ''' if the game had been running before the menu was opened.
    ''' </summary>
    Private Sub mnuClearHighScores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearHighScores.Click
        'PURPOSE: Clear the high scores of this game
        'ENTRY: None
        'EXIT: None

        Dim bWasPaused As Boolean

        ' bWasPaused must be read before cmdPause_Click runs, because that call sets bGamePaused
        ' to True. The saved value decides whether to resume afterwards, so a game the player had
        ' already paused stays paused.
        Try

            'Save the pause state
            bWasPaused = bGamePaused

            'Pause a game in progress
            If g_bPlayingAGame = True And bGamePaused = False Then cmdPause_Click(sender, e)

            'Clear the high scores
            Functions_Library.ClearHighScores("Crazy for Eights", "ZalbeVan, 4/3/2016, 100")

            'Display the current high score
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
            ' Score(0) is read as the top entry once the scores are cleared. Example: 1234567 is
            ' shown as "1,234,567". Refresh repaints the label at once, before the game resumes.
            ' The game name and default score string passed to ClearHighScores match those given
            ' to frmHighScores in mnuViewHighScores_Click, so the two must be changed together.
            lblHighScore.Refresh()

            'Resume a game in progress
            If g_bPlayingAGame = True And bWasPaused = False Then cmdPause_Click(sender, e)
        Catch ex As Exception

            'Output the error message to the log file
            oLogWriter.WriteLine("Error in mnuClearHighScores_Click: " & ex.Message)
            ' Errors from clearing or displaying the scores end up here. If the error comes after
            ' the pause, the resume line is skipped and the game stays paused.
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the high scores dialog with the game paused, using the same save, pause and resume
    ''' steps as the other menu handlers.
    ''' </summary>
    Private Sub mnuViewHighScores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewHighScores.Click
        'PURPOSE: Display the high scores form
        'ENTRY: None
        'EXIT: None

        Dim bWasPaused As Boolean
        Dim objHighScores As New frmHighScores

        ' The dialog is modal: ShowDialog returns only when the player closes it. The resume call
        ' below therefore runs after the form is gone, and the timers restart only then.
        Try

            'Save the pause state
            bWasPaused = bGamePaused

            'Pause a game in progress
            If g_bPlayingAGame = True And bGamePaused = False Then cmdPause_Click(sender, e)

            'Show the high scores
            objHighScores.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
            ' Both properties are set before ShowDialog, so the form has the game name and default
            ' value when it opens.
            objHighScores.CurrentGameName = "Crazy for Eights"
            objHighScores.ShowDialog()

            'Resume a game in progress
            If g_bPlayingAGame = True And bWasPaused = False Then cmdPause_Click(sender, e)
        Catch ex As Exception

            'Output the error message to the log file
            oLogWriter.WriteLine("Error in mnuViewHighScores_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the high score page with Functions_Library.OpenWebAddress after pausing a running
    ''' game. No pause state is saved here and no resume call follows, so the game stays paused
    ''' until the player resumes it.
    ''' </summary>
    Private Sub mnuVisitTheHighScoreWebSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVisitTheHighScoreWebSite.Click
        'PURPOSE: Open the high score web site
        'ENTRY: None
        'EXIT: None

        Try

            'Pause a game in progress
            If g_bPlayingAGame = True And bGamePaused = False Then cmdPause_Click(sender, e)

            'Open the web site
            Functions_Library.OpenWebAddress("http://scores.example/High%20Scores.htm")
        Catch ex As Exception

            'Output the error message to the log file
            oLogWriter.WriteLine("Error in mnuVisitTheHighScoreWebSite_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the registration dialog. On return it resumes the game if it had been running. When
    ''' g_bRegisteredUser is True, it also enables play and sets the title labels.
    ''' </summary>
    Private Sub mnuRegistration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegistration.Click
        'PURPOSE: Display the registration form
        'ENTRY: None
        'EXIT: None

        Dim bWasPaused As Boolean

        'Create a new instance of the registration form
        Dim objRegistration As New frmRegistration

        ' The resume step comes before the registration check, so the buttons and labels change
        ' after the timers have restarted.
        Try

            'Save the pause state
            bWasPaused = bGamePaused

            'Pause a game in progress
            If g_bPlayingAGame = True And bGamePaused = False Then cmdPause_Click(sender, e)

            'Show the registration form
            objRegistration.ShowDialog()

            'Resume a game in progress
            If g_bPlayingAGame = True And bWasPaused = False Then cmdPause_Click(sender, e)

            'Check if the user is a registered user
            If g_bRegisteredUser = True Then

                'Show all the form's controls
                cmdPlay.Enabled = True
                ' Both the button and the menu item start play, so they are enabled together.
                mnuPlay.Enabled = True
                lblGameName.Text = "Crazy for Eights"
                ' lblPartOf's position and height also set the upper limit of the splash logos in
                ' MoveSplashScreenObject. Changing this label's size or position moves that limit.
                lblPartOf.Text = (My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1")
            End If
        Catch ex As Exception

            'Output the error message to the log file
            oLogWriter.WriteLine("Error in mnuRegistration_Click: " & ex.Message)
            ' A failure in the dialog or the label updates is logged here. Any step after the
            ' failing line is skipped.
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Builds the rules text at run time and shows it in frmRules while the game is paused.
    ''' </summary>
    Private Sub mnuRules_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRules.Click
        'PURPOSE: Provides help to the user about playing the game
        'ENTRY: None
        'EXIT: None

        Dim strGameRules As String
        Dim bWasPaused As Boolean

        'Create a new instance of the rules form
        Dim objRules As New frmRules

        ' The time limit, bonus threshold, Move Timer range, points per remaining second and deck
        ' completion points are spliced into the text from the current fields. The text follows
        ' whatever those fields hold when the menu is opened. By the scoring rule in the text, a
        ' card placed on a spot worth 500 while the Move Timer shows 20 earns 500 × 20 = 10,000
        ' points.
        Try

            'Save the pause state
            bWasPaused = bGamePaused

            'Pause a game in progress
            If g_bPlayingAGame = True And bGamePaused = False Then cmdPause_Click(sender, e)

            'Build the rules text
            strGameRules = "As with most games, the object of Crazy 4 Eights is to attain " &
                            "the highest number of points possible. The game consists of two rounds, " &
                            "each lasting " & intTimeLimit.ToString & " seconds. If you earn more than " & Format(dScoreforBonus, "###,###,###") & " " &
                            "points in these rounds you are awarded an additional bonus round." & vbNewLine & vbNewLine &
                            "The Crazy 4 Eights game board is divided into two parts:" & vbNewLine & vbNewLine &
                            "1. The lower section which contains the deck and five source spots for cards." & vbNewLine &
                            "2. The upper area containing three target spots for cards." & vbNewLine & vbNewLine &
                            "The upper and lower sections are separated by the Move Timer. You earn points by moving the cards from the five " &
                            "lower spots to the three upper spots. You may move a card from a lower spot to an upper spot under " &
                            "any of five conditions:" & vbNewLine & vbNewLine &
                            "1. The upper spot is vacant." & vbNewLine &
                            "2. The card in the upper spot is the same suit as the card in the lower spot." & vbNewLine &
                            "3. The card in the upper spot is the same face value as the card in the lower spot." & vbNewLine &
                            "4. The card in the lower spot is an 8 (8's are wild)." & vbNewLine &
                            "5. The card in the upper spot is an 8 (8's are wild)." & vbNewLine & vbNewLine &
                            "The number of points awarded for moving a card from a lower spot to an upper spot is determined " &
                            "by 2 factors:" & vbNewLine & vbNewLine &
                            "1. The current value of the spot (this is displayed over the spot)." & vbNewLine &
                            "2. The amount of time left on the Move Timer." & vbNewLine & vbNewLine &
                            "When a card is moved from a lower spot to an upper spot, the number of points awarded is equal to the value " &
                            "of the spot multiplied by the current value of the Move Timer. The Move Timer's value will fall between " & Format(intHighMoveTimerValue, "###,###") & " and " &
                            Format(intLowMoveTimerValue, "###,###") & " and is reset each time a card is moved to an upper spot. The values of the upper spots, from left to right, are initially" &
                            " set to 500, 200 and 100. You may increase the value of an upper spot by matching the face value of the card " &
                            "currently on the spot. Starting at the left most spot, the amount of the increase will be 500, 200 " &
                            "or 100. For example, if the left most upper spot contains the Jack of Diamonds, placing any other Jack on that spot will increase that spot's " &
                            "value by 500 points." & vbNewLine & vbNewLine &
                            "Note: Moving an 8 to an upper spot counts as matching the face value, not the suit of the card. " &
                            "Also, moving a card to an upper spot which contains an 8 counts as matching the suit, not the face value " &
                            "of the card. " & vbNewLine & vbNewLine &
                            "You may also earn points by completing the round before the timer expires. This may be accomplished in two ways:" & vbNewLine & vbNewLine &
                            "1. You use all the cards in the deck before the timer expires." & vbNewLine &
                            "2. There are no legal moves remaining and there is still time left on the clock." & vbNewLine & vbNewLine &
                            "When either of the 2 above conditions are met, you will be awarded " & Format(intTimeRemainingPoints, "#,###,###") & " " &
                            "points for each second remaining in the round." & vbNewLine & vbNewLine &
                            "Note: When there are no more legal moves left the timers are disabled and a dialog will appear notifying you of the " &
                            "condition. Last but not least, if you manage to use all cards in the deck you are awarded " &
                            "and additional " & Format(dDeckCompletionPoints, "#,###,###") & " points." & vbNewLine & vbNewLine &
                            "When you register your copy, you will have unlimited access to all features in all games, as well as " &
                            "free Game Suite upgrades for life. See the 'Registration...' command under the 'Help' menu for more " &
                            "information (this menu item does not appear in the registered version)." & vbNewLine & vbNewLine &
                            "Good luck and have fun!" & vbNewLine & vbNewLine

            'Set up the rules form
            objRules.GameName = "Crazy for Eights"
            ' Width is set before ShowDialog, so the form opens 600 pixels wide to fit the long
            ' text.
            objRules.Width = 600
            ' The whole text is assigned in one step, after it has been fully built.
            objRules.GameRules = strGameRules

            'Display the rules
            objRules.ShowDialog()

            'Resume a game in progress
            If g_bPlayingAGame = True And bWasPaused = False Then cmdPause_Click(sender, e)
        Catch ex As Exception

            'Output the error message to the log file
            oLogWriter.WriteLine("Error in mnuRules_Click: " & ex.Message)
            ' If building the text fails, the dialog is not shown and the game stays paused.
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Passes the game name and intPlayCount to frmAboutBox and shows it with the game paused.
    ''' </summary>
    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        'PURPOSE: To display information about the program
        'ENTRY: None
        'EXIT: None

        Dim objAboutBox As New frmAboutBox
        Dim bWasPaused As Boolean

        Try

            'Save the pause state
            bWasPaused = bGamePaused

            'Pause a game in progress
            If g_bPlayingAGame = True And bGamePaused = False Then cmdPause_Click(sender, e)

            'Now display the about box
            objAboutBox.GameName = "Crazy for Eights"
            ' intPlayCount is read when the menu is opened, so the box shows the count as it
            ' stands at that moment.
            objAboutBox.PlayCount = intPlayCount

            'Show the about box
            objAboutBox.ShowDialog()

            'Resume a game in progress
            If g_bPlayingAGame = True And bWasPaused = False Then cmdPause_Click(sender, e)
        Catch ex As Exception

            'Output the error message to the log file
            oLogWriter.WriteLine("Error in mnuAbout_Click: " & ex.Message)
            oLogWriter.Flush()
        Finally
            objAboutBox.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Unchecks all thirteen deck design items. Once a handler checks its own item, exactly one
    ''' design shows as checked. An item for a new design must be added here too, or its check will
    ''' never be cleared.
    ''' </summary>
    Private Sub ClearDeckMenuChecks()
        'PURPOSE: Clears the checks in the deck menu
        'ENTRY: None
        'EXIT: None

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

            'Output the error message to the log file
            oLogWriter.WriteLine("Error in ClearDeckMenuChecks: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Hides the five UpCard boxes and the three Pile boxes, matching the five lower and three
    ''' upper spots of the board. Their Tag values and images are left as they are, so the cards
    ''' they held are not lost.
    ''' </summary>
    Private Sub HideUpCards()
        'PURPOSE: Hides the appropriate controls on the form

        UpCard1.Visible = False
        UpCard2.Visible = False
        UpCard3.Visible = False
        UpCard4.Visible = False
        UpCard5.Visible = False
        Pile1.Visible = False
        Pile2.Visible = False
        Pile3.Visible = False
    End Sub

    ''' <summary>
    ''' One handler serves both the button and the menu item. cmdPause.Text works as a three-state
    ''' switch: the pause caption pauses, the resume caption resumes, and any other caption starts a
    ''' game. The menu handlers call it twice, once to pause and once to resume, and rely on the
    ''' caption flipping between the two.
    ''' </summary>
    Private Sub cmdPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPause.Click, mnuPause.Click
        'PURPOSE: Pause a game in progress, resume a game, or play a new game, depending
        '         on the caption of the cmdPause button
        'ENTRY: None
        'EXIT: None

        Try

            'Check the caption of the Pause button to see what action the
            'user is requesting
            Select Case cmdPause.Text

                ' The Case values are resource strings compared with the caption. The captions set
                ' below must come from the same resources, or no case will match and a click will
                ' start a new game.
                Case My.Resources.strPauseCMD
                    'User wants to pause a game in progress

                    'Stop the timers
                    tmrGameTimer.Enabled = False
                    ' Stopping both timers freezes the round clock and the Move Timer, so no time
                    ' passes while the game is paused.
                    tmrMoveTimer.Enabled = False

                    'Set the pause flag
                    bGamePaused = True

                    'Display the pause caption
                    lblMessage.Text = My.Resources.strGamePaused
                    ' Both captions switch to the resume text, so the next call from either
                    ' control takes the resume branch.
                    cmdPause.Text = My.Resources.strResumeCMD
                    mnuPause.Text = My.Resources.strResumeCMD
                    cmdExit.Text = My.Resources.strExitCMD

                    'Display the pause message
                    lblMessage.Visible = True

                    'Display the down side of the up cards
                    If UpCard1.Tag <> "" Then UpCard1.Image = GameDeck.CurrentDesignImage
                    ' A spot with an empty Tag holds no card and is left as it is. Every other
                    ' spot is shown face down, so the cards cannot be studied while the clock is
                    ' stopped. The Tag is not changed, so the face can be restored on resume.
                    If UpCard2.Tag <> "" Then UpCard2.Image = GameDeck.CurrentDesignImage
                    If UpCard3.Tag <> "" Then UpCard3.Image = GameDeck.CurrentDesignImage
                    If UpCard4.Tag <> "" Then UpCard4.Image = GameDeck.CurrentDesignImage
                    If UpCard5.Tag <> "" Then UpCard5.Image = GameDeck.CurrentDesignImage

                    'Display the down side of the pile cards
                    If Pile1.Tag <> "" Then Pile1.Image = GameDeck.CurrentDesignImage
                    If Pile2.Tag <> "" Then Pile2.Image = GameDeck.CurrentDesignImage
                    If Pile3.Tag <> "" Then Pile3.Image = GameDeck.CurrentDesignImage

                    'Display the deck's down-sides
                    ShowDeckCards(False)

                ' The captions are switched back first, so the next call pauses again.
                Case My.Resources.strResumeCMD
                    'User wants to resume a game in progress

                    'Change the text
                    cmdPause.Text = My.Resources.strPauseCMD
                    mnuPause.Text = My.Resources.strPauseCMD

                    'Reset the pause flag
                    bGamePaused = False
                    ' Clearing bGamePaused here is what lets the menu handlers' pause checks see a
                    ' running game again.
                    lblMessage.Visible = False

                    'Redraw the deck
                    ShowPartialDeckCards()

                    'Display the up side of the up cards
                    If UpCard1.Tag <> "" Then UpCard1.Image = GameDeck.GetACardImage(CStr(UpCard1.Tag))
                    ' Each card face is looked up again from the Tag string kept during the pause.
                    If UpCard2.Tag <> "" Then UpCard2.Image = GameDeck.GetACardImage(CStr(UpCard2.Tag))
                    If UpCard3.Tag <> "" Then UpCard3.Image = GameDeck.GetACardImage(CStr(UpCard3.Tag))
                    If UpCard4.Tag <> "" Then UpCard4.Image = GameDeck.GetACardImage(CStr(UpCard4.Tag))
                    If UpCard5.Tag <> "" Then UpCard5.Image = GameDeck.GetACardImage(CStr(UpCard5.Tag))

                    'Display the up side of the pile cards
                    If Pile1.Tag <> "" Then Pile1.Image = GameDeck.GetACardImage(CStr(Pile1.Tag))
                    If Pile2.Tag <> "" Then Pile2.Image = GameDeck.GetACardImage(CStr(Pile2.Tag))
                    If Pile3.Tag <> "" Then Pile3.Image = GameDeck.GetACardImage(CStr(Pile3.Tag))

                    'Restart the timer
                    tmrGameTimer.Enabled = True
                    ' The timers restart last, after every card is face up again.
                    tmrMoveTimer.Enabled = True

                ' bReplay stays True after this branch, because nothing in this handler sets it
                ' back.
                Case Else
                    'User wants to start a new game

                    'Notify PlayGame that a replay is underway
                    bReplay = True

                    'Reset the random number generator back to the seed so the game
                    'will be repeated
                    Rnd(dRnd1Seed)

                    'Start the game
                    PlayGame(sender, e)
            End Select
        Catch ex As Exception

            'Output the error message to the log file
            oLogWriter.WriteLine("Error in Pause: " & ex.Message)
            ' The log entry is labelled "Pause" for all three branches.
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Sets GameDeck's design from g_intDeckType once, then gives its card back image to all 52
    ''' deck boxes, one per card. Face-up cards on the spots and piles are not changed here.
    ''' </summary>
    Private Sub UpdateDeckCardImage()
        'PURPOSE: To update all the card images in the deck
        'ENTRY: None
        'EXIT: None

        Try

            'The images are stored as resources so first load the resource
            'image into the GameDeck image object, then write it to the
            'individual card objects
            GameDeck.CurrentDesign = g_intDeckType
            ' Every box below reads the image chosen by this assignment, so it must come first.
            Deck1.Image = GameDeck.CurrentDesignImage
            Deck2.Image = GameDeck.CurrentDesignImage
            Deck3.Image = GameDeck.CurrentDesignImage
            Deck4.Image = GameDeck.CurrentDesignImage
            Deck5.Image = GameDeck.CurrentDesignImage
            Deck6.Image = GameDeck.CurrentDesignImage
            Deck7.Image = GameDeck.CurrentDesignImage
            Deck8.Image = GameDeck.CurrentDesignImage
            Deck9.Image = GameDeck.CurrentDesignImage
            Deck10.Image = GameDeck.CurrentDesignImage
            Deck11.Image = GameDeck.CurrentDesignImage
            Deck12.Image = GameDeck.CurrentDesignImage
            Deck13.Image = GameDeck.CurrentDesignImage
            Deck14.Image = GameDeck.CurrentDesignImage
            Deck15.Image = GameDeck.CurrentDesignImage
            Deck16.Image = GameDeck.CurrentDesignImage
            Deck17.Image = GameDeck.CurrentDesignImage
            Deck18.Image = GameDeck.CurrentDesignImage
            Deck19.Image = GameDeck.CurrentDesignImage
            Deck20.Image = GameDeck.CurrentDesignImage
            Deck21.Image = GameDeck.CurrentDesignImage
            Deck22.Image = GameDeck.CurrentDesignImage
            Deck23.Image = GameDeck.CurrentDesignImage
            Deck24.Image = GameDeck.CurrentDesignImage
            Deck25.Image = GameDeck.CurrentDesignImage
            Deck26.Image = GameDeck.CurrentDesignImage
            Deck27.Image = GameDeck.CurrentDesignImage
            Deck28.Image = GameDeck.CurrentDesignImage
            Deck29.Image = GameDeck.CurrentDesignImage
            Deck30.Image = GameDeck.CurrentDesignImage
            Deck31.Image = GameDeck.CurrentDesignImage
            Deck32.Image = GameDeck.CurrentDesignImage
            Deck33.Image = GameDeck.CurrentDesignImage
            Deck34.Image = GameDeck.CurrentDesignImage
            Deck35.Image = GameDeck.CurrentDesignImage
            Deck36.Image = GameDeck.CurrentDesignImage
            Deck37.Image = GameDeck.CurrentDesignImage
            Deck38.Image = GameDeck.CurrentDesignImage
            Deck39.Image = GameDeck.CurrentDesignImage
            Deck40.Image = GameDeck.CurrentDesignImage
            Deck41.Image = GameDeck.CurrentDesignImage
            Deck42.Image = GameDeck.CurrentDesignImage
            Deck43.Image = GameDeck.CurrentDesignImage
            Deck44.Image = GameDeck.CurrentDesignImage
            Deck45.Image = GameDeck.CurrentDesignImage
            Deck46.Image = GameDeck.CurrentDesignImage
            Deck47.Image = GameDeck.CurrentDesignImage
            Deck48.Image = GameDeck.CurrentDesignImage
            Deck49.Image = GameDeck.CurrentDesignImage
            Deck50.Image = GameDeck.CurrentDesignImage
            Deck51.Image = GameDeck.CurrentDesignImage
            Deck52.Image = GameDeck.CurrentDesignImage

        Catch ex As Exception

            'Output the error message to the log file
            oLogWriter.WriteLine("Error in UpdateCardDeckImage: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as mnuFish_Click, with design number 1.
    ''' </summary>
    Private Sub mnuClouds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClouds.Click
        'PURPOSE: Change the card deck style

        ClearDeckMenuChecks()

        'Set the card deck style
        g_intDeckType = 1

        'Update all deck images
        UpdateDeckCardImage()

        'Write the deck style to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 1)

        'Update the checks
        mnuClouds.Checked = True
    End Sub

#End Region

End Class
