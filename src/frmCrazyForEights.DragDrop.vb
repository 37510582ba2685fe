Imports CybeRix.Functions_Library
Partial Public Class frmCrazyForEights
    Inherits System.Windows.Forms.Form

    Private Sub UpCard_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UpCard1.MouseDown, UpCard2.MouseDown, UpCard3.MouseDown, UpCard4.MouseDown, UpCard5.MouseDown
        Try
            If bGamePaused Then Exit Sub
            ' An empty Tag marks an empty slot, so pressing it neither arms a drag nor selects
            ' anything.
            If sender.tag <> "" Then bMouseIsDown = True
            ' A border style of None means the card is not yet marked, so pressing an already
            ' marked card does nothing here.
            If sender.tag <> "" AndAlso sender.Borderstyle = BorderStyle.None Then
                DeselectUpCards()
                sender.Borderstyle = BorderStyle.FixedSingle
                sender.BackColor = Color.Brown
                sender.Padding = New System.Windows.Forms.Padding(5)
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpCard_MouseDown: " + ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' A drop is handled exactly like a click on the same pile.
    ''' </summary>
    Private Sub Pile_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Pile1.DragDrop, Pile2.DragDrop, Pile3.DragDrop
        Pile_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Sets the drop effect for the card found by FindSelectedUpCard; any effect other than None
    ''' lets the drop happen.
    ''' </summary>
    Private Sub Pile_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Pile1.DragEnter, Pile2.DragEnter, Pile3.DragEnter
        Try
            Dim MyCard As System.Windows.Forms.PictureBox = FindSelectedUpCard()
            If MyCard Is Nothing Then
                e.Effect = DragDropEffects.None
            ElseIf sender.tag = "" Then
                e.Effect = DragDropEffects.Move
            ElseIf Val(sender.tag) = 8 Then
                e.Effect = DragDropEffects.Move
            ElseIf Val(MyCard.Tag) = 8 Then
                e.Effect = DragDropEffects.Move
            ElseIf Val(MyCard.Tag) = Val(sender.Tag) Then
                e.Effect = DragDropEffects.Move
            ElseIf Strings.Right(MyCard.Tag, 1) = Strings.Right(sender.Tag, 1) Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in Pile_MouseEnter: " + ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub UpCard1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpCard1.MouseLeave, UpCard2.MouseLeave, UpCard3.MouseLeave, UpCard4.MouseLeave, UpCard5.MouseLeave
        If bMouseIsDown = True Then
            ' DoDragDrop does not return until the drag ends, so the repaint follows the drop.
            sender.DoDragDrop(sender.Image, DragDropEffects.Move)
            sender.Refresh()
        End If

        ' Cleared after every leave so that moving over a card without pressing never starts a
        ' drag.
        bMouseIsDown = False
    End Sub

    Private Sub UpCard_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UpCard1.MouseUp, UpCard2.MouseUp, UpCard3.MouseUp, UpCard4.MouseUp, UpCard5.MouseUp
        bMouseIsDown = False
    End Sub

    Private Sub frmCrazyForEights_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' The paused check keeps an already paused game from reaching cmdPause_Click again.
        If Me.WindowState = FormWindowState.Minimized And ConstantsAndObjects.g_bPlayingAGame And Not bGamePaused Then cmdPause_Click(sender, e)
    End Sub
End Class
