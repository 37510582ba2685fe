Imports System.ComponentModel
Imports System.Media

Partial Public Class frmTriplePeaks
    Inherits System.Windows.Forms.Form

#Region "Code specific to this form"

    ''' <summary>
    ''' Handles the Click event of the cmdPause control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub cmdPause_Click(sender As Object, e As EventArgs) Handles mnuPause.Click, cmdPause.Click
        Static bPause As Boolean = False

        Try
            ' The button's current caption is the only pause state this handler checks. The pause
            ' caption pauses the game, the resume caption resumes it, and any other caption starts
            ' a replay. The menu item shares this handler but its caption is never read, so both
            ' captions are always set together below.
            If cmdPause.Text = My.Resources.strPauseCMD Then
                ' The game timer stops before the cards are hidden, so no time is lost while the
                ' player cannot see the board.
                tmrGameTimer.Enabled = False
                bGamePaused = True
                lblMessage.ForeColor = Color.DarkOrange
                lblMessage.Text = My.Resources.strGamePaused
                cmdPause.Text = My.Resources.strResumeCMD
                mnuPause.Text = My.Resources.strResumeCMD
                ' The exit button caption is set on pause, and nothing in the resume branch
                ' changes it back.
                cmdExit.Text = My.Resources.strExitCMD
                lblMessage.Visible = True

                ' Hide the game field and deck during a pause
                If (FieldCard1.Tag <> "") Then FieldCard1.Image = GameDeck.CurrentDesignImage
                ' A non-empty Tag marks a slot that still holds a card, and the same test repeats
                ' for all 28 slots. Only the Image is swapped, so each Tag keeps its card for the
                ' resume branch. Slots with an empty Tag keep whatever image they already show.
                If (FieldCard2.Tag <> "") Then FieldCard2.Image = GameDeck.CurrentDesignImage
                If (FieldCard3.Tag <> "") Then FieldCard3.Image = GameDeck.CurrentDesignImage
                If (FieldCard4.Tag <> "") Then FieldCard4.Image = GameDeck.CurrentDesignImage
                If (FieldCard5.Tag <> "") Then FieldCard5.Image = GameDeck.CurrentDesignImage
                If (FieldCard6.Tag <> "") Then FieldCard6.Image = GameDeck.CurrentDesignImage
                If (FieldCard7.Tag <> "") Then FieldCard7.Image = GameDeck.CurrentDesignImage
                If (FieldCard8.Tag <> "") Then FieldCard8.Image = GameDeck.CurrentDesignImage
                If (FieldCard9.Tag <> "") Then FieldCard9.Image = GameDeck.CurrentDesignImage
                If (FieldCard10.Tag <> "") Then FieldCard10.Image = GameDeck.CurrentDesignImage
                If (FieldCard11.Tag <> "") Then FieldCard11.Image = GameDeck.CurrentDesignImage
                If (FieldCard12.Tag <> "") Then FieldCard12.Image = GameDeck.CurrentDesignImage
                If (FieldCard13.Tag <> "") Then FieldCard13.Image = GameDeck.CurrentDesignImage
                If (FieldCard14.Tag <> "") Then FieldCard14.Image = GameDeck.CurrentDesignImage
                If (FieldCard15.Tag <> "") Then FieldCard15.Image = GameDeck.CurrentDesignImage
                If (FieldCard16.Tag <> "") Then FieldCard16.Image = GameDeck.CurrentDesignImage
                If (FieldCard17.Tag <> "") Then FieldCard17.Image = GameDeck.CurrentDesignImage
                If (FieldCard18.Tag <> "") Then FieldCard18.Image = GameDeck.CurrentDesignImage
                If (FieldCard19.Tag <> "") Then FieldCard19.Image = GameDeck.CurrentDesignImage
                If (FieldCard20.Tag <> "") Then FieldCard20.Image = GameDeck.CurrentDesignImage
                If (FieldCard21.Tag <> "") Then FieldCard21.Image = GameDeck.CurrentDesignImage
                If (FieldCard22.Tag <> "") Then FieldCard22.Image = GameDeck.CurrentDesignImage
                If (FieldCard23.Tag <> "") Then FieldCard23.Image = GameDeck.CurrentDesignImage
                If (FieldCard24.Tag <> "") Then FieldCard24.Image = GameDeck.CurrentDesignImage
                If (FieldCard25.Tag <> "") Then FieldCard25.Image = GameDeck.CurrentDesignImage
                If (FieldCard26.Tag <> "") Then FieldCard26.Image = GameDeck.CurrentDesignImage
                If (FieldCard27.Tag <> "") Then FieldCard27.Image = GameDeck.CurrentDesignImage
                If (FieldCard28.Tag <> "") Then FieldCard28.Image = GameDeck.CurrentDesignImage

                ' The deck pile is hidden with False here. Resume brings it back through
                ' ShowPartialDeckCards, not through a matching call with True.
                ShowDeckCards(False)

            ElseIf cmdPause.Text = My.Resources.strResumeCMD Then
                ' Captions and the pause flag are restored first. The message label is then
                ' hidden, because it only shows the paused text.
                cmdPause.Text = My.Resources.strPauseCMD
                mnuPause.Text = My.Resources.strPauseCMD
                bGamePaused = False
                lblMessage.ForeColor = Color.DarkOrange
                lblMessage.Visible = False

                ' The deck pile is restored before the field cards are redrawn.
                ShowPartialDeckCards()

                ' Show the game cards that were not shown when the game was paused
                If (FieldCard1.Tag <> "") Then FieldCard1.Image = GameDeck.GetACardImage(FieldCard1.Tag)
                ' Each slot's Tag is passed to GetACardImage to rebuild its face image. This works
                ' because the pause branch never changed a Tag. Empty-Tag slots are skipped here
                ' just as they were when pausing.
                If (FieldCard2.Tag <> "") Then FieldCard2.Image = GameDeck.GetACardImage(FieldCard2.Tag)
                If (FieldCard3.Tag <> "") Then FieldCard3.Image = GameDeck.GetACardImage(FieldCard3.Tag)
                If (FieldCard4.Tag <> "") Then FieldCard4.Image = GameDeck.GetACardImage(FieldCard4.Tag)
                If (FieldCard5.Tag <> "") Then FieldCard5.Image = GameDeck.GetACardImage(FieldCard5.Tag)
                If (FieldCard6.Tag <> "") Then FieldCard6.Image = GameDeck.GetACardImage(FieldCard6.Tag)
                If (FieldCard7.Tag <> "") Then FieldCard7.Image = GameDeck.GetACardImage(FieldCard7.Tag)
                If (FieldCard8.Tag <> "") Then FieldCard8.Image = GameDeck.GetACardImage(FieldCard8.Tag)
                If (FieldCard9.Tag <> "") Then FieldCard9.Image = GameDeck.GetACardImage(FieldCard9.Tag)
                If (FieldCard10.Tag <> "") Then FieldCard10.Image = GameDeck.GetACardImage(FieldCard10.Tag)
                If (FieldCard11.Tag <> "") Then FieldCard11.Image = GameDeck.GetACardImage(FieldCard11.Tag)
                If (FieldCard12.Tag <> "") Then FieldCard12.Image = GameDeck.GetACardImage(FieldCard12.Tag)
                If (FieldCard13.Tag <> "") Then FieldCard13.Image = GameDeck.GetACardImage(FieldCard13.Tag)
                If (FieldCard14.Tag <> "") Then FieldCard14.Image = GameDeck.GetACardImage(FieldCard14.Tag)
                If (FieldCard15.Tag <> "") Then FieldCard15.Image = GameDeck.GetACardImage(FieldCard15.Tag)
                If (FieldCard16.Tag <> "") Then FieldCard16.Image = GameDeck.GetACardImage(FieldCard16.Tag)
                If (FieldCard17.Tag <> "") Then FieldCard17.Image = GameDeck.GetACardImage(FieldCard17.Tag)
                If (FieldCard18.Tag <> "") Then FieldCard18.Image = GameDeck.GetACardImage(FieldCard18.Tag)
                If (FieldCard19.Tag <> "") Then FieldCard19.Image = GameDeck.GetACardImage(FieldCard19.Tag)
                If (FieldCard20.Tag <> "") Then FieldCard20.Image = GameDeck.GetACardImage(FieldCard20.Tag)
                If (FieldCard21.Tag <> "") Then FieldCard21.Image = GameDeck.GetACardImage(FieldCard21.Tag)
                If (FieldCard22.Tag <> "") Then FieldCard22.Image = GameDeck.GetACardImage(FieldCard22.Tag)
                If (FieldCard23.Tag <> "") Then FieldCard23.Image = GameDeck.GetACardImage(FieldCard23.Tag)
                If (FieldCard24.Tag <> "") Then FieldCard24.Image = GameDeck.GetACardImage(FieldCard24.Tag)
                If (FieldCard25.Tag <> "") Then FieldCard25.Image = GameDeck.GetACardImage(FieldCard25.Tag)
                If (FieldCard26.Tag <> "") Then FieldCard26.Image = GameDeck.GetACardImage(FieldCard26.Tag)
                If (FieldCard27.Tag <> "") Then FieldCard27.Image = GameDeck.GetACardImage(FieldCard27.Tag)
                If (FieldCard28.Tag <> "") Then FieldCard28.Image = GameDeck.GetACardImage(FieldCard28.Tag)

                ' The timer restarts only after the deck and all field cards are visible again, so
                ' the countdown resumes with the board in view.
                tmrGameTimer.Enabled = True

            Else
                ' The replay flag is set before PlayGame runs, so the new game can tell it is
                ' replaying the last deal.
                bReplay = True
                ' Calling Rnd with a negative number resets Visual Basic's generator to a sequence
                ' fixed by that number. Later Rnd calls in PlayGame then repeat the draws of the
                ' game that used this seed, and the same deal comes back.
                Rnd(-dRnd1Seed)  ' Re-seed the generator with the most recent seed
                ' The original sender and event arguments are passed straight through to PlayGame.
                PlayGame(sender, e)

            End If

        Catch ex As Exception
            ' Any exception is written to the log and swallowed. Controls keep whatever state the
            ' earlier lines had already set, and nothing is rolled back.
            oLogWriter.WriteLine("Error in Pause: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub 'Triple_Peaks  Pause

    ''' <summary>
    ''' Updates the deck card image.
    ''' </summary>
    Private Sub UpdateDeckCardImage()
        ' Update the Deck / Game Board images
        Try
            ' The design must be chosen before CurrentDesignImage is read. If the order were
            ' swapped, the 52 pictures below would get the previous design.
            GameDeck.CurrentDesign = g_intDeckType

            ' All 52 deck pictures get the same back image of the current design. The field cards
            ' are left alone.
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
            ' The log message names the method as UpdateCardDeckImage, which differs from the
            ' method's own name; search the log for that spelling.
            oLogWriter.WriteLine("Error in UpdateCardDeckImage: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub 'Triple_Peaks UpdateDeckCardImage


    ''' <summary>
    ''' Handles the FormClosing event of the frmTriplePeaks control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="CancelEventArgs"/> instance containing the event data.</param>
    Private Sub frmTriplePeaks_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Form Life: Closes

        Try
            ' If a game is active (being played) and it is not ended, cancel the close.
            If g_bPlayingAGame Then
                ' EndGame decides whether an active game may end. On False the close is cancelled,
                ' and the early exit means no scores or options are written for this attempt.
                If Not EndGame(sender, e) Then
                    e.Cancel = True
                    ' Leaving here keeps the registry untouched while the form stays open.
                    Exit Sub
                End If
            End If

            ' Save the high score table entries to the registry
            Dim intLoop As Integer
            ' intLoop starts at zero by default, so this writes 50 entries, numbered 0 through 49.
            Do While intLoop <= 49
                ' SaveSetting writes under the current user's Visual Basic program settings in the
                ' registry. Str adds a leading space to non-negative numbers and Trim removes it,
                ' so index 7 becomes the key "High Score 7". The value joins player name, date and
                ' score with commas, in that order.
                SaveSetting("ZalbeVan's Game Suite", "Triple Peaks High Scores",
                            "High Score " & Trim(Str(intLoop)),
                            HighScores.PlayerName(intLoop) & "," & HighScores.ScoreDate(intLoop) & "," & HighScores.Score(intLoop))
                ' Without this increment the loop would never reach 50 and would keep writing
                ' entry 0.
                intLoop += 1
            Loop

            ' Write the game options to the registry
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Triple Peaks Width", CStr(Me.Width))
            ' The current form size is saved on every successful close, including a maximized or
            ' minimized size.
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Triple Peaks Height", CStr(Me.Height))

            ' The stored count is the in-memory count plus one, so this session is counted. The
            ' field itself is not changed, which means a second save in the same run would store
            ' the same number.
            SaveSetting("ZalbeVan's Game Suite", "Stats", "Triple Peaks Playcount", CStr(intPlayCount + 1))

            ' Each option is stored as text. Whatever loads these values must convert them back to
            ' the same numeric types.
            SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Long Run Value", CStr(intLongRunValue))
            SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Card Points", CStr(intCardPoints))
            SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Run Points", CStr(intCardRunValue))
            SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Time Remaining Bonus", CStr(intTimeRemainingPoints))
            SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Time Limit", CStr(intTimeLimit))
            ' This value is a floating-point number, and CStr formats it with the current
            ' culture's decimal separator.
            SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Score For Bonus", CStr(dScoreforBonus))
            SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Peak Points", CStr(intPeakPoints))
            ' CStr on a Boolean stores the text True or False.
            SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Options", "Show Background Image", CStr(bShowBackgroundImage))
            ' The tip number is saved so the next session can continue from where this one
            ' stopped.
            SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Tips", "Tip Number", CStr(intTipNumber))

            ' This line is logged only when every setting above was written without an exception.
            oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
            oLogWriter.Flush()

        Catch ex As Exception
            ' A failure while saving is only logged. The close is not cancelled, so the form still
            ' closes, and any settings after the failing call are not written.
            oLogWriter.WriteLine("Error in frmTriplePeaks_FormClosing: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub 'frmTriplePeaks FormClosing
#End Region

End Class
