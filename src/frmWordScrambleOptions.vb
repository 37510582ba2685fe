''' <summary>
''' Lets a caller view five word-scramble scoring values in drop-down lists and logs each time the
''' dialog opens and closes. The caller sets the five properties before the dialog is shown, and
''' Load reads their backing fields to fill each list and select the matching entry, so a value set
''' after Load has run is not shown. Each list marks its default entry with a localized suffix, and
''' the defaults button selects those same entries by their exact text. The reset-warnings button
''' only writes two saved settings. OK and Cancel both go through Close, so FormClosing logs every
''' exit.
''' </summary>
Public Class frmWordScrambleOptions
    ''' <summary>
    ''' The designer gives Cancel a DialogResult of Cancel, so a ShowDialog caller gets Cancel, and
    ''' Close raises FormClosing, which writes the log line.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' The button's DialogResult is what a modal caller receives; Close then goes through
        ' FormClosing for logging.
        Me.cmdOK.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmWordScrambleOptions_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Me.Text is the localized title that Load set, so the closing line names the dialog the
        ' same way the opening line does. Flush writes the line out at once.
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
    End Sub

    Private Sub frmWordScrambleOptions_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The title is set before logging so that the opening line uses the localized name.
            Me.Text = "Word Scramble " & My.Resources.strOptions
            Me.Icon = My.Resources.Phydeaux

            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            Me.cmdOK.Text = My.Resources.strOKCMD
            Me.cmdCancel.Text = My.Resources.strCancelCMD
            Me.cmdDefault.Text = My.Resources.strDefaultCMD
            Me.cmdResetWarnings.Text = My.Resources.strResetWarningsCMD
            Me.lblTimeLimit.Text = My.Resources.strTimeLimitPerRound & ":"
            Me.lblTimeBonus.Text = My.Resources.strPointsPerSecond & ":"
            Me.lblPhraseCompletiononus.Text = My.Resources.strPointsForPhraseCompletion & ":"
            Me.lblScoreForBonus.Text = My.Resources.strPointsForBonusRound & ":"
            Me.lblGuessValue.Text = My.Resources.strPointsAwardedPerGuessRemaining & ":"
            Me.lblCustomScoringWarning.Text = My.Resources.strNoteThatCustomScoreDontGoToTheWeb

            cboTimeBonus.Items.Add("25")
            cboTimeBonus.Items.Add("50")
            cboTimeBonus.Items.Add("75")
            cboTimeBonus.Items.Add("100 (" & My.Resources.strDefault & ")")
            cboTimeBonus.Items.Add("200")
            cboTimeBonus.Items.Add("300")
            cboTimeBonus.Items.Add("400")
            cboTimeBonus.Items.Add("500")

            ' The default value's entry carries a suffix, so it must be matched by that full
            ' string; any other value is matched by its plain number, e.g. 200 selects "200". A
            ' value with no entry in the list, such as 150, has nothing to match.
            If intTimeBonusPerSecond = 100 Then
                cboTimeBonus.Text = "100 (" & My.Resources.strDefault & ")"
            Else
                cboTimeBonus.Text = intTimeBonusPerSecond.ToString
            End If

            cboTimeLimit.Items.Add("30 " & My.Resources.strSeconds)
            cboTimeLimit.Items.Add("45 " & My.Resources.strSeconds)
            cboTimeLimit.Items.Add("60 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")")
            cboTimeLimit.Items.Add("75 " & My.Resources.strSeconds)
            cboTimeLimit.Items.Add("90 " & My.Resources.strSeconds)
            cboTimeLimit.Items.Add("120 " & My.Resources.strSeconds)

            If intTimeLimit = 60 Then
                cboTimeLimit.Text = "60 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
            Else
                ' Time-limit entries include the localized seconds word, so 45 becomes "45 " &
                ' strSeconds to match its entry.
                cboTimeLimit.Text = intTimeLimit.ToString & " " & My.Resources.strSeconds
            End If

            cboGuessValue.Items.Add("1000")
            cboGuessValue.Items.Add("2000")
            cboGuessValue.Items.Add("3000 (" & My.Resources.strDefault & ")")
            cboGuessValue.Items.Add("4000")
            cboGuessValue.Items.Add("5000")
            cboGuessValue.Items.Add("6000")
            cboGuessValue.Items.Add("7000")
            cboGuessValue.Items.Add("8000")
            cboGuessValue.Items.Add("9000")
            cboGuessValue.Items.Add("10000")

            If intGuessPoints = 3000 Then
                cboGuessValue.Text = "3000 (" & My.Resources.strDefault & ")"
            Else
                cboGuessValue.Text = intGuessPoints.ToString()
            End If

            cboPhraseCompletiononus.Items.Add("1000")
            cboPhraseCompletiononus.Items.Add("5000")
            cboPhraseCompletiononus.Items.Add("7500")
            cboPhraseCompletiononus.Items.Add("10000")
            cboPhraseCompletiononus.Items.Add("20000")
            cboPhraseCompletiononus.Items.Add("30000 (" & My.Resources.strDefault & ")")
            cboPhraseCompletiononus.Items.Add("40000")
            cboPhraseCompletiononus.Items.Add("50000")
            cboPhraseCompletiononus.Items.Add("60000")
            cboPhraseCompletiononus.Items.Add("70000")
            cboPhraseCompletiononus.Items.Add("80000")
            cboPhraseCompletiononus.Items.Add("90000")
            cboPhraseCompletiononus.Items.Add("100000")

            If lPhraseCompletePoints = 30000 Then
                cboPhraseCompletiononus.Text = "30000 (" & My.Resources.strDefault & ")"
            Else
                cboPhraseCompletiononus.Text = lPhraseCompletePoints.ToString()
            End If

            cboScoreForBonus.Items.Add("100000")
            cboScoreForBonus.Items.Add("150000")
            cboScoreForBonus.Items.Add("250000 (" & My.Resources.strDefault & ")")
            cboScoreForBonus.Items.Add("350000")
            cboScoreForBonus.Items.Add("500000")

            If lScoreForBonus = 250000 Then
                cboScoreForBonus.Text = "250000 (" & My.Resources.strDefault & ")"
            Else
                cboScoreForBonus.Text = lScoreForBonus.ToString()
            End If
        Catch ex As Exception
            ' Any failure is logged and swallowed, so the dialog still opens with whatever labels
            ' and lists were filled before the error.
            Call oLogWriter.WriteLine("Error in frmWordScrambleOptions_Load: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' These fields start at 0 when the caller sets nothing, and 0 matches no list entry.
    ''' </summary>
    Private intTimeBonusPerSecond, intTimeLimit, intGuessPoints As Integer
    ''' <summary>
    ''' The bonus-round threshold and the phrase points are held as Long, and their properties
    ''' expose Long as well.
    ''' </summary>
    Private lScoreForBonus, lPhraseCompletePoints As Long

    ''' <summary>
    ''' Each property passes its value straight to or from the field that Load reads, so it must be
    ''' set before the form loads.
    ''' </summary>
    Public Property TimeBonusPerSecond() As Integer
        Get
            Return intTimeBonusPerSecond
        End Get
        Set(value As Integer)
            intTimeBonusPerSecond = value
        End Set
    End Property

    Public Property TimeLimit() As Integer
        Get
            Return intTimeLimit
        End Get
        Set(value As Integer)
            intTimeLimit = value
        End Set
    End Property

    Public Property GuessValue() As Integer
        Get
            Return intGuessPoints
        End Get
        Set(ByVal Value As Integer)
            intGuessPoints = Value
        End Set
    End Property

    Public Property PointsForBonusRound() As Long
        Get
            Return lScoreForBonus
        End Get
        Set(ByVal Value As Long)
            lScoreForBonus = Value
        End Set
    End Property

    Public Property PointsForPhraseCompletion() As Long
        Get
            Return lPhraseCompletePoints
        End Get
        Set(ByVal Value As Long)
            lPhraseCompletePoints = Value
        End Set
    End Property

    Private Sub cmdResetWarnings_Click(sender As Object, e As EventArgs) Handles cmdResetWarnings.Click
        ' SaveSetting stores both warning flags in the current user's Visual Basic program
        ' settings, and True is saved as its string form.
        SaveSetting("ZalbeVan's Game Suite", "Word Scramble Warnings", "Custom Scoring On", True)
        SaveSetting("ZalbeVan's Game Suite", "Word Scramble Warnings", "Custom Scoring Off", True)
    End Sub

    Private Sub cmdDefault_Click(sender As Object, e As EventArgs) Handles cmdDefault.Click
        ' Each string must equal, character for character, the default entry that Load added, or
        ' that entry is not selected, so the two places must change together.
        Me.cboTimeBonus.Text = "100 (" & My.Resources.strDefault & ")"
        Me.cboTimeLimit.Text = "60 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
        Me.cboScoreForBonus.Text = "250000 (" & My.Resources.strDefault & ")"
        Me.cboPhraseCompletiononus.Text = "30000 (" & My.Resources.strDefault & ")"
        Me.cboGuessValue.Text = "3000 (" & My.Resources.strDefault & ")"
    End Sub
End Class
