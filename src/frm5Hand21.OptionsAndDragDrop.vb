Partial Public Class frm5Hand21
    Inherits System.Windows.Forms.Form

#Region "Game Options"
    Private Sub mnuGameOptions_Click(sender As Object, e As System.EventArgs) Handles mnuGameOptions.Click
        ' Snapshot taken before the handler may pause the game, so the end of the handler can tell
        ' whether the player had already paused.
        Dim bPause As Boolean = bGamePaused
        Dim GameOptions As New frm5Hand21Options()

        Try
            If g_bPlayingAGame And Not bGamePaused Then cmdPause_Click(sender, e)

            ' Seeds the dialog with the current values so the player edits from what is in effect.
            GameOptions.TimeLimit = intTimeLimit
            GameOptions.ScoreForBonus = CLng(dScoreforBonus)
            GameOptions.PassLimit = intCardPassLimit
            GameOptions.HighTimeBonusValue = intTimeBonusHigh
            GameOptions.LowTimeBonusValue = intTimeBonusLow

            ' Only OK applies the new values. On Cancel the fields and TimerBar stay as they were,
            ' but the warning check below still runs.
            If GameOptions.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Val reads the leading number in the combo text, so "120" gives 120 and text with
                ' no leading digits gives 0. CInt then rounds to an Integer.
                intTimeLimit = CInt(Val(GameOptions.cboTimeLimitScore.Text))
                dScoreforBonus = Val(GameOptions.cboScoreForBonus.Text)
                intTimeBonusHigh = CInt(Val(GameOptions.cboHighTimeBonus.Text))
                intTimeBonusLow = CInt(Val(GameOptions.cboLowTimeBonus.Text))
                intCardPassLimit = CInt(Val(GameOptions.cboCardPassLimit.Text))

                TimerBar.Maximum = intTimeLimit
                statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format$(dScoreforBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2
            End If

            ' When CheckForDefaultSettings returns False the custom-options message is shown;
            ' otherwise the back-to-default message is shown.
            If Not CheckForDefaultSettings() Then
                ' A missing registry value defaults to True, so the message keeps appearing until
                ' the player ticks the do-not-show box.
                If CBool(GetSetting("ZalbeVan's Game Suite", "5 Hand 21 Warnings", "Custom Scoring On", CStr(True))) Then
                    Dim CustomInfoFrm As New frmCustomizedOptions
                    CustomInfoFrm.lbInfo.Text = My.Resources.strWarningCustomOptions
                    CustomInfoFrm.ShowDialog()

                    If CustomInfoFrm.chkDoNotShow.Checked = True Then
                        ' Storing False silences only the custom-options message. The
                        ' default-settings message uses its own key.
                        SaveSetting("ZalbeVan's Game Suite", "5 Hand 21 Warnings", "Custom Scoring On", CStr(False))
                    End If
                    CustomInfoFrm.Dispose()
                End If
            Else
                If CBool(GetSetting("ZalbeVan's Game Suite", "5 Hand 21 Warnings", "Custom Scoring Off", CStr(True))) Then
                    Dim NormalInfoFrm As New frmCustomizedOptions
                    NormalInfoFrm.lbInfo.Text = My.Resources.strGameOptionsAreNowSetToDefault
                    NormalInfoFrm.ShowDialog()

                    If NormalInfoFrm.chkDoNotShow.Checked = True Then
                        SaveSetting("ZalbeVan's Game Suite", "5 Hand 21 Warnings", "Custom Scoring Off", CStr(False))
                    End If
                    NormalInfoFrm.Dispose()
                End If
            End If

            ' Resumes only when a game is running and it was unpaused on entry, so a game the
            ' player paused stays paused.
            If g_bPlayingAGame And Not bPause Then cmdPause_Click(sender, e) 'We unpause the game if not originally paused.
        Catch ex As System.Exception
            oLogWriter.WriteLine("Error in mnuGameOptions_Click: " & ex.Message)
            oLogWriter.Flush()
        Finally
            GameOptions.Dispose()
        End Try
    End Sub
#End Region

#Region "DragDrop events"
    ''' <summary>
    ''' Routes a drop to the hit handler of the hand that owns the target slot, passing the drag
    ''' arguments through as plain event arguments. The dragged image itself is not read.
    ''' </summary>
    Private Sub Stack_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Stack1a.DragDrop, Stack2a.DragDrop, Stack3a.DragDrop, Stack4a.DragDrop, Stack5a.DragDrop, _
        Stack1b.DragDrop, Stack1c.DragDrop, Stack1d.DragDrop, Stack1e.DragDrop, _
        Stack2e.DragDrop, Stack2d.DragDrop, Stack2c.DragDrop, Stack2b.DragDrop, _
        Stack3e.DragDrop, Stack3d.DragDrop, Stack3c.DragDrop, Stack3b.DragDrop, _
        Stack4e.DragDrop, Stack4d.DragDrop, Stack4c.DragDrop, Stack4b.DragDrop, _
        Stack5e.DragDrop, Stack5d.DragDrop, Stack5c.DragDrop, Stack5b.DragDrop
        ' For example, a drop on Stack3d matches the third case and calls cmdHit3_Click.
        Select Case sender.Name
            Case "Stack1a", "Stack1b", "Stack1c", "Stack1d", "Stack1e"
                cmdHit1_Click(sender, e)
            Case "Stack2a", "Stack2b", "Stack2c", "Stack2d", "Stack2e"
                cmdHit2_Click(sender, e)
            Case "Stack3a", "Stack3b", "Stack3c", "Stack3d", "Stack3e"
                cmdHit3_Click(sender, e)
            Case "Stack4a", "Stack4b", "Stack4c", "Stack4d", "Stack4e"
                cmdHit4_Click(sender, e)
            Case "Stack5a", "Stack5b", "Stack5c", "Stack5d", "Stack5e"
                cmdHit5_Click(sender, e)
        End Select

    End Sub

    Private Sub Stack_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Stack1a.DragEnter, Stack2a.DragEnter, Stack3a.DragEnter, Stack4a.DragEnter, Stack5a.DragEnter, _
        Stack1b.DragEnter, Stack1c.DragEnter, Stack1d.DragEnter, Stack1e.DragEnter, _
        Stack2e.DragEnter, Stack2d.DragEnter, Stack2c.DragEnter, Stack2b.DragEnter, _
        Stack3e.DragEnter, Stack3d.DragEnter, Stack3c.DragEnter, Stack3b.DragEnter, _
        Stack4e.DragEnter, Stack4d.DragEnter, Stack4c.DragEnter, Stack4b.DragEnter, _
        Stack5e.DragEnter, Stack5d.DragEnter, Stack5c.DragEnter, Stack5b.DragEnter

        ' With no card showing, the effect stays None, so the cursor shows no-drop and DragDrop
        ' never fires for that slot.
        If UpCard1.Tag <> "" Then
            e.Effect = DragDropEffects.Move
        End If

    End Sub

    Private Sub UpCard1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UpCard1.MouseDown
        If sender.tag <> "" Then 'The pile is not empty so we can allow DragDrop movement.
            bMouseIsDown = True
        End If
    End Sub

    Private Sub UpCard1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UpCard1.MouseMove
        If Not bGamePaused Then   'Do not run mouse move if the game is paused.
            If bMouseIsDown Then  'Only if the mouse is down do we permit the DragDrop operation.
                ' DoDragDrop returns only after the drag ends, so any drop handling and hit
                ' processing finishes before the refresh.
                sender.DoDragDrop(UpCard1.Image, DragDropEffects.Move)
                sender.Refresh()
            End If
            ' Cleared after any unpaused move, whether or not a drag ran. While paused the flag is
            ' left as it is.
            bMouseIsDown = False
        End If
    End Sub
#End Region

End Class
