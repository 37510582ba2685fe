''' <summary>
''' Tells the user the trial has ended, using localized texts set on Load, and logs opening and
''' closing via OK.
''' </summary>
Public Class frmExpired

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
        Me.Close()
    End Sub

    Private strGameName As String

    Private Sub frmExpired_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any exception here is swallowed, so the form still opens with the texts set before the
        ' failure.
        Try
            Me.Text = "ZalbeVan's Game Suite " & My.Resources.strInfo
            Me.Icon = My.Resources.Phydeaux

            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            Me.cmdOK.Text = My.Resources.strINeedToRegisterCMD

            ' Two vbCrLf leave a blank line before the thank-you text.
            Me.lblExpiredInfo.Text = My.Resources.strExpiredInfo1 & " ZalbeVan's Game Suite " & My.Resources.strExpiredInfo2 & vbCrLf & vbCrLf & My.Resources.strThankYou
        Catch ex As Exception

        End Try
    End Sub
End Class
