#Region "Imports Statements"

Option Explicit On

#End Region

''' <summary>
''' Modal options dialog. The caller assigns the properties before showing it, Load reads the
''' backing fields to fill and select each list, and after it closes the caller reads the properties
''' back. While the dialog is open, only these controls write their current choice back into the
''' fields: the add-a-column and add-a-color lists, the two drop-behavior radio buttons and the
''' auto-jumble box.
''' </summary>
Public Class frmBoxEOptions
#Region "Member Variables"

    ''' <summary>
    ''' Backing fields for the public properties below. Each keeps the value passed in by the caller
    ''' until a handler in this class replaces it.
    ''' </summary>
    Private bAutoJumble As Boolean
    Private bDropBoxes As Boolean
    ''' <summary>
    ''' The two point totals are Double, so Load compares them with whole numbers and formats them
    ''' with ToString. For a value such as 20000.0 that gives "20000", which matches a list item.
    ''' </summary>
    Private dPointsForClearedBoard As Double
    Private dPointsNeededForNextRound As Double
    Private intAddAColumnEachRound As Integer
    Private intAddAColorEachRound As Integer
    Private intColumnPoints As Integer
    Private intGroupSize As Integer
    Private intJumblesPerRound As Integer
    Private intStartingColors As Integer
    Private intStartingColumns As Integer
    Private intTimeBonusPerSecond As Integer
    Private intTimeLimit As Integer

#End Region

#Region "Form Events"

    ''' <summary>
    ''' cmdCancel carries DialogResult.Cancel from the designer, so a modal caller sees Cancel.
    ''' Closing also raises FormClosing, which logs the exit.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Just closes the dialog without setting OK return value.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The designer already gives this button DialogResult.OK, so the form's result is OK whether
    ''' or not this line runs. Close then raises FormClosing.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Set OK return value and close.
        Me.cmdOK.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs for every way out of the dialog (OK, Cancel or the title-bar close box), so each
    ''' opening logged in Load gets a matching closing line.
    ''' </summary>
    Private Sub frmBoxEOptions_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Log that we are closing.
        oLogWriter.WriteLine("Closing " + Me.Text + " dialog")

        ' Flush pushes the line out now instead of leaving it in the writer's buffer.
        oLogWriter.Flush()
    End Sub

    ''' <summary>
    ''' Builds the whole dialog from resources and the current field values. For each setting the
    ''' items are added first and only then is Text assigned, because a DropDownList combo can only
    ''' show text that exactly matches an existing item. An exception anywhere stops the rest of the
    ''' setup and is only logged, so later lists may stay empty.
    ''' </summary>
    Private Sub frmBoxEOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The title is set before logging so the log line names the dialog by its localized
            ' title.
            Me.Text = "Box E " + My.Resources.strOptions
            Me.Icon = My.Resources.Phydeaux

            ' Log that we are opening.
            oLogWriter.WriteLine("Opening " + Me.Text + " dialog")

            oLogWriter.Flush()

            Me.cmdOK.Text = My.Resources.strOKCMD
            Me.cmdCancel.Text = My.Resources.strCancelCMD
            Me.cmdDefault.Text = My.Resources.strDefaultCMD
            Me.cmdResetWarnings.Text = My.Resources.strResetWarningsCMD
            Me.chkAutoJumble.Text = My.Resources.strAuoJumbleCHK
            Me.grpBoxBehavior.Text = My.Resources.strBoxBehavior
            Me.radDropBoxes.Text = My.Resources.strDropBoxesRAD
            Me.radDropBoxesAndSlide.Text = My.Resources.strDropBoxesAndSlideRAD
            Me.lblCustomScoringWarning.Text = My.Resources.strNoteThatCustomScoreDontGoToTheWeb
            Me.lblAddAColor.Text = My.Resources.strAddAColorEvery
            Me.lblAddAColumn.Text = My.Resources.strAddAColumnEvery
            ' Chooses singular or plural for the unit label after the column list.
            ' cboAddAColumn_TextChanged repeats this check when the list's selection is set
            ' further down.
            If (intAddAColumnEachRound = 1) Then
                Me.lblRound.Text = My.Resources.strRoundLowerCase
            Else
                Me.lblRound.Text = My.Resources.strRoundsLowerCase
            End If
            If (intAddAColorEachRound = 1) Then
                Me.lblRound1.Text = My.Resources.strRoundLowerCase
            Else
                Me.lblRound1.Text = My.Resources.strRoundsLowerCase
            End If
            Me.lblJumblesPerRound.Text = My.Resources.strJumblesPerRound + ":"
            Me.lblTimeLimit.Text = My.Resources.strTimeLimitPerRound + ":"
            Me.lblColumnPoints.Text = My.Resources.strPointsForClearingAColumn + ":"
            Me.lblPointsForClearBoard.Text = My.Resources.strPointsForClearingPlayingField + ":"
            Me.lblGroupSize.Text = My.Resources.strMinimumNumberOfBoxesInAGroup + ":"
            Me.lblNumberOfStartingColors.Text = My.Resources.strNumberOfStartingColors + ":"
            Me.lblStartingColumnCount.Text = My.Resources.strNumberOfStartingColumns + ":"
            Me.lblTimeBonusPerSecond.Text = My.Resources.strTimeBonus + ":"
            Me.lblScoreForNextRound.Text = My.Resources.strScoreNeededForNextRound + ":"

            ' Each list marks its default item with a localized suffix, so the default value needs
            ' its own branch. For 100 the plain text "100" would match nothing, while 200 becomes
            ' "200" and selects the fifth item.
            Me.cboTimeBonus.Items.Add("25")
            Me.cboTimeBonus.Items.Add("50")
            Me.cboTimeBonus.Items.Add("75")
            Me.cboTimeBonus.Items.Add("100 (" + My.Resources.strDefault + ")")
            Me.cboTimeBonus.Items.Add("200")
            Me.cboTimeBonus.Items.Add("300")
            Me.cboTimeBonus.Items.Add("400")
            Me.cboTimeBonus.Items.Add("500")
            If (intTimeBonusPerSecond = 100) Then
                Me.cboTimeBonus.Text = "100 (" + My.Resources.strDefault + ")"
            Else
                Me.cboTimeBonus.Text = intTimeBonusPerSecond.ToString
            End If


            ' The time-limit items carry a seconds suffix, so the non-default branch rebuilds the
            ' same "value, space, seconds word" form; 90 becomes "90 " plus the seconds word.
            Me.cboTimeLimit.Items.Add("30 " + My.Resources.strSeconds)
            Me.cboTimeLimit.Items.Add("45 " + My.Resources.strSeconds)
            Me.cboTimeLimit.Items.Add("60 " + My.Resources.strSeconds + " (" + My.Resources.strDefault + ")")
            Me.cboTimeLimit.Items.Add("75 " + My.Resources.strSeconds)
            Me.cboTimeLimit.Items.Add("90 " + My.Resources.strSeconds)
            Me.cboTimeLimit.Items.Add("120 " + My.Resources.strSeconds)
            If (intTimeLimit = 60) Then
                Me.cboTimeLimit.Text = "60 " + My.Resources.strSeconds + " (" + My.Resources.strDefault + ")"
            Else
                Me.cboTimeLimit.Text = intTimeLimit.ToString + " " + My.Resources.strSeconds
            End If


            Me.cboColors.Items.Add("2")
            Me.cboColors.Items.Add("3 (" + My.Resources.strDefault + ")")
            Me.cboColors.Items.Add("4")
            Me.cboColors.Items.Add("5")
            Me.cboColors.Items.Add("6")
            Me.cboColors.Items.Add("7")
            Me.cboColors.Items.Add("8")
            Me.cboColors.Items.Add("9")
            Me.cboColors.Items.Add("10")
            If (intStartingColors = 3) Then
                Me.cboColors.Text = "3 (" + My.Resources.strDefault + ")"
            Else
                Me.cboColors.Text = intStartingColors.ToString
            End If


            Me.cboColumnCount.Items.Add("10")
            Me.cboColumnCount.Items.Add("11")
            Me.cboColumnCount.Items.Add("12")
            Me.cboColumnCount.Items.Add("13")
            Me.cboColumnCount.Items.Add("14 (" + My.Resources.strDefault + ")")
            Me.cboColumnCount.Items.Add("15")
            Me.cboColumnCount.Items.Add("16")
            Me.cboColumnCount.Items.Add("17")
            Me.cboColumnCount.Items.Add("18")
            Me.cboColumnCount.Items.Add("19")
            Me.cboColumnCount.Items.Add("20")
            Me.cboColumnCount.Items.Add("21")
            Me.cboColumnCount.Items.Add("22")
            Me.cboColumnCount.Items.Add("23")
            Me.cboColumnCount.Items.Add("24")
            Me.cboColumnCount.Items.Add("25")
            Me.cboColumnCount.Items.Add("26")
            Me.cboColumnCount.Items.Add("27")
            Me.cboColumnCount.Items.Add("28")
            Me.cboColumnCount.Items.Add("29")
            Me.cboColumnCount.Items.Add("30")
            Me.cboColumnCount.Items.Add("31")
            Me.cboColumnCount.Items.Add("32")
            Me.cboColumnCount.Items.Add("33")
            Me.cboColumnCount.Items.Add("34")
            Me.cboColumnCount.Items.Add("35")
            Me.cboColumnCount.Items.Add("36")
            Me.cboColumnCount.Items.Add("37")
            Me.cboColumnCount.Items.Add("38")
            Me.cboColumnCount.Items.Add("39")
            Me.cboColumnCount.Items.Add("40")
            If (intStartingColumns = 14) Then
                Me.cboColumnCount.Text = "14 (" + My.Resources.strDefault + ")"
            Else
                Me.cboColumnCount.Text = intStartingColumns.ToString
            End If


            Me.cboColumnPoints.Items.Add("50")
            Me.cboColumnPoints.Items.Add("100")
            Me.cboColumnPoints.Items.Add("250")
            Me.cboColumnPoints.Items.Add("400")
            Me.cboColumnPoints.Items.Add("500 (" + My.Resources.strDefault + ")")
            Me.cboColumnPoints.Items.Add("750")
            Me.cboColumnPoints.Items.Add("1000")
            If (intColumnPoints = 500) Then
                Me.cboColumnPoints.Text = "500 (" + My.Resources.strDefault + ")"
            Else
                Me.cboColumnPoints.Text = intColumnPoints.ToString
            End If


            Me.cboScoreForNextRound.Items.Add("10000")
            Me.cboScoreForNextRound.Items.Add("20000")
            Me.cboScoreForNextRound.Items.Add("30000")
            Me.cboScoreForNextRound.Items.Add("40000 (" + My.Resources.strDefault + ")")
            Me.cboScoreForNextRound.Items.Add("50000")
            Me.cboScoreForNextRound.Items.Add("60000")
            Me.cboScoreForNextRound.Items.Add("70000")
            Me.cboScoreForNextRound.Items.Add("80000")
            Me.cboScoreForNextRound.Items.Add("90000")
            Me.cboScoreForNextRound.Items.Add("100000")
            ' A value such as 20000 is formatted as "20000" and selects that item. 40000 must take
            ' the first branch because its item ends with the default suffix.
            If (dPointsNeededForNextRound = 40000) Then
                Me.cboScoreForNextRound.Text = "40000 (" + My.Resources.strDefault + ")"
            Else
                Me.cboScoreForNextRound.Text = dPointsNeededForNextRound.ToString
            End If


            Me.cboClearedBoardPoints.Items.Add("10000")
            Me.cboClearedBoardPoints.Items.Add("20000")
            Me.cboClearedBoardPoints.Items.Add("30000")
            Me.cboClearedBoardPoints.Items.Add("40000")
            Me.cboClearedBoardPoints.Items.Add("50000 (" + My.Resources.strDefault + ")")
            Me.cboClearedBoardPoints.Items.Add("60000")
            Me.cboClearedBoardPoints.Items.Add("70000")
            Me.cboClearedBoardPoints.Items.Add("80000")
            Me.cboClearedBoardPoints.Items.Add("90000")
            Me.cboClearedBoardPoints.Items.Add("100000")
            If (dPointsForClearedBoard = 50000) Then
                Me.cboClearedBoardPoints.Text = "50000 (" + My.Resources.strDefault + ")"
            Else
                Me.cboClearedBoardPoints.Text = dPointsForClearedBoard.ToString
            End If


            Me.cboGroupSize.Items.Add("2")
            Me.cboGroupSize.Items.Add("3 (" + My.Resources.strDefault + ")")
            Me.cboGroupSize.Items.Add("4")
            Me.cboGroupSize.Items.Add("5")
            Me.cboGroupSize.Items.Add("6")
            Me.cboGroupSize.Items.Add("7")
            If (intGroupSize = 3) Then
                Me.cboGroupSize.Text = "3 (" + My.Resources.strDefault + ")"
            Else
                Me.cboGroupSize.Text = intGroupSize.ToString
            End If


            Me.cboJumblesPerRound.Items.Add("1 (" + My.Resources.strDefault + ")")
            Me.cboJumblesPerRound.Items.Add("2")
            Me.cboJumblesPerRound.Items.Add("3")
            Me.cboJumblesPerRound.Items.Add("4")
            Me.cboJumblesPerRound.Items.Add("5")
            Me.cboJumblesPerRound.Items.Add("6")
            Me.cboJumblesPerRound.Items.Add("7")
            Me.cboJumblesPerRound.Items.Add("8")
            Me.cboJumblesPerRound.Items.Add("9")
            Me.cboJumblesPerRound.Items.Add("10")
            If (intJumblesPerRound = 1) Then
                Me.cboJumblesPerRound.Text = "1 (" + My.Resources.strDefault + ")"
            Else
                Me.cboJumblesPerRound.Text = intJumblesPerRound.ToString
            End If


            ' Checking either radio button raises its CheckedChanged handler, which sets
            ' bDropBoxes again to match the chosen button.
            If (bDropBoxes) Then
                Me.radDropBoxes.Checked = True
            Else
                Me.radDropBoxesAndSlide.Checked = True
            End If


            ' The add-a-color default is every 3 rounds, unlike add-a-column whose default is 1.
            ' Assigning Text below raises cboAddAColor_TextChanged, which re-reads the number from
            ' the text and updates the round label.
            Me.cboAddAColor.Items.Add("1")
            Me.cboAddAColor.Items.Add("2")
            Me.cboAddAColor.Items.Add("3 (" + My.Resources.strDefault + ")")
            Me.cboAddAColor.Items.Add("4")
            Me.cboAddAColor.Items.Add("5")
            Me.cboAddAColor.Items.Add("6")
            Me.cboAddAColor.Items.Add("7")
            Me.cboAddAColor.Items.Add("8")
            Me.cboAddAColor.Items.Add("9")
            Me.cboAddAColor.Items.Add("10")
            If (intAddAColorEachRound = 3) Then
                Me.cboAddAColor.Text = "3 (" + My.Resources.strDefault + ")"
            Else
                Me.cboAddAColor.Text = intAddAColorEachRound.ToString
            End If


            Me.cboAddAColumn.Items.Add("1 (" + My.Resources.strDefault + ")")
            Me.cboAddAColumn.Items.Add("2")
            Me.cboAddAColumn.Items.Add("3")
            Me.cboAddAColumn.Items.Add("4")
            Me.cboAddAColumn.Items.Add("5")
            Me.cboAddAColumn.Items.Add("6")
            Me.cboAddAColumn.Items.Add("7")
            Me.cboAddAColumn.Items.Add("8")
            Me.cboAddAColumn.Items.Add("9")
            Me.cboAddAColumn.Items.Add("10")
            If (intAddAColumnEachRound = 1) Then
                Me.cboAddAColumn.Text = "1 (" + My.Resources.strDefault + ")"
            Else
                Me.cboAddAColumn.Text = intAddAColumnEachRound.ToString
            End If


            ' Reads through the AutoJumble property rather than the field. Both branches leave the
            ' check box equal to bAutoJumble, and chkAutoJumble_CheckedChanged, if it fires,
            ' stores the same value back.
            If (AutoJumble = True) Then
                Me.chkAutoJumble.Checked = True
            Else
                Me.chkAutoJumble.Checked = False
            End If


        Catch ex As Exception
            ' Only the exception message is logged. The dialog still opens with whatever controls
            ' were set before the failure.
            oLogWriter.WriteLine("Error in frmBoxEOptions_Load: " + ex.Message)

            oLogWriter.Flush()
        End Try
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Plain get/set wrappers over the member fields. Values set here after Load has run do not
    ''' appear in the controls, since only Load copies fields into the lists.
    ''' </summary>
    Public Property TimeBonusPerSecond As Integer
        Get
            Return intTimeBonusPerSecond
        End Get
        Set(value As Integer)
            intTimeBonusPerSecond = value
        End Set
    End Property
    Public Property TimeLimit As Integer
        Get
            Return intTimeLimit
        End Get
        Set(value As Integer)
            intTimeLimit = value
        End Set
    End Property
    Public Property StartingNumberOfColors As Integer
        Get
            Return intStartingColors
        End Get
        Set(value As Integer)
            intStartingColors = value
        End Set
    End Property
    Public Property StartingNumberOfColumns As Integer
        Get
            Return intStartingColumns
        End Get
        Set(value As Integer)
            intStartingColumns = value
        End Set
    End Property
    Public Property ColumnPoints As Integer
        Get
            Return intColumnPoints
        End Get
        Set(value As Integer)
            intColumnPoints = value
        End Set
    End Property
    Public Property PointsNeededForNextRound As Double
        Get
            Return dPointsNeededForNextRound
        End Get
        Set(value As Double)
            dPointsNeededForNextRound = value
        End Set
    End Property
    Public Property PointsForAClearedBoard As Double
        Get
            Return dPointsForClearedBoard
        End Get
        Set(value As Double)
            dPointsForClearedBoard = value
        End Set
    End Property
    Public Property MinimumGroupSize As Integer
        Get
            Return intGroupSize
        End Get
        Set(value As Integer)
            intGroupSize = value
        End Set
    End Property
    Public Property JumblesPerRound As Integer
        Get
            Return intJumblesPerRound
        End Get
        Set(value As Integer)
            intJumblesPerRound = value
        End Set
    End Property
    ''' <summary>
    ''' True means Load checks radDropBoxes; False means it checks radDropBoxesAndSlide.
    ''' </summary>
    Public Property DropBoxes As Boolean
        Get
            Return bDropBoxes
        End Get
        Set(value As Boolean)
            bDropBoxes = value
        End Set
    End Property
    Public Property AddAColor As Integer
        Get
            Return intAddAColorEachRound
        End Get
        Set(value As Integer)
            intAddAColorEachRound = value
        End Set
    End Property
    Public Property AddAColumn As Integer
        Get
            Return intAddAColumnEachRound
        End Get
        Set(value As Integer)
            intAddAColumnEachRound = value
        End Set
    End Property
    ''' <summary>
    ''' Load uses this property, not the field, to set chkAutoJumble. After that,
    ''' chkAutoJumble_CheckedChanged keeps the field in step with the box.
    ''' </summary>
    Public Property AutoJumble As Boolean
        Get
            Return bAutoJumble
        End Get
        Set(value As Boolean)
            bAutoJumble = value
        End Set
    End Property

