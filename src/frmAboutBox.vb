''' <summary>
''' Load reads the game name and play count only once, so a caller must set GameName and PlayCount
''' before the dialog is shown; changes made afterwards never reach the labels.
''' </summary>
Public NotInheritable Class frmAboutBox
    Private strGameName As String
    Private intPlayCount As Integer

    ''' <summary>
    ''' Me.Text is the "About ..." caption that Load sets, so the opening and closing log lines name
    ''' the dialog the same way. Flushing puts the line on disk at once.
    ''' </summary>
    Private Sub frmAboutBox_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
    End Sub

    ''' <summary>
    ''' All of the setup is in one Try. If any step throws, the message is logged and every label
    ''' not yet filled keeps its designer placeholder text.
    ''' </summary>
    Private Sub frmAboutBox_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = String.Format("About {0}", "ZalbeVan's Game Suite")
            Me.Icon = My.Resources.Phydeaux
            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()
            Me.lblProductName.Text = My.Application.Info.ProductName
            Me.lblVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
            Me.lblCopyright.Text = My.Application.Info.Copyright
            Me.lblCompanyName.Text = My.Resources.strBroughtToYouBy & " " & My.Application.Info.CompanyName
            Me.lblDescription.Text = "ZalbeVan's Game Suite " & My.Resources.strAboutDescription1 & " http://gamesuite.example/GameSuite.htm. " & My.Resources.strAboutDescription2 & " support@gamesuite.example " & My.Resources.strAboutDescription3
            Me.picDecorative1.Image = My.Resources.PhydeauxSneaky
            Me.cmdOK.Text = My.Resources.strCoolDudeCMD

            ' The minute count runs from g_dStartTime to now.
            Dim lMinutes As Integer = CInt(DateDiff(DateInterval.Minute, g_dStartTime, Now))
            ' A session shorter than a minute shows as 1 minute rather than 0. For example, 40
            ' seconds in, the label reads "1" with the singular minute word.
            If lMinutes = 0 Then lMinutes = 1
            ' The text depends only on lMinutes. A play count of 1 and any other count build the
            ' same string; the minute count alone picks singular or plural.
            If intPlayCount = 1 Then
                If lMinutes = 1 Then
                    ' "#,###,###" groups thousands, so 1234 shows as "1,234" with the culture's
                    ' separator. A count of 0 formats as an empty string.
                    Me.lblStats.Text = My.Resources.strYouHavePlayed & " " & strGameName & " " & Format(intPlayCount, "#,###,###") & " " & _
                                       My.Resources.strThisGameSessionHasLasted & " " & Format(lMinutes, "#,###,###") & " " & _
                                       My.Resources.strMinute & "."
                Else
                    Me.lblStats.Text = My.Resources.strYouHavePlayed & " " & strGameName & " " & Format(intPlayCount, "#,###,###") & " " & _
                                       My.Resources.strThisGameSessionHasLasted & " " & Format(lMinutes, "#,###,###") & " " & _
                                       My.Resources.strMinutes & "."
                End If
            Else
                If lMinutes = 1 Then
                    Me.lblStats.Text = My.Resources.strYouHavePlayed & " " & strGameName & " " & Format(intPlayCount, "#,###,###") & " " & _
                                       My.Resources.strThisGameSessionHasLasted & " " & Format(lMinutes, "#,###,###") & " " & _
                                       My.Resources.strMinute & "."
                Else
                    Me.lblStats.Text = My.Resources.strYouHavePlayed & " " & strGameName & " " & Format(intPlayCount, "#,###,###") & " " & _
                                       My.Resources.strThisGameSessionHasLasted & " " & Format(lMinutes, "#,###,###") & " " & _
                                       My.Resources.strMinutes & "."
                End If
            End If
            ' The thanks text is added after whichever branch built the stats sentence.
            Me.lblStats.Text &= " " & My.Resources.strThanksForPlaying

            ' The global registration flag picks the edition text: blue for registered, red for
            ' trial.
            If g_bRegisteredUser Then
                lblRegistered.ForeColor = Color.Blue
                lblRegistered.Text = My.Resources.strRegisteredEdition
            Else
                lblRegistered.ForeColor = Color.Red
                lblRegistered.Text = My.Resources.strTrialEdition
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmAboutBox_Load: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, which writes the closing log entry.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Public Property GameName() As String
        Get
            Return strGameName
        End Get
        Set(ByVal value As String)
            strGameName = value
        End Set
    End Property

    Public Property PlayCount() As Integer
        Get
            Return intPlayCount
        End Get
        Set(ByVal value As Integer)
            intPlayCount = value
        End Set
    End Property
End Class
