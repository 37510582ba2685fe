Public Class frmRegistration
    ''' <summary>
    ''' The designer gives this button DialogResult.OK, so a modal caller gets OK whichever caption
    ''' Load chose, and the log line uses the title that Load set.
    ''' </summary>
    Private Sub cmdPlayTrial_Click(sender As Object, e As EventArgs) Handles cmdPlayTrial.Click
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the code-entry dialog modally and reshapes this dialog into a single thank-you button
    ''' only when the global g_bRegisteredUser is True after that dialog returns; exceptions are
    ''' only logged, leaving the form as it was.
    ''' </summary>
    Private Sub cmdRegister_Click(sender As Object, e As EventArgs) Handles cmdRegister.Click
        Try
            Dim dlg As New frmGetRegCode
            dlg.ShowDialog()

            If g_bRegisteredUser = True Then
                cmdRegister.Visible = False
                cmdPlayTrial.Width = 150
                cmdPlayTrial.Text = My.Resources.strPlayRegVersionCMD
                ' Centres the widened button on the form's outer width: half the width minus 75,
                ' which is half of 150.
                cmdPlayTrial.Left = (Me.Width / 2) - (cmdPlayTrial.Width / 2)
                lblRegistrationInfo.Text = My.Resources.strWelcomeTo & " ZalbeVan's Game Suite!" & vbNewLine & vbNewLine _
                    & My.Resources.strAllFeaturesAreEnabledThankYouForRegistering
                ' Uses the default frmMain instance to hide its product code once the user is
                ' registered.
                frmMain.lblProductCode.Visible = False

            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdRegister_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try
    End Sub

    Private Sub frmRegistration_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = "ZalbeVan's Game Suite " & My.Resources.strRegistrationInfo
            Me.Icon = My.Resources.Phydeaux
            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            ' The count covers sessions of all games, and 60 is the limit: a count of 60 still
            ' shows the trial text, while 61 shows the expired text.
            Dim nPlayCount As Integer = GetPlayCountOfAllGames()

            cmdRegister.Text = My.Resources.strRegisterCMD

            If nPlayCount > 60 Then
                lblWelcome.Text = "ZalbeVan's Game Suite " & My.Resources.strRegistration & "!"
                ' Str puts a leading space before non-negative numbers, so Str(45) gives " 45" and
                ' Trim makes it "45".
                lblRegistrationInfo.Text = My.Resources.strThisTrialVersionHasExpiredRegistrationIsOnly _
                & " $9.95 " _
                    & My.Resources.strAndWillAllowYouUnlimitedUse & " ZalbeVan's Game Suite." & vbNewLine _
                & vbNewLine & My.Resources.strThisIsSessionNumber & " " & Trim(Str(nPlayCount)) & "."
                cmdPlayTrial.Text = My.Resources.strCancelCMD

            Else
                lblWelcome.Text = My.Resources.strWelcomeTo & " ZalbeVan's Game Suite"
                lblRegistrationInfo.Text = My.Resources.strThisTrialEditionWillExpireAfter & " " _
                    & Trim(Str(60)) & " " & My.Resources.strAllFeatureOfGameAreEnabled _
                    & " $9.95 " & My.Resources.strAndWillAllowYouUnlimitedUse & " ZalbeVan's Game Suite." & vbNewLine _
                & vbNewLine & My.Resources.strThisIsSessionNumber & " " & Trim(Str(nPlayCount)) & "."
                cmdPlayTrial.Text = My.Resources.strPlayTrialVersionCMD

            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmRegistration_Load: " & ex.Message)
            oLogWriter.Flush()

        End Try
    End Sub
    
End Class