#End Region

#Region "Radio Buttons"

    ''' <summary>
    ''' Together with radDropBoxes_CheckedChanged, this is the only code that changes bDropBoxes
    ''' while the dialog is open.
    ''' </summary>
    Private Sub radDropBoxesAndSlide_CheckedChanged(sender As Object, e As EventArgs) Handles radDropBoxesAndSlide.CheckedChanged
        bDropBoxes = False
    End Sub


#End Region

#Region "Buttons"

    ''' <summary>
    ''' SaveSetting writes the string "True" into the current user's Visual Basic program-settings
    ''' area of the registry, under the suite's application key. It writes one value for each of the
    ''' three warning names in the same section. This takes effect at once and is not undone by
    ''' Cancel.
    ''' </summary>
    Private Sub cmdResetWarnings_Click(sender As Object, e As EventArgs) Handles cmdResetWarnings.Click
        SaveSetting("ZalbeVan's Game Suite", "Box E Warnings", "Custom Scoring On", CStr(True))
        SaveSetting("ZalbeVan's Game Suite", "Box E Warnings", "Custom Scoring Off", CStr(True))
        SaveSetting("ZalbeVan's Game Suite", "Box E Warnings", "No Legal Moves Remain", CStr(True))
    End Sub

    ''' <summary>
    ''' Selects each list's default item by its exact text, including the localized suffix, so these
    ''' texts must stay identical to the ones Load adds. The auto-jumble box is left as it is.
    ''' </summary>
    Private Sub cmdDefault_Click(sender As Object, e As EventArgs) Handles cmdDefault.Click
        Me.cboTimeBonus.Text = "100 (" + My.Resources.strDefault + ")"
        Me.cboTimeLimit.Text = "60 " + My.Resources.strSeconds + " (" + My.Resources.strDefault + ")"
        Me.cboColors.Text = "3 (" + My.Resources.strDefault + ")"
        Me.cboColumnPoints.Text = "500 (" + My.Resources.strDefault + ")"
        Me.cboColumnCount.Text = "14 (" + My.Resources.strDefault + ")"
        Me.cboScoreForNextRound.Text = "40000 (" + My.Resources.strDefault + ")"
        Me.cboClearedBoardPoints.Text = "50000 (" + My.Resources.strDefault + ")"
        Me.cboGroupSize.Text = "3 (" + My.Resources.strDefault + ")"
        Me.cboJumblesPerRound.Text = "1 (" + My.Resources.strDefault + ")"
        ' Checking radDropBoxes raises radDropBoxes_CheckedChanged, which sets bDropBoxes to True.
        Me.radDropBoxes.Checked = True
        ' Setting these two texts raises their TextChanged handlers. intAddAColumnEachRound
        ' becomes 1 and intAddAColorEachRound becomes 3, and the round labels switch to singular
        ' and plural respectively.
        Me.cboAddAColumn.Text = "1 (" + My.Resources.strDefault + ")"
        Me.cboAddAColor.Text = "3 (" + My.Resources.strDefault + ")"
    End Sub

