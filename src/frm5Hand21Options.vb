Imports System.Math

''' <summary>
''' Dialog whose five private fields are filled through the public properties before it is shown,
''' and are used by Load to preselect each drop-down list; fields left unset stay 0.
''' </summary>
Public Class frm5Hand21Options
    Private intPassLimit As Integer
    ''' <summary>
    ''' dScoreforBonus is an Integer although its property is a Long, so values are narrowed on the
    ''' way in.
    ''' </summary>
    Private intHighTimeBonus, intLowTimeBonus, intTimeLimit, dScoreforBonus As Integer

    ''' <summary>
    ''' cmdCancel has DialogResult Cancel set in the designer, so a caller using ShowDialog sees
    ''' Cancel after this close.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Leaves DialogResult OK on the form after Close, which is how a ShowDialog caller tells OK
    ''' apart from Cancel or the title-bar close.
    ''' </summary>
    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        cmdOK.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs for every way of closing, so each "Opening" log entry gets a matching "Closing" entry;
    ''' Flush writes it out at once.
    ''' </summary>
    Private Sub frm5Hand21Options_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
    End Sub

    Private Sub frm5Hand21Options_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The title is set before logging so the "Opening" entry shows the localized dialog
            ' name.
            Me.Text = "5 Hand 21 " & My.Resources.strOptions
            Me.Icon = My.Resources.Phydeaux
            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()
            cmdOK.Text = My.Resources.strOKCMD
            cmdCancel.Text = My.Resources.strCancelCMD
            cmdDefault.Text = My.Resources.strDefaultCMD
            cmdResetWarnings.Text = My.Resources.strResetWarningsCMD
            lblCustomScoringWarning.Text = My.Resources.strNoteThatCustomScoreDontGoToTheWeb
            lblTimeLimit.Text = My.Resources.strTimeLimitPerRound & ":"
            lblCardPassLimit.Text = My.Resources.strNumberOfCardPasses & ":"
            lblScoreHiTimeBonus.Text = My.Resources.strTimeBonusUpperLimit & ":"
            lblScoreLowTimeBonus.Text = My.Resources.strTimeBonusLowerLimit & ":"
            lblScoreForBonus.Text = My.Resources.strPointsForBonusRound & ":"

            cboTimeLimitScore.Items.Add("30 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("45 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("60 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")")
            cboTimeLimitScore.Items.Add("75 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("90 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("120 " & My.Resources.strSeconds)

            ' The default item carries a "(Default)" suffix, so the default value needs its own
            ' text to match an item; for example 60 gives "60 Seconds (Default)" while 45 gives
            ' "45 Seconds".
            If intTimeLimit = 60 Then
                cboTimeLimitScore.Text = "60 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
            Else
                ' A value not offered in the list, such as the unset 0 giving "0 Seconds", matches
                ' no item.
                cboTimeLimitScore.Text = intTimeLimit.ToString & " " & My.Resources.strSeconds
            End If

            cboCardPassLimit.Items.Add("0")
            cboCardPassLimit.Items.Add("1" & " (" & My.Resources.strDefault & ")")
            cboCardPassLimit.Items.Add("2")
            cboCardPassLimit.Items.Add("3")
            cboCardPassLimit.Items.Add("4")
            cboCardPassLimit.Items.Add("5")

            ' Same default-suffix rule: 1 picks "1 (Default)", 3 picks "3"; an unset 0 matches the
            ' "0" item.
            If intPassLimit = 1 Then
                cboCardPassLimit.Text = "1 (" & My.Resources.strDefault & ")"
            Else
                cboCardPassLimit.Text = intPassLimit.ToString
            End If

            cboHighTimeBonus.Items.Add("250")
            cboHighTimeBonus.Items.Add("300 (" & My.Resources.strDefault & ")")
            cboHighTimeBonus.Items.Add("350")
            cboHighTimeBonus.Items.Add("400")
            cboHighTimeBonus.Items.Add("500")
            cboHighTimeBonus.Items.Add("600")

            ' 300 is the default here; an unset 0 matches no item.
            If intHighTimeBonus = 300 Then
                cboHighTimeBonus.Text = "300 (" & My.Resources.strDefault & ")"
            Else
                cboHighTimeBonus.Text = intHighTimeBonus.ToString
            End If

            cboLowTimeBonus.Items.Add("25")
            cboLowTimeBonus.Items.Add("50")
            cboLowTimeBonus.Items.Add("75")
            cboLowTimeBonus.Items.Add("100" & " (" & My.Resources.strDefault & ")")
            cboLowTimeBonus.Items.Add("150")
            cboLowTimeBonus.Items.Add("200")

            ' 100 is the default; any other listed value such as 75 is shown without the suffix.
            If intLowTimeBonus = 100 Then
                cboLowTimeBonus.Text = "100 (" & My.Resources.strDefault & ")"
            Else
                cboLowTimeBonus.Text = intLowTimeBonus.ToString
            End If

            cboScoreForBonus.Items.Add("50000")
            cboScoreForBonus.Items.Add("75000")
            cboScoreForBonus.Items.Add("100000")
            cboScoreForBonus.Items.Add("150000")
            cboScoreForBonus.Items.Add("200000" & " (" & My.Resources.strDefault & ")")
            cboScoreForBonus.Items.Add("300000")
            cboScoreForBonus.Items.Add("400000")

            ' 200000 is the default; the entries run up to 400000, above which a value matches no
            ' item.
            If dScoreforBonus = 200000 Then
                cboScoreForBonus.Text = "200000 (" & My.Resources.strDefault & ")"
            Else
                cboScoreForBonus.Text = dScoreforBonus.ToString
            End If

        Catch ex As Exception
            ' Any failure is only logged, and the dialog still opens with whatever labels and
            ' lists were filled before the error.
            oLogWriter.WriteLine("Error in frm5Hand21Options_Load: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Public Property TimeLimit() As Integer
        Get
            Return intTimeLimit
        End Get
        Set(value As Integer)
            intTimeLimit = value
        End Set
    End Property
    Public Property HighTimeBonusValue() As Integer
        Get
            Return intHighTimeBonus
        End Get
        Set(value As Integer)
            intHighTimeBonus = value
        End Set
    End Property
    Public Property LowTimeBonusValue() As Integer
        Get
            Return intLowTimeBonus
        End Get
        Set(value As Integer)
            intLowTimeBonus = value
        End Set
    End Property
    Public Property PassLimit() As Integer
        Get
            Return intPassLimit
        End Get
        Set(value As Integer)
            intPassLimit = value
        End Set
    End Property
    ''' <summary>
    ''' CInt raises OverflowException for values outside the Integer range, so callers must pass at
    ''' most 2147483647 and at least -2147483648.
    ''' </summary>
    Public Property ScoreForBonus() As Long
        Get
            Return dScoreforBonus
        End Get
        Set(value As Long)
            dScoreforBonus = CInt(value)
        End Set
    End Property

    ''' <summary>
    ''' Writes "True" to both custom-scoring warning keys in the per-user VB application settings;
    ''' the change is stored at once and is not undone by Cancel.
    ''' </summary>
    Private Sub cmdResetWarnings_Click(sender As System.Object, e As System.EventArgs) Handles cmdResetWarnings.Click
        SaveSetting("ZalbeVan's Game Suite", "5 Hand 21 Warnings", "Custom Scoring On", CStr(True))
        SaveSetting("ZalbeVan's Game Suite", "5 Hand 21 Warnings", "Custom Scoring Off", CStr(True))
    End Sub

    ''' <summary>
    ''' Only changes the shown selections to the items marked "(Default)"; the fields and properties
    ''' keep their old values.
    ''' </summary>
    Private Sub cmdDefault_Click(sender As Object, e As System.EventArgs) Handles cmdDefault.Click
        cboCardPassLimit.Text = "1 (" & My.Resources.strDefault & ")"
        cboHighTimeBonus.Text = "300 (" & My.Resources.strDefault & ")"
        cboLowTimeBonus.Text = "100 (" & My.Resources.strDefault & ")"
        cboScoreForBonus.Text = "200000 (" & My.Resources.strDefault & ")"
        cboTimeLimitScore.Text = "60 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
    End Sub
End Class
