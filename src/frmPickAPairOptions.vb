''' <summary>
''' Edits the card-matching game's scoring options. The caller sets the seven properties before
''' showing the dialog, and those values flow into the fields. Load then fills each drop-down with
''' fixed choices and selects the entry whose text matches the stored value. The default value in
''' each list carries a localized "(default)" suffix, so the matching text has to be built the same
''' way in Load and in the Default button. Reset Warnings writes registry flags, while OK and Cancel
''' end the dialog with their dialog results. Opening and closing are written to the shared log.
''' </summary>
Public Class frmPickAPairOptions
    Private intCardRemainingPoints As Integer
    Private intPairPoints As Integer
    Private intRunPoints As Integer
    Private intTimeLimit As Integer
    Private intTimeRemainingPoints As Integer
    ''' <summary>
    ''' The bonus-round threshold and completion bonus are held as Double, unlike the Integer
    ''' fields. FieldCompletionBonus converts its value at the property boundary.
    ''' </summary>
    Private dBonusRoundScore As Double
    Private dFieldCompletionPoints As Double
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' The designer already gives cmdOK the OK result, so ShowDialog returns OK. Close then
        ' ends the modal loop.
        cmdOK.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' FormClosing fires for OK, Cancel and the title-bar close alike, so every way out logs one
    ''' line. Flush writes the line at once.
    ''' </summary>
    Private Sub frmPickAPairOptions_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
    End Sub
    ''' <summary>
    ''' Selections are made from the fields, so the properties must be set before the form loads.
    ''' Otherwise every field is zero and no default entry matches.
    ''' </summary>
    Private Sub frmPickAPairOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The title is set before the log line because that line includes Me.Text.
            Me.Text = "Pick a Pair " & My.Resources.strOptions
            Me.Icon = My.Resources.Phydeaux
            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()
            cmdOK.Text = My.Resources.strOKCMD
            cmdCancel.Text = My.Resources.strCancelCMD
            cmdDefault.Text = My.Resources.strDefaultCMD
            cmdResetWarnings.Text = My.Resources.strResetWarningsCMD
            lblCustomScoringWarning.Text = My.Resources.strNoteThatCustomScoreDontGoToTheWeb
            lblTimeLimit.Text = My.Resources.strTimeLimitPerRound & ":"
            lblCardRemainingPoints.Text = My.Resources.strPointsPerCard & ":"
            lblRunPoints.Text = My.Resources.strPointsPerRun & ":"
            lblTimeRemainingPoints.Text = My.Resources.strPointsPerSecond & ":"
            lblFieldCompletionBonus.Text = My.Resources.strCompletionBonus & ":"
            lblPairPoints.Text = My.Resources.strPointsPerPair & ":"
            lblScoreForBonus.Text = My.Resources.strPointsForBonusRound & ":"

            ' The item texts here must stay identical to the strings built below and in
            ' cmdDefault_Click. Selection works by exact text match.
            cboTimeLimitScore.Items.Add("30 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("60 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")")
            cboTimeLimitScore.Items.Add("90 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("120 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("150 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("180 " & My.Resources.strSeconds)

            ' A value of 60 must use the suffixed text to match its item. Any other value is
            ' rebuilt as number plus unit, e.g. 90 gives "90 " & strSeconds, matching the third
            ' item.
            If intTimeLimit = 60 Then
                cboTimeLimitScore.Text = "60 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
            Else
                cboTimeLimitScore.Text = intTimeLimit.ToString & " " & My.Resources.strSeconds
            End If

            cboCardsRemaining.Items.Add("50")
            cboCardsRemaining.Items.Add("250")
            cboCardsRemaining.Items.Add("300")
            cboCardsRemaining.Items.Add("500 (" & My.Resources.strDefault & ")")
            cboCardsRemaining.Items.Add("1000")
            cboCardsRemaining.Items.Add("2500")

            ' Same pattern as the time limit: only 500 needs the suffix. Plain values such as 250
            ' match their item through ToString.
            If intCardRemainingPoints = 500 Then
                cboCardsRemaining.Text = "500 (" & My.Resources.strDefault & ")"
            Else
                cboCardsRemaining.Text = intCardRemainingPoints.ToString
            End If
            cboRunPoints.Items.Add("100")
            cboRunPoints.Items.Add("200")
            cboRunPoints.Items.Add("300")
            cboRunPoints.Items.Add("400")
            cboRunPoints.Items.Add("500 (" & My.Resources.strDefault & ")")
            cboRunPoints.Items.Add("750")
            cboRunPoints.Items.Add("1000")
            cboRunPoints.Items.Add("2000")

            ' The run default is 500, the same number as the card default but a different list.
            If intRunPoints = 500 Then
                cboRunPoints.Text = "500 (" & My.Resources.strDefault & ")"
            Else
                cboRunPoints.Text = intRunPoints.ToString
            End If

            cboTimeRemaining.Items.Add("50")
            cboTimeRemaining.Items.Add("100 (" & My.Resources.strDefault & ")")
            cboTimeRemaining.Items.Add("200")
            cboTimeRemaining.Items.Add("300")
            cboTimeRemaining.Items.Add("500")
            cboTimeRemaining.Items.Add("750")
            cboTimeRemaining.Items.Add("1000")

            ' The per-second default is 100, the second item.
            If intTimeRemainingPoints = 100 Then
                cboTimeRemaining.Text = "100 (" & My.Resources.strDefault & ")"
            Else
                cboTimeRemaining.Text = intTimeRemainingPoints.ToString
            End If

            cboPairPoints.Items.Add("500")
            cboPairPoints.Items.Add("100")
            cboPairPoints.Items.Add("2000")
            cboPairPoints.Items.Add("3000 (" & My.Resources.strDefault & ")")
            cboPairPoints.Items.Add("4000")
            cboPairPoints.Items.Add("5000")
            cboPairPoints.Items.Add("7500")
            cboPairPoints.Items.Add("10000")

            ' The pair default is 3000. The list is not in ascending order, but matching is by
            ' text, so order does not matter.
            If intPairPoints = 3000 Then
                cboPairPoints.Text = "3000 (" & My.Resources.strDefault & ")"
            Else
                cboPairPoints.Text = intPairPoints.ToString
            End If

            cboFieldCompletion.Items.Add("1000")
            cboFieldCompletion.Items.Add("5000")
            cboFieldCompletion.Items.Add("10000 (" & My.Resources.strDefault & ")")
            cboFieldCompletion.Items.Add("12500")
            cboFieldCompletion.Items.Add("15000")
            cboFieldCompletion.Items.Add("20000")
            cboFieldCompletion.Items.Add("25000")

            ' Double.ToString prints whole numbers without decimals, e.g. 12500 gives "12500",
            ' which matches the list item.
            If dFieldCompletionPoints = 10000 Then
                cboFieldCompletion.Text = "10000 (" & My.Resources.strDefault & ")"
            Else
                cboFieldCompletion.Text = dFieldCompletionPoints.ToString
            End If

            cboScoreForBonus.Items.Add("40000")
            cboScoreForBonus.Items.Add("60000")
            cboScoreForBonus.Items.Add("80000 (" & My.Resources.strDefault & ")")
            cboScoreForBonus.Items.Add("100000")
            cboScoreForBonus.Items.Add("120000")
            cboScoreForBonus.Items.Add("150000")
            cboScoreForBonus.Items.Add("200000")
            ' Same as above: 80000 takes the suffix, and other whole values match their
            ' plain-number item.
            If dBonusRoundScore = 80000 Then
                cboScoreForBonus.Text = "80000 (" & My.Resources.strDefault & ")"
            Else
                cboScoreForBonus.Text = dBonusRoundScore.ToString
            End If

        Catch ex As Exception
            ' A failure anywhere in Load is only logged. The lists after the failing step stay
            ' empty and the form still opens.
            oLogWriter.WriteLine("Error in frmPickAPairOptions_Load: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    Public Property TimeLimit As Integer
        Get
            TimeLimit = intTimeLimit
        End Get
        Set(ByVal value As Integer)
            Me.intTimeLimit = value
        End Set
    End Property

    Public Property CardRemainingPoints As Integer
        Get
            CardRemainingPoints = intCardRemainingPoints
        End Get
        Set(ByVal value As Integer)
            Me.intCardRemainingPoints = value
        End Set
    End Property

    Public Property RunPoints As Integer
        Get
            RunPoints = intRunPoints
        End Get
        Set(ByVal value As Integer)
            Me.intRunPoints = value
        End Set
    End Property

    Public Property ScoreForBonus As Double
        Get
            ScoreForBonus = dBonusRoundScore
        End Get
        Set(ByVal value As Double)
            Me.dBonusRoundScore = value
        End Set
    End Property

    ''' <summary>
    ''' CInt rounds to the nearest integer, with halves going to even. Since the setter only takes
    ''' Integer values, a set-then-get round trip returns the same number.
    ''' </summary>
    Public Property FieldCompletionBonus As Integer
        Get
            FieldCompletionBonus = CInt(dFieldCompletionPoints)
        End Get
        Set(ByVal value As Integer)
            Me.dFieldCompletionPoints = value
        End Set
    End Property

    Public Property TimeRemainingPoints As Integer
        Get
            TimeRemainingPoints = intTimeRemainingPoints
        End Get
        Set(ByVal value As Integer)
            Me.intTimeRemainingPoints = value
        End Set
    End Property

    Public Property PairPoints As Integer
        Get
            PairPoints = intPairPoints
        End Get
        Set(ByVal value As Integer)
            Me.intPairPoints = value
        End Set
    End Property

    Private Sub cmdResetWarnings_Click(sender As Object, e As EventArgs) Handles cmdResetWarnings.Click

        ' SaveSetting writes to the current user's Visual Basic program-settings registry area,
        ' storing True as the text "True". Both keys are written every time, whatever their
        ' current values.
        SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Warnings", "Custom Scoring On", True)
        SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Warnings", "Custom Scoring Off", True)

    End Sub
    ''' <summary>
    ''' Only the drop-down selections change here; the backing fields and properties are left as
    ''' they were. Each string must match the suffixed item text added in Load exactly, or that box
    ''' selects nothing.
    ''' </summary>
    Private Sub cmdDefault_Click(sender As Object, e As EventArgs) Handles cmdDefault.Click
        cboScoreForBonus.Text = "80000 (" & My.Resources.strDefault & ")"
        cboPairPoints.Text = "3000 (" & My.Resources.strDefault & ")"
        cboCardsRemaining.Text = "500 (" & My.Resources.strDefault & ")"
        cboFieldCompletion.Text = "10000 (" & My.Resources.strDefault & ")"
        cboTimeLimitScore.Text = "60 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
        cboTimeRemaining.Text = "100 (" & My.Resources.strDefault & ")"
        cboRunPoints.Text = "500 (" & My.Resources.strDefault & ")"
    End Sub
End Class
