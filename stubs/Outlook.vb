' A stand-in for Outlook's interop, which can't be had on this machine. It holds only what
' frmComposeHighScore uses; Send writes the message as a text file into the Outbox folder beside
' the program instead of mailing it.
Namespace Global.Microsoft.Office.Interop.Outlook

    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Class Application

        Public Function CreateItem(ByVal ItemType As OlItemType) As Object
            Return New MailItem
        End Function

    End Class

    Public Class MailItem

        Public [To] As String
        Public Subject As String
        Public Body As String

        Public Sub Send()
            Dim strOutbox As String = Global.CybeRix.g_strAppPath & "Outbox\"
            IO.Directory.CreateDirectory(strOutbox)
            IO.File.WriteAllText(strOutbox & Format(Now, "yyyyMMdd_HHmmss_fff") & ".txt",
                                 [To] & vbCrLf & Subject & vbCrLf & vbCrLf & Body)
        End Sub

    End Class

End Namespace
