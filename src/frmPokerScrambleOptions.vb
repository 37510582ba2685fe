Public Class frmPokerScrambleOptions
    ''' <summary>
    ''' The designer gives this button DialogResult.Cancel, so closing here hands Cancel back to a
    ''' ShowDialog caller.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The designer already gives this button DialogResult.OK, so a ShowDialog caller sees OK
    ''' whether or not this line runs.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        cmdOK.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every way out, whether OK, Cancel or the close box, so each "Opening" log line gets
    ''' a matching "Closing" line. Flush writes it out at once.
    ''' </summary>
    Private Sub frmPickAPairOptions_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
    End Sub

    ''' <summary>
    ''' Fills each list and then picks the entry for the stored value. The fields are read only
    ''' here, so the caller must set the properties before the form loads.
    ''' </summary>
    Private Sub frmPickAPairOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The title is set first because the log lines below use Me.Text.
            Me.Text = "Poker Scramble " & My.Resources.strOptions

            Me.Icon = My.Resources.Phydeaux

            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()
            cmdOK.Text = My.Resources.strOKCMD

            cmdCancel.Text = My.Resources.strCancelCMD
            cmdDefault.Text = My.Resources.strDefaultCMD
            cmdResetWarnings.Text = My.Resources.strResetWarningsCMD
            lblCustomScoringWarning.Text = My.Resources.strNoteThatCustomScoreDontGoToTheWeb


            lblTimeLimit.Text = My.Resources.strTimeLimitPerRound & ":"
            lblOverwritesAllowed.Text = My.Resources.strOverWritesAllowed & ":"
            lblScoreForBonus.Text = My.Resources.strPointsForBonusRound & ":"
            lblCardSkips.Text = My.Resources.strNumberPassesAllowed & ":"

            ' The entries are plain strings, so a value is selected by assigning Text that equals
            ' one entry exactly.
            cboTimeLimit.Items.Add("40 " & My.Resources.strSeconds)
            cboTimeLimit.Items.Add("50 " & My.Resources.strSeconds)
            cboTimeLimit.Items.Add("60 " & My.Resources.strSeconds)
            cboTimeLimit.Items.Add("70 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")")
            cboTimeLimit.Items.Add("80 " & My.Resources.strSeconds)
            cboTimeLimit.Items.Add("90 " & My.Resources.strSeconds)
            cboTimeLimit.Items.Add("100 " & My.Resources.strSeconds)
            ' The default entry carries a localized suffix, so 70 needs its own string. Any other
            ' value is rebuilt as number, space and the seconds word; for example, 90 gives the
            ' sixth entry.
            If intTimeLimit = 70 Then
                cboTimeLimit.Text = "70 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
            Else
                cboTimeLimit.Text = intTimeLimit.ToString & " " & My.Resources.strSeconds
            End If

            cboCardSkips.Items.Add("1")
            cboCardSkips.Items.Add("2")
            cboCardSkips.Items.Add("3 (" & My.Resources.strDefault & ")")
            cboCardSkips.Items.Add("4")
            cboCardSkips.Items.Add("5")
            cboCardSkips.Items.Add("6")
            cboCardSkips.Items.Add("7")
            cboCardSkips.Items.Add("8")
            cboCardSkips.Items.Add("9")
            cboCardSkips.Items.Add("10")

            ' As with the time limit, only the default 3 has the suffix, so other counts such as 5
            ' match by their bare number.
            If intSkipsAllowed = 3 Then
                cboCardSkips.Text = "3 (" & My.Resources.strDefault & ")"
            Else
                cboCardSkips.Text = intSkipsAllowed.ToString
            End If


            cboOverwritesAllowed.Items.Add("1")
            cboOverwritesAllowed.Items.Add("2")
            cboOverwritesAllowed.Items.Add("3 (" & My.Resources.strDefault & ")")
            cboOverwritesAllowed.Items.Add("4")
            cboOverwritesAllowed.Items.Add("5")
            cboOverwritesAllowed.Items.Add("6")
            cboOverwritesAllowed.Items.Add("7")
            cboOverwritesAllowed.Items.Add("8")
            cboOverwritesAllowed.Items.Add("9")
            cboOverwritesAllowed.Items.Add("10")

            If intOverWritesAllowed = 3 Then
                cboOverwritesAllowed.Text = "3 (" & My.Resources.strDefault & ")"
            Else
                cboOverwritesAllowed.Text = intOverWritesAllowed.ToString
            End If

            cboScoreForBonus.Items.Add("75000")
            cboScoreForBonus.Items.Add("100000")
            cboScoreForBonus.Items.Add("150000")
            cboScoreForBonus.Items.Add("200000 (" & My.Resources.strDefault & ")")
            cboScoreForBonus.Items.Add("250000")
            cboScoreForBonus.Items.Add("300000")
            cboScoreForBonus.Items.Add("350000")
            ' dBonusRoundScore is a Double, and a whole value such as 150000 gives "150000" from
            ' ToString, which matches the third entry.
            If dBonusRoundScore = 200000 Then
                cboScoreForBonus.Text = "200000 (" & My.Resources.strDefault & ")"
            Else
                cboScoreForBonus.Text = dBonusRoundScore.ToString
            End If


        Catch ex As Exception
            ' A failure here is only logged, so the dialog still opens with whatever was filled in
            ' before the error.
            oLogWriter.WriteLine("Error in frmPickAPairOptions_Load: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The getter returns the field, and only the setter changes that field.
    ''' </summary>
    Public Property TimeLimit As Integer
        Get
            Return intTimeLimit
        End Get
        Set(value As Integer)
            intTimeLimit = value
        End Set
    End Property

    Public Property SkipsAllowed As Integer
        Get
            Return intSkipsAllowed
        End Get
        Set(value As Integer)
            intSkipsAllowed = value
        End Set
    End Property

    Public Property OverWritesAllowed As Integer
        Get
            Return intOverWritesAllowed
        End Get
        Set(value As Integer)
            intOverWritesAllowed = value
        End Set
    End Property

    Public Property ScoreForBonus As Double
        Get
            Return dBonusRoundScore
        End Get
        Set(value As Double)
            dBonusRoundScore = value
        End Set
    End Property

    ''' <summary>
    ''' These fields start at 0 until the caller sets them, and 0 is not one of the listed entries.
    ''' </summary>
    Private intOverWritesAllowed As Integer
    Private intSkipsAllowed As Integer
    Private intTimeLimit As Integer
    Private dBonusRoundScore As Double
    Private Sub cmdResetWarnings_Click(sender As Object, e As EventArgs) Handles cmdResetWarnings.Click
        ' SaveSetting writes to the current user's Visual Basic program settings in the registry.
        ' Storing "True" for both keys turns both custom-scoring warnings back on at once.
        SaveSetting("ZalbeVan's Game Suite", "Poker Scramble Warnings", "Custom Scoring On", CStr(True))
        SaveSetting("ZalbeVan's Game Suite", "Poker Scramble Warnings", "Custom Scoring Off", CStr(True))
    End Sub

    Private Sub cmdDefault_Click(sender As Object, e As EventArgs) Handles cmdDefault.Click
        ' Assigns the same default strings that Load uses, so each list selects its default entry.
        ' The backing fields keep their values.
        cboScoreForBonus.Text = "200000 (" & My.Resources.strDefault & ")"
        cboTimeLimit.Text = "70 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
        cboOverwritesAllowed.Text = "3 (" & My.Resources.strDefault & ")"
        cboCardSkips.Text = "3 (" & My.Resources.strDefault & ")"
    End Sub
End Class