#End Region

    Private Sub radDropBoxes_CheckedChanged(sender As Object, e As EventArgs) Handles radDropBoxes.CheckedChanged
        bDropBoxes = True
    End Sub

    ''' <summary>
    ''' Fires whenever the selection text changes, including when Load or cmdDefault assigns Text,
    ''' so the field and the round label follow the list.
    ''' </summary>
    Private Sub cboAddAColumn_TextChanged(sender As Object, e As EventArgs) Handles cboAddAColumn.TextChanged, cboAddAColumn.SelectedIndexChanged
        ' Val skips blanks, reads the leading number and stops at the parenthesis. The default
        ' item's text therefore gives 1, the same as a plain "1", and "4" gives 4. CInt turns
        ' Val's Double into the Integer field.
        intAddAColumnEachRound = CInt(Val(Me.cboAddAColumn.Text))
        ' 1 gets the singular word; every other value, such as 2 to 10, gets the plural.
        If (intAddAColumnEachRound = 1) Then
            Me.lblRound.Text = My.Resources.strRoundLowerCase
        Else
            Me.lblRound.Text = My.Resources.strRoundsLowerCase
        End If
    End Sub

    Private Sub cboAddAColor_TextChanged(sender As Object, e As EventArgs) Handles cboAddAColor.TextChanged, cboAddAColor.SelectedIndexChanged
        ' Same parsing as cboAddAColumn_TextChanged. The default item yields 3, which selects the
        ' plural word.
        intAddAColorEachRound = CInt(Val(Me.cboAddAColor.Text))
        If (intAddAColorEachRound = 1) Then
            Me.lblRound1.Text = My.Resources.strRoundLowerCase
        Else
            Me.lblRound1.Text = My.Resources.strRoundsLowerCase
        End If
    End Sub

    ''' <summary>
    ''' Keeps bAutoJumble equal to the box's state. It fires only when Checked actually changes.
    ''' </summary>
    Private Sub chkAutoJumble_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoJumble.CheckedChanged
        bAutoJumble = chkAutoJumble.Checked
    End Sub
End Class
