''' <summary>
''' Dialog that asks for the player's name after a high score. On load it shows localized captions,
''' logs the opening and prefills the current global name. On OK it rejects a name containing a
''' comma, uses the default name for a blank entry, then stores the name in the global and the saved
''' settings. Errors are logged rather than shown.
''' </summary>
Public Class frmUserName

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click

        Try

            ' The high-score list is stored comma-separated, so a comma in the name is refused and
            ' the dialog stays open.
            If InStr(txtUserName.Text, ",") <> 0 Then
                MsgBox(My.Resources.strSorryPlayerNameMayNotContain, MsgBoxStyle.Exclamation, "ZalbeVan's Game Suite")
                txtUserName.SelectAll()
                txtUserName.Focus()
                Exit Sub
            End If

            If txtUserName.Text = "" Then
                g_strUserName = g_strDefaultPlayerName
            Else
                g_strUserName = txtUserName.Text
            End If
            ' The global is set first, so it keeps the new name even if saving throws.
            SaveSetting("ZalbeVan's Game Suite", "General", "User Name", g_strUserName)

            ' Reached only on success; after an exception the dialog stays open.
            Me.Close()

        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdOK_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    Private Sub frmUserName_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
    End Sub

    Private Sub frmUserName_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try

            Me.Text = My.Resources.strEnterYourPlayerName
            Me.Icon = My.Resources.Phydeaux

            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            picTrophy.Image = My.Resources.Trophy
            lblMessage.Text = My.Resources.strYouHaveAchievedHighScore
            lblEnterName.Text = My.Resources.strEnterYourNameBelow
            cmdOK.Text = My.Resources.strOKCMD
            ' The current name is prefilled and selected, so typing replaces it outright.
            txtUserName.Text = g_strUserName
            txtUserName.SelectAll()

        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmUserName_Load: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

End Class
