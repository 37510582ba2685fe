Option Strict Off
Option Explicit On


Partial Public Class frmTriplePeaks
    Inherits System.Windows.Forms.Form
#Region "Non-Event Procedures"
    ''' <summary>
    ''' Sets up the board for a game or bonus round, reveals dealt cards one slot at a time,
    ''' animates single deals with a short pause, and runs the countdown that changes colours, plays
    ''' tick sounds and scores the round when time runs out. EndGame and the options handler both
    ''' pause play through cmdPause_Click, remember whether play was already paused on entry, and
    ''' resume only when they were the ones that paused it. EndGame asks for confirmation and then
    ''' either returns the window to its splash state or puts play back as it was. The options
    ''' handler copies the scoring fields into the options dialog and reads them back on OK. It then
    ''' warns about custom or default scoring unless saved preferences turn that warning off. Shared
    ''' state lives in form fields such as intCurrentUpCardCount, bGamePaused, g_bPlayingAGame and
    ''' TimerBar, whose Value counts elapsed seconds against intTimeLimit.
    ''' </summary>
    Private Sub InitializeRound()
        Try
            ' used at the start of a game or subsequent rounds
            If intRound < 3 Then
                lblRound.Text = My.Resources.strRound & ": " & intRound.ToString
            Else
                lblRound.Text = My.Resources.strRoundBonus
            End If
            lblMessage.Visible = False
            lblZalbeVanPresents.Visible = False
            lblGameName.Visible = False
            lblPartOf.Visible = False
            lblNextCardValue.Text = My.Resources.strTriples & ": 0"
            lblCurrentRun.Text = My.Resources.strCurrentRun & ": 0"
            ' The next card value restarts from the base card points every round. For example,
            ' intCardPoints of 100 makes the label read the next-card-value caption followed by ":
            ' 100".
            intNextCardPoints = intCardPoints
            lblNextCardValue.Text = My.Resources.strNextCardValue & ": " & intNextCardPoints.ToString
            lblHighScore.Visible = True
            lblScore.Visible = True
            lblRemaining.Text = My.Resources.strCards & ": 52"
            lblPeak1Complete.Visible = False
            lblPeak2Complete.Visible = False
            lblPeak3Complete.Visible = False
            ' Clears any selection highlight left on UpCard1 by resetting its border, background
            ' and padding. These are the same three steps DeselectUpCard performs.
            UpCard1.BorderStyle = BorderStyle.None
            UpCard1.BackColor = Color.Transparent
            UpCard1.Padding = New System.Windows.Forms.Padding(0)
            ClearTags() ' clean out all the card information from our array sets.

            ' The start blink timer runs for the whole round; EndGame turns it off while it asks
            ' for confirmation and turns it back on if the player declines.
            tmrStartBlinkTimer.Enabled = True
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Visible = True
            ' Open and save stay disabled while a round is in play; only a confirmed EndGame
            ' enables them again.
            mnuOpenFile.Enabled = False
            mnuSaveFile.Enabled = False
            ' These counters must be zero before dealing, so that UpdateUpcards starts again at
            ' case 0 and reveals UpCard1 first.
            intCardsUsed = 0
            bGamePaused = False ' the timer had to be turned off.
            intCurrentUpCardCount = 0
            HideFieldCards()
            ' ShowUpCards covers UpCard2 to UpCard52 only, so UpCard1 keeps whatever visibility it
            ' already had.
            ShowUpCards(False)
            intRunCounter = 0 ' reset any run counter we may have going.
            ' The peak image is only ever shown here, when the preference is set; EndGame is what
            ' hides it again.
            If bShowBackgroundImage Then
                picPeakImage.Visible = True
            End If
            TimerBar.Visible = True ' we only show the timer bar during the game play.
            lblTimeRemaining.Visible = True
            ' Starting the bar at zero makes the tick handler compute the full intTimeLimit as the
            ' remaining time.
            TimerBar.Value = 0
            UpdateDeckCardImage()
            ' The pause captions are restored because a confirmed EndGame leaves them reading the
            ' replay command.
            cmdPause.Text = My.Resources.strPauseCMD
            mnuPause.Text = My.Resources.strPauseCMD
            cmdPause.Enabled = True
            cmdTakeScore.Enabled = True
            mnuPause.Enabled = True
            ' During a round the play command acts as End Game; EndGame puts the play caption
            ' back.
            cmdPlay.Text = My.Resources.strEndGameCMD
            mnuPlay.Text = My.Resources.strEndGameCMD
            Refresh()
        Catch ex As Exception
            ' Errors are logged and swallowed, so a failure partway through leaves the round only
            ' partly reset.
            ConstantsAndObjects.oLogWriter.WriteLine("Error in InitializeRound: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Reveals only the slot that matches intCurrentUpCardCount and never changes the counter
    ''' itself, so the caller must advance it between deals. Every slot after UpCard1 is sent to the
    ''' back of the z-order before it is shown, which places a newly revealed card beneath the cards
    ''' already on screen. A count outside 0 to 51 matches no case and changes nothing.
    ''' </summary>
    Private Sub UpdateUpcards()
        ' set the visible status of the upcard that we are going to deal from our deck
        Try
            Select Case intCurrentUpCardCount
                Case 0
                    UpCard1.Visible = True
                Case 1
                    Upcard2.SendToBack()
                    Upcard2.Visible = True
                Case 2
                    Upcard3.SendToBack()
                    Upcard3.Visible = True
                Case 3
                    Upcard4.SendToBack()
                    Upcard4.Visible = True
                Case 4
                    Upcard5.SendToBack()
                    Upcard5.Visible = True
                Case 5
                    Upcard6.SendToBack()
                    Upcard6.Visible = True
                Case 6
                    Upcard7.SendToBack()
                    Upcard7.Visible = True
                Case 7
                    Upcard8.SendToBack()
                    Upcard8.Visible = True
                Case 8
                    Upcard9.SendToBack()
                    Upcard9.Visible = True
                Case 9
                    Upcard10.SendToBack()
                    Upcard10.Visible = True
                Case 10
                    Upcard11.SendToBack()
                    Upcard11.Visible = True
                Case 11
                    Upcard12.SendToBack()
                    Upcard12.Visible = True
                Case 12
                    Upcard13.SendToBack()
                    Upcard13.Visible = True
                Case 13
                    Upcard14.SendToBack()
                    Upcard14.Visible = True
                Case 14
                    Upcard15.SendToBack()
                    Upcard15.Visible = True
                Case 15
                    Upcard16.SendToBack()
                    Upcard16.Visible = True
                Case 16
                    Upcard17.SendToBack()
                    Upcard17.Visible = True
                Case 17
                    Upcard18.SendToBack()
                    Upcard18.Visible = True
                Case 18
                    Upcard19.SendToBack()
                    Upcard19.Visible = True
                Case 19
                    Upcard20.SendToBack()
                    Upcard20.Visible = True
                Case 20
                    Upcard21.SendToBack()
                    Upcard21.Visible = True
                Case 21
                    Upcard22.SendToBack()
                    Upcard22.Visible = True
                Case 22
                    Upcard23.SendToBack()
                    Upcard23.Visible = True
                Case 23
                    Upcard24.SendToBack()
                    Upcard24.Visible = True
                Case 24
                    Upcard25.SendToBack()
                    Upcard25.Visible = True
                Case 25
                    Upcard26.SendToBack()
                    Upcard26.Visible = True
                Case 26
                    Upcard27.SendToBack()
                    Upcard27.Visible = True
                Case 27
                    Upcard28.SendToBack()
                    Upcard28.Visible = True
                Case 28 ' back row starts here
                    UpCard29.SendToBack()
                    UpCard29.Visible = True
                Case 29
                    UpCard30.SendToBack()
                    UpCard30.Visible = True
                Case 30
                    UpCard31.SendToBack()
                    UpCard31.Visible = True
                Case 31
                    UpCard32.SendToBack()
                    UpCard32.Visible = True
                Case 32
                    UpCard33.SendToBack()
                    UpCard33.Visible = True
                Case 33
                    UpCard34.SendToBack()
                    UpCard34.Visible = True
                Case 34
                    UpCard35.SendToBack()
                    UpCard35.Visible = True
                Case 35
                    UpCard36.SendToBack()
                    UpCard36.Visible = True
                Case 36
                    UpCard37.SendToBack()
                    UpCard37.Visible = True
                Case 37
                    UpCard38.SendToBack()
                    UpCard38.Visible = True
                Case 38
                    UpCard39.SendToBack()
                    UpCard39.Visible = True
                Case 39
                    UpCard40.SendToBack()
                    UpCard40.Visible = True
                Case 40
                    UpCard41.SendToBack()
                    UpCard41.Visible = True
                Case 41
                    UpCard42.SendToBack()
                    UpCard42.Visible = True
                Case 42
                    UpCard43.SendToBack()
                    UpCard43.Visible = True
                Case 43
                    UpCard44.SendToBack()
                    UpCard44.Visible = True
                Case 44
                    UpCard45.SendToBack()
                    UpCard45.Visible = True
                Case 45
                    UpCard46.SendToBack()
                    UpCard46.Visible = True
                Case 46
                    UpCard47.SendToBack()
                    UpCard47.Visible = True
                Case 47
                    UpCard48.SendToBack()
                    UpCard48.Visible = True
                Case 48
                    UpCard49.SendToBack()
                    UpCard49.Visible = True
                Case 49
                    UpCard50.SendToBack()
                    UpCard50.Visible = True
                Case 50
                    UpCard51.SendToBack()
                    UpCard51.Visible = True
                Case 51
                    UpCard52.SendToBack()
                    UpCard52.Visible = True
            End Select
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in UpdateUpCards: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the deck's current design image in the given picture box and then blocks the UI thread
    ''' for 10 milliseconds. Each call therefore costs at least that long, so dealing 52 cards in a
    ''' row takes at least 520 milliseconds.
    ''' </summary>
    Private Sub DealACard(ByVal CardToDeal As PictureBox)
        Try
            Dim iMilliseconds As Integer                      'Set timing variable.
            iMilliseconds = 10                               'Set to 10 milliseconds.

            CardToDeal.Image = GameDeck.CurrentDesignImage
            CardToDeal.Visible = True
            ' Refreshing forces the card to paint now; without it the sleep and any calling loop
            ' would hold the UI thread, and the cards would only appear once dealing had finished.
            CardToDeal.Refresh()

            Functions_Library.MyAPI.Sleep(iMilliseconds)      'Call the Sleep API
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in DealACard: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub
#End Region
#Region "Event Procedures"

    ''' <summary>
    ''' Flips the check mark and g_bPlaySounds together so they always agree, then saves the new
    ''' state.
    ''' </summary>
    Private Sub mnuPlaySounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuPlaySounds.Click
        Try
            If mnuPlaySounds.Checked Then
                mnuPlaySounds.Checked = False
                g_bPlaySounds = False
            Else
                mnuPlaySounds.Checked = True
                g_bPlaySounds = True
            End If
            ' let us take one more step and save this setting.
            SaveSetting("ZalbeVan's Game Suite", "General", "Play Sounds", CStr(mnuPlaySounds.Checked))
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in mnuPlaySounds_Click: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Public way to remove the selection highlight from UpCard1, leaving it borderless with a
    ''' transparent background and no padding.
    ''' </summary>
    Public Sub DeselectUpCard()
        UpCard1.BorderStyle = BorderStyle.None
        UpCard1.BackColor = Color.Transparent
        UpCard1.Padding = New System.Windows.Forms.Padding(0)
    End Sub

    ''' <summary>
    ''' Covers UpCard2 to UpCard52 only; UpCard1 is left alone, so hiding with False never hides the
    ''' first slot.
    ''' </summary>
    Private Sub ShowUpCards(ByVal ShowMe As Boolean)
        ' set all of the upcards to the same show state
        Try
            Upcard2.Visible = ShowMe
            Upcard3.Visible = ShowMe
            Upcard4.Visible = ShowMe
            Upcard5.Visible = ShowMe
            Upcard6.Visible = ShowMe
            Upcard7.Visible = ShowMe
            Upcard8.Visible = ShowMe
            Upcard9.Visible = ShowMe
            Upcard10.Visible = ShowMe
            Upcard11.Visible = ShowMe
            Upcard12.Visible = ShowMe
            Upcard13.Visible = ShowMe
            Upcard14.Visible = ShowMe
            Upcard15.Visible = ShowMe
            Upcard16.Visible = ShowMe
            Upcard17.Visible = ShowMe
            Upcard18.Visible = ShowMe
            Upcard19.Visible = ShowMe
            Upcard20.Visible = ShowMe
            Upcard21.Visible = ShowMe
            Upcard22.Visible = ShowMe
            Upcard23.Visible = ShowMe
            Upcard24.Visible = ShowMe
            Upcard25.Visible = ShowMe
            Upcard26.Visible = ShowMe
            Upcard27.Visible = ShowMe
            Upcard28.Visible = ShowMe
            UpCard29.Visible = ShowMe
            UpCard30.Visible = ShowMe
            UpCard31.Visible = ShowMe
            UpCard32.Visible = ShowMe
            UpCard33.Visible = ShowMe
            UpCard34.Visible = ShowMe
            UpCard35.Visible = ShowMe
            UpCard36.Visible = ShowMe
            UpCard37.Visible = ShowMe
            UpCard38.Visible = ShowMe
            UpCard39.Visible = ShowMe
            UpCard40.Visible = ShowMe
            UpCard41.Visible = ShowMe
            UpCard42.Visible = ShowMe
            UpCard43.Visible = ShowMe
            UpCard44.Visible = ShowMe
            UpCard45.Visible = ShowMe
            UpCard46.Visible = ShowMe
            UpCard47.Visible = ShowMe
            UpCard48.Visible = ShowMe
            UpCard49.Visible = ShowMe
            UpCard50.Visible = ShowMe
            UpCard51.Visible = ShowMe
            UpCard52.Visible = ShowMe
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in ShowUpCards: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Advances the countdown and updates the remaining-time label, its colour and the status text.
    ''' When exactly zero time remains, it calls TakeScore.
    ''' </summary>
    Private Sub tmrGameTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles tmrGameTimer.Tick
        Try
            ' remember that we are pulsing every 500 milliseconds
            ' so we will only advance the timer bar every other tick
            Static iCount As Integer = 1
            If iCount Mod 2 = 0 Then
                ' only increment the timer every OTHER tick.
                TimerBar.Value += 1
            End If
            iCount += 1
            ' the label needs to be updated.
            lblTimeRemaining.Text = My.Resources.strTime & ": " & Int(intTimeLimit - TimerBar.Value).ToString
            ' The first matching case wins. Under 15 seconds the label alternates between red and
            ' white on each tick. From 15 up to 30 it turns yellow and shows the hurry message.
            ' Above 30 it turns lime, so a remaining time of 20 shows yellow.
            Select Case intTimeLimit - TimerBar.Value
                Case Is < 15
                    ' make the label blink.
                    If lblTimeRemaining.ForeColor = Color.Red Then
                        lblTimeRemaining.ForeColor = Color.White
                    Else
                        lblTimeRemaining.ForeColor = Color.Red
                        ' The tick sound plays only when the label turns red and time is still
                        ' above zero. Blinking therefore sounds on every other tick and falls
                        ' silent at zero.
                        If intTimeLimit - TimerBar.Value > 0 Then
                            ' play a sudden tick sound that seems appropriate
                            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_Tick, 1)
                        End If
                    End If
                    statusTimerInfo.Text = My.Resources.strTimeisJustAboutGone
                Case 14
                    ' make the label blink.
                    lblTimeRemaining.ForeColor = Color.Red
                    If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_Tick, 1)
                Case Is <= 30
                    lblTimeRemaining.ForeColor = Color.Yellow
                    statusTimerInfo.Text = My.Resources.strBetterHurry
                Case Else
                    lblTimeRemaining.ForeColor = Color.Lime
            End Select
            ' The check needs remaining time to equal zero exactly; the label is forced to zero
            ' and repainted before TakeScore so the final value shows while scoring runs.
            If intTimeLimit - TimerBar.Value = 0 Then
                lblTimeRemaining.Text = My.Resources.strTime & ": " & "0"
                lblTimeRemaining.Refresh()
                TakeScore()
            End If

        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in tmrGameTimer_Tick: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the player confirms ending the game, and False if they decline or an
    ''' error is caught before the confirmation completes. It pauses first, remembering whether play
    ''' was already paused, so that a "No" answer restores the earlier state.
    ''' </summary>
    Private Function EndGame(ByVal sender As Object, ByVal e As System.EventArgs) As Boolean
        ' uh oh, we are ending this game so it's time to stop every thing and clean up.
        ' check our game status first
        Try
            Dim bGamePausedAlready As Boolean = False
            EndGame = False
            ' cmdPause_Click is called here only when play is not paused. The result is recorded
            ' in bGamePausedAlready so the handler is called a second time only if this method
            ' made the first call.
            If Not bGamePaused Then
                cmdPause_Click(sender, e)
            Else
                bGamePausedAlready = True
            End If
            tmrStartBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxFrown
            picDecorative1.Refresh()
            ' A "Yes" answer tears the board down to the splash state: cards hidden, captions
            ' reset, game flags cleared and the game timer stopped.
            If MsgBox(My.Resources.strYouCurrentlyHaveGameInProgress, MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
               "Triple Peaks") = MsgBoxResult.Yes Then
                ClearTags()
                HideFieldCards()
                ShowUpCards(False)
                DeselectUpCard()
                ShowDeckCards(False)
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD
                mnuPause.Text = My.Resources.strReplayCMD
                cmdPause.Text = My.Resources.strReplayCMD
                cmdPause.Enabled = True
                cmdTakeScore.Enabled = False
                mnuPause.Enabled = True
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True
                EndGame = True
                ' Clearing g_bPlayingAGame and bOpenedSavedGame marks that no game is running; the
                ' options handler checks g_bPlayingAGame before pausing or resuming.
                g_bPlayingAGame = False ' as we are ending the game we turn this full option off.
                bOpenedSavedGame = False
                ' reset our play types also.
                bReplay = False
                lblMessage.Visible = False
                lblTimeRemaining.Visible = False
                lblRound.Visible = False
                lblNextCardValue.Visible = False
                lblCurrentRun.Visible = False
                lblRemaining.Visible = False
                lblPeak1Complete.Visible = False
                lblPeak2Complete.Visible = False
                lblPeak3Complete.Visible = False
                picPeakImage.Visible = False
                TimerBar.Visible = False
                picDecorative1.Visible = False
                statusMakeBonus.Text = My.Resources.strWelcomeTo & " Triple Peaks"
                statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
                statusTimerInfo.Text = ""
                StatusBar.Refresh()
                ' The game timer is disabled here, so no further countdown ticks can call
                ' TakeScore after a confirmed end.
                tmrGameTimer.Enabled = False
                ShowSplashScreen(True)
                mnuGameOptions.Enabled = True
                Refresh()
            Else
                ' Resumes only if this method did the pausing and a game is still marked as
                ' playing; a game that was paused beforehand stays paused.
                If Not bGamePausedAlready And g_bPlayingAGame Then
                    cmdPause_Click(sender, e)
                End If
                tmrStartBlinkTimer.Enabled = True
                picDecorative1.Image = My.Resources.PhydeauxWithOutCards
                picDecorative1.Refresh()
            End If
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in EndGame: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try

    End Function

    ''' <summary>
    ''' Sets all 52 deck picture boxes to the same visibility; EndGame uses it to hide the whole
    ''' deck.
    ''' </summary>
    Private Sub ShowDeckCards(ByVal Show As Boolean)
        ' show or hide all the cards in the deck
        Try
            Deck1.Visible = Show
            Deck2.Visible = Show
            Deck3.Visible = Show
            Deck4.Visible = Show
            Deck5.Visible = Show
            Deck6.Visible = Show
            Deck7.Visible = Show
            Deck8.Visible = Show
            Deck9.Visible = Show
            Deck10.Visible = Show
            Deck11.Visible = Show
            Deck12.Visible = Show
            Deck13.Visible = Show
            Deck14.Visible = Show
            Deck15.Visible = Show
            Deck16.Visible = Show
            Deck17.Visible = Show
            Deck18.Visible = Show
            Deck19.Visible = Show
            Deck20.Visible = Show
            Deck21.Visible = Show
            Deck22.Visible = Show
            Deck23.Visible = Show
            Deck24.Visible = Show
            Deck25.Visible = Show
            Deck26.Visible = Show
            Deck27.Visible = Show
            Deck28.Visible = Show
            Deck29.Visible = Show
            Deck30.Visible = Show
            Deck31.Visible = Show
            Deck32.Visible = Show
            Deck33.Visible = Show
            Deck34.Visible = Show
            Deck35.Visible = Show
            Deck36.Visible = Show
            Deck37.Visible = Show
            Deck38.Visible = Show
            Deck39.Visible = Show
            Deck40.Visible = Show
            Deck41.Visible = Show
            Deck42.Visible = Show
            Deck43.Visible = Show
            Deck44.Visible = Show
            Deck45.Visible = Show
            Deck46.Visible = Show
            Deck47.Visible = Show
            Deck48.Visible = Show
            Deck49.Visible = Show
            Deck50.Visible = Show
            Deck51.Visible = Show
            Deck52.Visible = Show
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in ShowDeckCards: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the options dialog with the current scoring values and applies the new values if the
    ''' player presses OK. It then shows whichever custom or default scoring notice applies, unless
    ''' that notice has been turned off. The pause state is captured before anything runs, so play
    ''' resumes afterwards only if it was running on entry.
    ''' </summary>
    Private Sub mnuGameOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuGameOptions.Click
        ' adjust us any default game settings for the triple peaks game
        Dim bGamePausedAlreadyWhenCalled As Boolean = bGamePaused
        Dim frmTP As New frmTriplePeaksOptions
        Try
            ' pause the timer while the options are shown
            If g_bPlayingAGame And Not bGamePaused Then cmdPause_Click(sender, e)
            frmTP.LongRunValue = intLongRunValue
            frmTP.TimeLimit = intTimeLimit
            frmTP.CardValue = intCardPoints
            frmTP.PeakPoints = intPeakPoints
            frmTP.RunPoints = intCardRunValue
            frmTP.TimeRemainingPoints = intTimeRemainingPoints
            frmTP.ScoreForBonus = dScoreforBonus
            If frmTP.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' change it over to the new values
                intLongRunValue = CInt(Val(frmTP.cboLongRunValue.Text))
                intTimeLimit = CInt(Val(frmTP.cboTimeLimitScore.Text))
                intCardPoints = CInt(Val(frmTP.cboCardValue.Text))
                intCardRunValue = CInt(Val(frmTP.cboRunPoints.Text))
                intTimeRemainingPoints = CInt(Val(frmTP.cboTimeRemaining.Text))
                intPeakPoints = CInt(Val(frmTP.cboPeakCompletion.Text))
                dScoreforBonus = Val(frmTP.cboScoreForBonus.Text)
                ' The bar's Maximum follows the new limit, so the bar and the tick handler's
                ' remaining-time maths use the same number.
                TimerBar.Maximum = intTimeLimit ' reset our value for the time limit
                ' The bonus target is shown with thousands separators, so 250000 appears as
                ' "250,000".
                statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format(dScoreforBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2
            End If
            ' This check runs whether the dialog returned OK or not. When the settings are not the
            ' defaults the custom scoring notice applies; otherwise the notice that defaults are
            ' restored applies.
            If Not CheckForDefaultSettings() Then
                ' check to see if we want to even show this warning
                If CBool(GetSetting("ZalbeVan's Game Suite", "Triple Peaks Warnings", "Custom Scoring On", CStr(True))) = True Then
                    Dim frmWarn As New frmCustomizedOptions
                    frmWarn.lbInfo.Text = My.Resources.strWarningCustomOptions
                    frmWarn.ShowDialog()
                    If frmWarn.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Warnings", "Custom Scoring On", CStr(False))
                    End If
                    frmWarn.Dispose()
                End If
            Else
                ' check to see if we want to even show this warning
                If CBool(GetSetting("ZalbeVan's Game Suite", "Triple Peaks Warnings", "Custom Scoring Off", CStr(True))) = True Then
                    Dim frmReset As New frmCustomizedOptions
                    frmReset.lbInfo.Text = My.Resources.strGameOptionsAreNowSetToDefault
                    frmReset.ShowDialog()
                    If frmReset.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Warnings", "Custom Scoring Off", CStr(False))
                    End If
                    frmReset.Dispose()
                End If
            End If
            ' Resumes only a game that was running and unpaused when the menu was clicked. A game
            ' the player had already paused stays paused.
            If g_bPlayingAGame And Not bGamePausedAlreadyWhenCalled Then cmdPause_Click(sender, e)
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in mnuGameOptions_Click: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        Finally
            frmTP.Dispose()
        End Try
    End Sub

#End Region

End Class
