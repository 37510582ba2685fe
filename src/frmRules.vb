Public Class frmRules

    ''' <summary>
    ''' Builds the title, heading and pictures from strGameName and strGameRules, so GameName and
    ''' GameRules must be set before the form is shown; if a step throws, the error is logged and
    ''' the remaining controls keep their designer text.
    ''' </summary>
    Private Sub frmRules_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.Phydeaux
            ' The key "Word ScrambleModifyPhrases" shows phrase-editing help under the plain "Word
            ' Scramble" title and writes no opening log line, though cmdOK_Click still logs the
            ' closing.
            If strGameName = "Word ScrambleModifyPhrases" Then
                Me.Text = "Word Scramble"
                cmdOK.Text = My.Resources.strOKCMD
                lblWelcome.Text = My.Resources.strHowToModifyThePhrases & " " & vbNewLine & "Word Scramble"
                txtRules.Text = strGameRules
                picDecorative1.Image = My.Resources.W
                picDecorative2.Image = My.Resources.S
            Else

                Me.Text = strGameName & " " & My.Resources.strRules
                oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
                oLogWriter.Flush()

                cmdOK.Text = My.Resources.strOKCMD
                lblWelcome.Text = My.Resources.strHowToPlay & " " & vbNewLine & strGameName
                txtRules.Text = strGameRules
                ' determine the images to setup
                If strGameName = "Word Scramble" Then
                    picDecorative1.Image = My.Resources.W
                    picDecorative2.Image = My.Resources.S
                Else
                    If strGameName = "Box E" Then
                        picDecorative1.Image = My.Resources.RedGameBox
                        picDecorative2.Image = My.Resources.GreenGameBoxHighLited
                    Else
                        picDecorative1.Image = My.Resources.Cards1
                        picDecorative2.Image = My.Resources.Cards2
                    End If
                End If
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmRules_Load: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Plain accessor over strGameName, which Load reads when the form first loads.
    ''' </summary>
    Public Property GameName As String
        Get
            Return strGameName
        End Get
        Set(value As String)
            strGameName = value
        End Set
    End Property

    Public Property GameRules As String
        Get
            Return strGameRules
        End Get
        Set(value As String)
            strGameRules = value
        End Set
    End Property

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
        Me.Close()
    End Sub
    Private strGameName As String
    Private strGameRules As String
End Class
