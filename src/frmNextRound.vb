Option Strict Off

Public Class frmNextRound

    ''' <summary>
    ''' Each field stays Nothing until its property is set; Load reads all three only once, so set
    ''' them before the form is shown.
    ''' </summary>
    Private strButtonText As String
    Private strGameName As String
    Private strMessage As String

    Private Sub frmNextRound_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.Phydeaux

        Me.Text = strGameName

        ' Flushing after each line puts it in the log at once rather than when the writer is next
        ' flushed.
        ConstantsAndObjects.oLogWriter.WriteLine("Opening 'Next Round' dialog")
        ConstantsAndObjects.oLogWriter.Flush()

        picDecorative1.Image = My.Resources.Cards2
        picDecorative2.Image = My.Resources.Cards3

        lblMessage.Text = strMessage

        ' In Visual Basic a Nothing string equals "", so a button text never set also falls back
        ' to the resource text.
        If strButtonText = "" Then
            cmdOK.Text = My.Resources.strOKCMD
        Else
            cmdOK.Text = strButtonText
        End If

    End Sub
    Public Property Message() As String
        Get
            Message = strMessage
        End Get
        Set(ByVal strNewValue As String)
            strMessage = strNewValue
        End Set
    End Property
    Public Property GameName() As String
        Get
            GameName = strGameName
        End Get
        Set(ByVal strNewValue As String)
            strGameName = strNewValue
        End Set
    End Property
    Public Property ButtonText() As String
        Get
            ButtonText = strButtonText
        End Get
        Set(ByVal strNewValue As String)
            strButtonText = strNewValue
        End Set
    End Property

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Only this button writes the closing line; closing the window from its title bar skips
        ' it.
        ConstantsAndObjects.oLogWriter.WriteLine("Closing 'Next Round' dialog")
        ConstantsAndObjects.oLogWriter.Flush()

        Me.Close()

    End Sub

End Class
