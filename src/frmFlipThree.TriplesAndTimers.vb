Partial Public Class frmFlipThree
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The columns are tested in order 1 to 4 through ElseIf, so one call clears at most one
    ''' triple. If two columns are complete at once, the second is cleared only on a later call.
    ''' </summary>
    Private Sub CheckForTriple()
        Try
            ' Val turns each Tag into a number so the three slots compare by value. The check that
            ' slot a is not empty stops an empty column from counting as a match. VB's And does
            ' not short-circuit, so every Val is evaluated.
            If Val(UpCard1a.Tag) = Val(UpCard1b.Tag) And Val(UpCard1b.Tag) = Val(UpCard1c.Tag) And UpCard1a.Tag <> "" Then
                ' Slot a stays visible and shows the empty-column picture, while slots b and c are
                ' hidden.
                UpCard1a.Image = My.Resources.PhydeauxEmpty
                UpCard1b.Visible = False
                UpCard1c.Visible = False
                ' Clearing all three Tags marks the column as empty, so the check below will not
                ' match it again until new cards are laid there.
                UpCard1a.Tag = ""
                UpCard1b.Tag = ""
                UpCard1c.Tag = ""
                dScore = dScore + intTriplePoints
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScoreMessage.Text = My.Resources.strTriple
                ' The message is centered over the column. For example, with a card Left of 100,
                ' Width of 70 and label Width of 60: 100 + 35 - 30 = 105. CInt rounds any
                ' half-pixel result to the nearest even number.
                lblScoreMessage.Left = CInt((UpCard1a.Left + (UpCard1a.Width / 2)) - (lblScoreMessage.Width / 2))
                lblScoreMessage.Visible = True
                tmrFlushTimer.Enabled = True
                intTriples = intTriples + 1
                lblTriples.Text = My.Resources.strTriples & ": " & intTriples.ToString
                intCardsUsed = intCardsUsed + 3
                lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
                ' TakeScore runs in the middle of the update, so the picture, timer and sound
                ' steps below still run after it returns.
                If intCardsUsed = 51 Then TakeScore()
                picDecorative1.Image = My.Resources.PhydeauxWithCards
                tmrSmileyTimer.Enabled = True
                If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            ElseIf Val(UpCard2a.Tag) = Val(UpCard2b.Tag) And Val(UpCard2b.Tag) = Val(UpCard2c.Tag) And UpCard2a.Tag <> "" Then
                ' Column 2 repeats column 1's steps in the same order. Any change to the triple
                ' handling must be made in all four branches.
                UpCard2a.Image = My.Resources.PhydeauxEmpty
                UpCard2b.Visible = False
                UpCard2c.Visible = False
                UpCard2a.Tag = ""
                UpCard2b.Tag = ""
                UpCard2c.Tag = ""
                dScore = dScore + intTriplePoints
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScoreMessage.Text = My.Resources.strTriple
                lblScoreMessage.Left = CInt((UpCard2a.Left + (UpCard2a.Width / 2)) - (lblScoreMessage.Width / 2))
                lblScoreMessage.Visible = True
                tmrFlushTimer.Enabled = True
                intTriples = intTriples + 1
                lblTriples.Text = My.Resources.strTriples & ": " & intTriples.ToString
                intCardsUsed = intCardsUsed + 3
                lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
                If intCardsUsed = 51 Then TakeScore()
                picDecorative1.Image = My.Resources.PhydeauxWithCards
                tmrSmileyTimer.Enabled = True
                If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            ElseIf Val(UpCard3a.Tag) = Val(UpCard3b.Tag) And Val(UpCard3b.Tag) = Val(UpCard3c.Tag) And UpCard3a.Tag <> "" Then
                ' Column 3 uses the same sequence, with the message centered over UpCard3a.
                UpCard3a.Image = My.Resources.PhydeauxEmpty
                UpCard3b.Visible = False
                UpCard3c.Visible = False
                UpCard3a.Tag = ""
                UpCard3b.Tag = ""
                UpCard3c.Tag = ""
                dScore = dScore + intTriplePoints
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScoreMessage.Text = My.Resources.strTriple
                lblScoreMessage.Left = CInt((UpCard3a.Left + (UpCard3a.Width / 2)) - (lblScoreMessage.Width / 2))
                lblScoreMessage.Visible = True
                tmrFlushTimer.Enabled = True
                intTriples = intTriples + 1
                lblTriples.Text = My.Resources.strTriples & ": " & intTriples.ToString
                intCardsUsed = intCardsUsed + 3
                lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
                If intCardsUsed = 51 Then TakeScore()
                picDecorative1.Image = My.Resources.PhydeauxWithCards
                tmrSmileyTimer.Enabled = True
                If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            ElseIf Val(UpCard4a.Tag) = Val(UpCard4b.Tag) And Val(UpCard4b.Tag) = Val(UpCard4c.Tag) And UpCard4a.Tag <> "" Then
                ' Column 4 is the last column checked; if it doesn't match either, the call
                ' changes nothing.
                UpCard4a.Image = My.Resources.PhydeauxEmpty
                UpCard4b.Visible = False
                UpCard4c.Visible = False
                UpCard4a.Tag = ""
                UpCard4b.Tag = ""
                UpCard4c.Tag = ""
                dScore = dScore + intTriplePoints
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScoreMessage.Text = My.Resources.strTriple
                lblScoreMessage.Left = CInt((UpCard4a.Left + (UpCard4a.Width / 2)) - (lblScoreMessage.Width / 2))
                lblScoreMessage.Visible = True
                tmrFlushTimer.Enabled = True
                intTriples = intTriples + 1
                lblTriples.Text = My.Resources.strTriples & ": " & intTriples.ToString
                intCardsUsed = intCardsUsed + 3
                lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
                If intCardsUsed = 51 Then TakeScore()
                picDecorative1.Image = My.Resources.PhydeauxWithCards
                tmrSmileyTimer.Enabled = True
                If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            End If
        Catch ex As Exception
            ' Any failure is written to the log and swallowed. A branch that fails partway can
            ' leave the Tags cleared while the score or labels are not updated.
            oLogWriter.WriteLine("Error in CheckForTriple: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The picture is restored and the timer is stopped, so it fires only once per triple.
    ''' </summary>
    Private Sub tmrSmileyTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSmileyTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrSmileyTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Hides the triple message and stops the timer, so the message appears for one timer interval
    ''' after each triple.
    ''' </summary>
    Private Sub tmrFlushTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFlushTimer.Tick
        lblScoreMessage.Visible = False
        tmrFlushTimer.Enabled = False
    End Sub

    Private Sub cmdTakeScore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTakeScore.Click
        TakeScore()
    End Sub

    ''' <summary>
    ''' Pauses only when the form is minimized during a game that is not already paused. The
    ''' bGamePaused check keeps repeated size-change events from calling the pause handler again.
    ''' </summary>
    Private Sub frmFlipThree_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        'Si la fenêtre devient minimisée
        If Me.WindowState = FormWindowState.Minimized And g_bPlayingAGame = True And bGamePaused = False Then
            cmdPause_Click(sender, e)
        End If
    End Sub

    '    '***************************************************
    '    '*** Disable and change cursor of the Cards Piles ***
    '    '***************************************************
    '    'Here, I use two events : MouseEnter is raised when the cursor enter into a control's bounds
    '    '                         and MouseLeave is raised when the cursor leave the control's bounds

    Private Sub Deck1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deck1.MouseEnter
        ' While fewer than 52 cards are used, the "No" cursor over the deck shows that the deck
        ' cannot be clicked. From 52 on, neither handler changes the cursor.
        If intCardsUsed < 52 Then Cursor = Cursors.No
    End Sub

    Private Sub Deck1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deck1.MouseLeave
        ' Uses the same condition as MouseEnter, so the cursor is restored only in the cases where
        ' it was changed.
        If intCardsUsed < 52 Then Cursor = Cursors.Default
    End Sub

End Class
