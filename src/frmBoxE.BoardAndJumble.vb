Partial Public Class frmBoxE
    Inherits System.Windows.Forms.Form

#Region "Variable Declarations"

#End Region

#Region "Private Subs and Functions"
    ''' <summary>
    ''' Adds to both the running total and this round's score, so the round's remaining points
    ''' shrink as the total grows. For example, with a target of 5000, a round score of 4200 and
    ''' 1000 added, 5000 - 5200 gives -200, which is set to 0. Errors are logged and not rethrown.
    ''' </summary>
    Private Sub UpDateScore(ByVal ScoreToAdd As Long)
        Try
            dScore += ScoreToAdd
            lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,##0")
            lblScore.Refresh()
            dCurrentRoundScore += ScoreToAdd
            dPointsForNextRound = CLng(dScoreForNextRound - dCurrentRoundScore)
            If dPointsForNextRound < 0 Then dPointsForNextRound = 0
            lblScoreForNextRound.Text = My.Resources.strPointsNeededForNextRound & ": " & Format(dPointsForNextRound, "###,###,###,##0")
            lblScoreForNextRound.Refresh()
            ' The status bar copies the label text, with three trailing spaces.
            statusMakeBonus.Text = lblScoreForNextRound.Text & Space(3)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpDateScore: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Turns the pointer's pixel position into a board cell by dividing by the box size plus
    ''' spacing. For example, with boxes of 30 and spacing of 2, an X of 100 gives 100 / 32 = 3.125,
    ''' which becomes column 3.
    ''' </summary>
    Private Sub frmBoxE_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PlayingSurface.MouseMove
        Dim tmpX As Integer
        Dim tmpY As Integer
        Dim RefreshRect As Rectangle = New Rectangle()
        Try
            ' Box size is read from the board on every move, so the mapping follows the board's
            ' current size.
            intBoxSize = CInt(objGameBoard.BoxSize)
            If g_bPlayingAGame Then
                tmpX = Int(e.X / (intBoxSize + intSpacing))
                tmpY = Int(e.Y / (intBoxSize + intSpacing))

                ' The board is only asked to find a group when the pointer enters a different
                ' cell.
                If MouseDownX <> tmpX Or MouseDownY <> tmpY Then
                    MouseDownX = tmpX
                    MouseDownY = tmpY
                    ' Within the column and row counts a group is selected; past them the
                    ' selection is cleared. Either way the board fills RefreshRect, and only that
                    ' area is repainted.
                    If tmpX <= objGameBoard.Columns And tmpY <= objGameBoard.Rows Then
                        objGameBoard.FindBoxCollection(tmpX, tmpY, PlayingSurface, RefreshRect)
                    Else
                        objGameBoard.ClearSelection(RefreshRect)
                    End If
                    PlayingSurface.Invalidate(RefreshRect)
                End If
                ' The group value label is refreshed on every move, even when the cell has not
                ' changed.
                lblGroupValue.Text = My.Resources.strGroupValue & ": " & Format(objGameBoard.GroupValue, "###,###,###,##0")
                lblGroupValue.Refresh()
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmBoxE_MouseMove: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Public so code outside this form can award the column-clearing bonus through the normal
    ''' score path.
    ''' </summary>
    Public Sub ClearedAColumn()
        UpDateScore(intClearAColumnPoints)
    End Sub

    ''' <summary>
    ''' Shared by the button and the menu item. The jumble is counted before it runs, so with 3
    ''' allowed, the third jumble disables both controls.
    ''' </summary>
    Private Sub cmdJumble_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdJumble.Click, mnuJumble.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            intJumblesTaken += 1
            objGameBoard.Jumble(intColorCount, PlayingSurface)
            If intJumblesAllowed <= intJumblesTaken Then
                cmdJumble.Enabled = False
                mnuJumble.Enabled = False
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdJumble_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Works as a one-shot timer: it hides the info label and then stops itself.
    ''' </summary>
    Private Sub tmrAutoJumble_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAutoJumble.Tick
        lblInfo.Visible = False
        tmrAutoJumble.Enabled = False
    End Sub

    ''' <summary>
    ''' Toggles the background. When turning it on, the value "Default" selects the embedded
    ''' resource, and any other value is loaded as a file path. A failed load shows a message
    ''' instead of an error.
    ''' </summary>
    Private Sub mnuShowBackgroundImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowBackgroundImage.Click
        If mnuShowBackgroundImage.Checked = True Then
            mnuShowBackgroundImage.Checked = False
            PlayingSurface.Image = Nothing
            PlayingSurface.Refresh()
        Else
            Try
                mnuShowBackgroundImage.Checked = True
                If strBackGroundImage = "Default" Then
                    PlayingSurface.Image = My.Resources.Background
                    mnuShowBackgroundImage.Checked = True
                Else
                    PlayingSurface.Image = Image.FromFile(strBackGroundImage)
                End If
            Catch ex As Exception
                MsgBox(My.Resources.strErrorLoadingBackgroundImage, MsgBoxStyle.Exclamation, "ZalbeVan's Game Suite")
            End Try
        End If
        ' The menu's checked state is saved as text, whichever branch ran.
        SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Show Background", CStr(mnuShowBackgroundImage.Checked))
    End Sub

    ''' <summary>
    ''' Returns at once while a game is running. Otherwise each logo index from 1 to 10 moves its
    ''' matching picture box.
    ''' </summary>
    Private Sub tmrLogoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLogoTimer.Tick
        Try
            If g_bPlayingAGame Then Exit Sub
            MoveSplashScreenObject(picBox1, 1)
            MoveSplashScreenObject(picBox2, 2)
            MoveSplashScreenObject(picBox3, 3)
            MoveSplashScreenObject(picBox4, 4)
            MoveSplashScreenObject(picBox5, 5)
            MoveSplashScreenObject(picBox6, 6)
            MoveSplashScreenObject(picBox7, 7)
            MoveSplashScreenObject(picBox8, 8)
            MoveSplashScreenObject(picBox9, 9)
            MoveSplashScreenObject(picBox10, 10)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrLogoTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Steps the stored position by the logo's X and Y amounts, then places the control one further
    ''' step in the same direction. For example, a stored top of 200 with a step of 5 moving up
    ''' becomes 195, and the control's Top becomes 190. Any failure disables the timer, which stops
    ''' further ticks.
    ''' </summary>
    Private Sub MoveSplashScreenObject(ByRef ObjectToMove As PictureBox, ByVal intObjectCounter As Integer)
        Try
            'Top
            If objSplashScreenObject.LogoMoveUp(intObjectCounter) = True Then
                objSplashScreenObject.LogoTop(intObjectCounter) -= objSplashScreenObject.LogoYDiff(intObjectCounter)
                ObjectToMove.Top = objSplashScreenObject.LogoTop(intObjectCounter) - objSplashScreenObject.LogoYDiff(intObjectCounter)
            Else
                objSplashScreenObject.LogoTop(intObjectCounter) += objSplashScreenObject.LogoYDiff(intObjectCounter)
                ObjectToMove.Top = objSplashScreenObject.LogoTop(intObjectCounter) + objSplashScreenObject.LogoYDiff(intObjectCounter)
            End If

            'Left
            If objSplashScreenObject.LogoMoveLeft(intObjectCounter) = True Then
                objSplashScreenObject.LogoLeft(intObjectCounter) -= objSplashScreenObject.LogoXDiff(intObjectCounter)
                ObjectToMove.Left = objSplashScreenObject.LogoLeft(intObjectCounter) - objSplashScreenObject.LogoXDiff(intObjectCounter)
            Else
                objSplashScreenObject.LogoLeft(intObjectCounter) += objSplashScreenObject.LogoXDiff(intObjectCounter)
                ObjectToMove.Left = objSplashScreenObject.LogoLeft(intObjectCounter) + objSplashScreenObject.LogoXDiff(intObjectCounter)
            End If

            ' Directions flip after the move, using the stored position. The horizontal bounds are
            ' 30 on the left and 30 short of the Play button minus a logo width on the right;
            ' picBox1's size stands in for every logo.
            If objSplashScreenObject.LogoLeft(intObjectCounter) <= 30 Then
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoLeft(intObjectCounter) > cmdPlay.Left - 30 - picBox1.Width Then
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = True
            End If

            ' The vertical band runs from 30 below the lblPartOf label down to the form height
            ' minus a logo height minus 120.
            If objSplashScreenObject.LogoTop(intObjectCounter) <= lblPartOf.Top + lblPartOf.Height + 30 Then
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoTop(intObjectCounter) >= Me.Height - picBox1.Height - 120 Then
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = True
            End If
            Me.Invalidate()
        Catch ex As Exception
            tmrLogoTimer.Enabled = False
            oLogWriter.WriteLine("Error in MoveSplashScreenObject: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Offers only bmp, jpg and png files, one at a time, starting in the application folder.
    ''' </summary>
    Private Sub SelectBackGroundImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectBackgroundImage.Click
        Try
            dlgOpenFile.FileName = ""
            dlgOpenFile.Filter = "Box E images (*.bmp;*.jpg;*.png)|*.bmp;*.jpg;*.png"
            dlgOpenFile.FilterIndex = 1
            dlgOpenFile.Title = My.Resources.strSelectBackgroundImage
            dlgOpenFile.InitialDirectory = g_strAppPath
            dlgOpenFile.Multiselect = False
            If dlgOpenFile.ShowDialog() = DialogResult.OK Then
                dlgOpenFile.Dispose()
                PlayingSurface.Image = Image.FromFile(dlgOpenFile.FileName)
                ' Compared in upper case, so any file whose path contains "box e background.jpg",
                ' in any letter case, gets Zoom; every other image gets Center.
                If InStr(dlgOpenFile.FileName.ToUpper, "BOX E BACKGROUND.JPG") = 0 Then
                    PlayingSurface.BackgroundImageLayout = ImageLayout.Center
                Else
                    PlayingSurface.BackgroundImageLayout = ImageLayout.Zoom
                End If
                ' The full path is kept and saved as the custom background setting.
                strBackGroundImage = dlgOpenFile.FileName
                SaveSetting("ZalbeVan's Game Suite", "Box E Options", "Custom Background", strBackGroundImage)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuOpenFile_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The board draws itself only while a game is running; otherwise only the surface's own image
    ''' shows.
    ''' </summary>
    Private Sub PlayingSurface_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PlayingSurface.Paint
        If g_bPlayingAGame Then objGameBoard.DrawBoard(e)
    End Sub

    ''' <summary>
    ''' The checkmark tracks the window state: checked means maximized, unchecked means normal.
    ''' </summary>
    Private Sub mnuPlayfullscreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlayfullscreen.Click
        If mnuPlayfullscreen.Checked = True Then
            mnuPlayfullscreen.Checked = False
            Me.WindowState = FormWindowState.Normal
        Else
            mnuPlayfullscreen.Checked = True
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub
#End Region

End Class
