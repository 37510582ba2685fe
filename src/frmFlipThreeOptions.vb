''' <summary>
''' Lets the player see the round time limit and each scoring value in drop-down lists, switch all
''' of them to their default entries, and re-enable three warning prompts. The caller sets the
''' values through the public properties before the form loads. The Load handler then fills each
''' list and selects the item whose text matches the stored value, tagging the default item with the
''' localized default word. The properties only store and return their backing fields. The dialog
''' closes with OK or Cancel as the caller's result, and both opening and closing are written to the
''' shared log writer.
''' </summary>
Public Class frmFlipThreeOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backing fields for the public properties. Load reads them once to choose each list's
    ''' selection, so they must be set before the form is shown.
    ''' </summary>
    Dim intCardDeductionPoints As Integer
    Dim intRunPoints As Integer
    Dim intTimeLimit As Integer
    Dim intTimeRemainingPoints As Integer
    Dim intFlushPoints As Integer
    Dim intTriplePoints As Integer
    ''' <summary>
    ''' The bonus-round threshold and the deck completion bonus are kept as Double. The deck value
    ''' is exposed as Integer through DeckCompletionBonus.
    ''' </summary>
    Dim dBonusRoundScore As Double
    Dim dDeckCompletionPoints As Double

    ''' <summary>
    ''' The button's designer DialogResult is Cancel, so a modal caller sees Cancel, and FormClosing
    ''' still logs the close.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        ' Matches the designer setting, so a modal ShowDialog returns OK to the caller.
        Me.cmdOK.DialogResult = DialogResult.OK

        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs on every close path, whether OK, Cancel or the title bar. Me.Text is the localized
    ''' title set in Load, so the opening and closing log lines name the dialog the same way.
    ''' </summary>
    Private Sub frmFlipThreeOptions_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
    End Sub

    Private Sub frmFlipThreeOptions_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Any exception here is only logged. The remaining list setup is skipped, and the dialog
        ' still opens with whatever was filled so far.
        Try

            ' The title is set before logging so the opening log line carries it.
            Me.Text = "Flip Three " & My.Resources.strOptions

            Me.Icon = My.Resources.Phydeaux

            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            cmdOK.Text = My.Resources.strOKCMD
            cmdCancel.Text = My.Resources.strCancelCMD
            cmdDefault.Text = My.Resources.strDefaultCMD
            cmdResetWarnings.Text = My.Resources.strResetWarningsCMD

            lblCustomScoringWarning.Text = My.Resources.strNoteThatCustomScoreDontGoToTheWeb
            lblTimeLimit.Text = My.Resources.strTimeLimitPerRound & ":"
            lblCardDeductionScore.Text = My.Resources.strPointsDeductedForUnplayedCards & ":"
            lblRunPoints.Text = My.Resources.strPointsPerRun & ":"
            lblTimeRemainingPoints.Text = My.Resources.strPointsPerSecond & ":"
            lblDeckCompletionBonus.Text = My.Resources.strDeckCompletionBonus & ":"
            lblFlushPoints.Text = My.Resources.strPointsPerFlush & ":"
            lblTriplePoints.Text = My.Resources.strPointsPerTriple & ":"
            lblScoreForBonus.Text = My.Resources.strPointsForBonusRound & ":"

            ' Each item's text is the number followed by the localized seconds word. The default
            ' item also carries the localized default tag in brackets, so the selection below must
            ' rebuild exactly the same string.
            cboTimeLimitScore.Items.Add("30 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("60 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("90 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("120 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")")
            cboTimeLimitScore.Items.Add("150 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("180 " & My.Resources.strSeconds)

            ' Assigning Text on these lists picks the item with that exact string. For example, a
            ' stored 120 yields the tagged default item, while 90 yields "90 " plus the seconds
            ' word, matching the third item.
            If intTimeLimit = 120 Then
                cboTimeLimitScore.Text = "120 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
            Else
                cboTimeLimitScore.Text = intTimeLimit.ToString & " " & My.Resources.strSeconds
            End If

            cboCardDeduction.Items.Add("50")
            cboCardDeduction.Items.Add("100")
            cboCardDeduction.Items.Add("250 (" & My.Resources.strDefault & ")")
            cboCardDeduction.Items.Add("300")
            cboCardDeduction.Items.Add("500")
            cboCardDeduction.Items.Add("1000")

            ' Same pattern with bare numbers: 250 selects the tagged default item, and 500 selects
            ' the item "500".
            If intCardDeductionPoints = 250 Then
                cboCardDeduction.Text = "250 (" & My.Resources.strDefault & ")"
            Else
                cboCardDeduction.Text = intCardDeductionPoints.ToString
            End If

            cboRunPoints.Items.Add("100")
            cboRunPoints.Items.Add("200")
            cboRunPoints.Items.Add("300 (" & My.Resources.strDefault & ")")
            cboRunPoints.Items.Add("400")
            cboRunPoints.Items.Add("500")
            cboRunPoints.Items.Add("750")
            cboRunPoints.Items.Add("1000")
            cboRunPoints.Items.Add("2000")

            ' A stored 300 must use the tagged text, because the list has no plain "300" item.
            If intRunPoints = 300 Then
                cboRunPoints.Text = "300 (" & My.Resources.strDefault & ")"
            Else
                cboRunPoints.Text = intRunPoints.ToString
            End If

            cboTimeRemaining.Items.Add("50")
            cboTimeRemaining.Items.Add("100")
            cboTimeRemaining.Items.Add("200 (" & My.Resources.strDefault & ")")
            cboTimeRemaining.Items.Add("300")
            cboTimeRemaining.Items.Add("500")
            cboTimeRemaining.Items.Add("750")
            cboTimeRemaining.Items.Add("1000")

            ' Only 200 maps to the tagged item; any other listed value matches its plain digits.
            If intTimeRemainingPoints = 200 Then
                cboTimeRemaining.Text = "200 (" & My.Resources.strDefault & ")"
            Else
                cboTimeRemaining.Text = intTimeRemainingPoints.ToString
            End If

            cboFlushPoints.Items.Add("1000")
            cboFlushPoints.Items.Add("2500")
            cboFlushPoints.Items.Add("5000 (" & My.Resources.strDefault & ")")
            cboFlushPoints.Items.Add("7500")
            cboFlushPoints.Items.Add("10000")
            cboFlushPoints.Items.Add("15000")

            ' The flush default is 5000; the other listed values are compared as plain digits.
            If intFlushPoints = 5000 Then
                cboFlushPoints.Text = "5000 (" & My.Resources.strDefault & ")"
            Else
                cboFlushPoints.Text = intFlushPoints.ToString
            End If

            cboTriplePoints.Items.Add("1000")
            cboTriplePoints.Items.Add("2500")
            cboTriplePoints.Items.Add("5000")
            cboTriplePoints.Items.Add("6000 (" & My.Resources.strDefault & ")")
            cboTriplePoints.Items.Add("7000")
            cboTriplePoints.Items.Add("8000")
            cboTriplePoints.Items.Add("10000")
            cboTriplePoints.Items.Add("15000")

            ' The triple default is 6000, the fourth of eight items.
            If intTriplePoints = 6000 Then
                cboTriplePoints.Text = "6000 (" & My.Resources.strDefault & ")"
            Else
                cboTriplePoints.Text = intTriplePoints.ToString
            End If

            cboDeckCompletion.Items.Add("10000")
            cboDeckCompletion.Items.Add("12500")
            cboDeckCompletion.Items.Add("15000 (" & My.Resources.strDefault & ")")
            cboDeckCompletion.Items.Add("17500")
            cboDeckCompletion.Items.Add("20000")
            cboDeckCompletion.Items.Add("250000")
            cboDeckCompletion.Items.Add("300000")

            ' The Double is formatted with ToString, which for a whole number such as 17500 gives
            ' plain digits with no decimal point or separators, matching the list items.
            If dDeckCompletionPoints = 15000 Then
                cboDeckCompletion.Text = "15000 (" & My.Resources.strDefault & ")"
            Else
                cboDeckCompletion.Text = dDeckCompletionPoints.ToString
            End If

            cboScoreForBonus.Items.Add("50000")
            cboScoreForBonus.Items.Add("75000")
            cboScoreForBonus.Items.Add("100000 (" & My.Resources.strDefault & ")")
            cboScoreForBonus.Items.Add("150000")
            cboScoreForBonus.Items.Add("250000")
            cboScoreForBonus.Items.Add("350000")
            cboScoreForBonus.Items.Add("500000")

            ' The threshold is compared as an exact Double, so only precisely 100000 selects the
            ' tagged default.
            If dBonusRoundScore = 100000 Then
                cboScoreForBonus.Text = "100000 (" & My.Resources.strDefault & ")"
            Else
                cboScoreForBonus.Text = dBonusRoundScore.ToString
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmFlipThreeOptions_Load: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Plain get and set over the backing field, with no range check. Load can only preselect a
    ''' value that equals one of the listed numbers.
    ''' </summary>
    Public Property TimeLimit() As Integer
        Get
            Return intTimeLimit
        End Get
        Set(ByVal intValue As Integer)
            intTimeLimit = intValue
        End Set
    End Property

    Public Property CardDeductionPoints() As Integer
        Get
            Return intCardDeductionPoints
        End Get
        Set(ByVal intValue As Integer)
            intCardDeductionPoints = intValue
        End Set
    End Property

    Public Property RunPoints() As Integer
        Get
            Return intRunPoints
        End Get
        Set(ByVal intValue As Integer)
            intRunPoints = intValue
        End Set
    End Property

    ''' <summary>
    ''' Exposed as Double, unlike the other scores, to match its backing field.
    ''' </summary>
    Public Property ScoreForBonus() As Double
        Get
            Return dBonusRoundScore
        End Get
        Set(ByVal dblValue As Double)

            dBonusRoundScore = dblValue

        End Set
    End Property

    ''' <summary>
    ''' Stored as Double but returned through CInt. Values assigned through this setter are always
    ''' whole numbers, so they come back unchanged.
    ''' </summary>
    Public Property DeckCompletionBonus() As Integer
        Get
            Return CInt(dDeckCompletionPoints)
        End Get
        Set(ByVal intValue As Integer)

            dDeckCompletionPoints = intValue

        End Set
    End Property

    Public Property FlushPoints() As Integer
        Get
            Return intFlushPoints
        End Get
        Set(ByVal intValue As Integer)
            intFlushPoints = intValue
        End Set
    End Property

    Public Property TimeRemainingPoints() As Integer
        Get
            Return intTimeRemainingPoints
        End Get
        Set(ByVal intValue As Integer)
            intTimeRemainingPoints = intValue
        End Set
    End Property

    Public Property TriplePoints() As Integer
        Get
            Return intTriplePoints
        End Get
        Set(ByVal intValue As Integer)
            intTriplePoints = intValue
        End Set
    End Property

    ''' <summary>
    ''' Writes immediately to the per-user Visual Basic settings store, whether or not the dialog
    ''' later ends with OK or Cancel. The Boolean True is stored in its string form, and all three
    ''' warning keys are turned back on.
    ''' </summary>
    Private Sub cmdResetWarnings_Click(sender As Object, e As EventArgs) Handles cmdResetWarnings.Click

        SaveSetting("ZalbeVan's Game Suite", "Flip Three Warnings", "Custom Scoring On", True)
        SaveSetting("ZalbeVan's Game Suite", "Flip Three Warnings", "Custom Scoring Off", True)
        SaveSetting("ZalbeVan's Game Suite", "Flip Three Warnings", "No Legal Moves Remain", True)

    End Sub

    ''' <summary>
    ''' Changes only the visible selections to the tagged default items. The backing fields, and
    ''' therefore the properties, keep their earlier values.
    ''' </summary>
    Private Sub cmdDefault_Click(sender As Object, e As EventArgs) Handles cmdDefault.Click

        cboScoreForBonus.Text = "100000 (" & My.Resources.strDefault & ")"
        cboTriplePoints.Text = "6000 (" & My.Resources.strDefault & ")"
        cboFlushPoints.Text = "5000 (" & My.Resources.strDefault & ")"
        cboCardDeduction.Text = "250 (" & My.Resources.strDefault & ")"
        cboDeckCompletion.Text = "15000 (" & My.Resources.strDefault & ")"

        cboTimeLimitScore.Text = "120 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
        cboTimeRemaining.Text = "200 (" & My.Resources.strDefault & ")"
        cboRunPoints.Text = "300 (" & My.Resources.strDefault & ")"

    End Sub

End Class
