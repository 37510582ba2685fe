Option Explicit On
Imports System
Imports System.Math
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports Microsoft.Office.Interop
Partial Public Class frmGoForElevens
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any PictureBox with a border counts as a selected card, so clearing the border, background
    ''' and padding returns each one to its unselected look; cards already borderless are left
    ''' alone.
    ''' </summary>
    Private Sub UnSelectCards()
        Dim c As Control

        Try
            For Each c In Me.Controls
                If TypeOf c Is PictureBox Then
                    With DirectCast(c, PictureBox)
                        If .BorderStyle <> BorderStyle.None Then
                            .BorderStyle = BorderStyle.None
                            .BackColor = Color.Transparent
                            .Padding = New Padding(0, 0, 0, 0)
                        End If
                    End With
                End If
            Next

            ' Called after the loop so the total is refreshed only once every card has been
            ' cleared.
            UpdateCardTotal()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UnSelectCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Adds up the Tag values of every bordered PictureBox, the same selection test UnSelectCards
    ''' uses; with nothing selected the result is 0.
    ''' </summary>
    Private Function TotalCards() As Integer
        Dim iTotal As Integer
        Dim c As Control

        Try
            iTotal = 0
            For Each c In Me.Controls
                If TypeOf c Is PictureBox Then
                    With DirectCast(c, PictureBox)
                        ' The empty Then branch means only cards with a border reach the sum.
                        If .BorderStyle = BorderStyle.None Then
                        Else
                            ' Val reads the leading number in the Tag, so a Tag of "7" adds 7 and
                            ' a Tag with no leading digits adds 0; the Double result is converted
                            ' back into the Integer total.
                            iTotal += Val(.Tag)
                        End If
                    End With
                End If
            Next

            Return iTotal
        Catch ex As Exception
            ' After an exception is logged the function ends without a Return, so the caller gets
            ' 0, the Integer default.
            oLogWriter.WriteLine("Error in TotalCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' Saves all persistent state to the registry when the window closes, unless a running game
    ''' declines to end.
    ''' </summary>
    Private Sub frmGoForElevens_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' While a game is running, EndGame decides whether the close goes ahead; a False
            ' result cancels the close and returns before anything is saved, so nothing is written
            ' twice when the user tries again.
            If g_bPlayingAGame Then
                If EndGame(sender, e) = False Then
                    e.Cancel = True 'wait to close the form
                    Exit Sub
                End If
            End If

            'Save high scores, etc.
            'save high scores
            For i As Integer = 0 To 49
                ' Each of the 50 slots is stored as "name,date,score" under "High Score 0" through
                ' "High Score 49", the layout LoadHighScores is given as its default in the Load
                ' handler.
                SaveSetting("ZalbeVan's Game Suite", "Go 4 Elevens High Scores", "High Score " & Trim(Str(i)), HighScores.PlayerName(i) & "," & CStr(HighScores.ScoreDate(i)) & "," & CStr(HighScores.Score(i)))
            Next i

            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Go 4 Elevens Width", CStr(Me.Width))
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Go 4 Elevens Height", CStr(Me.Height))
            ' The count read at load is stored plus one, so each closed session adds one play; on
            ' a first run the default of 1 is saved back as 2.
            SaveSetting("ZalbeVan's Game Suite", "Stats", "Go 4 Elevens Playcount", CStr(intPlayCount + 1))
            SaveSetting("ZalbeVan's Game Suite", "Go 4 Elevens Options", "Card Score", CStr(intCardsScore))
            SaveSetting("ZalbeVan's Game Suite", "Go 4 Elevens Options", "Completion Score", CStr(intDeckCompletionScore))
            SaveSetting("ZalbeVan's Game Suite", "Go 4 Elevens Options", "Elevens Score", CStr(intElevensScore))
            SaveSetting("ZalbeVan's Game Suite", "Go 4 Elevens Options", "Seconds Score", CStr(intSecondsScore))
            SaveSetting("ZalbeVan's Game Suite", "Go 4 Elevens Options", "Time Limit", CStr(intTimeLimit))
            SaveSetting("ZalbeVan's Game Suite", "Go 4 Elevens Options", "Score For Bonus", CStr(lScoreforBonus))
            ' The tip position is kept so the next session can carry on from it.
            SaveSetting("ZalbeVan's Game Suite", "Go 4 Elevens Tips", "Tip Number", CStr(intTipNumber))


            oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
            oLogWriter.Flush()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmGoForElevens_FormClosing: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Builds the form state in order: captions, trial status, deck, settings, deck-style menu,
    ''' splash logos, then scoring options and the custom-scoring warning.
    ''' </summary>
    Private Sub GoForElevens_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = "Go 4 Elevens"
            Me.Icon = My.Resources.Phydeaux

            'record that the dialog has opened
            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            ' The second argument is the default entry in the same "name, date, score" form that
            ' FormClosing writes.
            LoadHighScores("Go 4 Elevens", "ZalbeVan, 4/3/2016, 100")
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format$(HighScores.Score(0), "#,###,###")
            lblZalbeVanPresents.Text = My.Resources.strZalbeVanGamesPresents
            lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
            statusMakeBonus.Text = My.Resources.strWelcomeTo & " Go 4 Elevens"
            statusCardTotal.Text = My.Resources.strVisitTheWebSiteFenreRix
            statusTimerInfo.Text = ""
            cmdPlay.Text = My.Resources.strPlayCMD
            cmdPause.Text = My.Resources.strPauseCMD
            cmdTakeScore.Text = My.Resources.strTakeScoreCMD
            cmdExit.Text = My.Resources.strExitCMD

            If g_bRegisteredUser Then
                lblGameName.Text = "Go 4 Elevens"
            Else
                ' Unregistered copies count plays across all games in the suite; above 60 the
                ' title shows the expired trial text.
                If GetPlayCountOfAllGames() > 60 Then
                    lblGameName.Text = "Go 4 Elevens - " & My.Resources.strExpired & " " & My.Resources.strTrialEdition
                    lblPartOf.Text = My.Resources.strPleaseSeeRegistrationUnderHelpMenu
                Else
                    lblGameName.Text = "Go 4 Elevens - " & My.Resources.strTrialEdition
                End If
            End If

            ' The deck is created before LoadUpCards and before UpdateDeckCardImage can use
            ' GameDeck.
            GameDeck.CreateDeck(True)
            LoadUpCards()
            SetToolTips()

            ' GetSetting returns strings; Option Strict is off, so they convert implicitly to
            ' Boolean and Integer, and a stored value that cannot convert raises an error that is
            ' caught and logged, skipping the rest of this handler.
            mnuPlaySounds.Checked = GetSetting("ZalbeVan's Game Suite", "General", "Play Sounds", CStr(True))
            intPlayCount = GetSetting("ZalbeVan's Game Suite", "Stats", "Go 4 Elevens Playcount", CStr(1))

            'restore the saved window size
            Me.Width = GetSetting("ZalbeVan's Game Suite", "Window Size", "Go 4 Elevens Width", "808")
            ' 808 by 604 is the size used when no size has been saved.
            Me.Height = GetSetting("ZalbeVan's Game Suite", "Window Size", "Go 4 Elevens Height", "604")
            ' The global sound flag follows the menu check that was just read from the shared
            ' General section.
            g_bPlaySounds = mnuPlaySounds.Checked
            g_bPlayingAGame = False
            intTipNumber = GetSetting("ZalbeVan's Game Suite", "Go 4 Elevens Tips", "Tip Number", CStr(1))
            ' This repeats the trial check and also disables both Play commands when the trial has
            ' expired, so a new game cannot start from the button or the menu.
            If g_bRegisteredUser Then
                lblGameName.Text = "Go 4 Elevens"
                ' The registration menu is hidden only for registered users.
                mnuRegistration.Visible = False
            Else
                If GetPlayCountOfAllGames() > 60 Then
                    lblGameName.Text = "Go 4 Elevens - " & My.Resources.strExpired & " " & My.Resources.strTrialEdition
                    lblPartOf.Text = My.Resources.strPleaseSeeRegistrationUnderHelpMenu
                    cmdPlay.Enabled = False
                    mnuPlay.Enabled = False
                Else
                    lblGameName.Text = "Go 4 Elevens - " & My.Resources.strTrialEdition
                End If
            End If

            bOpenedSavedGame = False
            bReplay = False
            ' Negated so each seed is below zero; Rnd given a negative argument returns the same
            ' value every time for that argument, which lets a stored seed repeat a result.
            dRnd1Seed = -Rnd()
            dRnd2Seed = -Rnd()
            dRnd3Seed = -Rnd()

            'set deck style menu to selected deck style
            Select Case g_intDeckType
                ' Each case uses the same number that the matching menu handler below assigns and
                ' saves; a value outside 1 to 12 leaves every style unchecked.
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

            lblGameTip.Text = My.Resources.strTip
            'load logos for screen saver
            objSplashScreenObject.LogoNumber = 5
            ' ReDim sets the upper bound, so with LogoNumber at 5 each array holds six entries,
            ' indexes 0 through 5.
            ReDim objSplashScreenObject.LogoLeft(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoMoveLeft(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoMoveUp(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoTop(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoXDiff(objSplashScreenObject.LogoNumber)
            ReDim objSplashScreenObject.LogoYDiff(objSplashScreenObject.LogoNumber)
            ' The logo arrays are sized before ShowSplashScreen runs.
            ShowSplashScreen(True)

            'check to see if current game uses default scoring system
            'get options if exist
            intCardsScore = GetSetting("ZalbeVan's Game Suite", "Go 4 Elevens Options", "Card Score", CStr(1000))
            ' Card and Elevens scores default to 1000; the other options fall back to the class
            ' defaults when no value is saved.
            intDeckCompletionScore = GetSetting("ZalbeVan's Game Suite", "Go 4 Elevens Options", "Completion Score", CStr(intDefaultDeckCompletionScore))
            intElevensScore = GetSetting("ZalbeVan's Game Suite", "Go 4 Elevens Options", "Elevens Score", CStr(1000))
            intSecondsScore = GetSetting("ZalbeVan's Game Suite", "Go 4 Elevens Options", "Seconds Score", CStr(intDefaultSecondsScore))
            intTimeLimit = GetSetting("ZalbeVan's Game Suite", "Go 4 Elevens Options", "Time Limit", CStr(intDefaultTimeLimit))
            lScoreforBonus = GetSetting("ZalbeVan's Game Suite", "Go 4 Elevens Options", "Score For Bonus", CStr(lDefaultBonusRoundScore))
            ' The bar's maximum is the time limit, so GameTimer reaches zero remaining exactly
            ' when the bar is full; with a limit of 120 the game ends when the value reaches 120.
            TimerBar.Maximum = intTimeLimit

            ' When the loaded options differ from the defaults, a warning dialog is shown unless
            ' the user has already turned it off.
            If Not CheckForDefaultSettings() Then
                If GetSetting("ZalbeVan's Game Suite", "Go 4 Elevens Warnings", "Custom Scoring On", CStr(True)) Then
                    Using dlg As New frmCustomizedOptions

                        dlg.lbInfo.Text = My.Resources.strWarningCustomOptions
                        dlg.ShowDialog()
                        ' Saving False stops the warning for later sessions, because the check above
                        ' reads this key with True as its default.
                        If dlg.chkDoNotShow.Checked = True Then SaveSetting("ZalbeVan's Game Suite", "Go 4 Elevens Warnings", "Custom Scoring On", CStr(False))
                    End Using
                End If
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in GoForElevens_Load: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Clearing every style first keeps only one deck style checked after a menu click sets its own
    ''' item.
    ''' </summary>
    Private Sub ClearDeckMenuChecks()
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
        mnuTurquoise.Checked = False
    End Sub

    ''' <summary>
    ''' Each style handler follows the same order: clear all checks, set the global style number,
    ''' repaint the card backs, save the number under the suite's General section, then check the
    ''' chosen item.
    ''' </summary>
    Private Sub mnuClouds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClouds.Click
        ClearDeckMenuChecks()
        g_intDeckType = 1
        ' The global must be set before this call, since UpdateDeckCardImage reads g_intDeckType.
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(1))
        mnuClouds.Checked = True
    End Sub

    Private Sub mnuTurquoise_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTurquoise.Click
        ClearDeckMenuChecks()
        g_intDeckType = 2
        UpdateDeckCardImage()
        ' The saved number is the same one the Load handler's Select Case maps back to a menu
        ' item.
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(2))
        mnuTurquoise.Checked = True
    End Sub

    Private Sub mnuFish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFish.Click
        ClearDeckMenuChecks()
        g_intDeckType = 3
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(3))
        mnuFish.Checked = True
    End Sub

    Private Sub mnuFrog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFrog.Click
        ClearDeckMenuChecks()
        g_intDeckType = 4
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(4))
        mnuFrog.Checked = True
    End Sub

    Private Sub mnuRose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRose.Click
        ClearDeckMenuChecks()
        g_intDeckType = 5
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(5))
        mnuRose.Checked = True
    End Sub

    Private Sub mnuIsland_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuIsland.Click
        ClearDeckMenuChecks()
        g_intDeckType = 6
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(6))
        mnuIsland.Checked = True
    End Sub

    Private Sub mnuBlueCheckers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBlueCheckers.Click
        ClearDeckMenuChecks()
        g_intDeckType = 7
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(7))
        mnuBlueCheckers.Checked = True
    End Sub

    Private Sub mnuMagenta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMagenta.Click
        ClearDeckMenuChecks()
        g_intDeckType = 8
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(8))
        mnuMagenta.Checked = True
    End Sub

    Private Sub mnuSandDune_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSandDune.Click
        ClearDeckMenuChecks()
        g_intDeckType = 9
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(9))
        mnuSandDune.Checked = True
    End Sub

    Private Sub mnuAstronaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAstronaut.Click
        ClearDeckMenuChecks()
        g_intDeckType = 10
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(10))
        ' Checked last so ClearDeckMenuChecks cannot undo it.
        mnuAstronaut.Checked = True
    End Sub

    Private Sub mnuGoldenRod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuGoldenRod.Click
        ClearDeckMenuChecks()
        g_intDeckType = 11
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(11))
        mnuGoldenRod.Checked = True
    End Sub

    Private Sub mnuCar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCar.Click
        ClearDeckMenuChecks()
        g_intDeckType = 12
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(12))
        ' 12 is the highest style number, matching the last case handled at load.
        mnuCar.Checked = True
    End Sub

    ''' <summary>
    ''' Copies the chosen design's back image to every deck pile picture and, while paused, to the
    ''' field cards too.
    ''' </summary>
    Private Sub UpdateDeckCardImage()
        Try
            ' Setting CurrentDesign first means CurrentDesignImage returns the new style's image
            ' for every assignment below.
            GameDeck.CurrentDesign = g_intDeckType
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
            ' Deck28 keeps its current image when the current card's CardNumber is 52.
            If GameDeck.CurrentCard.CardNumber <> 52 Then
                Deck28.Image = GameDeck.CurrentDesignImage
            End If

            ' Field cards get the back image only while the game is paused; otherwise their faces
            ' stay as they are.
            If bGamePaused Then
                FieldCard1.Image = GameDeck.CurrentDesignImage
                FieldCard2.Image = GameDeck.CurrentDesignImage
                FieldCard3.Image = GameDeck.CurrentDesignImage
                FieldCard4.Image = GameDeck.CurrentDesignImage
                FieldCard5.Image = GameDeck.CurrentDesignImage
                FieldCard6.Image = GameDeck.CurrentDesignImage
                FieldCard7.Image = GameDeck.CurrentDesignImage
                FieldCard8.Image = GameDeck.CurrentDesignImage
                FieldCard9.Image = GameDeck.CurrentDesignImage
                FieldCard10.Image = GameDeck.CurrentDesignImage
                FieldCard11.Image = GameDeck.CurrentDesignImage
                FieldCard12.Image = GameDeck.CurrentDesignImage
                FieldCard13.Image = GameDeck.CurrentDesignImage
                FieldCard14.Image = GameDeck.CurrentDesignImage
                FieldCard15.Image = GameDeck.CurrentDesignImage
                FieldCard16.Image = GameDeck.CurrentDesignImage
                FieldCard17.Image = GameDeck.CurrentDesignImage
                FieldCard18.Image = GameDeck.CurrentDesignImage
                FieldCard19.Image = GameDeck.CurrentDesignImage
                FieldCard20.Image = GameDeck.CurrentDesignImage
                FieldCard21.Image = GameDeck.CurrentDesignImage
                FieldCard22.Image = GameDeck.CurrentDesignImage
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpdateDeckCardImage: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Moves the timer bar forward on every second tick and updates the remaining-time label, its
    ''' colour, status text and sounds.
    ''' </summary>
    Private Sub GameTimer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrGameTimer.Tick
        Try
            ' Static keeps the count between ticks, starting at 1, so the bar moves on ticks where
            ' the count is even: the 2nd, 4th, 6th and so on.
            Static iSeconds As Integer = 1

            If iSeconds Mod 2 = 0 Then
                'this is every second
                TimerBar.Value = TimerBar.Value + 1
            End If

            iSeconds += 1

            ' Remaining time is the limit minus the bar's value; with a limit of 60 and the bar at
            ' 50 the label reads 10.
            lblTimeRemaining.Text = My.Resources.strTime & ": " & Int(intTimeLimit - TimerBar.Value).ToString
            Select Case intTimeLimit - TimerBar.Value
                ' Below 15 seconds the colour swaps between red and white on each tick so the
                ' label flashes, and the tick sound plays only on the ticks that turn it red.
                Case Is < 15
                    If lblTimeRemaining.ForeColor = Color.Red Then
                        lblTimeRemaining.ForeColor = Color.White
                    Else
                        lblTimeRemaining.ForeColor = Color.Red
                        If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_Tick, 1)
                    End If
                    statusTimerInfo.Text = My.Resources.strTimeisJustAboutGone
                Case Is = 14
                    lblTimeRemaining.ForeColor = Color.Red
                    If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_Tick, 1)
                ' From 15 to 30 seconds left the label is yellow; above 30 it is lime.
                Case Is <= 30
                    lblTimeRemaining.ForeColor = Color.Yellow
                    statusTimerInfo.Text = My.Resources.strBetterHurry
                Case Else
                    lblTimeRemaining.ForeColor = Color.Lime
            End Select

            ' When remaining time reaches zero the label is forced to 0 and repainted at once,
            ' before TakeScore ends the round.
            If intTimeLimit - TimerBar.Value = 0 Then
                lblTimeRemaining.Text = My.Resources.strTime & ": 0"
                lblTimeRemaining.Refresh()
                TakeScore()
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in GameTimer: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' The Pause button and the Pause menu item share this handler, so both go through PauseGame.
    ''' </summary>
    Private Sub cmdPause_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPause.Click, mnuPause.Click

        PauseGame()
    End Sub
End Class
