Option Explicit On
Partial Public Class frmFlipThree
    Inherits Form


    ''' <summary>
    ''' Shows the about box over the game, pausing play while it is open, and logs any exception
    ''' instead of letting it escape.
    ''' </summary>
    Private Sub mnuAbout_Click(sender As Object, e As EventArgs) Handles mnuAbout.Click
        Dim frmNewAbout As frmAboutBox = New frmAboutBox
        ' The pause state is read before anything is toggled, so after the dialog closes the code
        ' can tell whether the player paused the game or this handler did.
        Dim bAlreadyPaused As Boolean = bGamePaused
        Try
            If (ConstantsAndObjects.g_bPlayingAGame = True) And (bGamePaused = False) Then
                ' cmdPause_Click switches state based on the current button text, so this call
                ' moves a running game into the paused state and hides the card faces behind the
                ' dialog.
                cmdPause_Click(sender, e)
            End If
            frmNewAbout.GameName = "Flip Three"
            frmNewAbout.PlayCount = intPlayCount
            ' ShowDialog blocks until the about box is closed, so the resume check below only runs
            ' after the player dismisses it.
            frmNewAbout.ShowDialog()

            ' If the player was already paused, leave them paused. If not, put them back in the game.
            If (ConstantsAndObjects.g_bPlayingAGame = True) And (bAlreadyPaused = False) Then
                ' This second call finds the button showing the resume text and resumes play. If
                ' the game ended while the dialog was open, g_bPlayingAGame is False and nothing
                ' is resumed.
                cmdPause_Click(sender, e)
            End If
        Catch excError As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in mnuAbout_Click: " & excError.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        Finally
            frmNewAbout.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Unchecks every card-back menu item so that the deck handlers can check exactly one
    ''' afterward. Any exception is logged rather than raised.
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
        Catch excError As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in ClearDeckMenuChecks: " & excError.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Hides the twelve grid cards, UpCard1 and the three piles. Unlike most methods here it has no
    ''' Try block, so an exception goes to its caller.
    ''' </summary>
    Private Sub HideUpCards()
        UpCard1a.Visible = False
        UpCard2a.Visible = False
        UpCard3a.Visible = False
        UpCard4a.Visible = False
        UpCard1b.Visible = False
        UpCard2b.Visible = False
        UpCard3b.Visible = False
        UpCard4b.Visible = False
        UpCard1c.Visible = False
        UpCard2c.Visible = False
        UpCard3c.Visible = False
        UpCard4c.Visible = False
        UpCard1.Visible = False
        Pile1.Visible = False
        Pile2.Visible = False
        Pile3.Visible = False
    End Sub

    ''' <summary>
    ''' One button and its menu item drive three actions, chosen by comparing cmdPause.Text with
    ''' resource strings: the pause text pauses, the resume text resumes, and any other text (the
    ''' replay caption) redeals. Each branch rewrites the text, so the next click takes the other
    ''' branch.
    ''' </summary>
    Private Sub cmdPause_Click(sender As Object, e As EventArgs) Handles cmdPause.Click, mnuPause.Click
        Static bSoundPause As Boolean = False
        Try
            If cmdPause.Text = My.Resources.strPauseCMD Then
                ' Stopping the timer first keeps the clock from running while the cards are
                ' hidden.
                tmrGameTimer.Enabled = False
                bGamePaused = True
                lblMessage.Text = My.Resources.strGamePaused
                cmdPause.Text = My.Resources.strResumeCMD
                mnuPause.Text = My.Resources.strResumeCMD
                cmdExit.Text = My.Resources.strExitCMD
                lblMessage.Visible = True
                ' Show the up card only if it's not a blank.
                If UpCard1a.Tag <> "" Then UpCard1a.Image = GameDeck.CurrentDesignImage()
                If UpCard2a.Tag <> "" Then UpCard2a.Image = GameDeck.CurrentDesignImage()
                If UpCard3a.Tag <> "" Then UpCard3a.Image = GameDeck.CurrentDesignImage()
                If UpCard4a.Tag <> "" Then UpCard4a.Image = GameDeck.CurrentDesignImage()
                If UpCard1b.Tag <> "" Then UpCard1b.Image = GameDeck.CurrentDesignImage()
                If UpCard2b.Tag <> "" Then UpCard2b.Image = GameDeck.CurrentDesignImage()
                If UpCard3b.Tag <> "" Then UpCard3b.Image = GameDeck.CurrentDesignImage()
                If UpCard4b.Tag <> "" Then UpCard4b.Image = GameDeck.CurrentDesignImage()
                If UpCard1c.Tag <> "" Then UpCard1c.Image = GameDeck.CurrentDesignImage()
                If UpCard2c.Tag <> "" Then UpCard2c.Image = GameDeck.CurrentDesignImage()
                If UpCard3c.Tag <> "" Then UpCard3c.Image = GameDeck.CurrentDesignImage()
                If UpCard4c.Tag <> "" Then UpCard4c.Image = GameDeck.CurrentDesignImage()
                If Pile1.Tag <> "" Then Pile1.Image = GameDeck.CurrentDesignImage()
                If Pile2.Tag <> "" Then Pile2.Image = GameDeck.CurrentDesignImage()
                If Pile3.Tag <> "" Then Pile3.Image = GameDeck.CurrentDesignImage()
                ' Passing False to ShowDeckCards also hides the deck while paused; the resume
                ' branch calls ShowPartialDeckCards to bring it back.
                ShowDeckCards(False)

                bSoundPause = True
            ElseIf cmdPause.Text = My.Resources.strResumeCMD Then
                cmdPause.Text = My.Resources.strPauseCMD
                mnuPause.Text = My.Resources.strPauseCMD
                bGamePaused = False
                lblMessage.Visible = False
                ' The deck is redrawn before the face-up cards are restored from their Tags. The
                ' timer is restarted last, so no time is counted while the faces are still
                ' covered.
                ShowPartialDeckCards()
                ' Show the up card only if it's not a blank.
                If UpCard1a.Tag <> "" Then UpCard1a.Image = GameDeck.GetACardImage(CStr(UpCard1a.Tag))
                If UpCard2a.Tag <> "" Then UpCard2a.Image = GameDeck.GetACardImage(CStr(UpCard2a.Tag))
                If UpCard3a.Tag <> "" Then UpCard3a.Image = GameDeck.GetACardImage(CStr(UpCard3a.Tag))
                If UpCard4a.Tag <> "" Then UpCard4a.Image = GameDeck.GetACardImage(CStr(UpCard4a.Tag))
                If UpCard1b.Tag <> "" Then UpCard1b.Image = GameDeck.GetACardImage(CStr(UpCard1b.Tag))
                If UpCard2b.Tag <> "" Then UpCard2b.Image = GameDeck.GetACardImage(CStr(UpCard2b.Tag))
                If UpCard3b.Tag <> "" Then UpCard3b.Image = GameDeck.GetACardImage(CStr(UpCard3b.Tag))
                If UpCard4b.Tag <> "" Then UpCard4b.Image = GameDeck.GetACardImage(CStr(UpCard4b.Tag))
                If UpCard1c.Tag <> "" Then UpCard1c.Image = GameDeck.GetACardImage(CStr(UpCard1c.Tag))
                If UpCard2c.Tag <> "" Then UpCard2c.Image = GameDeck.GetACardImage(CStr(UpCard2c.Tag))
                If UpCard3c.Tag <> "" Then UpCard3c.Image = GameDeck.GetACardImage(CStr(UpCard3c.Tag))
                If UpCard4c.Tag <> "" Then UpCard4c.Image = GameDeck.GetACardImage(CStr(UpCard4c.Tag))
                If Pile1.Tag <> "" Then Pile1.Image = GameDeck.GetACardImage(CStr(Pile1.Tag))
                If Pile2.Tag <> "" Then Pile2.Image = GameDeck.GetACardImage(CStr(Pile2.Tag))
                If Pile3.Tag <> "" Then Pile3.Image = GameDeck.GetACardImage(CStr(Pile3.Tag))
                ' The timer is enabled only after every face is restored, so play resumes with the
                ' board fully visible.
                tmrGameTimer.Enabled = True
                bSoundPause = False
            Else
                ' The replay button is being pushed
                bReplay = True
                ' This is to thwart computer generated cards
                Rnd(-1)
                ' In VB, calling Rnd with a negative argument and then Randomize with a fixed seed
                ' restarts the same random sequence every time that seed is used, so the replay
                ' deals the cards in the same order.
                Randomize(dRnd1Seed)
                ' bReplay is set before cmdPlay_Click runs so that the play handler can treat this
                ' deal as a replay.
                cmdPlay_Click(sender, e)
            End If
        Catch excError As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in Pause: " & excError.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Paints all 52 deck picture boxes with the selected card back. GameDeck.CurrentDesign must be
    ''' assigned before the images are fetched, or CurrentDesignImage would return the old design.
    ''' </summary>
    Private Sub UpdateDeckCardImage()
        Try
            ' Set the current design
            GameDeck.CurrentDesign = g_intDeckType
            ' Set the appropriate card face image for all cards
            Deck1.Image = GameDeck.CurrentDesignImage()
            ' Each deck slot asks for the image separately, so every box reflects the design set
            ' above.
            Deck2.Image = GameDeck.CurrentDesignImage()
            Deck3.Image = GameDeck.CurrentDesignImage()
            Deck4.Image = GameDeck.CurrentDesignImage()
            Deck5.Image = GameDeck.CurrentDesignImage()
            Deck6.Image = GameDeck.CurrentDesignImage()
            Deck7.Image = GameDeck.CurrentDesignImage()
            Deck8.Image = GameDeck.CurrentDesignImage()
            Deck9.Image = GameDeck.CurrentDesignImage()
            Deck10.Image = GameDeck.CurrentDesignImage()
            Deck11.Image = GameDeck.CurrentDesignImage()
            Deck12.Image = GameDeck.CurrentDesignImage()
            Deck13.Image = GameDeck.CurrentDesignImage()
            Deck14.Image = GameDeck.CurrentDesignImage()
            Deck15.Image = GameDeck.CurrentDesignImage()
            Deck16.Image = GameDeck.CurrentDesignImage()
            Deck17.Image = GameDeck.CurrentDesignImage()
            Deck18.Image = GameDeck.CurrentDesignImage()
            Deck19.Image = GameDeck.CurrentDesignImage()
            Deck20.Image = GameDeck.CurrentDesignImage()
            Deck21.Image = GameDeck.CurrentDesignImage()
            Deck22.Image = GameDeck.CurrentDesignImage()
            Deck23.Image = GameDeck.CurrentDesignImage()
            Deck24.Image = GameDeck.CurrentDesignImage()
            Deck25.Image = GameDeck.CurrentDesignImage()
            Deck26.Image = GameDeck.CurrentDesignImage()
            Deck27.Image = GameDeck.CurrentDesignImage()
            Deck28.Image = GameDeck.CurrentDesignImage()
            Deck29.Image = GameDeck.CurrentDesignImage()
            Deck30.Image = GameDeck.CurrentDesignImage()
            Deck31.Image = GameDeck.CurrentDesignImage()
            Deck32.Image = GameDeck.CurrentDesignImage()
            Deck33.Image = GameDeck.CurrentDesignImage()
            Deck34.Image = GameDeck.CurrentDesignImage()
            Deck35.Image = GameDeck.CurrentDesignImage()
            Deck36.Image = GameDeck.CurrentDesignImage()
            Deck37.Image = GameDeck.CurrentDesignImage()
            Deck38.Image = GameDeck.CurrentDesignImage()
            Deck39.Image = GameDeck.CurrentDesignImage()
            Deck40.Image = GameDeck.CurrentDesignImage()
            Deck41.Image = GameDeck.CurrentDesignImage()
            Deck42.Image = GameDeck.CurrentDesignImage()
            Deck43.Image = GameDeck.CurrentDesignImage()
            Deck44.Image = GameDeck.CurrentDesignImage()
            Deck45.Image = GameDeck.CurrentDesignImage()
            Deck46.Image = GameDeck.CurrentDesignImage()
            Deck47.Image = GameDeck.CurrentDesignImage()
            Deck48.Image = GameDeck.CurrentDesignImage()
            Deck49.Image = GameDeck.CurrentDesignImage()
            Deck50.Image = GameDeck.CurrentDesignImage()
            Deck51.Image = GameDeck.CurrentDesignImage()
            Deck52.Image = GameDeck.CurrentDesignImage()
        Catch excError As Exception
            ' The logged name differs from the method name, so search for this exact text when
            ' tracing the log.
            ConstantsAndObjects.oLogWriter.WriteLine("Error in UpdateCardDeckImage: " & excError.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' All deck handlers follow the same order: clear the checks, set g_intDeckType, repaint the
    ''' deck, save the number, then check the chosen item. Clouds is design 1.
    ''' </summary>
    Private Sub mnuClouds_Click(sender As Object, e As EventArgs) Handles mnuClouds.Click
        ClearDeckMenuChecks()
        g_intDeckType = 1
        UpdateDeckCardImage()
        ' SaveSetting writes to the current user's VB program-settings registry area under section
        ' General, key Deck Style. The design number is stored as text, so Clouds is saved as "1".
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(1))
        mnuClouds.Checked = True
    End Sub

    ''' <summary>
    ''' Fish is design 3. For example, clicking it sets g_intDeckType to 3, repaints the 52 backs
    ''' with design 3 and saves "3".
    ''' </summary>
    Private Sub mnuFish_Click(sender As Object, e As EventArgs) Handles mnuFish.Click
        ClearDeckMenuChecks()
        g_intDeckType = 3
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(3))
        mnuFish.Checked = True
    End Sub

    ''' <summary>
    ''' Frog is design 4.
    ''' </summary>
    Private Sub mnuFrog_Click(sender As Object, e As EventArgs) Handles mnuFrog.Click
        ClearDeckMenuChecks()
        g_intDeckType = 4
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(4))
        mnuFrog.Checked = True
    End Sub

    ''' <summary>
    ''' Rose is design 5.
    ''' </summary>
    Private Sub mnuRose_Click(sender As Object, e As EventArgs) Handles mnuRose.Click
        ClearDeckMenuChecks()
        g_intDeckType = 5
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(5))
        mnuRose.Checked = True
    End Sub

    ''' <summary>
    ''' Island is design 6.
    ''' </summary>
    Private Sub mnuIsland_Click(sender As Object, e As EventArgs) Handles mnuIsland.Click
        ClearDeckMenuChecks()
        g_intDeckType = 6
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(6))
        mnuIsland.Checked = True
    End Sub

    ''' <summary>
    ''' Blue checkers is design 7.
    ''' </summary>
    Private Sub mnuBlueCheckers_Click(sender As Object, e As EventArgs) Handles mnuBlueCheckers.Click
        ClearDeckMenuChecks()
        g_intDeckType = 7
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(7))
        mnuBlueCheckers.Checked = True
    End Sub

    ''' <summary>
    ''' Magenta is design 8.
    ''' </summary>
    Private Sub mnuMagenta_Click(sender As Object, e As EventArgs) Handles mnuMagenta.Click
        ClearDeckMenuChecks()
        g_intDeckType = 8
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(8))
        mnuMagenta.Checked = True
    End Sub

    ''' <summary>
    ''' Sand dune is design 9.
    ''' </summary>
    Private Sub mnuSandDune_Click(sender As Object, e As EventArgs) Handles mnuSandDune.Click
        ClearDeckMenuChecks()
        g_intDeckType = 9
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(9))
        mnuSandDune.Checked = True
    End Sub

    ''' <summary>
    ''' Astronaut is design 10.
    ''' </summary>
    Private Sub mnuAstronaut_Click(sender As Object, e As EventArgs) Handles mnuAstronaut.Click
        ClearDeckMenuChecks()
        g_intDeckType = 10
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(10))
        mnuAstronaut.Checked = True
    End Sub

    ''' <summary>
    ''' Golden rod is design 11.
    ''' </summary>
    Private Sub mnuGoldenRod_Click(sender As Object, e As EventArgs) Handles mnuGoldenRod.Click
        ClearDeckMenuChecks()
        g_intDeckType = 11
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(11))
        mnuGoldenRod.Checked = True
    End Sub

    ''' <summary>
    ''' Car is design 12, the highest number set by these handlers.
    ''' </summary>
    Private Sub mnuCar_Click(sender As Object, e As EventArgs) Handles mnuCar.Click
        ClearDeckMenuChecks()
        g_intDeckType = 12
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(12))
        mnuCar.Checked = True
    End Sub

    ''' <summary>
    ''' Turquoise is design 2. Its handler name does not follow the mnu pattern, but it is wired to
    ''' mnuTurquoise through the Handles clause.
    ''' </summary>
    Private Sub TurquoisePatternToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuTurquoise.Click
        ' None of the deck handlers has a Try block, so a failure in SaveSetting or the repaint
        ' would reach the caller.
        ClearDeckMenuChecks()
        g_intDeckType = 2
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(2))
        mnuTurquoise.Checked = True
    End Sub

    ''' <summary>
    ''' Runs when the form is closing. During a game it asks EndGame for confirmation and cancels
    ''' the close if the player declines; otherwise it saves the scores, window size, play count,
    ''' options and tip position to the registry.
    ''' </summary>
    Private Sub frmFlipThree_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim intCount As Integer

        Try
            ' Because of AndAlso, EndGame is only called while a game is in progress; with no game
            ' running the close goes straight to saving.
            If (g_bPlayingAGame = True) AndAlso (EndGame(sender, e) = False) Then
                ' User doesn't really want to exit.
                e.Cancel = True
                ' Leaving here skips every save, so a cancelled close writes nothing.
                Exit Sub
            End If
            ' Save the high scores.
            For intCount = 0 To 49
                ' Str puts a leading space before non-negative numbers, so Trim turns " 7" into
                ' "7" and the key becomes "High Score 7". The value joins the name, date and score
                ' with commas.
                SaveSetting("ZalbeVan's Game Suite", "Flip Three High Scores", "High Score " & Trim(Str(intCount)), HighScores.PlayerName(intCount) & "," & HighScores.ScoreDate(intCount) & "," & HighScores.Score(intCount))
            Next intCount
            ' The current Width and Height are saved even if the window is maximized or minimized
            ' at close.
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Flip Three Width", CStr(Width))
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Flip Three Height", CStr(Height))
            ' The saved count is one higher than intPlayCount, so the session being closed is
            ' counted. For example, 4 becomes "5".
            SaveSetting("ZalbeVan's Game Suite", "Stats", "Flip Three Playcount", CStr(intPlayCount + 1))
            ' The scoring and time options are saved as text. All the saves share one Try block,
            ' so an exception stops the remaining saves and only the error is logged.
            SaveSetting("ZalbeVan's Game Suite", "Flip Three Options", "Card Deduction Value", CStr(intCardDeductionPoints))
            SaveSetting("ZalbeVan's Game Suite", "Flip Three Options", "Triple Point Value", CStr(intTriplePoints))
            SaveSetting("ZalbeVan's Game Suite", "Flip Three Options", "Run Point Value", CStr(intRunPoints))
            SaveSetting("ZalbeVan's Game Suite", "Flip Three Options", "Time Limit", CStr(intTimeLimit))
            SaveSetting("ZalbeVan's Game Suite", "Flip Three Options", "Flush Point Value", CStr(intFlushPoints))
            SaveSetting("ZalbeVan's Game Suite", "Flip Three Options", "Time Remaining Bonus", CStr(intTimeRemainingPoints))
            SaveSetting("ZalbeVan's Game Suite", "Flip Three Options", "Score For Bonus", CStr(dScoreforBonus))
            SaveSetting("ZalbeVan's Game Suite", "Flip Three Options", "Deck Completion Bonus", CStr(dDeckCompletionPoints))
            ' The tip position is saved so the tip sequence can continue from the same point.
            SaveSetting("ZalbeVan's Game Suite", "Flip Three Tips", "Tip Number", CStr(intTipNumber))

            ' The log line uses the form's current caption.
            oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
            oLogWriter.Flush()

        Catch excError As Exception
            oLogWriter.WriteLine("Error in frmFlipThree_FormClosing: " & excError.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
