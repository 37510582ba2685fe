''' <summary>
''' Lets a caller edit a round's time limit and scoring values by setting the public properties
''' before showing the dialog. Load fills each drop-down with fixed choices and selects the one
''' matching the stored field, adding the localized default marker when the value is the default.
''' Default reselects those marked entries, and Reset Warnings writes two flags to the per-user
''' settings store. OK and Cancel both close the dialog, whose result comes from the buttons'
''' DialogResult; only OK writes a closing line to the shared log.
''' </summary>
Public Class frmGoForElevensOptions
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click

        ' The designer gives this button DialogResult Cancel, so the caller's ShowDialog returns
        ' Cancel and nothing is logged.
        Me.Close()

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        ' Each log write is flushed at once so the line reaches the log straight away rather than
        ' waiting in the writer's buffer.
        oLogWriter.WriteLine("Closing " + Me.Text + " dialog")
        oLogWriter.Flush()

        ' The form's DialogResult becomes OK, which is what ShowDialog hands back to the caller.
        cmdOK.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub frmGoForElevensOptions_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The caption is set before the log line so the logged dialog name is the localized
            ' title.
            Me.Text = "Go 4 Elevens " & My.Resources.strOptions
            Me.Icon = My.Resources.Phydeaux

            oLogWriter.WriteLine("Opening " + Me.Text + " dialog")
            oLogWriter.Flush()

            cmdOK.Text = My.Resources.strOKCMD
            cmdCancel.Text = My.Resources.strCancelCMD
            cmdDefault.Text = My.Resources.strDefaultCMD
            cmdResetWarnings.Text = My.Resources.strResetWarningsCMD


            lblTimeLimit.Text = My.Resources.strTimeLimitPerRound & ":"
            lblElevensScore.Text = My.Resources.strPointsPerEleven & ":"
            lblSecondsScore.Text = My.Resources.strPointsPerSecond & ":"
            lblRemainingCardsScore.Text = My.Resources.strPointsPerCard & ":"
            lblScoreForBonus.Text = My.Resources.strPointsForBonusRound & ":"
            lblScoreClearingField.Text = My.Resources.strPointsForClearingUpperField & ":"
            lblCustomScoringWarning.Text = My.Resources.strNoteThatCustomScoreDontGoToTheWeb

            ' With DropDownList style, assigning Text selects the item whose text matches, so each
            ' entry here must be spelled exactly as the string built in the If below and in
            ' cmdDefault_Click.
            cboTimeLimitScore.Items.Add("30 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("45 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("60 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("75 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("90 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")")
            cboTimeLimitScore.Items.Add("120 " & My.Resources.strSeconds)
            ' Only the default value carries the marker. For example, 90 becomes "90 " plus the
            ' seconds word plus the bracketed default word, which picks the fifth entry, while 45
            ' gives the plain "45 " entry. A stored value outside this list matches no entry.
            If intTimeLimit = 90 Then
                cboTimeLimitScore.Text = intTimeLimit.ToString & " " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
            Else
                cboTimeLimitScore.Text = intTimeLimit.ToString & " " & My.Resources.strSeconds
            End If

            ' Same pattern as the time limit: fixed choices, with 1000 marked as the default.
            cboRemainingCardsScore.Items.Add("500")
            cboRemainingCardsScore.Items.Add("750")
            cboRemainingCardsScore.Items.Add("1000 (" & My.Resources.strDefault & ")")
            cboRemainingCardsScore.Items.Add("1250")
            cboRemainingCardsScore.Items.Add("1500")
            cboRemainingCardsScore.Items.Add("2000")
            cboRemainingCardsScore.Items.Add("3000")
            If intRemainingCardScore = 1000 Then
                cboRemainingCardsScore.Text = intRemainingCardScore.ToString & " (" & My.Resources.strDefault & ")"
            Else
                cboRemainingCardsScore.Text = intRemainingCardScore.ToString
            End If

            ' Points for clearing the upper field, with 10000 as the marked default.
            cboDeckCompletion.Items.Add("5000")
            cboDeckCompletion.Items.Add("7500")
            cboDeckCompletion.Items.Add("10000 (" & My.Resources.strDefault & ")")
            cboDeckCompletion.Items.Add("12500")
            cboDeckCompletion.Items.Add("15000")
            cboDeckCompletion.Items.Add("20000")
            cboDeckCompletion.Items.Add("30000")
            If intCompleteUpperFieldScore = 10000 Then
                cboDeckCompletion.Text = intCompleteUpperFieldScore.ToString & " (" & My.Resources.strDefault & ")"
            Else
                cboDeckCompletion.Text = intCompleteUpperFieldScore.ToString
            End If

            ' Points per remaining second, with 100 as the marked default.
            cboSecondsScore.Items.Add("25")
            cboSecondsScore.Items.Add("50")
            cboSecondsScore.Items.Add("75")
            cboSecondsScore.Items.Add("100 (" & My.Resources.strDefault & ")")
            cboSecondsScore.Items.Add("200")
            cboSecondsScore.Items.Add("300")
            cboSecondsScore.Items.Add("400")
            cboSecondsScore.Items.Add("500")
            If intRemainingSecondsScore = 100 Then
                cboSecondsScore.Text = intRemainingSecondsScore.ToString & " (" & My.Resources.strDefault & ")"
            Else
                cboSecondsScore.Text = intRemainingSecondsScore.ToString
            End If

            ' Points per eleven, with 1000 as the marked default.
            cboElevensScore.Items.Add("250")
            cboElevensScore.Items.Add("500")
            cboElevensScore.Items.Add("750")
            cboElevensScore.Items.Add("1000 (" & My.Resources.strDefault & ")")
            cboElevensScore.Items.Add("1250")
            cboElevensScore.Items.Add("1500")
            cboElevensScore.Items.Add("2000")
            cboElevensScore.Items.Add("3000")
            If intElevensScore = 1000 Then
                cboElevensScore.Text = intElevensScore.ToString & " (" & My.Resources.strDefault & ")"
            Else
                cboElevensScore.Text = intElevensScore.ToString
            End If

            ' Bonus-round threshold choices run up to 120000, which still fits the Integer backing
            ' field.
            cboScoreForBonus.Items.Add("50000")
            cboScoreForBonus.Items.Add("60000")
            cboScoreForBonus.Items.Add("70000")
            cboScoreForBonus.Items.Add("80000 (" & My.Resources.strDefault & ")")
            cboScoreForBonus.Items.Add("90000")
            cboScoreForBonus.Items.Add("100000")
            cboScoreForBonus.Items.Add("110000")
            cboScoreForBonus.Items.Add("120000")
            If lScoreForBonus = 80000 Then
                cboScoreForBonus.Text = lScoreForBonus.ToString & " (" & My.Resources.strDefault & ")"
            Else
                cboScoreForBonus.Text = lScoreForBonus.ToString
            End If
        Catch ex As Exception
            ' An exception stops the filling of any remaining drop-downs. Only the message is
            ' logged, and the dialog still opens with whatever was already set.
            oLogWriter.WriteLine("Error in frmGoForElevensOptions_Load: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' These backing fields are read only by Load, so the caller must assign the properties before
    ''' the form loads for the right entries to be selected.
    ''' </summary>
    Private intTimeLimit As Integer
    Public Property TimeLimit() As Integer
        Get
            Return intTimeLimit
        End Get
        Set(ByVal value As Integer)
            intTimeLimit = value
        End Set
    End Property

    Private intRemainingCardScore As Integer
    Public Property CardsRemainingPoints() As Integer
        Get
            Return intRemainingCardScore
        End Get
        Set(ByVal value As Integer)
            intRemainingCardScore = value
        End Set
    End Property

    Private intRemainingSecondsScore As Integer
    Public Property SecondsRemainingPoints() As Integer
        Get
            Return intRemainingSecondsScore
        End Get
        Set(ByVal value As Integer)
            intRemainingSecondsScore = value
        End Set
    End Property

    Private intCompleteUpperFieldScore As Integer
    Public Property CompleteUpperPoints() As Integer
        Get
            Return intCompleteUpperFieldScore
        End Get
        Set(ByVal value As Integer)
            intCompleteUpperFieldScore = value
        End Set
    End Property

    Private intElevensScore As Integer
    Public Property ElevensPoints() As Integer
        Get
            Return intElevensScore
        End Get
        Set(ByVal value As Integer)
            intElevensScore = value
        End Set
    End Property

    ''' <summary>
    ''' The property is Long but the field is Integer.
    ''' </summary>
    Private lScoreForBonus As Integer
    Public Property ScoreForBonus() As Long
        Get
            Return lScoreForBonus
        End Get
        Set(ByVal value As Long)
            ' CInt narrows the value and throws OverflowException for anything outside the Integer
            ' range of about plus or minus 2.1 billion.
            lScoreForBonus = CInt(value)
        End Set
    End Property

    Private Sub cmdDefault_Click(sender As Object, e As EventArgs) Handles cmdDefault.Click
        Try
            ' These strings repeat the marked entries built in Load and must stay identical to
            ' them, or the selection will not match.
            cboDeckCompletion.Text = "10000 (" & My.Resources.strDefault & ")"
            cboElevensScore.Text = "1000 (" & My.Resources.strDefault & ")"
            cboRemainingCardsScore.Text = "1000 (" & My.Resources.strDefault & ")"
            cboScoreForBonus.Text = "80000 (" & My.Resources.strDefault & ")"
            cboSecondsScore.Text = "100 (" & My.Resources.strDefault & ")"
            cboTimeLimitScore.Text = "90 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdDefault_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub cmdResetWarnings_Click(sender As Object, e As EventArgs) Handles cmdResetWarnings.Click
        ' SaveSetting writes under the current user's VB and VBA Program Settings registry key.
        ' CStr(True) stores the text "True", and both flags are set whatever their current values
        ' are.
        SaveSetting("ZalbeVan's Game Suite", "Go 4 Elevens Warnings", "Custom Scoring On", CStr(True))
        SaveSetting("ZalbeVan's Game Suite", "Go 4 Elevens Warnings", "Custom Scoring Off", CStr(True))
    End Sub
End Class
