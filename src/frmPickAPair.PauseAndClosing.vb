Option Explicit On

Partial Public Class frmPickAPair
    Inherits System.Windows.Forms.Form

    Private Sub cmdPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPause.Click, mnuPause.Click
        Static bPaused As Boolean = False

        Try
            ' The action is chosen from the button's current caption rather than a separate flag:
            ' the pause caption pauses, the resume caption resumes, and any other caption falls
            ' through to the replay branch. Both cmdPause and mnuPause run this handler, but only
            ' cmdPause.Text is tested, so the two captions are always updated together to stay in
            ' step.
            If cmdPause.Text = My.Resources.strPauseCMD Then
                ' The game timer is stopped before anything else is changed, and it is only
                ' re-enabled at the end of the resume branch, after every face-up card has its
                ' real image again.
                tmrGameTimer.Enabled = False
                ' Form-level flag that stays True from here until the resume branch sets it back
                ' to False.
                bGamePaused = True
                lblMessage.Text = My.Resources.strGamePaused
                cmdPause.Text = My.Resources.strResumeCMD
                mnuPause.Text = My.Resources.strResumeCMD
                ' The exit button's caption is set to the exit text while paused; the resume
                ' branch leaves it unchanged.
                cmdExit.Text = My.Resources.strExitCMD
                lblMessage.Visible = True
                ' A non-empty Tag marks a field slot that holds a card, and the Tag string is the
                ' key that resume later passes to GetACardImage. Slots with an empty Tag keep
                ' their current image. Because Tag is an Object compared late-bound with a string,
                ' a Tag of Nothing also counts as empty and is skipped.
                If FieldCard1.Tag <> "" Then FieldCard1.Image = GameDeck.CurrentDesignImage
                If FieldCard2.Tag <> "" Then FieldCard2.Image = GameDeck.CurrentDesignImage
                If FieldCard3.Tag <> "" Then FieldCard3.Image = GameDeck.CurrentDesignImage
                If FieldCard4.Tag <> "" Then FieldCard4.Image = GameDeck.CurrentDesignImage
                If FieldCard5.Tag <> "" Then FieldCard5.Image = GameDeck.CurrentDesignImage
                If FieldCard6.Tag <> "" Then FieldCard6.Image = GameDeck.CurrentDesignImage
                If FieldCard7.Tag <> "" Then FieldCard7.Image = GameDeck.CurrentDesignImage
                If FieldCard8.Tag <> "" Then FieldCard8.Image = GameDeck.CurrentDesignImage
                If FieldCard9.Tag <> "" Then FieldCard9.Image = GameDeck.CurrentDesignImage
                If FieldCard10.Tag <> "" Then FieldCard10.Image = GameDeck.CurrentDesignImage
                If FieldCard11.Tag <> "" Then FieldCard11.Image = GameDeck.CurrentDesignImage
                If FieldCard12.Tag <> "" Then FieldCard12.Image = GameDeck.CurrentDesignImage
                If FieldCard13.Tag <> "" Then FieldCard13.Image = GameDeck.CurrentDesignImage
                If FieldCard14.Tag <> "" Then FieldCard14.Image = GameDeck.CurrentDesignImage
                If FieldCard15.Tag <> "" Then FieldCard15.Image = GameDeck.CurrentDesignImage
                If FieldCard16.Tag <> "" Then FieldCard16.Image = GameDeck.CurrentDesignImage
                If FieldCard17.Tag <> "" Then FieldCard17.Image = GameDeck.CurrentDesignImage
                If FieldCard18.Tag <> "" Then FieldCard18.Image = GameDeck.CurrentDesignImage
                If FieldCard19.Tag <> "" Then FieldCard19.Image = GameDeck.CurrentDesignImage
                If FieldCard20.Tag <> "" Then FieldCard20.Image = GameDeck.CurrentDesignImage
                If FieldCard21.Tag <> "" Then FieldCard21.Image = GameDeck.CurrentDesignImage
                If FieldCard22.Tag <> "" Then FieldCard22.Image = GameDeck.CurrentDesignImage
                If FieldCard23.Tag <> "" Then FieldCard23.Image = GameDeck.CurrentDesignImage
                ' The field cards are covered first, and then the deck controls are handled by
                ' ShowDeckCards with False; resuming calls ShowPartialDeckCards instead.
                ShowDeckCards(False)
            ElseIf cmdPause.Text = My.Resources.strResumeCMD Then
                cmdPause.Text = My.Resources.strPauseCMD
                mnuPause.Text = My.Resources.strPauseCMD
                bGamePaused = False
                lblMessage.Visible = False
                ' The deck controls are restored before the field cards get their faces back, the
                ' reverse of the order used when pausing.
                ShowPartialDeckCards()
                ' CStr turns the Object Tag into the card key string, so each slot is drawn again
                ' from the same key it held when the game was paused.
                If FieldCard1.Tag <> "" Then FieldCard1.Image = GameDeck.GetACardImage(CStr(FieldCard1.Tag))
                If FieldCard2.Tag <> "" Then FieldCard2.Image = GameDeck.GetACardImage(CStr(FieldCard2.Tag))
                If FieldCard3.Tag <> "" Then FieldCard3.Image = GameDeck.GetACardImage(CStr(FieldCard3.Tag))
                If FieldCard4.Tag <> "" Then FieldCard4.Image = GameDeck.GetACardImage(CStr(FieldCard4.Tag))
                If FieldCard5.Tag <> "" Then FieldCard5.Image = GameDeck.GetACardImage(CStr(FieldCard5.Tag))
                If FieldCard6.Tag <> "" Then FieldCard6.Image = GameDeck.GetACardImage(CStr(FieldCard6.Tag))
                If FieldCard7.Tag <> "" Then FieldCard7.Image = GameDeck.GetACardImage(CStr(FieldCard7.Tag))
                If FieldCard8.Tag <> "" Then FieldCard8.Image = GameDeck.GetACardImage(CStr(FieldCard8.Tag))
                If FieldCard9.Tag <> "" Then FieldCard9.Image = GameDeck.GetACardImage(CStr(FieldCard9.Tag))
                If FieldCard10.Tag <> "" Then FieldCard10.Image = GameDeck.GetACardImage(CStr(FieldCard10.Tag))
                If FieldCard11.Tag <> "" Then FieldCard11.Image = GameDeck.GetACardImage(CStr(FieldCard11.Tag))
                If FieldCard12.Tag <> "" Then FieldCard12.Image = GameDeck.GetACardImage(CStr(FieldCard12.Tag))
                If FieldCard13.Tag <> "" Then FieldCard13.Image = GameDeck.GetACardImage(CStr(FieldCard13.Tag))
                If FieldCard14.Tag <> "" Then FieldCard14.Image = GameDeck.GetACardImage(CStr(FieldCard14.Tag))
                If FieldCard15.Tag <> "" Then FieldCard15.Image = GameDeck.GetACardImage(CStr(FieldCard15.Tag))
                If FieldCard16.Tag <> "" Then FieldCard16.Image = GameDeck.GetACardImage(CStr(FieldCard16.Tag))
                If FieldCard17.Tag <> "" Then FieldCard17.Image = GameDeck.GetACardImage(CStr(FieldCard17.Tag))
                If FieldCard18.Tag <> "" Then FieldCard18.Image = GameDeck.GetACardImage(CStr(FieldCard18.Tag))
                If FieldCard19.Tag <> "" Then FieldCard19.Image = GameDeck.GetACardImage(CStr(FieldCard19.Tag))
                If FieldCard20.Tag <> "" Then FieldCard20.Image = GameDeck.GetACardImage(CStr(FieldCard20.Tag))
                If FieldCard21.Tag <> "" Then FieldCard21.Image = GameDeck.GetACardImage(CStr(FieldCard21.Tag))
                If FieldCard22.Tag <> "" Then FieldCard22.Image = GameDeck.GetACardImage(CStr(FieldCard22.Tag))
                If FieldCard23.Tag <> "" Then FieldCard23.Image = GameDeck.GetACardImage(CStr(FieldCard23.Tag))
                ' Restarting the timer last means no tick can run while some cards still show the
                ' back design.
                tmrGameTimer.Enabled = True
            Else
                ' Reached only when the caption is neither the pause nor the resume text. The
                ' replay flag is set before PlayGame is called, and the same sender and event
                ' arguments are forwarded.
                bReplay = True
                ' Calling Rnd with a negative argument reseeds the generator so the same sequence
                ' repeats, a positive one just returns the next value, and zero returns the last
                ' one, so how much of the earlier deal repeats depends on the sign of dRnd1Seed.
                Rnd(dRnd1Seed)
                PlayGame(sender, e)
            End If
        Catch ex As Exception

            ' Errors are logged and swallowed. A failure partway through can leave the captions,
            ' flags and card images only partly switched between the paused and running states.
            oLogWriter.WriteLine("Error in Pause: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    ''' <summary>
    ''' Applies g_intDeckType as the deck design and then assigns CurrentDesignImage to all 52 deck
    ''' picture controls.
    ''' </summary>
    Private Sub UpdateDeckCardImage()
        Try
            ' This must come before the assignments below, or the deck controls would be given the
            ' image of the previous design.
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

            ' If one assignment throws, the controls after it keep the old image, and the failure
            ' is only logged.
            oLogWriter.WriteLine("Error in UpdateCardDeckImage: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Closing is confirmed, then settings are written with SaveSetting, which stores them in the
    ''' current user's registry area for Visual Basic program settings under the given application
    ''' and section names.
    ''' </summary>
    Private Sub frmPickAPair_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If g_bPlayingAGame Then
                ' EndGame receives the FormClosingEventArgs as its event argument, and its Boolean
                ' result decides whether closing goes ahead.
                If Not EndGame(sender, e) Then
                    ' Setting Cancel keeps the window open, and Exit Sub skips every save below,
                    ' so the stored settings stay as they were before.
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            ' Always writes 50 entries, indexes 0 to 49, whether or not each slot holds a real
            ' score.
            For i As Integer = 0 To 49 ' store the high scores
                ' Str puts a leading space before non-negative numbers and Trim removes it, so
                ' index 7 gives the key "High Score 7". The value joins PlayerName, ScoreDate and
                ' Score with commas, giving three comma-separated fields unless the name itself
                ' contains a comma.
                SaveSetting("ZalbeVan's Game Suite", "Pick a Pair High Scores", "High Score " & Trim(Str(i)), HighScores.PlayerName(i) & "," & HighScores.ScoreDate(i) & "," & HighScores.Score(i))
            Next
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Pick a Pair Width", CStr(Me.Width))
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Pick a Pair Height", CStr(Me.Height))
            ' The stored count is one more than intPlayCount, which is not changed here; for
            ' example, 4 is saved as 5, so each completed close adds one play.
            SaveSetting("ZalbeVan's Game Suite", "Stats", "Pick a Pair Playcount", CStr(intPlayCount + 1))
            SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Time Limit", CStr(intTimeLimit))
            SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Time Remaining Bonus", CStr(intTimeRemainingPoints))
            SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Score For Bonus", CStr(dScoreforBonus))
            SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Deck Completion Bonus", CStr(dFieldCompletionBonus))
            SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Card Remaining Points", CStr(intCardRemainingPoints))
            SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Pair Points", CStr(intPairPoints))
            SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Run Points", CStr(intRunPoints))
            ' CStr of a Boolean stores the text "True" or "False".
            SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Options", "Show Background Image", CStr(bShowBackgroundImage))

            SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Tips", "Tip Number", CStr(intTipNumber))

            ' This line is reached only if every SaveSetting call succeeded. An exception jumps to
            ' the handler, skipping the remaining saves, and Cancel is never set there, so the
            ' window still closes.
            oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
            oLogWriter.Flush()

        Catch ex As Exception

            ' Errors here, including one thrown by EndGame, are only logged and never stop the
            ' form from closing.
            oLogWriter.WriteLine("Error in frmPickAPair_FormClosing: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
