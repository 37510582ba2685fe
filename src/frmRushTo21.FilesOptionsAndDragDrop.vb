Imports System.IO
Imports System.Globalization
Imports System.Windows.Forms
Imports Functions_Library.MyAPI

Partial Public Class frmRushTo21
    Inherits Form


    Private Sub mnuOpenFile_Click(sender As Object, e As EventArgs) Handles mnuOpenFile.Click
        Dim strSavedGamesPath As String
        Dim strSettings As String = ""

        Try
            strSavedGamesPath = g_strAppPath & "Saved Games"
            ' Dir returns an empty string when the folder does not exist, so the folder is created
            ' first and the dialog can open in it.
            If Dir(strSavedGamesPath, FileAttribute.Directory) = "" Then
                Directory.CreateDirectory(strSavedGamesPath)
            End If
            With dlgOpenFile
                ' The name is cleared first, so a name that is still empty after the dialog closes
                ' means no file was chosen.
                .FileName = ""
                .Filter = "Rush to 21 Games (*.rtt)|*.rtt"
                .FilterIndex = 1
                .Title = My.Resources.strOpenSavedGame
                .InitialDirectory = strSavedGamesPath
                .Multiselect = False
                If .ShowDialog() And .FileName <> "" Then
                    Dim oStreamReader As New StreamReader(.FileName)
                    strSettings = oStreamReader.ReadToEnd()
                    oStreamReader.Close()
                    .Dispose()
                    ' The text is split at its first three commas: "0.5,0.25,0.75,0.125" gives
                    ' seeds 0.5, 0.25 and 0.75, and everything after the third comma goes to
                    ' dRnd4Seed. With too few commas, InStr returns 0 and Left is given a length
                    ' of -1, which throws. The catch then logs the error, and any seeds assigned
                    ' before that point keep their new values while bOpenedSavedGame stays
                    ' unchanged.
                    dRnd1Seed = Double.Parse(Strings.Left(strSettings, InStr(strSettings, ",") - 1), CultureInfo.InvariantCulture)
                    strSettings = Mid(strSettings, InStr(strSettings, ",") + 1)
                    dRnd2Seed = Double.Parse(Strings.Left(strSettings, InStr(strSettings, ",") - 1), CultureInfo.InvariantCulture)
                    strSettings = Mid(strSettings, InStr(strSettings, ",") + 1)
                    dRnd3Seed = Double.Parse(Strings.Left(strSettings, InStr(strSettings, ",") - 1), CultureInfo.InvariantCulture)
                    strSettings = Mid(strSettings, InStr(strSettings, ",") + 1)
                    dRnd4Seed = Double.Parse(strSettings, CultureInfo.InvariantCulture)
                    bOpenedSavedGame = True
                End If
            End With
        Catch ex As Exception
            ' Errors are only logged, with no message shown; the flush writes the line to the log
            ' at once.
            oLogWriter.WriteLine("Error in mnuOpenFile_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The Exit button and the Exit menu item share this handler and both close the form.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click, mnuExit.Click
        Close()
    End Sub

    Private Sub mnuSaveFile_Click(sender As Object, e As EventArgs) Handles mnuSaveFile.Click
        Dim strSavedGamesPath As String
        Dim oStreamWriter As StreamWriter
        Try
            strSavedGamesPath = g_strAppPath & "Saved Games"
            ' Uses the same folder check as mnuOpenFile_Click, so both dialogs open in the Saved
            ' Games folder.
            If Dir(strSavedGamesPath, FileAttribute.Directory) = "" Then
                Directory.CreateDirectory(strSavedGamesPath)
            End If
            With dlgSaveFile
                .Filter = "Rush to 21 Games (*.rtt)|*.rtt"
                .FilterIndex = 1
                .Title = My.Resources.strSaveGame
                .InitialDirectory = strSavedGamesPath
                If .ShowDialog() <> DialogResult.OK Then .FileName = ""
                ' A cancel empties FileName, and only a non-empty FileName decides whether the file
                ' is written.
                If .FileName <> "" Then
                    strSavedGamesPath = .FileName
                    ' False makes the writer replace an existing file instead of appending to it.
                    oStreamWriter = New StreamWriter(strSavedGamesPath, False)
                    ' The order here must match the parse in mnuOpenFile_Click: seeds 1 to 4,
                    ' separated by commas, on one line.
                    oStreamWriter.WriteLine(dRnd1Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd2Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd3Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd4Seed.ToString(CultureInfo.InvariantCulture))
                    oStreamWriter.Flush()
                    oStreamWriter.Close()
                End If
                .Dispose()
            End With
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuSaveFile_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub mnuGameOptions_Click(sender As Object, e As EventArgs) Handles mnuGameOptions.Click
        ' The pause state is captured before this method pauses the game, so the resume at the end
        ' restores it. A game that was already paused stays paused.
        Dim bPrevPauseState As Boolean = bGamePaused
        Dim frmGameOptions As New frmRushTo21Options()
        Try
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If

            With frmGameOptions
                .TimeLimit = intTimeLimit
                .ScoreForBonus = dScoreforBonus
                .PassLimit = intCardPassLimit
                .CardsUsedBonus = intCardsUsedPoints
                .DeckCompletionBonus = dDeckCompletionPoints
                .TwentyOneBonus = intTwentyOnePoints
                .TwentyOneTimerValue = intTwentyOneTimer
                .ScoreForFiveCardHand = intFiveCardPoints
                ' Show the form.
                If .ShowDialog() = DialogResult.OK Then
                    ' Val reads only the leading number of the text, so "90 sec" gives 90 and
                    ' empty text gives 0.
                    intTimeLimit = Val(.cboTimeLimitScore.Text)
                    dScoreforBonus = Val(.cboScoreForBonus.Text)
                    intCardPassLimit = Val(.cboCardPassLimit.Text)
                    intCardsUsedPoints = Val(.cboCardsUsed.Text)
                    dDeckCompletionPoints = Val(.cboDeckCompletion.Text)
                    intTwentyOnePoints = Val(.cboTwentyOneValue.Text)
                    intTwentyOneTimer = Val(.cboTwentyOneTimer.Text)
                    intFiveCardPoints = Val(.cboScoreFor5CardHand.Text)
                    ' The time bar's range follows the new time limit, so the bar and the limit
                    ' stay in step.
                    TimerBar.Maximum = intTimeLimit
                    ' With the "#,###,###" format, 25000 shows as "25,000".
                    statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " &
                                           Format(dScoreforBonus, "#,###,###") & " " &
                                           My.Resources.strMakeXForBonus2
                End If
            End With


            ' This code was added to incorporate the new Custom Warning Message dialog box.
            If Not CheckForDefaultSettings() Then
                ' Not default settings.  Check to see if user wants to be warned.
                If GetSetting("ZalbeVan's Game Suite", "Rush to 21 Warnings", "Custom Scoring On", CStr(True)) = True Then
                    ' Which notice is shown depends on CheckForDefaultSettings. Each notice has
                    ' its own registry value, and ticking chkDoNotShow stores False so that notice
                    ' is not shown again. These notices appear even when Cancel was pressed.
                    Dim fResponse As New frmCustomizedOptions
                    fResponse.lbInfo.Text = My.Resources.strWarningCustomOptions
                    fResponse.ShowDialog()
                    If fResponse.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Warnings", "Custom Scoring On", CStr(False))
                    End If
                    fResponse.Dispose()
                End If
            Else
                ' Inform user that they are using default settings.
                If GetSetting("ZalbeVan's Game Suite", "Rush to 21 Warnings", "Custom Scoring Off", CStr(True)) = True Then
                    Dim fResponse As New frmCustomizedOptions
                    fResponse.lbInfo.Text = My.Resources.strGameOptionsAreNowSetToDefault
                    fResponse.ShowDialog()
                    If fResponse.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Warnings", "Custom Scoring Off", CStr(False))
                    End If
                    fResponse.Dispose()
                End If
            End If
            ' cmdPause_Click is called again only if this method paused the game itself, which
            ' resumes play.
            If g_bPlayingAGame And Not bPrevPauseState Then
                cmdPause_Click(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuGameOptions_Click: " & ex.Message)
            oLogWriter.Flush()
        Finally
            frmGameOptions.Dispose()
        End Try
    End Sub

    Private Sub tmrTwentyOneTimer_Tick(sender As Object, e As EventArgs) Handles tmrTwentyOneTimer.Tick
        ' Static keeps the counter between ticks; it starts at 1 and goes up by one on each tick.
        Static intTwentyOneTimerCounter As Integer = 1
        Try
            TwentyOneBar.Value += 1
            intTwentyOneTimerCounter += 1
            ' For example, with intTwentyOneTimer at 10 this fires on the tenth tick after the bar
            ' starts at zero.
            If TwentyOneBar.Value = intTwentyOneTimer Then
                intMultiplier = intTwentyOnePoints
                lblMScore.Text = Format(intMultiplier, "###,###")
                lblMScore.Refresh()
                lblMScore.Text = Format(intMultiplier, "#,###,###")
                ' The bonus label shows multiplier times intTwentyOneCounter, so a multiplier of 5
                ' with a counter of 3 shows 15.
                lblBonusS.Text = Format(intMultiplier * intTwentyOneCounter, "#,###,###")
                TwentyOneBar.Refresh()
                lblMScore.ForeColor = Color.Red
                lblMultiplier.ForeColor = Color.Red
                ' Stopping the timer here keeps the bar from advancing past the set value.
                tmrTwentyOneTimer.Enabled = False
                If g_bPlaySounds Then
                    ' SND_ASYNC returns at once, so the sound does not hold up the timer event.
                    sndPlaySound(Aud_Snap, SND_ASYNC)
                End If
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrTwentyOneTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub cmdTakeScore_Click(sender As Object, e As EventArgs) Handles cmdTakeScore.Click
        Try
            TakeScore()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdTakeScore_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The hand cursor is set only during an active, unpaused game; this handler never sets the
    ''' cursor back.
    ''' </summary>
    Private Sub cmdHit1_MouseEnter(sender As Object, e As EventArgs) Handles cmdTakeScore.MouseEnter, cmdHit1.MouseEnter, cmdHit2.MouseEnter, cmdHit3.MouseEnter, cmdHit4.MouseEnter
        If g_bPlayingAGame And Not bGamePaused Then
            sender.cursor = Cursors.Hand
        End If
    End Sub

    Private Sub cmdPass_MouseEnter(sender As Object, e As EventArgs) Handles cmdPass.MouseEnter
        ' Unlike the hit buttons, Pass also has to be enabled before it shows the hand cursor.
        If g_bPlayingAGame And Not bGamePaused And cmdPass.Enabled Then
            sender.cursor = Cursors.Hand
        End If
    End Sub

    ' This is where you drop a card OR a stack of cards.
    Private Sub Stack_DragDrop(sender As Object, e As DragEventArgs) Handles _
        Stack1a.DragDrop, Stack2a.DragDrop, Stack3a.DragDrop, Stack4a.DragDrop, _
        Stack1b.DragDrop, Stack2b.DragDrop, Stack3b.DragDrop, Stack4b.DragDrop, _
        Stack1c.DragDrop, Stack2c.DragDrop, Stack3c.DragDrop, Stack4c.DragDrop, _
        Stack1d.DragDrop, Stack2d.DragDrop, Stack3d.DragDrop, Stack4d.DragDrop, _
        Stack1e.DragDrop, Stack2e.DragDrop, Stack3e.DragDrop, Stack4e.DragDrop

        ' The stack number in the picture box's name picks the handler. Because these boxes are
        ' dropped on instead of clicked, the box and the drag arguments are passed as the sender
        ' and the event arguments.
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

        End Select
    End Sub

    Private Sub Stack_DragEnter(sender As Object, e As DragEventArgs) Handles _
        Stack1a.DragEnter, Stack2a.DragEnter, Stack3a.DragEnter, Stack4a.DragEnter, _
        Stack1b.DragEnter, Stack2b.DragEnter, Stack3b.DragEnter, Stack4b.DragEnter, _
        Stack1c.DragEnter, Stack2c.DragEnter, Stack3c.DragEnter, Stack4c.DragEnter, _
        Stack1d.DragEnter, Stack2d.DragEnter, Stack3d.DragEnter, Stack4d.DragEnter, _
        Stack1e.DragEnter, Stack2e.DragEnter, Stack3e.DragEnter, Stack4e.DragEnter
        ' The effect stays None while no card is showing, so Windows Forms does not raise DragDrop
        ' on the stacks.
        If UpCard1.Tag <> "" Then
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    Private Sub UpCard1_MouseDown(sender As Object, e As MouseEventArgs) Handles UpCard1.MouseDown
        If Not bGamePaused Then
            ' The drag is armed only when the game is not paused and a card is showing.
            If sender.tag <> "" Then bMouseIsDown = True
        End If
    End Sub

    Private Sub UpCard1_MouseMove(sender As Object, e As MouseEventArgs) Handles UpCard1.MouseMove
        If bMouseIsDown = True Then
            ' DoDragDrop does not return until the drop ends, so by then the stack's DragDrop
            ' handler has run, and Refresh redraws the card box after it.
            sender.DoDragDrop(UpCard1.Image, DragDropEffects.Move)
            sender.Refresh()
        End If
        ' Cleared after every move, so a drag needs a new mouse press to start.
        bMouseIsDown = False
    End Sub

    Private Sub frmRushTo21_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Minimizing the window during an active, unpaused game calls cmdPause_Click to pause it.
        If Me.WindowState = FormWindowState.Minimized And g_bPlayingAGame And Not bGamePaused Then
            cmdPause_Click(sender, e)
        End If
    End Sub

    Private Sub Stack_MouseEnter(sender As Object, e As EventArgs) Handles _
        Stack1a.MouseEnter, Stack2a.MouseEnter, Stack3a.MouseEnter, Stack4a.MouseEnter,
        Stack1b.MouseEnter, Stack2b.MouseEnter, Stack3b.MouseEnter, Stack4b.MouseEnter,
        Stack1c.MouseEnter, Stack2c.MouseEnter, Stack3c.MouseEnter, Stack4c.MouseEnter,
        Stack1d.MouseEnter, Stack2d.MouseEnter, Stack3d.MouseEnter, Stack4d.MouseEnter,
        Stack1e.MouseEnter, Stack2e.MouseEnter, Stack3e.MouseEnter, Stack4e.MouseEnter

        ' The stacks show the hand cursor whenever the game is not paused; unlike the buttons,
        ' they do not check g_bPlayingAGame.
        If Not bGamePaused Then
            sender.cursor = Cursors.Hand
        Else
            sender.cursor = Cursors.Default
        End If
    End Sub

End Class
