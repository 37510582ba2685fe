Option Explicit On
''' <summary>
''' Shows a modal options dialog for Rush to 21 timing and scoring. The caller fills the public
''' properties, and the Load handler reads their backing fields to fill each drop-down list and
''' preselect the matching entry, tagging the default value's entry with the localized default word.
''' The Default button moves every list back to those tagged entries. Reset Warnings writes two
''' settings at once. OK and Cancel close the form with the DialogResult set on their buttons, and
''' each open and close is written to oLogWriter.
''' </summary>
Public Class frmRushTo21Options

    ''' <summary>
    ''' Backing fields for the public properties below; Load reads them to pick the starting
    ''' selections, so a field never set by the caller is still 0 when the dialog opens.
    ''' </summary>
    Private int21TimeLimit As Int32
    Private intCardsUsedBonus As Int32
    Private intDeckCompletion As Int32
    Private intPassLimit As Int32
    Private intHighTimeBonus As Int32
    Private intLowTimeBonus As Int32
    Private intScoreFor5Cards As Int32
    Private intTimeLimit As Int32
    Private intTwentyOneBonus As Int32
    Private dScoreforBonus As Int32

    ''' <summary>
    ''' The designer gives this button DialogResult.Cancel, so the form's result is already Cancel
    ''' before Close runs and ShowDialog returns Cancel to the caller.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The click gives the form the button's DialogResult, so after Close ShowDialog returns OK.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        cmdOK.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every way out, including the title-bar close box, so each "Opening" line written in
    ''' Load gets a matching "Closing" line; Flush pushes it out at once.
    ''' </summary>
    Private Sub frmRushTo21Options_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
    End Sub

    Private Sub frmRushTo21Options_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' An exception stops setup at the failing step, so later lists stay empty or unselected;
        ' only the message is logged and the dialog still opens.
        Try
            ' The title is set before the log line so that the logged name is the localized one
            ' used again when closing.
            Me.Text = "Rush to 21 " & My.Resources.strOptions
            Me.Icon = My.Resources.Phydeaux
            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()
            Me.cmdOK.Text = My.Resources.strOKCMD
            Me.cmdCancel.Text = My.Resources.strCancelCMD
            Me.cmdDefault.Text = My.Resources.strDefaultCMD
            Me.cmdResetWarnings.Text = My.Resources.strResetWarningsCMD
            Me.lblCustomScoringWarning.Text = My.Resources.strNoteThatCustomScoreDontGoToTheWeb
            Me.lblTimeLimit.Text = My.Resources.strTimeLimitPerRound + ":"
            Me.lblCardPassLimit.Text = My.Resources.strNumberOfCardPasses + ":"
            Me.lblTwentyOneValue.Text = My.Resources.strPointsPerTwentyone + ":"
            Me.lblCardsUsedBonus.Text = My.Resources.strPointsPerCardPlayed + ":"
            Me.lblScoreForBonus.Text = My.Resources.strPointsForBonusRound + ":"
            Me.lblDeckCompletionBonus.Text = My.Resources.strDeckCompletionBonus + ":"
            Me.lblTwentyOneTimer.Text = My.Resources.strTwentyOneTimerLength + ":"
            Me.lblScoreFor5CardHand.Text = My.Resources.strFiveCardHandValue + ":"

            Me.cboTimeLimitScore.Items.Add("30 " + My.Resources.strSeconds)
            Me.cboTimeLimitScore.Items.Add("45 " + My.Resources.strSeconds)
            Me.cboTimeLimitScore.Items.Add("60 " + My.Resources.strSeconds)
            Me.cboTimeLimitScore.Items.Add("75 " + My.Resources.strSeconds)
            Me.cboTimeLimitScore.Items.Add("90 " + My.Resources.strSeconds + " (" + My.Resources.strDefault + ")")
            Me.cboTimeLimitScore.Items.Add("120 " + My.Resources.strSeconds)
            ' Setting Text selects an item only when the strings match exactly, and the default
            ' entry carries the extra suffix, so the default value needs its own branch: 90 builds
            ' "90 " + strSeconds + " (" + strDefault + ")", while 45 builds "45 " + strSeconds.
            If Me.intTimeLimit = 90 Then
                Me.cboTimeLimitScore.Text = "90 " + My.Resources.strSeconds + " (" + My.Resources.strDefault + ")"
            Else
                ' A value outside the list, such as 0 when TimeLimit was never set, builds text
                ' that matches no item.
                Me.cboTimeLimitScore.Text = Me.intTimeLimit.ToString + " " + My.Resources.strSeconds
            End If

            Me.cboCardPassLimit.Items.Add("1")
            Me.cboCardPassLimit.Items.Add("2")
            Me.cboCardPassLimit.Items.Add("3 (" + My.Resources.strDefault + ")")
            Me.cboCardPassLimit.Items.Add("4")
            Me.cboCardPassLimit.Items.Add("5")
            Me.cboCardPassLimit.Items.Add("6")
            Me.cboCardPassLimit.Items.Add("7")
            Me.cboCardPassLimit.Items.Add("8")
            Me.cboCardPassLimit.Items.Add("9")

            ' Same pattern without a unit: 3 becomes "3 (" + strDefault + ")" and 7 becomes "7".
            If Me.intPassLimit = 3 Then
                Me.cboCardPassLimit.Text = "3 (" + My.Resources.strDefault + ")"
            Else
                Me.cboCardPassLimit.Text = Me.intPassLimit.ToString
            End If

            Me.cboTwentyOneTimer.Items.Add("5 " + My.Resources.strSeconds)
            Me.cboTwentyOneTimer.Items.Add("10 " + My.Resources.strSeconds + " (" + My.Resources.strDefault + ")")
            Me.cboTwentyOneTimer.Items.Add("15 " + My.Resources.strSeconds)
            Me.cboTwentyOneTimer.Items.Add("20 " + My.Resources.strSeconds)
            Me.cboTwentyOneTimer.Items.Add("25 " + My.Resources.strSeconds)
            Me.cboTwentyOneTimer.Items.Add("30 " + My.Resources.strSeconds)
            Me.cboTwentyOneTimer.Items.Add("45 " + My.Resources.strSeconds)
            Me.cboTwentyOneTimer.Items.Add("60 " + My.Resources.strSeconds)
            ' This list's default is 10, not the 90 of the round limit; a value such as 40 has no
            ' entry here.
            If Me.int21TimeLimit = 10 Then
                Me.cboTwentyOneTimer.Text = "10 " + My.Resources.strSeconds + " (" + My.Resources.strDefault + ")"
            Else
                Me.cboTwentyOneTimer.Text = Me.int21TimeLimit.ToString + " " + My.Resources.strSeconds
            End If

            Me.cboScoreFor5CardHand.Items.Add("50")
            Me.cboScoreFor5CardHand.Items.Add("100")
            Me.cboScoreFor5CardHand.Items.Add("250")
            Me.cboScoreFor5CardHand.Items.Add("500")
            Me.cboScoreFor5CardHand.Items.Add("750 (" + My.Resources.strDefault + ")")
            Me.cboScoreFor5CardHand.Items.Add("1000")
            Me.cboScoreFor5CardHand.Items.Add("1500")
            Me.cboScoreFor5CardHand.Items.Add("2500")
            Me.cboScoreFor5CardHand.Items.Add("5000")
            ' 750 is the only tagged entry; any other listed score, such as 1500, matches its
            ' plain number.
            If Me.intScoreFor5Cards = 750 Then
                Me.cboScoreFor5CardHand.Text = "750 (" + My.Resources.strDefault + ")"
            Else
                Me.cboScoreFor5CardHand.Text = Me.intScoreFor5Cards.ToString
            End If

            Me.cboCardsUsed.Items.Add("50")
            Me.cboCardsUsed.Items.Add("100 (" + My.Resources.strDefault + ")")
            Me.cboCardsUsed.Items.Add("250")
            Me.cboCardsUsed.Items.Add("500")
            Me.cboCardsUsed.Items.Add("1000")
            Me.cboCardsUsed.Items.Add("2000")
            If Me.intCardsUsedBonus = 100 Then
                Me.cboCardsUsed.Text = "100 (" + My.Resources.strDefault + ")"
            Else
                Me.cboCardsUsed.Text = Me.intCardsUsedBonus.ToString
            End If

            Me.cboDeckCompletion.Items.Add("100")
            Me.cboDeckCompletion.Items.Add("1000")
            Me.cboDeckCompletion.Items.Add("25000")
            Me.cboDeckCompletion.Items.Add("50000")
            Me.cboDeckCompletion.Items.Add("100000 (" + My.Resources.strDefault + ")")
            Me.cboDeckCompletion.Items.Add("250000")
            ' ToString adds no group separators, so 25000 becomes "25000" and still matches the
            ' item text as written.
            If Me.intDeckCompletion = 100000 Then
                Me.cboDeckCompletion.Text = "100000 (" + My.Resources.strDefault + ")"
            Else
                Me.cboDeckCompletion.Text = Me.intDeckCompletion.ToString
            End If

            Me.cboTwentyOneValue.Items.Add("50")
            Me.cboTwentyOneValue.Items.Add("100")
            Me.cboTwentyOneValue.Items.Add("250")
            Me.cboTwentyOneValue.Items.Add("500")
            Me.cboTwentyOneValue.Items.Add("1000 (" + My.Resources.strDefault + ")")
            Me.cboTwentyOneValue.Items.Add("2000")
            Me.cboTwentyOneValue.Items.Add("5000")
            If Me.intTwentyOneBonus = 1000 Then
                Me.cboTwentyOneValue.Text = "1000 (" + My.Resources.strDefault + ")"
            Else
                Me.cboTwentyOneValue.Text = Me.intTwentyOneBonus.ToString
            End If

            Me.cboScoreForBonus.Items.Add("50000")
            Me.cboScoreForBonus.Items.Add("75000")
            Me.cboScoreForBonus.Items.Add("100000")
            Me.cboScoreForBonus.Items.Add("150000")
            Me.cboScoreForBonus.Items.Add("250000 (" + My.Resources.strDefault + ")")
            Me.cboScoreForBonus.Items.Add("350000")
            Me.cboScoreForBonus.Items.Add("500000")
            ' Compared against 250000, the only tagged entry in this list; the field holds
            ' whatever was last set through ScoreForBonus.
            If Me.dScoreforBonus = 250000 Then
                Me.cboScoreForBonus.Text = "250000 (" + My.Resources.strDefault + ")"
            Else
                Me.cboScoreForBonus.Text = Me.dScoreforBonus.ToString
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmRushTo21Options_Load: " + ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Each property only stores and returns its field; the caller must set them before showing the
    ''' dialog, because Load reads the fields when choosing selections.
    ''' </summary>
    Public Property TimeLimit() As Int32
        Get
            TimeLimit = intTimeLimit
        End Get
        Set(Value As Int32)
            intTimeLimit = Value
        End Set
    End Property

    Public Property ScoreForFiveCardHand() As Int32
        Get
            ScoreForFiveCardHand = intScoreFor5Cards
        End Get
        Set(Value As Int32)
            intScoreFor5Cards = Value
        End Set
    End Property

    Public Property TwentyOneTimerValue() As Int32
        Get
            TwentyOneTimerValue = int21TimeLimit
        End Get
        Set(Value As Int32)
            int21TimeLimit = Value
        End Set
    End Property

    Public Property PassLimit() As Int32
        Get
            PassLimit = intPassLimit
        End Get
        Set(Value As Int32)
            intPassLimit = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposed as Int64 but stored in an Int32 field, so a value set here must fit the Int32 range.
    ''' </summary>
    Public Property ScoreForBonus() As Int64
        Get
            ScoreForBonus = dScoreforBonus
        End Get
        Set(Value As Int64)
            dScoreforBonus = Value
        End Set
    End Property

    Public Property DeckCompletionBonus() As Int32
        Get
            DeckCompletionBonus = intDeckCompletion
        End Get
        Set(Value As Int32)
            intDeckCompletion = Value
        End Set
    End Property

    Public Property CardsUsedBonus() As Int32
        Get
            CardsUsedBonus = intCardsUsedBonus
        End Get
        Set(Value As Int32)
            intCardsUsedBonus = Value
        End Set
    End Property

    Public Property TwentyOneBonus() As Int32
        Get
            TwentyOneBonus = intTwentyOneBonus
        End Get
        Set(Value As Int32)
            intTwentyOneBonus = Value
        End Set
    End Property

    ''' <summary>
    ''' SaveSetting writes under the current user's VB and VBA Program Settings registry key, and
    ''' the Boolean is stored as the string "True"; both warning keys are written and the dialog
    ''' stays open.
    ''' </summary>
    Private Sub cmdResetWarnings_Click(sender As Object, e As EventArgs) Handles cmdResetWarnings.Click
        SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Warnings", "Custom Scoring On", True)
        SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Warnings", "Custom Scoring Off", True)
    End Sub

    ''' <summary>
    ''' Only the list selections change; the backing fields and properties keep their values. Each
    ''' string must match the item text added in Load character for character, so a changed default
    ''' or wording has to be edited in both places.
    ''' </summary>
    Private Sub cmdDefault_Click(sender As Object, e As EventArgs) Handles cmdDefault.Click
        Me.cboScoreForBonus.Text = "250000 (" + My.Resources.strDefault + ")"
        Me.cboTwentyOneValue.Text = "1000 (" + My.Resources.strDefault + ")"
        Me.cboCardsUsed.Text = "100 (" + My.Resources.strDefault + ")"
        Me.cboCardPassLimit.Text = "3 (" + My.Resources.strDefault + ")"
        Me.cboDeckCompletion.Text = "100000 (" + My.Resources.strDefault + ")"
        Me.cboTimeLimitScore.Text = "90 " + My.Resources.strSeconds + " (" + My.Resources.strDefault + ")"
        Me.cboScoreFor5CardHand.Text = "750 (" + My.Resources.strDefault + ")"
        Me.cboTwentyOneTimer.Text = "10 " + My.Resources.strSeconds + " (" + My.Resources.strDefault + ")"
    End Sub

End Class
