''' <summary>
''' Shows the Triple Peaks scoring options: the caller stores seven current values through the
''' properties, then Load fills each drop-down with a fixed list of choices and selects the item
''' whose text matches the stored value. The defaults button reselects the items carrying the
''' localized default suffix, and the reset button writes both warning flags to the settings store.
''' Opening and closing are written to the shared log writer, and OK and Cancel close the form with
''' the DialogResult the designer assigned to each button.
''' </summary>
Public Class frmTriplePeaksOptions

    ''' <summary>
    ''' Backing fields for the public properties; Load reads them only to choose the initial
    ''' selection in each combo, so the caller has to set them before the form is shown.
    ''' </summary>
    Private intCardValue As Integer
    Private intLongRunValue As Integer
    Private intPeakCompletionPoints As Integer
    Private intRunPoints As Integer
    Private intTimeLimit As Integer
    Private intTimeRemainingPoints As Integer
    Private dBonusRoundScore As Double

    ''' <summary>
    ''' cmdCancel carries DialogResult.Cancel from the designer, so a ShowDialog caller gets Cancel
    ''' back after this Close.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub 'cmdCancel_Click

    ''' <summary>
    ''' The designer already gives cmdOK DialogResult.OK, so the form's result is OK when this
    ''' button closes it.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        cmdOK.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub 'cmdOK_Click

    ''' <summary>
    ''' Handles every way the form closes (OK, Cancel or the title bar), so each opening log line
    ''' gets a matching closing line; Flush writes it out at once.
    ''' </summary>
    Private Sub frmTriplePeaksOptions_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
    End Sub

    Private Sub frmTriplePeaksOptions_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ' Any exception is logged and swallowed, so the dialog still opens with whatever labels
        ' and items were filled in before the failure.
        Try

            ' The title is set first because the log lines below reuse Me.Text.
            Me.Text = "Triple Peaks " & My.Resources.strOptions
            Me.Icon = My.Resources.Phydeaux

            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            'First, set the control text, based on the current language
            cmdOK.Text = My.Resources.strOKCMD
            cmdCancel.Text = My.Resources.strCancelCMD
            cmdDefault.Text = My.Resources.strDefaultCMD
            cmdResetWarnings.Text = My.Resources.strResetWarningsCMD

            lbPeakCompletionBonus.Text = My.Resources.strPeakCompletionBonus & ":"
            lblTimeLimit.Text = My.Resources.strTimeLimitPerRound & ":"
            lblCardValue.Text = My.Resources.strInitialCardValue & ":"
            lblRunPoints.Text = My.Resources.str8CardRunCardValue & ":"
            lblScoreForBonus.Text = My.Resources.strPointsForBonusRound & ":"
            lblTimeRemainingPoints.Text = My.Resources.strPointsPerSecond & ":"
            lblLongRun.Text = My.Resources.strNumberOfCardsInALongRun & ":"
            lblCustomScoringWarning.Text = My.Resources.strNoteThatCustomScoreDontGoToTheWeb

            'Add items to the score combos
            'Time limit per round
            cboTimeLimitScore.Items.Add("30 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("60 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")")
            cboTimeLimitScore.Items.Add("90 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("120 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("150 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("180 " & My.Resources.strSeconds)

            ' Setting Text on a DropDownList combo selects the item with exactly the same text, so
            ' the default value needs its own branch to add the suffix: a limit of 90 builds "90 "
            ' & strSeconds and selects the third item, while 60 must become the suffixed second
            ' item.
            If intTimeLimit = 60 Then
                cboTimeLimitScore.Text = "60 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
            Else
                cboTimeLimitScore.Text = intTimeLimit.ToString & " " & My.Resources.strSeconds
            End If

            'Run Points
            cboRunPoints.Items.Add("100")
            cboRunPoints.Items.Add("250")
            cboRunPoints.Items.Add("500")
            cboRunPoints.Items.Add("750")
            cboRunPoints.Items.Add("1000 (" & My.Resources.strDefault & ")")
            cboRunPoints.Items.Add("1250")
            cboRunPoints.Items.Add("1500")
            cboRunPoints.Items.Add("2000")

            ' Every later combo follows the same pattern: the default (here 1000) is matched with
            ' its suffix and any other value by its plain digits, so 250 selects the second item.
            If intRunPoints = 1000 Then
                cboRunPoints.Text = "1000 (" & My.Resources.strDefault & ")"
            Else
                cboRunPoints.Text = intRunPoints.ToString
            End If

            'Time remaining
            cboTimeRemaining.Items.Add("50")
            cboTimeRemaining.Items.Add("100")
            cboTimeRemaining.Items.Add("200")
            cboTimeRemaining.Items.Add("300")
            cboTimeRemaining.Items.Add("500 (" & My.Resources.strDefault & ")")
            cboTimeRemaining.Items.Add("750")
            cboTimeRemaining.Items.Add("1000")

            If intTimeRemainingPoints = 500 Then
                cboTimeRemaining.Text = "500 (" & My.Resources.strDefault & ")"
            Else
                cboTimeRemaining.Text = intTimeRemainingPoints.ToString
            End If

            'Long run value
            cboLongRunValue.Items.Add("5")
            cboLongRunValue.Items.Add("6")
            cboLongRunValue.Items.Add("7 (" & My.Resources.strDefault & ")")
            cboLongRunValue.Items.Add("8")
            cboLongRunValue.Items.Add("9")
            cboLongRunValue.Items.Add("10")
            cboLongRunValue.Items.Add("11")

            If intLongRunValue = 7 Then
                cboLongRunValue.Text = "7 (" & My.Resources.strDefault & ")"
            Else
                cboLongRunValue.Text = intLongRunValue.ToString
            End If

            'Card value
            cboCardValue.Items.Add("25")
            cboCardValue.Items.Add("50")
            cboCardValue.Items.Add("75")
            cboCardValue.Items.Add("100 (" & My.Resources.strDefault & ")")
            cboCardValue.Items.Add("200")
            cboCardValue.Items.Add("300")
            cboCardValue.Items.Add("500")
            cboCardValue.Items.Add("1000")

            ' The item strings added above, the default branch here, and cmdDefault_Click must all
            ' build the default text the same way, or the default item will not be selected.
            If intCardValue = 100 Then
                cboCardValue.Text = "100 (" & My.Resources.strDefault & ")"
            Else
                cboCardValue.Text = intCardValue.ToString
            End If


            'Peak Completion Bonus
            cboPeakCompletion.Items.Add("1000")
            cboPeakCompletion.Items.Add("2500")
            cboPeakCompletion.Items.Add("5000 (" & My.Resources.strDefault & ")")
            cboPeakCompletion.Items.Add("7500")
            cboPeakCompletion.Items.Add("10000")
            cboPeakCompletion.Items.Add("20000")
            cboPeakCompletion.Items.Add("30000")

            If intPeakCompletionPoints = 5000 Then
                cboPeakCompletion.Text = "5000 (" & My.Resources.strDefault & ")"
            Else
                cboPeakCompletion.Text = intPeakCompletionPoints.ToString
            End If

            'Score for bonus round
            cboScoreForBonus.Items.Add("20000")
            cboScoreForBonus.Items.Add("40000")
            cboScoreForBonus.Items.Add("50000")
            cboScoreForBonus.Items.Add("60000 (" & My.Resources.strDefault & ")")
            cboScoreForBonus.Items.Add("70000")
            cboScoreForBonus.Items.Add("80000")
            cboScoreForBonus.Items.Add("90000")
            cboScoreForBonus.Items.Add("100000")

            If dBonusRoundScore = 60000 Then
                cboScoreForBonus.Text = "60000 (" & My.Resources.strDefault & ")"
            Else
                ' dBonusRoundScore is a Double, so this uses Double.ToString; whole values such as
                ' 50000.0 print as "50000", which matches the item text.
                cboScoreForBonus.Text = dBonusRoundScore.ToString
            End If

        Catch ex As Exception
            ' Only the message is logged; the form keeps loading and shows whatever state the
            ' combos had reached.
            oLogWriter.WriteLine("Error in frmTriplePeaksOptions_Load: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub 'frmTriplePeaksOptions_Load

    ''' <summary>
    ''' Each property only reads or writes its field, with no range check against the combo choices.
    ''' </summary>
    Public Property TimeLimit() As Integer
        Get
            Return intTimeLimit
        End Get
        Set(ByVal value As Integer)
            intTimeLimit = value
        End Set
    End Property

    ''' <summary>
    ''' PeakPoints maps to intPeakCompletionPoints, the value behind the peak completion combo.
    ''' </summary>
    Public Property PeakPoints() As Integer
        Get
            Return intPeakCompletionPoints
        End Get
        Set(ByVal value As Integer)
            intPeakCompletionPoints = value
        End Set
    End Property

    Public Property RunPoints() As Integer
        Get
            Return intRunPoints
        End Get
        Set(ByVal value As Integer)
            intRunPoints = value
        End Set
    End Property

    Public Property CardValue() As Integer
        Get
            Return intCardValue
        End Get
        Set(ByVal value As Integer)
            intCardValue = value
        End Set
    End Property

    ''' <summary>
    ''' ScoreForBonus is the one Double property and maps to dBonusRoundScore; Load compares it to
    ''' 60000 to pick the default item.
    ''' </summary>
    Public Property ScoreForBonus() As Double
        Get
            Return dBonusRoundScore
        End Get
        Set(ByVal value As Double)
            dBonusRoundScore = value
        End Set
    End Property

    Public Property TimeRemainingPoints() As Integer
        Get
            Return intTimeRemainingPoints
        End Get
        Set(ByVal value As Integer)
            intTimeRemainingPoints = value
        End Set
    End Property

    Public Property LongRunValue() As Integer
        Get
            Return intLongRunValue
        End Get
        Set(ByVal value As Integer)
            intLongRunValue = value
        End Set
    End Property

    ''' <summary>
    ''' SaveSetting stores each value as a string under the given application, section and key in
    ''' the per-user Visual Basic settings area of the registry; both keys in the Triple Peaks
    ''' Warnings section are set to True.
    ''' </summary>
    Private Sub cmdResetWarnings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdResetWarnings.Click

        'This just resets the warnings
        SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Warnings", "Custom Scoring On", True)
        SaveSetting("ZalbeVan's Game Suite", "Triple Peaks Warnings", "Custom Scoring Off", True)
    End Sub 'cmdResetWarnings_Click

    ''' <summary>
    ''' Changes only the combo selections, not the backing fields; each string must equal the
    ''' default item added in Load, suffix included, for an item to be selected.
    ''' </summary>
    Private Sub cmdDefault_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDefault.Click
        'Based on the language, select the defaults for the drop-downs
        cboScoreForBonus.Text = "60000 (" & My.Resources.strDefault & ")"
        cboLongRunValue.Text = "7 (" & My.Resources.strDefault & ")"
        cboCardValue.Text = "100 (" & My.Resources.strDefault & ")"
        cboPeakCompletion.Text = "5000 (" & My.Resources.strDefault & ")"
        cboTimeLimitScore.Text = "60 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
        cboTimeRemaining.Text = "500 (" & My.Resources.strDefault & ")"
        cboRunPoints.Text = "1000 (" & My.Resources.strDefault & ")"
    End Sub 'cmdDefault_Click
End Class
