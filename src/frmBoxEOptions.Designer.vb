<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBoxEOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblPointsForClearBoard = New System.Windows.Forms.Label()
        Me.cboClearedBoardPoints = New System.Windows.Forms.ComboBox()
        Me.lblTimeBonusPerSecond = New System.Windows.Forms.Label()
        Me.cboTimeBonus = New System.Windows.Forms.ComboBox()
        Me.lblGroupSize = New System.Windows.Forms.Label()
        Me.cboGroupSize = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblColumnPoints = New System.Windows.Forms.Label()
        Me.cboColumnPoints = New System.Windows.Forms.ComboBox()
        Me.lblNumberOfStartingColors = New System.Windows.Forms.Label()
        Me.cboColors = New System.Windows.Forms.ComboBox()
        Me.lblStartingColumnCount = New System.Windows.Forms.Label()
        Me.cboColumnCount = New System.Windows.Forms.ComboBox()
        Me.lblTimeLimit = New System.Windows.Forms.Label()
        Me.cboTimeLimit = New System.Windows.Forms.ComboBox()
        Me.cmdResetWarnings = New System.Windows.Forms.Button()
        Me.cmdDefault = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblCustomScoringWarning = New System.Windows.Forms.Label()
        Me.chkAutoJumble = New System.Windows.Forms.CheckBox()
        Me.grpBoxBehavior = New System.Windows.Forms.GroupBox()
        Me.radDropBoxesAndSlide = New System.Windows.Forms.RadioButton()
        Me.radDropBoxes = New System.Windows.Forms.RadioButton()
        Me.lblScoreForNextRound = New System.Windows.Forms.Label()
        Me.cboScoreForNextRound = New System.Windows.Forms.ComboBox()
        Me.lblRound = New System.Windows.Forms.Label()
        Me.lblRound1 = New System.Windows.Forms.Label()
        Me.lblAddAColor = New System.Windows.Forms.Label()
        Me.cboAddAColor = New System.Windows.Forms.ComboBox()
        Me.lblAddAColumn = New System.Windows.Forms.Label()
        Me.cboAddAColumn = New System.Windows.Forms.ComboBox()
        Me.lblJumblesPerRound = New System.Windows.Forms.Label()
        Me.cboJumblesPerRound = New System.Windows.Forms.ComboBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBoxBehavior.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPointsForClearBoard
        '
        Me.lblPointsForClearBoard.AutoSize = True
        Me.lblPointsForClearBoard.BackColor = System.Drawing.Color.Transparent
        Me.lblPointsForClearBoard.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblPointsForClearBoard.ForeColor = System.Drawing.SystemColors.Info
        Me.lblPointsForClearBoard.Location = New System.Drawing.Point(9, 166)
        Me.lblPointsForClearBoard.Name = "lblPointsForClearBoard"
        Me.lblPointsForClearBoard.Size = New System.Drawing.Size(138, 18)
        Me.lblPointsForClearBoard.TabIndex = 96
        Me.lblPointsForClearBoard.Text = "lblPointsForClearBoard"
        '
        'cboClearedBoardPoints
        '
        Me.cboClearedBoardPoints.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClearedBoardPoints.FormattingEnabled = True
        Me.cboClearedBoardPoints.Location = New System.Drawing.Point(264, 165)
        Me.cboClearedBoardPoints.Name = "cboClearedBoardPoints"
        Me.cboClearedBoardPoints.Size = New System.Drawing.Size(130, 21)
        Me.cboClearedBoardPoints.TabIndex = 10
        '
        'lblTimeBonusPerSecond
        '
        Me.lblTimeBonusPerSecond.AutoSize = True
        Me.lblTimeBonusPerSecond.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeBonusPerSecond.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTimeBonusPerSecond.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTimeBonusPerSecond.Location = New System.Drawing.Point(9, 16)
        Me.lblTimeBonusPerSecond.Name = "lblTimeBonusPerSecond"
        Me.lblTimeBonusPerSecond.Size = New System.Drawing.Size(143, 18)
        Me.lblTimeBonusPerSecond.TabIndex = 95
        Me.lblTimeBonusPerSecond.Text = "lblTimeBonusPerSecond"
        '
        'cboTimeBonus
        '
        Me.cboTimeBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeBonus.FormattingEnabled = True
        Me.cboTimeBonus.Location = New System.Drawing.Point(264, 15)
        Me.cboTimeBonus.Name = "cboTimeBonus"
        Me.cboTimeBonus.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeBonus.TabIndex = 4
        '
        'lblGroupSize
        '
        Me.lblGroupSize.AutoSize = True
        Me.lblGroupSize.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupSize.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblGroupSize.ForeColor = System.Drawing.SystemColors.Info
        Me.lblGroupSize.Location = New System.Drawing.Point(9, 191)
        Me.lblGroupSize.Name = "lblGroupSize"
        Me.lblGroupSize.Size = New System.Drawing.Size(80, 18)
        Me.lblGroupSize.TabIndex = 94
        Me.lblGroupSize.Text = "lblGroupSize"
        '
        'cboGroupSize
        '
        Me.cboGroupSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroupSize.FormattingEnabled = True
        Me.cboGroupSize.Location = New System.Drawing.Point(264, 190)
        Me.cboGroupSize.Name = "cboGroupSize"
        Me.cboGroupSize.Size = New System.Drawing.Size(130, 21)
        Me.cboGroupSize.TabIndex = 11
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.RedGameBox
        Me.PictureBox2.Location = New System.Drawing.Point(305, 446)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(86, 83)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 92
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.GoldBox
        Me.PictureBox1.Location = New System.Drawing.Point(9, 446)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(88, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 91
        Me.PictureBox1.TabStop = False
        '
        'lblColumnPoints
        '
        Me.lblColumnPoints.AutoSize = True
        Me.lblColumnPoints.BackColor = System.Drawing.Color.Transparent
        Me.lblColumnPoints.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblColumnPoints.ForeColor = System.Drawing.SystemColors.Info
        Me.lblColumnPoints.Location = New System.Drawing.Point(9, 116)
        Me.lblColumnPoints.Name = "lblColumnPoints"
        Me.lblColumnPoints.Size = New System.Drawing.Size(99, 18)
        Me.lblColumnPoints.TabIndex = 90
        Me.lblColumnPoints.Text = "lblColumnPoints"
        '
        'cboColumnPoints
        '
        Me.cboColumnPoints.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboColumnPoints.FormattingEnabled = True
        Me.cboColumnPoints.Location = New System.Drawing.Point(264, 115)
        Me.cboColumnPoints.Name = "cboColumnPoints"
        Me.cboColumnPoints.Size = New System.Drawing.Size(130, 21)
        Me.cboColumnPoints.TabIndex = 8
        '
        'lblNumberOfStartingColors
        '
        Me.lblNumberOfStartingColors.AutoSize = True
        Me.lblNumberOfStartingColors.BackColor = System.Drawing.Color.Transparent
        Me.lblNumberOfStartingColors.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblNumberOfStartingColors.ForeColor = System.Drawing.SystemColors.Info
        Me.lblNumberOfStartingColors.Location = New System.Drawing.Point(9, 66)
        Me.lblNumberOfStartingColors.Name = "lblNumberOfStartingColors"
        Me.lblNumberOfStartingColors.Size = New System.Drawing.Size(163, 18)
        Me.lblNumberOfStartingColors.TabIndex = 88
        Me.lblNumberOfStartingColors.Text = "lblNumberOfStartingColors"
        '
        'cboColors
        '
        Me.cboColors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboColors.FormattingEnabled = True
        Me.cboColors.Location = New System.Drawing.Point(264, 65)
        Me.cboColors.Name = "cboColors"
        Me.cboColors.Size = New System.Drawing.Size(130, 21)
        Me.cboColors.TabIndex = 6
        '
        'lblStartingColumnCount
        '
        Me.lblStartingColumnCount.AutoSize = True
        Me.lblStartingColumnCount.BackColor = System.Drawing.Color.Transparent
        Me.lblStartingColumnCount.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblStartingColumnCount.ForeColor = System.Drawing.SystemColors.Info
        Me.lblStartingColumnCount.Location = New System.Drawing.Point(9, 91)
        Me.lblStartingColumnCount.Name = "lblStartingColumnCount"
        Me.lblStartingColumnCount.Size = New System.Drawing.Size(145, 18)
        Me.lblStartingColumnCount.TabIndex = 87
        Me.lblStartingColumnCount.Text = "lblStartingColumnCount"
        '
        'cboColumnCount
        '
        Me.cboColumnCount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboColumnCount.FormattingEnabled = True
        Me.cboColumnCount.Location = New System.Drawing.Point(264, 90)
        Me.cboColumnCount.Name = "cboColumnCount"
        Me.cboColumnCount.Size = New System.Drawing.Size(130, 21)
        Me.cboColumnCount.TabIndex = 7
        '
        'lblTimeLimit
        '
        Me.lblTimeLimit.AutoSize = True
        Me.lblTimeLimit.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeLimit.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTimeLimit.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTimeLimit.Location = New System.Drawing.Point(9, 41)
        Me.lblTimeLimit.Name = "lblTimeLimit"
        Me.lblTimeLimit.Size = New System.Drawing.Size(81, 18)
        Me.lblTimeLimit.TabIndex = 86
        Me.lblTimeLimit.Text = "lblTimeLimit"
        '
        'cboTimeLimit
        '
        Me.cboTimeLimit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeLimit.FormattingEnabled = True
        Me.cboTimeLimit.Location = New System.Drawing.Point(264, 40)
        Me.cboTimeLimit.Name = "cboTimeLimit"
        Me.cboTimeLimit.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeLimit.TabIndex = 5
        '
        'cmdResetWarnings
        '
        Me.cmdResetWarnings.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdResetWarnings.Location = New System.Drawing.Point(203, 535)
        Me.cmdResetWarnings.Name = "cmdResetWarnings"
        Me.cmdResetWarnings.Size = New System.Drawing.Size(91, 33)
        Me.cmdResetWarnings.TabIndex = 2
        Me.cmdResetWarnings.Text = "cmdReset"
        Me.cmdResetWarnings.UseVisualStyleBackColor = True
        '
        'cmdDefault
        '
        Me.cmdDefault.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDefault.Location = New System.Drawing.Point(106, 535)
        Me.cmdDefault.Name = "cmdDefault"
        Me.cmdDefault.Size = New System.Drawing.Size(91, 33)
        Me.cmdDefault.TabIndex = 1
        Me.cmdDefault.Text = "cmdDefault"
        Me.cmdDefault.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(300, 535)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(91, 33)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "cmdCancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(9, 535)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(91, 33)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "cmdOK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'lblCustomScoringWarning
        '
        Me.lblCustomScoringWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomScoringWarning.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomScoringWarning.ForeColor = System.Drawing.SystemColors.Info
        Me.lblCustomScoringWarning.Location = New System.Drawing.Point(103, 446)
        Me.lblCustomScoringWarning.Name = "lblCustomScoringWarning"
        Me.lblCustomScoringWarning.Size = New System.Drawing.Size(205, 84)
        Me.lblCustomScoringWarning.TabIndex = 93
        Me.lblCustomScoringWarning.Text = "lblCustomScoringWarning"
        '
        'chkAutoJumble
        '
        Me.chkAutoJumble.AutoSize = True
        Me.chkAutoJumble.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoJumble.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.chkAutoJumble.ForeColor = System.Drawing.SystemColors.Info
        Me.chkAutoJumble.Location = New System.Drawing.Point(106, 409)
        Me.chkAutoJumble.Name = "chkAutoJumble"
        Me.chkAutoJumble.Size = New System.Drawing.Size(115, 22)
        Me.chkAutoJumble.TabIndex = 16
        Me.chkAutoJumble.Text = "chkAutoJumble"
        Me.chkAutoJumble.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkAutoJumble.UseVisualStyleBackColor = False
        '
        'grpBoxBehavior
        '
        Me.grpBoxBehavior.BackColor = System.Drawing.Color.Transparent
        Me.grpBoxBehavior.Controls.Add(Me.radDropBoxesAndSlide)
        Me.grpBoxBehavior.Controls.Add(Me.radDropBoxes)
        Me.grpBoxBehavior.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.grpBoxBehavior.ForeColor = System.Drawing.SystemColors.Info
        Me.grpBoxBehavior.Location = New System.Drawing.Point(9, 230)
        Me.grpBoxBehavior.Name = "grpBoxBehavior"
        Me.grpBoxBehavior.Size = New System.Drawing.Size(385, 74)
        Me.grpBoxBehavior.TabIndex = 12
        Me.grpBoxBehavior.TabStop = False
        Me.grpBoxBehavior.Text = "grpBoxBehavior"
        '
        'radDropBoxesAndSlide
        '
        Me.radDropBoxesAndSlide.AutoSize = True
        Me.radDropBoxesAndSlide.ForeColor = System.Drawing.SystemColors.Info
        Me.radDropBoxesAndSlide.Location = New System.Drawing.Point(10, 22)
        Me.radDropBoxesAndSlide.Name = "radDropBoxesAndSlide"
        Me.radDropBoxesAndSlide.Size = New System.Drawing.Size(156, 22)
        Me.radDropBoxesAndSlide.TabIndex = 0
        Me.radDropBoxesAndSlide.TabStop = True
        Me.radDropBoxesAndSlide.Text = "radDropBoxesAndSlide"
        Me.radDropBoxesAndSlide.UseVisualStyleBackColor = True
        '
        'radDropBoxes
        '
        Me.radDropBoxes.AutoSize = True
        Me.radDropBoxes.ForeColor = System.Drawing.SystemColors.Info
        Me.radDropBoxes.Location = New System.Drawing.Point(10, 42)
        Me.radDropBoxes.Name = "radDropBoxes"
        Me.radDropBoxes.Size = New System.Drawing.Size(106, 22)
        Me.radDropBoxes.TabIndex = 1
        Me.radDropBoxes.TabStop = True
        Me.radDropBoxes.Text = "radDropBoxes"
        Me.radDropBoxes.UseVisualStyleBackColor = True
        '
        'lblScoreForNextRound
        '
        Me.lblScoreForNextRound.AutoSize = True
        Me.lblScoreForNextRound.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreForNextRound.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreForNextRound.ForeColor = System.Drawing.SystemColors.Info
        Me.lblScoreForNextRound.Location = New System.Drawing.Point(9, 141)
        Me.lblScoreForNextRound.Name = "lblScoreForNextRound"
        Me.lblScoreForNextRound.Size = New System.Drawing.Size(134, 18)
        Me.lblScoreForNextRound.TabIndex = 113
        Me.lblScoreForNextRound.Text = "lblScoreForNextRound"
        '
        'cboScoreForNextRound
        '
        Me.cboScoreForNextRound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScoreForNextRound.FormattingEnabled = True
        Me.cboScoreForNextRound.Location = New System.Drawing.Point(264, 140)
        Me.cboScoreForNextRound.Name = "cboScoreForNextRound"
        Me.cboScoreForNextRound.Size = New System.Drawing.Size(130, 21)
        Me.cboScoreForNextRound.TabIndex = 9
        '
        'lblRound
        '
        Me.lblRound.AutoSize = True
        Me.lblRound.BackColor = System.Drawing.Color.Transparent
        Me.lblRound.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblRound.ForeColor = System.Drawing.SystemColors.Info
        Me.lblRound.Location = New System.Drawing.Point(291, 351)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(56, 18)
        Me.lblRound.TabIndex = 121
        Me.lblRound.Text = "lblRound"
        '
        'lblRound1
        '
        Me.lblRound1.AutoSize = True
        Me.lblRound1.BackColor = System.Drawing.Color.Transparent
        Me.lblRound1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblRound1.ForeColor = System.Drawing.SystemColors.Info
        Me.lblRound1.Location = New System.Drawing.Point(291, 381)
        Me.lblRound1.Name = "lblRound1"
        Me.lblRound1.Size = New System.Drawing.Size(63, 18)
        Me.lblRound1.TabIndex = 120
        Me.lblRound1.Text = "lblRound1"
        '
        'lblAddAColor
        '
        Me.lblAddAColor.AutoSize = True
        Me.lblAddAColor.BackColor = System.Drawing.Color.Transparent
        Me.lblAddAColor.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblAddAColor.ForeColor = System.Drawing.SystemColors.Info
        Me.lblAddAColor.Location = New System.Drawing.Point(47, 381)
        Me.lblAddAColor.Name = "lblAddAColor"
        Me.lblAddAColor.Size = New System.Drawing.Size(81, 18)
        Me.lblAddAColor.TabIndex = 119
        Me.lblAddAColor.Text = "lblAddAColor"
        '
        'cboAddAColor
        '
        Me.cboAddAColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAddAColor.FormattingEnabled = True
        Me.cboAddAColor.Location = New System.Drawing.Point(183, 380)
        Me.cboAddAColor.Name = "cboAddAColor"
        Me.cboAddAColor.Size = New System.Drawing.Size(91, 21)
        Me.cboAddAColor.TabIndex = 15
        '
        'lblAddAColumn
        '
        Me.lblAddAColumn.AutoSize = True
        Me.lblAddAColumn.BackColor = System.Drawing.Color.Transparent
        Me.lblAddAColumn.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblAddAColumn.ForeColor = System.Drawing.SystemColors.Info
        Me.lblAddAColumn.Location = New System.Drawing.Point(47, 351)
        Me.lblAddAColumn.Name = "lblAddAColumn"
        Me.lblAddAColumn.Size = New System.Drawing.Size(94, 18)
        Me.lblAddAColumn.TabIndex = 118
        Me.lblAddAColumn.Text = "lblAddAColumn"
        '
        'cboAddAColumn
        '
        Me.cboAddAColumn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAddAColumn.FormattingEnabled = True
        Me.cboAddAColumn.Location = New System.Drawing.Point(183, 350)
        Me.cboAddAColumn.Name = "cboAddAColumn"
        Me.cboAddAColumn.Size = New System.Drawing.Size(91, 21)
        Me.cboAddAColumn.TabIndex = 14
        '
        'lblJumblesPerRound
        '
        Me.lblJumblesPerRound.AutoSize = True
        Me.lblJumblesPerRound.BackColor = System.Drawing.Color.Transparent
        Me.lblJumblesPerRound.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblJumblesPerRound.ForeColor = System.Drawing.SystemColors.Info
        Me.lblJumblesPerRound.Location = New System.Drawing.Point(47, 321)
        Me.lblJumblesPerRound.Name = "lblJumblesPerRound"
        Me.lblJumblesPerRound.Size = New System.Drawing.Size(121, 18)
        Me.lblJumblesPerRound.TabIndex = 117
        Me.lblJumblesPerRound.Text = "lblJumblesPerRound"
        '
        'cboJumblesPerRound
        '
        Me.cboJumblesPerRound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJumblesPerRound.FormattingEnabled = True
        Me.cboJumblesPerRound.Location = New System.Drawing.Point(183, 320)
        Me.cboJumblesPerRound.Name = "cboJumblesPerRound"
        Me.cboJumblesPerRound.Size = New System.Drawing.Size(91, 21)
        Me.cboJumblesPerRound.TabIndex = 13
        '
        'frmBoxEOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(403, 572)
        Me.Controls.Add(Me.lblRound)
        Me.Controls.Add(Me.lblRound1)
        Me.Controls.Add(Me.lblAddAColor)
        Me.Controls.Add(Me.cboAddAColor)
        Me.Controls.Add(Me.lblAddAColumn)
        Me.Controls.Add(Me.cboAddAColumn)
        Me.Controls.Add(Me.lblJumblesPerRound)
        Me.Controls.Add(Me.cboJumblesPerRound)
        Me.Controls.Add(Me.lblScoreForNextRound)
        Me.Controls.Add(Me.cboScoreForNextRound)
        Me.Controls.Add(Me.grpBoxBehavior)
        Me.Controls.Add(Me.chkAutoJumble)
        Me.Controls.Add(Me.lblPointsForClearBoard)
        Me.Controls.Add(Me.cboClearedBoardPoints)
        Me.Controls.Add(Me.lblTimeBonusPerSecond)
        Me.Controls.Add(Me.cboTimeBonus)
        Me.Controls.Add(Me.lblGroupSize)
        Me.Controls.Add(Me.cboGroupSize)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblColumnPoints)
        Me.Controls.Add(Me.cboColumnPoints)
        Me.Controls.Add(Me.lblNumberOfStartingColors)
        Me.Controls.Add(Me.cboColors)
        Me.Controls.Add(Me.lblStartingColumnCount)
        Me.Controls.Add(Me.cboColumnCount)
        Me.Controls.Add(Me.lblTimeLimit)
        Me.Controls.Add(Me.cboTimeLimit)
        Me.Controls.Add(Me.cmdResetWarnings)
        Me.Controls.Add(Me.cmdDefault)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblCustomScoringWarning)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBoxEOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmBoxEOptions"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBoxBehavior.ResumeLayout(False)
        Me.grpBoxBehavior.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblPointsForClearBoard As Label
    Friend WithEvents cboClearedBoardPoints As ComboBox
    Friend WithEvents lblTimeBonusPerSecond As Label
    Friend WithEvents cboTimeBonus As ComboBox
    Friend WithEvents lblGroupSize As Label
    Friend WithEvents cboGroupSize As ComboBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblColumnPoints As Label
    Friend WithEvents cboColumnPoints As ComboBox
    Friend WithEvents lblNumberOfStartingColors As Label
    Friend WithEvents cboColors As ComboBox
    Friend WithEvents lblStartingColumnCount As Label
    Friend WithEvents cboColumnCount As ComboBox
    Friend WithEvents lblTimeLimit As Label
    Friend WithEvents cboTimeLimit As ComboBox
    Friend WithEvents cmdResetWarnings As Button
    Friend WithEvents cmdDefault As Button
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdOK As Button
    Friend WithEvents lblCustomScoringWarning As Label
    Friend WithEvents chkAutoJumble As CheckBox
    Friend WithEvents grpBoxBehavior As GroupBox
    Friend WithEvents radDropBoxesAndSlide As RadioButton
    Friend WithEvents radDropBoxes As RadioButton
    Friend WithEvents lblScoreForNextRound As Label
    Friend WithEvents cboScoreForNextRound As ComboBox
    Friend WithEvents lblRound As Label
    Friend WithEvents lblRound1 As Label
    Friend WithEvents lblAddAColor As Label
    Friend WithEvents cboAddAColor As ComboBox
    Friend WithEvents lblAddAColumn As Label
    Friend WithEvents cboAddAColumn As ComboBox
    Friend WithEvents lblJumblesPerRound As Label
    Friend WithEvents cboJumblesPerRound As ComboBox
End Class
