Partial Public Class frmFlipThree
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts the drag only when the pointer leaves the card while the button is held, rather than
    ''' on the press itself.
    ''' </summary>
    Private Sub UpCard_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pile1.MouseLeave, Pile2.MouseLeave, Pile3.MouseLeave, UpCard1a.MouseLeave, UpCard2a.MouseLeave, UpCard3a.MouseLeave, UpCard4a.MouseLeave, UpCard1b.MouseLeave, UpCard2b.MouseLeave, UpCard3b.MouseLeave, UpCard4b.MouseLeave, UpCard1c.MouseLeave, UpCard2c.MouseLeave, UpCard3c.MouseLeave, UpCard4c.MouseLeave, UpCard1.MouseLeave
        If bMouseIsDown Then
            ' sender is an Object, so .Image is resolved late-bound at run time. DoDragDrop does
            ' not return until the drop ends, and the drop target's DragDrop handler runs inside
            ' this call.
            sender.DoDragDrop(sender.Image, DragDropEffects.Move)
            bMouseIsDown = False
        End If
    End Sub

    Private Sub UpCard_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Pile1.MouseUp, Pile2.MouseUp, Pile3.MouseUp, UpCard1a.MouseUp, UpCard2a.MouseUp, UpCard3a.MouseUp, UpCard4a.MouseUp, UpCard1b.MouseUp, UpCard2b.MouseUp, UpCard3b.MouseUp, UpCard4b.MouseUp, UpCard1c.MouseUp, UpCard2c.MouseUp, UpCard3c.MouseUp, UpCard4c.MouseUp, UpCard1.MouseUp
        ' Clears the drag flag on a plain click-and-release, so a later hover without the button
        ' held does not start a drag.
        bMouseIsDown = False
    End Sub

    Private Sub UpCard_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Pile1.MouseDown, Pile2.MouseDown, Pile3.MouseDown, UpCard1a.MouseDown, UpCard2a.MouseDown, UpCard3a.MouseDown, UpCard4a.MouseDown, UpCard1b.MouseDown, UpCard2b.MouseDown, UpCard3b.MouseDown, UpCard4b.MouseDown, UpCard1c.MouseDown, UpCard2c.MouseDown, UpCard3c.MouseDown, UpCard4c.MouseDown
        ' Ignores the press while paused, and also ignores a second press before the first is
        ' released.
        If bGamePaused OrElse bMouseIsDown Then Exit Sub
        ' CardClick runs for the source card on the press, and again for the target in
        ' UpCard_DragDrop, so one drag costs two CardClick calls.
        CardClick(sender, e)
        bMouseIsDown = True
    End Sub

    ''' <summary>
    ''' Handles the drop on the target card, which takes the same CardClick path as a press on that
    ''' card.
    ''' </summary>
    Private Sub UpCard_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Pile1.DragDrop, Pile2.DragDrop, Pile3.DragDrop, UpCard1a.DragDrop, UpCard2a.DragDrop, UpCard3a.DragDrop, UpCard4a.DragDrop, UpCard1b.DragDrop, UpCard2b.DragDrop, UpCard3b.DragDrop, UpCard4b.DragDrop, UpCard1c.DragDrop, UpCard2c.DragDrop, UpCard3c.DragDrop, UpCard4c.DragDrop
        CardClick(sender, e)
        bMouseIsDown = False
    End Sub

    Private Sub UpCard_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Pile1.DragEnter, Pile2.DragEnter, Pile3.DragEnter, UpCard1a.DragEnter, UpCard2a.DragEnter, UpCard3a.DragEnter, UpCard4a.DragEnter, UpCard1b.DragEnter, UpCard2b.DragEnter, UpCard3b.DragEnter, UpCard4b.DragEnter, UpCard1c.DragEnter, UpCard2c.DragEnter, UpCard3c.DragEnter, UpCard4c.DragEnter
        ' Without a Move effect here, the drop would be refused and UpCard_DragDrop would not run.
        e.Effect = DragDropEffects.Move
    End Sub

    ''' <summary>
    ''' A flush means the last character of all three tags is the same. This is called only after a
    ''' row has already passed the run test, and besides returning True it also updates the flush
    ''' count, its label and the picture.
    ''' </summary>
    Private Function CheckForFlush(ByRef CardOne As String, ByRef CardTwo As String, ByRef CardThree As String) As Boolean
        Dim bReturnValue As Boolean = False

        ' The non-empty test on CardOne keeps a row whose first slot holds no card from counting
        ' as a flush.
        If Microsoft.VisualBasic.Right(CardOne, 1) = Microsoft.VisualBasic.Right(CardTwo, 1) And
            Microsoft.VisualBasic.Right(CardTwo, 1) = Microsoft.VisualBasic.Right(CardThree, 1) And
            CardOne <> "" Then

            bReturnValue = True

            intFlush += 1

            lblFlush.Text = My.Resources.strFlushes & ": " & intFlush.ToString

            picDecorative1.Image = My.Resources.PhydeauxWithCards

            tmrSmileyTimer.Enabled = True

        End If

        ' Assigning to the function name sets the return value, which is False unless all three
        ' suits matched.
        CheckForFlush = bReturnValue

    End Function

    ''' <summary>
    ''' Scans rows 1 to 4 in order and scores at most one row per call, because each scoring branch
    ''' exits. Every branch must call CheckForFlush before it clears the Tags, because the flush
    ''' test reads them.
    ''' </summary>
    Private Sub CheckForRun()
        Try

            If (Val(UpCard1a.Tag) + 1 = Val(UpCard1b.Tag) And Val(UpCard1b.Tag) = Val(UpCard1c.Tag) - 1 _
                    Or Val(UpCard1a.Tag) - 1 = Val(UpCard1b.Tag) And Val(UpCard1b.Tag) = Val(UpCard1c.Tag) + 1 _
                    Or Val(UpCard1a.Tag) = 1 And Val(UpCard1b.Tag) = 13 And Val(UpCard1c.Tag) = 12 _
                    Or Val(UpCard1a.Tag) = 13 And Val(UpCard1b.Tag) = 1 And Val(UpCard1c.Tag) = 2 _
                    Or Val(UpCard1a.Tag) = 2 And Val(UpCard1b.Tag) = 1 And Val(UpCard1c.Tag) = 13 _
                    Or Val(UpCard1a.Tag) = 12 And Val(UpCard1b.Tag) = 13 And Val(UpCard1c.Tag) = 1) _
                        And UpCard1c.Tag <> "" Then

                ' The row collapses to a single placeholder image in slot a, while slots b and c
                ' are hidden below.
                UpCard1a.Image = My.Resources.PhydeauxEmpty

                dScore += intRunPoints

                ' Adds the flush bonus on top of the run points already added just above.
                If CheckForFlush(UpCard1a.Tag, UpCard1b.Tag, UpCard1c.Tag) Then
                    dScore += intFlushPoints
                    lblScoreMessage.Text = My.Resources.strFlush
                Else
                    lblScoreMessage.Text = My.Resources.strRun
                End If

                ' Centres the message over slot a. For example, Left 100, width 80 and message
                ' width 60 give 100+40-30=110.
                lblScoreMessage.Left = UpCard1a.Left + (UpCard1a.Width / 2) - (lblScoreMessage.Width / 2)
                lblScoreMessage.Visible = True

                tmrFlushTimer.Enabled = True

                ' Only b and c are hidden, because slot a still shows the placeholder image.
                UpCard1b.Visible = False
                UpCard1c.Visible = False

                ' Clearing the Tags makes this row read as empty on later scans, so the same three
                ' cards cannot score twice.
                UpCard1a.Tag = ""
                UpCard1b.Tag = ""
                UpCard1c.Tag = ""

                ' The "###,###,###" format groups thousands, so 1234567 is shown as 1,234,567.
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                intRuns += 1

                lblRuns.Text = My.Resources.strRuns & ": " & intRuns.ToString

                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_ChimeUp, 1)

                intCardsUsed += 3

                lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
                ' The check is for equality, so TakeScore is called on the row that brings the
                ' count to exactly 51.
                If intCardsUsed = 51 Then TakeScore()

                ' Leaves after the first scoring row, so any other rows are checked on a later
                ' call.
                Exit Sub
            End If
            ' Row 2 uses the same run test and clearing steps as row 1.
            If (Val(UpCard2a.Tag) + 1 = Val(UpCard2b.Tag) And Val(UpCard2b.Tag) = Val(UpCard2c.Tag) - 1 _
                    Or Val(UpCard2a.Tag) - 1 = Val(UpCard2b.Tag) And Val(UpCard2b.Tag) = Val(UpCard2c.Tag) + 1 _
                    Or Val(UpCard2a.Tag) = 1 And Val(UpCard2b.Tag) = 13 And Val(UpCard2c.Tag) = 12 _
                    Or Val(UpCard2a.Tag) = 13 And Val(UpCard2b.Tag) = 1 And Val(UpCard2c.Tag) = 2 _
                    Or Val(UpCard2a.Tag) = 2 And Val(UpCard2b.Tag) = 1 And Val(UpCard2c.Tag) = 13 _
                    Or Val(UpCard2a.Tag) = 12 And Val(UpCard2b.Tag) = 13 And Val(UpCard2c.Tag) = 1) _
                        And UpCard2c.Tag <> "" Then

                UpCard2a.Image = My.Resources.PhydeauxEmpty

                dScore += intRunPoints

                If CheckForFlush(UpCard2a.Tag, UpCard2b.Tag, UpCard2c.Tag) Then
                    dScore += intFlushPoints
                    lblScoreMessage.Text = My.Resources.strFlush
                Else
                    lblScoreMessage.Text = My.Resources.strRun
                End If
                lblScoreMessage.Left = UpCard2a.Left + (UpCard2a.Width / 2) - (lblScoreMessage.Width / 2)
                lblScoreMessage.Visible = True

                tmrFlushTimer.Enabled = True

                UpCard2b.Visible = False
                UpCard2c.Visible = False

                UpCard2a.Tag = ""
                UpCard2b.Tag = ""
                UpCard2c.Tag = ""

                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                intRuns += 1

                lblRuns.Text = My.Resources.strRuns & ": " & intRuns.ToString

                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_ChimeUp, 1)

                intCardsUsed += 3

                lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
                If intCardsUsed = 51 Then TakeScore()

                Exit Sub
            End If
            ' Row 3 uses the same run test and clearing steps as row 1.
            If (Val(UpCard3a.Tag) + 1 = Val(UpCard3b.Tag) And Val(UpCard3b.Tag) = Val(UpCard3c.Tag) - 1 _
                    Or Val(UpCard3a.Tag) - 1 = Val(UpCard3b.Tag) And Val(UpCard3b.Tag) = Val(UpCard3c.Tag) + 1 _
                    Or Val(UpCard3a.Tag) = 1 And Val(UpCard3b.Tag) = 13 And Val(UpCard3c.Tag) = 12 _
                    Or Val(UpCard3a.Tag) = 13 And Val(UpCard3b.Tag) = 1 And Val(UpCard3c.Tag) = 2 _
                    Or Val(UpCard3a.Tag) = 2 And Val(UpCard3b.Tag) = 1 And Val(UpCard3c.Tag) = 13 _
                    Or Val(UpCard3a.Tag) = 12 And Val(UpCard3b.Tag) = 13 And Val(UpCard3c.Tag) = 1) _
                        And UpCard3c.Tag <> "" Then

                UpCard3a.Image = My.Resources.PhydeauxEmpty

                dScore += intRunPoints

                If CheckForFlush(UpCard3a.Tag, UpCard3b.Tag, UpCard3c.Tag) Then
                    dScore += intFlushPoints
                    lblScoreMessage.Text = My.Resources.strFlush
                Else
                    lblScoreMessage.Text = My.Resources.strRun
                End If
                lblScoreMessage.Left = UpCard3a.Left + (UpCard3a.Width / 2) - (lblScoreMessage.Width / 2)
                lblScoreMessage.Visible = True

                tmrFlushTimer.Enabled = True

                UpCard3b.Visible = False
                UpCard3c.Visible = False

                UpCard3a.Tag = ""
                UpCard3b.Tag = ""
                UpCard3c.Tag = ""

                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                intRuns += 1

                lblRuns.Text = My.Resources.strRuns & ": " & intRuns.ToString

                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_ChimeUp, 1)

                intCardsUsed += 3

                lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
                If intCardsUsed = 51 Then TakeScore()

                Exit Sub
            End If
            ' Row 4 is the last row, so it needs no Exit Sub. In this branch the chime plays after
            ' the end-of-game check rather than before it.
            If (Val(UpCard4a.Tag) + 1 = Val(UpCard4b.Tag) And Val(UpCard4b.Tag) = Val(UpCard4c.Tag) - 1 _
                    Or Val(UpCard4a.Tag) - 1 = Val(UpCard4b.Tag) And Val(UpCard4b.Tag) = Val(UpCard4c.Tag) + 1 _
                    Or Val(UpCard4a.Tag) = 1 And Val(UpCard4b.Tag) = 13 And Val(UpCard4c.Tag) = 12 _
                    Or Val(UpCard4a.Tag) = 13 And Val(UpCard4b.Tag) = 1 And Val(UpCard4c.Tag) = 2 _
                    Or Val(UpCard4a.Tag) = 2 And Val(UpCard4b.Tag) = 1 And Val(UpCard4c.Tag) = 13 _
                    Or Val(UpCard4a.Tag) = 12 And Val(UpCard4b.Tag) = 13 And Val(UpCard4c.Tag) = 1) _
                        And UpCard4c.Tag <> "" Then

                UpCard4a.Image = My.Resources.PhydeauxEmpty

                dScore += intRunPoints

                If CheckForFlush(UpCard4a.Tag, UpCard4b.Tag, UpCard4c.Tag) Then
                    dScore += intFlushPoints
                    lblScoreMessage.Text = My.Resources.strFlush
                Else
                    lblScoreMessage.Text = My.Resources.strRun
                End If
                lblScoreMessage.Left = UpCard4a.Left + (UpCard4a.Width / 2) - (lblScoreMessage.Width / 2)
                lblScoreMessage.Visible = True

                tmrFlushTimer.Enabled = True

                UpCard4b.Visible = False
                UpCard4c.Visible = False

                UpCard4a.Tag = ""
                UpCard4b.Tag = ""
                UpCard4c.Tag = ""

                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                intRuns += 1

                lblRuns.Text = My.Resources.strRuns & ": " & intRuns.ToString

                intCardsUsed += 3

                lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
                If intCardsUsed = 51 Then TakeScore()

                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_ChimeUp, 1)

            End If
        Catch ex As Exception
            ' The exception is logged and then swallowed, so the game carries on. The writer is
            ' flushed straight away so the line reaches the log even if the program ends soon
            ' after.
            oLogWriter.WriteLine("Error in CheckForRun: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
