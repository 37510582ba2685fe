''' <summary>
''' Shows a localized warning dialog, logging to oLogWriter when it opens and when OK closes it.
''' </summary>
Public Class frmCustomizedOptions

    Private Sub frmCustomizedOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = My.Resources.strWarning
        Me.Icon = My.Resources.Phydeaux

        oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
        oLogWriter.Flush()

        Me.cmdOK.Text = My.Resources.strOKCMD
        Me.chkDoNotShow.Text = My.Resources.strDontShowInFuture

        ' Centres the check box after its text is set, since AutoSize changes its width; a form
        ' width of 320 and a box width of 137 give CInt(91.5) = 92.
        Me.chkDoNotShow.Left = CInt(Me.Width / 2 - Me.chkDoNotShow.Width / 2)

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Me.Close()
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
    End Sub
End Class
