''' <summary>
''' Holds the game's scoring and timer settings for an options dialog. The caller assigns the six
''' properties before showing the form, because Load reads the backing fields to pick each combo
''' box's starting entry. Load also gives every caption its localized text and fills the fixed
''' choice lists. The Default button only rewrites the combo text, and Reset Warnings writes saved
''' settings at once, apart from OK or Cancel. Every open and close is written to the shared log
''' writer.
''' </summary>
Public Class frmCrazyForEightsOptions
    ''' <summary>
    ''' Backing fields for the public properties, read by Load to choose each list's starting entry.
    ''' </summary>
    Private intMoveTimerLowerLimit As Integer
    Private intMoveTimerUpperLimit As Integer
    Private intTimeBonus As Integer
    Private intTimeLimit As Integer
    ''' <summary>
    ''' Both values are whole numbers held as Double; the Long and Integer properties convert on the
    ''' way in and out, and the list values (at most 9000000) are stored exactly.
    ''' </summary>
    Private dDeckCompletion As Double
    Private dScoreforBonus As Double


    ''' <summary>
    ''' The designer gives this button DialogResult Cancel, so a caller using ShowDialog gets Cancel
    ''' back.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The designer has already set this button's DialogResult to OK, so a caller using ShowDialog
    ''' gets OK back after Close.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'Pass everything back and close the form
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    ''' <summary>
    ''' Me.Text holds the localized title set in Load, so the log names the dialog the same way on
    ''' open and close; Flush pushes the line out right away.
    ''' </summary>
    Private Sub frmCrazyForEightsOptions_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ConstantsAndObjects.oLogWriter.WriteLine("Closing " + Me.Text + " dialog")
        ConstantsAndObjects.oLogWriter.Flush()
    End Sub


    ''' <summary>
    ''' Must run after the caller has set the properties, since every starting selection comes from
    ''' the backing fields.
    ''' </summary>
    Private Sub frmCrazyForEightsOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any exception is logged and swallowed, so the dialog still opens, possibly with some
        ' lists left unfilled.
        Try

            Me.Text = "Crazy for Eights " & My.Resources.strOptions
            Me.Icon = My.Resources.Phydeaux

            ConstantsAndObjects.oLogWriter.WriteLine("Opening " + Me.Text + " dialog")
            ConstantsAndObjects.oLogWriter.Flush()

            cmdOK.Text = My.Resources.strOKCMD
            cmdCancel.Text = My.Resources.strCancelCMD
            cmdDefault.Text = My.Resources.strDefaultCMD
            cmdResetWarnings.Text = My.Resources.strResetWarningsCMD

            lblCustomScoringWarning.Text = My.Resources.strNoteThatCustomScoreDontGoToTheWeb


            lblTimeLimit.Text = My.Resources.strTimeLimitPerRound & ":"
            lblHighMoveTimer.Text = My.Resources.strMoveTimerMaxValue & ":"
            lblLowMoveTimer.Text = My.Resources.strMoveTimerMinValue & ":"
            lblTimeBonus.Text = My.Resources.strPointsPerSecond & ":"
            lblDeckCompletionBonus.Text = My.Resources.strDeckCompletionBonus & ":"
            lblBonusRoundScore.Text = My.Resources.strPointsForBonusRound & ":"

            'Fill in the lists
            cboTimeLimitScore.Items.Add("30 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("45 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("60 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("75 " & My.Resources.strSeconds)
            cboTimeLimitScore.Items.Add("90 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")")
            cboTimeLimitScore.Items.Add("120 " & My.Resources.strSeconds)

            ' The default entry carries a localized suffix, so it needs its own exact string; any
            ' other value is built the same way as the plain items, for example 45 gives "45 "
            ' plus strSeconds, which matches the second item.
            If intTimeLimit = 90 Then
                cboTimeLimitScore.Text = "90 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
            Else
                cboTimeLimitScore.Text = intTimeLimit.ToString & " " & My.Resources.strSeconds
            End If

            cboHighMoveTimer.Items.Add("30")
            cboHighMoveTimer.Items.Add("40 (" & My.Resources.strDefault & ")")
            cboHighMoveTimer.Items.Add("50")
            cboHighMoveTimer.Items.Add("75")
            cboHighMoveTimer.Items.Add("100")
            cboHighMoveTimer.Items.Add("200")


            ' Same pattern with no unit: the value 40 maps to the entry with the default suffix,
            ' and for example 75 maps to "75".
            If intMoveTimerUpperLimit = 40 Then
                cboHighMoveTimer.Text = "40 (" & My.Resources.strDefault & ")"
            Else
                cboHighMoveTimer.Text = intMoveTimerUpperLimit.ToString
            End If
            cboLowMoveTimer.Items.Add("1")
            cboLowMoveTimer.Items.Add("5 (" & My.Resources.strDefault & ")")
            cboLowMoveTimer.Items.Add("10")
            cboLowMoveTimer.Items.Add("15")
            cboLowMoveTimer.Items.Add("20")
            cboLowMoveTimer.Items.Add("25")

            If intMoveTimerLowerLimit = 5 Then
                cboLowMoveTimer.Text = "5 (" & My.Resources.strDefault & ")"
            Else
                cboLowMoveTimer.Text = intMoveTimerLowerLimit.ToString
            End If
            cboTimeBonus.Items.Add("25")
            cboTimeBonus.Items.Add("50")
            cboTimeBonus.Items.Add("75")
            cboTimeBonus.Items.Add("100 (" & My.Resources.strDefault & ")")
            cboTimeBonus.Items.Add("150")
            cboTimeBonus.Items.Add("200")

            If intTimeBonus = 100 Then
                cboTimeBonus.Text = "100 (" & My.Resources.strDefault & ")"
            Else
                cboTimeBonus.Text = intTimeBonus.ToString
            End If

            cboDeckCompletion.Items.Add("10000")
            cboDeckCompletion.Items.Add("25000")
            cboDeckCompletion.Items.Add("30000")
            cboDeckCompletion.Items.Add("40000")
            cboDeckCompletion.Items.Add("50000 (" & My.Resources.strDefault & ")")
            cboDeckCompletion.Items.Add("75000")
            cboDeckCompletion.Items.Add("100000")

            ' Double.ToString of a whole number prints no decimals, so 25000 gives "25000" and
            ' matches its list item.
            If dDeckCompletion = 50000 Then
                cboDeckCompletion.Text = "50000 (" & My.Resources.strDefault & ")"
            Else
                cboDeckCompletion.Text = dDeckCompletion.ToString
            End If

            cboBonusRoundScore.Items.Add("1000000")
            cboBonusRoundScore.Items.Add("2500000")
            cboBonusRoundScore.Items.Add("3000000")
            cboBonusRoundScore.Items.Add("4000000")
            cboBonusRoundScore.Items.Add("5000000 (" & My.Resources.strDefault & ")")
            cboBonusRoundScore.Items.Add("7500000")
            cboBonusRoundScore.Items.Add("9000000")

            ' The default test compares a Double to 5000000, which is exact here because the
            ' property setter only ever stores whole Long values.
            If dScoreforBonus = 5000000 Then
                cboBonusRoundScore.Text = "5000000 (" & My.Resources.strDefault & ")"
            Else
                cboBonusRoundScore.Text = dScoreforBonus.ToString
            End If

        Catch ex As Exception
            ' Only the message is logged, with no stack trace.
            ConstantsAndObjects.oLogWriter.WriteLine("Error in frmCrazyForEightsOptions_Load: " + ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try

    End Sub

    Public Property TimeLimit() As Integer
        Get
            Return (Me.intTimeLimit)
        End Get
        Set(ByVal Value As Integer)
            Me.intTimeLimit = Value
        End Set
    End Property

    Public Property LowerMoveLimit() As Integer
        Get
            Return (Me.intMoveTimerLowerLimit)
        End Get
        Set(ByVal Value As Integer)
            Me.intMoveTimerLowerLimit = Value
        End Set
    End Property

    Public Property UpperMoveLimit() As Integer
        Get
            Return (Me.intMoveTimerUpperLimit)
        End Get
        Set(ByVal Value As Integer)
            Me.intMoveTimerUpperLimit = Value
        End Set
    End Property

    ''' <summary>
    ''' CLng rounds the stored Double, which is always whole when it comes from this setter.
    ''' </summary>
    Public Property ScoreForBonus() As Long
        Get
            Return CLng(Me.dScoreforBonus)
        End Get
        Set(ByVal Value As Long)
            Me.dScoreforBonus = Value
        End Set
    End Property

    ''' <summary>
    ''' CInt raises an overflow if the stored value is outside the Integer range; values coming from
    ''' this setter always fit.
    ''' </summary>
    Public Property DeckCompletionBonus() As Integer
        Get
            Return CInt(Me.dDeckCompletion)
        End Get
        Set(ByVal Value As Integer)
            Me.dDeckCompletion = Value
        End Set
    End Property

    Public Property RemainingTimeBonus() As Integer
        Get
            Return (Me.intTimeBonus)
        End Get
        Set(ByVal Value As Integer)
            Me.intTimeBonus = Value
        End Set
    End Property

    ''' <summary>
    ''' Writes through the Visual Basic SaveSetting store under one application name and section;
    ''' each key gets the text "True", and this takes effect at once, whether the dialog later ends
    ''' with OK or Cancel.
    ''' </summary>
    Private Sub cmdResetWarnings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetWarnings.Click
        SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Warnings", "Custom Scoring On", CStr(True))
        SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Warnings", "Custom Scoring Off", CStr(True))
        SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Warnings", "No Legal Moves Remain", CStr(True))

    End Sub

    ''' <summary>
    ''' Only the displayed text changes, not the backing fields. These strings must stay identical
    ''' to the default entries built in Load so that each one selects its list item.
    ''' </summary>
    Private Sub cmdDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault.Click
        cboHighMoveTimer.Text = "40 (" & My.Resources.strDefault & ")"
        cboLowMoveTimer.Text = "5 (" & My.Resources.strDefault & ")"
        cboTimeLimitScore.Text = "90 " & My.Resources.strSeconds & " (" & My.Resources.strDefault & ")"
        cboTimeBonus.Text = "100 (" & My.Resources.strDefault & ")"
        cboDeckCompletion.Text = "50000 (" & My.Resources.strDefault & ")"
        cboBonusRoundScore.Text = "5000000 (" & My.Resources.strDefault & ")"
    End Sub
End Class
