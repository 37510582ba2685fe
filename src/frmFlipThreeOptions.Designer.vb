<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFlipThreeOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFlipThreeOptions))
        Me.lblFlushPoints = New System.Windows.Forms.Label()
        Me.cboFlushPoints = New System.Windows.Forms.ComboBox()
        Me.lblCardDeductionScore = New System.Windows.Forms.Label()
        Me.cboCardDeduction = New System.Windows.Forms.ComboBox()
        Me.lblDeckCompletionBonus = New System.Windows.Forms.Label()
        Me.cboDeckCompletion = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblTriplePoints = New System.Windows.Forms.Label()
        Me.cboTriplePoints = New System.Windows.Forms.ComboBox()
        Me.lblScoreForBonus = New System.Windows.Forms.Label()
        Me.lblTimeRemainingPoints = New System.Windows.Forms.Label()
        Me.cboTimeRemaining = New System.Windows.Forms.ComboBox()
        Me.lblRunPoints = New System.Windows.Forms.Label()
        Me.cboRunPoints = New System.Windows.Forms.ComboBox()
        Me.cboScoreForBonus = New System.Windows.Forms.ComboBox()
        Me.lblTimeLimit = New System.Windows.Forms.Label()
        Me.cboTimeLimitScore = New System.Windows.Forms.ComboBox()
        Me.cmdResetWarnings = New System.Windows.Forms.Button()
        Me.cmdDefault = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblCustomScoringWarning = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFlushPoints
        '
        Me.lblFlushPoints.AutoSize = True
        Me.lblFlushPoints.BackColor = System.Drawing.Color.Transparent
        Me.lblFlushPoints.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblFlushPoints.ForeColor = System.Drawing.SystemColors.Info
        Me.lblFlushPoints.Location = New System.Drawing.Point(10, 99)
        Me.lblFlushPoints.Name = "lblFlushPoints"
        Me.lblFlushPoints.Size = New System.Drawing.Size(86, 18)
        Me.lblFlushPoints.TabIndex = 96
        Me.lblFlushPoints.Text = "lblFlushPoints"
        '
        'cboFlushPoints
        '
        Me.cboFlushPoints.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFlushPoints.FormattingEnabled = True
        Me.cboFlushPoints.Location = New System.Drawing.Point(265, 98)
        Me.cboFlushPoints.Name = "cboFlushPoints"
        Me.cboFlushPoints.Size = New System.Drawing.Size(130, 21)
        Me.cboFlushPoints.TabIndex = 7
        '
        'lblCardDeductionScore
        '
        Me.lblCardDeductionScore.AutoSize = True
        Me.lblCardDeductionScore.BackColor = System.Drawing.Color.Transparent
        Me.lblCardDeductionScore.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblCardDeductionScore.ForeColor = System.Drawing.SystemColors.Info
        Me.lblCardDeductionScore.Location = New System.Drawing.Point(10, 189)
        Me.lblCardDeductionScore.Name = "lblCardDeductionScore"
        Me.lblCardDeductionScore.Size = New System.Drawing.Size(138, 18)
        Me.lblCardDeductionScore.TabIndex = 95
        Me.lblCardDeductionScore.Text = "lblCardDeductionScore"
        '
        'cboCardDeduction
        '
        Me.cboCardDeduction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCardDeduction.FormattingEnabled = True
        Me.cboCardDeduction.Location = New System.Drawing.Point(265, 188)
        Me.cboCardDeduction.Name = "cboCardDeduction"
        Me.cboCardDeduction.Size = New System.Drawing.Size(130, 21)
        Me.cboCardDeduction.TabIndex = 10
        '
        'lblDeckCompletionBonus
        '
        Me.lblDeckCompletionBonus.AutoSize = True
        Me.lblDeckCompletionBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblDeckCompletionBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblDeckCompletionBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblDeckCompletionBonus.Location = New System.Drawing.Point(10, 39)
        Me.lblDeckCompletionBonus.Name = "lblDeckCompletionBonus"
        Me.lblDeckCompletionBonus.Size = New System.Drawing.Size(149, 18)
        Me.lblDeckCompletionBonus.TabIndex = 94
        Me.lblDeckCompletionBonus.Text = "lblDeckCompletionBonus"
        '
        'cboDeckCompletion
        '
        Me.cboDeckCompletion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeckCompletion.FormattingEnabled = True
        Me.cboDeckCompletion.Location = New System.Drawing.Point(265, 38)
        Me.cboDeckCompletion.Name = "cboDeckCompletion"
        Me.cboDeckCompletion.Size = New System.Drawing.Size(130, 21)
        Me.cboDeckCompletion.TabIndex = 5
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(309, 245)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 92
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 245)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 91
        Me.PictureBox1.TabStop = False
        '
        'lblTriplePoints
        '
        Me.lblTriplePoints.AutoSize = True
        Me.lblTriplePoints.BackColor = System.Drawing.Color.Transparent
        Me.lblTriplePoints.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTriplePoints.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTriplePoints.Location = New System.Drawing.Point(10, 129)
        Me.lblTriplePoints.Name = "lblTriplePoints"
        Me.lblTriplePoints.Size = New System.Drawing.Size(89, 18)
        Me.lblTriplePoints.TabIndex = 90
        Me.lblTriplePoints.Text = "lblTriplePoints"
        '
        'cboTriplePoints
        '
        Me.cboTriplePoints.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTriplePoints.FormattingEnabled = True
        Me.cboTriplePoints.Location = New System.Drawing.Point(265, 128)
        Me.cboTriplePoints.Name = "cboTriplePoints"
        Me.cboTriplePoints.Size = New System.Drawing.Size(130, 21)
        Me.cboTriplePoints.TabIndex = 8
        '
        'lblScoreForBonus
        '
        Me.lblScoreForBonus.AutoSize = True
        Me.lblScoreForBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreForBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreForBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblScoreForBonus.Location = New System.Drawing.Point(10, 159)
        Me.lblScoreForBonus.Name = "lblScoreForBonus"
        Me.lblScoreForBonus.Size = New System.Drawing.Size(106, 18)
        Me.lblScoreForBonus.TabIndex = 89
        Me.lblScoreForBonus.Text = "lblScoreForBonus"
        '
        'lblTimeRemainingPoints
        '
        Me.lblTimeRemainingPoints.AutoSize = True
        Me.lblTimeRemainingPoints.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeRemainingPoints.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTimeRemainingPoints.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTimeRemainingPoints.Location = New System.Drawing.Point(10, 219)
        Me.lblTimeRemainingPoints.Name = "lblTimeRemainingPoints"
        Me.lblTimeRemainingPoints.Size = New System.Drawing.Size(146, 18)
        Me.lblTimeRemainingPoints.TabIndex = 88
        Me.lblTimeRemainingPoints.Text = "lblTimeRemainingPoints"
        '
        'cboTimeRemaining
        '
        Me.cboTimeRemaining.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeRemaining.FormattingEnabled = True
        Me.cboTimeRemaining.Location = New System.Drawing.Point(265, 218)
        Me.cboTimeRemaining.Name = "cboTimeRemaining"
        Me.cboTimeRemaining.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeRemaining.TabIndex = 11
        '
        'lblRunPoints
        '
        Me.lblRunPoints.AutoSize = True
        Me.lblRunPoints.BackColor = System.Drawing.Color.Transparent
        Me.lblRunPoints.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblRunPoints.ForeColor = System.Drawing.SystemColors.Info
        Me.lblRunPoints.Location = New System.Drawing.Point(10, 69)
        Me.lblRunPoints.Name = "lblRunPoints"
        Me.lblRunPoints.Size = New System.Drawing.Size(78, 18)
        Me.lblRunPoints.TabIndex = 87
        Me.lblRunPoints.Text = "lblRunPoints"
        '
        'cboRunPoints
        '
        Me.cboRunPoints.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRunPoints.FormattingEnabled = True
        Me.cboRunPoints.Location = New System.Drawing.Point(265, 68)
        Me.cboRunPoints.Name = "cboRunPoints"
        Me.cboRunPoints.Size = New System.Drawing.Size(130, 21)
        Me.cboRunPoints.TabIndex = 6
        '
        'cboScoreForBonus
        '
        Me.cboScoreForBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScoreForBonus.FormattingEnabled = True
        Me.cboScoreForBonus.Location = New System.Drawing.Point(265, 158)
        Me.cboScoreForBonus.Name = "cboScoreForBonus"
        Me.cboScoreForBonus.Size = New System.Drawing.Size(130, 21)
        Me.cboScoreForBonus.TabIndex = 9
        '
        'lblTimeLimit
        '
        Me.lblTimeLimit.AutoSize = True
        Me.lblTimeLimit.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeLimit.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTimeLimit.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTimeLimit.Location = New System.Drawing.Point(10, 9)
        Me.lblTimeLimit.Name = "lblTimeLimit"
        Me.lblTimeLimit.Size = New System.Drawing.Size(81, 18)
        Me.lblTimeLimit.TabIndex = 86
        Me.lblTimeLimit.Text = "lblTimeLimit"
        '
        'cboTimeLimitScore
        '
        Me.cboTimeLimitScore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeLimitScore.FormattingEnabled = True
        Me.cboTimeLimitScore.Location = New System.Drawing.Point(265, 8)
        Me.cboTimeLimitScore.Name = "cboTimeLimitScore"
        Me.cboTimeLimitScore.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeLimitScore.TabIndex = 4
        '
        'cmdResetWarnings
        '
        Me.cmdResetWarnings.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdResetWarnings.Location = New System.Drawing.Point(207, 342)
        Me.cmdResetWarnings.Name = "cmdResetWarnings"
        Me.cmdResetWarnings.Size = New System.Drawing.Size(91, 33)
        Me.cmdResetWarnings.TabIndex = 2
        Me.cmdResetWarnings.Text = "cmdReset"
        Me.cmdResetWarnings.UseVisualStyleBackColor = True
        '
        'cmdDefault
        '
        Me.cmdDefault.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDefault.Location = New System.Drawing.Point(110, 342)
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
        Me.cmdCancel.Location = New System.Drawing.Point(304, 342)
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
        Me.cmdOK.Location = New System.Drawing.Point(13, 342)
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
        Me.lblCustomScoringWarning.Location = New System.Drawing.Point(107, 245)
        Me.lblCustomScoringWarning.Name = "lblCustomScoringWarning"
        Me.lblCustomScoringWarning.Size = New System.Drawing.Size(205, 84)
        Me.lblCustomScoringWarning.TabIndex = 93
        Me.lblCustomScoringWarning.Text = "lblCustomScoringWarning"
        '
        'frmFlipThreeOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = Global.CybeRix.My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(411, 383)
        Me.Controls.Add(Me.lblFlushPoints)
        Me.Controls.Add(Me.cboFlushPoints)
        Me.Controls.Add(Me.lblCardDeductionScore)
        Me.Controls.Add(Me.cboCardDeduction)
        Me.Controls.Add(Me.lblDeckCompletionBonus)
        Me.Controls.Add(Me.cboDeckCompletion)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblTriplePoints)
        Me.Controls.Add(Me.cboTriplePoints)
        Me.Controls.Add(Me.lblScoreForBonus)
        Me.Controls.Add(Me.lblTimeRemainingPoints)
        Me.Controls.Add(Me.cboTimeRemaining)
        Me.Controls.Add(Me.lblRunPoints)
        Me.Controls.Add(Me.cboRunPoints)
        Me.Controls.Add(Me.cboScoreForBonus)
        Me.Controls.Add(Me.lblTimeLimit)
        Me.Controls.Add(Me.cboTimeLimitScore)
        Me.Controls.Add(Me.cmdResetWarnings)
        Me.Controls.Add(Me.cmdDefault)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblCustomScoringWarning)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFlipThreeOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmFlipThreeOptions"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFlushPoints As Label
    Friend WithEvents cboFlushPoints As ComboBox
    Friend WithEvents lblCardDeductionScore As Label
    Friend WithEvents cboCardDeduction As ComboBox
    Friend WithEvents lblDeckCompletionBonus As Label
    Friend WithEvents cboDeckCompletion As ComboBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblTriplePoints As Label
    Friend WithEvents cboTriplePoints As ComboBox
    Friend WithEvents lblScoreForBonus As Label
    Friend WithEvents lblTimeRemainingPoints As Label
    Friend WithEvents cboTimeRemaining As ComboBox
    Friend WithEvents lblRunPoints As Label
    Friend WithEvents cboRunPoints As ComboBox
    Friend WithEvents cboScoreForBonus As ComboBox
    Friend WithEvents lblTimeLimit As Label
    Friend WithEvents cboTimeLimitScore As ComboBox
    Friend WithEvents cmdResetWarnings As Button
    Friend WithEvents cmdDefault As Button
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdOK As Button
    Friend WithEvents lblCustomScoringWarning As Label
End Class
