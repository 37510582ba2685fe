Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.FileIO
Imports Outlook = Microsoft.Office.Interop.Outlook

Partial Public Class frmGoForElevens
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves both the play button and the play menu item through its two-event Handles
    ''' clause, so both start a game the same way; sender, which tells which of the two was clicked,
    ''' and e go unchanged to PlayGame.
    ''' </summary>
    Private Sub Play_Click(sender As Object, e As EventArgs) Handles cmdPlay.Click, mnuPlay.Click
        PlayGame(sender, e)
    End Sub
End Class
