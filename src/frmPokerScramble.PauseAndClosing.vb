Option Strict Off
Option Explicit On
Partial Public Class frmPokerScramble
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pauses, resumes or replays, choosing the action by the button's current caption rather than
    ''' by a flag, so the caption acts as the game state. Pause and resume both keep bGamePaused in
    ''' step with the caption. Any other caption starts a replay.
    ''' </summary>
    Private Sub cmdPause_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPause.Click, mnuPause.Click
        Static bPaused As Boolean = False
        Try
            If cmdPause.Text = My.Resources.strPauseCMD Then
                ' The timer is stopped before any card is hidden, so no tick can run while the
                ' grid is being turned face down.
                tmrGameTimer.Enabled = False
                bGamePaused = True
                lblMessage.ForeColor = Color.DarkOrange
                lblMessage.Text = My.Resources.strGamePaused
                cmdPause.Text = My.Resources.strResumeCMD
                mnuPause.Text = My.Resources.strResumeCMD
                ' Only the exit caption changes here. The resume branch does not set it back.
                cmdExit.Text = My.Resources.strExitCMD
                lblMessage.Visible = True
                ' Each of the 25 grid slots is tested by its Tag, which holds the card key placed
                ' there. An empty or unset Tag means the slot is vacant and keeps its image, while
                ' an occupied slot shows the current card-back design so its face is hidden.
                If FieldCard1.Tag <> "" Then FieldCard1.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard2.Tag <> "" Then FieldCard2.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard3.Tag <> "" Then FieldCard3.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard4.Tag <> "" Then FieldCard4.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard5.Tag <> "" Then FieldCard5.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard6.Tag <> "" Then FieldCard6.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard7.Tag <> "" Then FieldCard7.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard8.Tag <> "" Then FieldCard8.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard9.Tag <> "" Then FieldCard9.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard10.Tag <> "" Then FieldCard10.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard11.Tag <> "" Then FieldCard11.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard12.Tag <> "" Then FieldCard12.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard13.Tag <> "" Then FieldCard13.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard14.Tag <> "" Then FieldCard14.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard15.Tag <> "" Then FieldCard15.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard16.Tag <> "" Then FieldCard16.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard17.Tag <> "" Then FieldCard17.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard18.Tag <> "" Then FieldCard18.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard19.Tag <> "" Then FieldCard19.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard20.Tag <> "" Then FieldCard20.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard21.Tag <> "" Then FieldCard21.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard22.Tag <> "" Then FieldCard22.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard23.Tag <> "" Then FieldCard23.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard24.Tag <> "" Then FieldCard24.Image = CType(GameDeck.CurrentDesignImage, Image)
                If FieldCard25.Tag <> "" Then FieldCard25.Image = CType(GameDeck.CurrentDesignImage, Image)
                ' The deck's picture boxes are hidden too, so neither placed nor waiting cards can
                ' be studied while the timer is stopped.
                ShowDeckCards(False)
            ElseIf cmdPause.Text = My.Resources.strResumeCMD Then
                ' Captions are switched back first, so a second click on the same button pauses
                ' again.
                cmdPause.Text = My.Resources.strPauseCMD
                mnuPause.Text = My.Resources.strPauseCMD
                bGamePaused = False
                lblMessage.Visible = False
                ' The deck display is restored before the grid faces are redrawn.
                ShowPartialDeckCards()
                ' Each occupied slot gets its face back by passing its Tag key to GetACardImage.
                ' The Tag is the only record of which card sits in a slot, so a slot with a
                ' changed or missing Tag cannot be restored.
                If FieldCard1.Tag <> "" Then FieldCard1.Image = CType(GameDeck.GetACardImage(CStr(FieldCard1.Tag)), Image)
                If FieldCard2.Tag <> "" Then FieldCard2.Image = CType(GameDeck.GetACardImage(CStr(FieldCard2.Tag)), Image)
                If FieldCard3.Tag <> "" Then FieldCard3.Image = CType(GameDeck.GetACardImage(CStr(FieldCard3.Tag)), Image)
                If FieldCard4.Tag <> "" Then FieldCard4.Image = CType(GameDeck.GetACardImage(CStr(FieldCard4.Tag)), Image)
                If FieldCard5.Tag <> "" Then FieldCard5.Image = CType(GameDeck.GetACardImage(CStr(FieldCard5.Tag)), Image)
                If FieldCard6.Tag <> "" Then FieldCard6.Image = CType(GameDeck.GetACardImage(CStr(FieldCard6.Tag)), Image)
                If FieldCard7.Tag <> "" Then FieldCard7.Image = CType(GameDeck.GetACardImage(CStr(FieldCard7.Tag)), Image)
                If FieldCard8.Tag <> "" Then FieldCard8.Image = CType(GameDeck.GetACardImage(CStr(FieldCard8.Tag)), Image)
                If FieldCard9.Tag <> "" Then FieldCard9.Image = CType(GameDeck.GetACardImage(CStr(FieldCard9.Tag)), Image)
                If FieldCard10.Tag <> "" Then FieldCard10.Image = CType(GameDeck.GetACardImage(CStr(FieldCard10.Tag)), Image)
                If FieldCard11.Tag <> "" Then FieldCard11.Image = CType(GameDeck.GetACardImage(CStr(FieldCard11.Tag)), Image)
                If FieldCard12.Tag <> "" Then FieldCard12.Image = CType(GameDeck.GetACardImage(CStr(FieldCard12.Tag)), Image)
                If FieldCard13.Tag <> "" Then FieldCard13.Image = CType(GameDeck.GetACardImage(CStr(FieldCard13.Tag)), Image)
                If FieldCard14.Tag <> "" Then FieldCard14.Image = CType(GameDeck.GetACardImage(CStr(FieldCard14.Tag)), Image)
                If FieldCard15.Tag <> "" Then FieldCard15.Image = CType(GameDeck.GetACardImage(CStr(FieldCard15.Tag)), Image)
                If FieldCard16.Tag <> "" Then FieldCard16.Image = CType(GameDeck.GetACardImage(CStr(FieldCard16.Tag)), Image)
                If FieldCard17.Tag <> "" Then FieldCard17.Image = CType(GameDeck.GetACardImage(CStr(FieldCard17.Tag)), Image)
                If FieldCard18.Tag <> "" Then FieldCard18.Image = CType(GameDeck.GetACardImage(CStr(FieldCard18.Tag)), Image)
                If FieldCard19.Tag <> "" Then FieldCard19.Image = CType(GameDeck.GetACardImage(CStr(FieldCard19.Tag)), Image)
                If FieldCard20.Tag <> "" Then FieldCard20.Image = CType(GameDeck.GetACardImage(CStr(FieldCard20.Tag)), Image)
                If FieldCard21.Tag <> "" Then FieldCard21.Image = CType(GameDeck.GetACardImage(CStr(FieldCard21.Tag)), Image)
                If FieldCard22.Tag <> "" Then FieldCard22.Image = CType(GameDeck.GetACardImage(CStr(FieldCard22.Tag)), Image)
                If FieldCard23.Tag <> "" Then FieldCard23.Image = CType(GameDeck.GetACardImage(CStr(FieldCard23.Tag)), Image)
                If FieldCard24.Tag <> "" Then FieldCard24.Image = CType(GameDeck.GetACardImage(CStr(FieldCard24.Tag)), Image)
                If FieldCard25.Tag <> "" Then FieldCard25.Image = CType(GameDeck.GetACardImage(CStr(FieldCard25.Tag)), Image)
                ' The timer restarts only after every face is back, so play resumes with the grid
                ' fully visible.
                tmrGameTimer.Enabled = True
            Else
                ' bReplay is set before PlayGame is called, so PlayGame can see that this run is a
                ' replay.
                bReplay = True
                ' Rnd is called with the stored seed value. When that value is negative, VB
                ' reseeds the generator with it, so the random draws that follow repeat the
                ' earlier game's sequence.
                Rnd(dRnd1Seed)
                ' The original sender and event arguments are passed straight through to PlayGame.
                PlayGame(sender, e)
            End If
        Catch excep As Exception
            ' Errors are only logged, so a failure partway through can leave some slots hidden
            ' while the caption has already changed. Flushing after each write keeps the log
            ' complete if the program then stops.
            oLogWriter.WriteLine("Error in Pause: " & excep.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Redraws all 52 deck picture boxes with the card-back design chosen in g_intDeckType. The
    ''' grid slots are not touched here, so face-up cards keep their faces.
    ''' </summary>
    Private Sub UpdateDeckCardImage()
        Try
            ' The design must be set before CurrentDesignImage is read below. Otherwise every box
            ' would get the previous design's image.
            GameDeck.CurrentDesign = g_intDeckType
            ' The same CurrentDesignImage is assigned to every box, one box at a time.
            Deck1.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck2.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck3.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck4.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck5.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck6.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck7.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck8.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck9.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck10.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck11.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck12.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck13.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck14.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck15.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck16.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck17.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck18.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck19.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck20.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck21.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck22.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck23.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck24.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck25.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck26.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck27.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck28.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck29.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck30.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck31.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck32.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck33.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck34.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck35.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck36.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck37.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck38.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck39.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck40.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck41.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck42.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck43.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck44.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck45.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck46.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck47.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck48.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck49.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck50.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck51.Image = CType(GameDeck.CurrentDesignImage, Image)
            Deck52.Image = CType(GameDeck.CurrentDesignImage, Image)
        Catch excep As Exception
            ' The log label names UpdateCardDeckImage, not the method's real name, which matters
            ' when searching the log.
            oLogWriter.WriteLine("Error in UpdateCardDeckImage: " & excep.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every close attempt. It may veto the close for an unfinished game, then persists
    ''' scores, window size, play count and options with SaveSetting. SaveSetting writes to the
    ''' current user's registry area for VB program settings under the application name given as its
    ''' first argument.
    ''' </summary>
    Private Sub frmPokerScramble_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Loop index for the high score table, which covers positions 0 to 49.
        Dim LScoreCtr As Integer

        Try
            ' The order here matters. EndGame runs before anything is saved, so a score from the
            ' game in progress can reach the table before it is written out.
            If g_bPlayingAGame = True Then
                If EndGame(sender, e) = False Then
                    ' When EndGame returns False, setting Cancel keeps the form open, and the
                    ' early exit skips all saving.
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            ' Save HighScore information
            For LScoreCtr = 0 To 49
                ' Str puts a leading space before a positive number and Trim removes it. For
                ' example, index 7 gives " 7", then "7", so the key is "High Score 7". The value
                ' joins name, date and score with commas into one string.
                SaveSetting("ZalbeVan's Game Suite", "Poker Scramble High Scores", "High Score " & Trim(Str((LScoreCtr))), HighScores.PlayerName(LScoreCtr) & "," & HighScores.ScoreDate(LScoreCtr) & "," & HighScores.Score(LScoreCtr))
            Next LScoreCtr

            ' Save window sizes
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Poker Scramble Width", CStr(Me.Width))
            ' Me.Width and Me.Height are saved exactly as they are when the form closes.
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Poker Scramble Height", CStr(Me.Height))

            ' Update Stats
            SaveSetting("ZalbeVan's Game Suite", "Stats", "Poker Scramble Playcount", CStr(intPlayCount + 1))

            'Store Options
            SaveSetting("ZalbeVan's Game Suite", "Poker Scramble Options", "Time Limit", CStr(intTimeLimit))
            ' Each option goes under its own key in the same options section, converted with CStr.
            ' The values are written only here, on close.
            SaveSetting("ZalbeVan's Game Suite", "Poker Scramble Options", "Overwrites Allowed", CStr(intAllowedOverwrites))
            ' The key reads "Cards Skips Allowed", and any code that reads this setting back must
            ' use that exact spelling.
            SaveSetting("ZalbeVan's Game Suite", "Poker Scramble Options", "Cards Skips Allowed", CStr(intCardSkipsAllowed))
            ' The tip number is saved in its own section, separate from the options.
            SaveSetting("ZalbeVan's Game Suite", "Poker Scramble Options", "Score For Bonus", CStr(dScoreforBonus))
            SaveSetting("ZalbeVan's Game Suite", "Poker Scramble Tips", "Tip Number", CStr(intTipNumber))

            ' This line is reached only if every save above succeeded, so its absence in the log
            ' shows a save failed.
            oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
            oLogWriter.Flush()
        Catch excep As Exception
            ' A failing SaveSetting skips every save after it. Cancel stays unset, so the form
            ' still closes with those settings unsaved.
            oLogWriter.WriteLine("Error in frmPokerScramble_FormClosing: " & excep.Message)
            oLogWriter.Flush()
        End Try
    End Sub
End Class
