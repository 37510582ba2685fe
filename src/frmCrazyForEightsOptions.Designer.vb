<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCrazyForEightsOptions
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrazyForEightsOptions))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblLowMoveTimer = New System.Windows.Forms.Label()
        Me.cboLowMoveTimer = New System.Windows.Forms.ComboBox()
        Me.lblDeckCompletionBonus = New System.Windows.Forms.Label()
        Me.lblTimeBonus = New System.Windows.Forms.Label()
        Me.cboTimeBonus = New System.Windows.Forms.ComboBox()
        Me.lblHighMoveTimer = New System.Windows.Forms.Label()
        Me.cboHighMoveTimer = New System.Windows.Forms.ComboBox()
        Me.cboDeckCompletion = New System.Windows.Forms.ComboBox()
        Me.lblTimeLimit = New System.Windows.Forms.Label()
        Me.cboTimeLimitScore = New System.Windows.Forms.ComboBox()
        Me.cmdResetWarnings = New System.Windows.Forms.Button()
        Me.cmdDefault = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblCustomScoringWarning = New System.Windows.Forms.Label()
        Me.lblBonusRoundScore = New System.Windows.Forms.Label()
        Me.cboBonusRoundScore = New System.Windows.Forms.ComboBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(310, 195)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 66
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1, 195)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 65
        Me.PictureBox1.TabStop = False
        '
        'lblLowMoveTimer
        '
        Me.lblLowMoveTimer.AutoSize = True
        Me.lblLowMoveTimer.BackColor = System.Drawing.Color.Transparent
        Me.lblLowMoveTimer.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblLowMoveTimer.ForeColor = System.Drawing.SystemColors.Info
        Me.lblLowMoveTimer.Location = New System.Drawing.Point(12, 37)
        Me.lblLowMoveTimer.Name = "lblLowMoveTimer"
        Me.lblLowMoveTimer.Size = New System.Drawing.Size(109, 18)
        Me.lblLowMoveTimer.TabIndex = 64
        Me.lblLowMoveTimer.Text = "lblLowMoveTimer"
        '
        'cboLowMoveTimer
        '
        Me.cboLowMoveTimer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLowMoveTimer.FormattingEnabled = True
        Me.cboLowMoveTimer.Location = New System.Drawing.Point(267, 36)
        Me.cboLowMoveTimer.Name = "cboLowMoveTimer"
        Me.cboLowMoveTimer.Size = New System.Drawing.Size(130, 21)
        Me.cboLowMoveTimer.TabIndex = 5
        '
        'lblDeckCompletionBonus
        '
        Me.lblDeckCompletionBonus.AutoSize = True
        Me.lblDeckCompletionBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblDeckCompletionBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblDeckCompletionBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblDeckCompletionBonus.Location = New System.Drawing.Point(12, 97)
        Me.lblDeckCompletionBonus.Name = "lblDeckCompletionBonus"
        Me.lblDeckCompletionBonus.Size = New System.Drawing.Size(149, 18)
        Me.lblDeckCompletionBonus.TabIndex = 63
        Me.lblDeckCompletionBonus.Text = "lblDeckCompletionBonus"
        '
        'lblTimeBonus
        '
        Me.lblTimeBonus.AutoSize = True
        Me.lblTimeBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTimeBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTimeBonus.Location = New System.Drawing.Point(12, 157)
        Me.lblTimeBonus.Name = "lblTimeBonus"
        Me.lblTimeBonus.Size = New System.Drawing.Size(84, 18)
        Me.lblTimeBonus.TabIndex = 62
        Me.lblTimeBonus.Text = "lblTimeBonus"
        '
        'cboTimeBonus
        '
        Me.cboTimeBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeBonus.FormattingEnabled = True
        Me.cboTimeBonus.Location = New System.Drawing.Point(267, 156)
        Me.cboTimeBonus.Name = "cboTimeBonus"
        Me.cboTimeBonus.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeBonus.TabIndex = 9
        '
        'lblHighMoveTimer
        '
        Me.lblHighMoveTimer.AutoSize = True
        Me.lblHighMoveTimer.BackColor = System.Drawing.Color.Transparent
        Me.lblHighMoveTimer.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblHighMoveTimer.ForeColor = System.Drawing.SystemColors.Info
        Me.lblHighMoveTimer.Location = New System.Drawing.Point(12, 67)
        Me.lblHighMoveTimer.Name = "lblHighMoveTimer"
        Me.lblHighMoveTimer.Size = New System.Drawing.Size(113, 18)
        Me.lblHighMoveTimer.TabIndex = 61
        Me.lblHighMoveTimer.Text = "lblHighMoveTimer"
        '
        'cboHighMoveTimer
        '
        Me.cboHighMoveTimer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHighMoveTimer.FormattingEnabled = True
        Me.cboHighMoveTimer.Location = New System.Drawing.Point(267, 66)
        Me.cboHighMoveTimer.Name = "cboHighMoveTimer"
        Me.cboHighMoveTimer.Size = New System.Drawing.Size(130, 21)
        Me.cboHighMoveTimer.TabIndex = 6
        '
        'cboDeckCompletion
        '
        Me.cboDeckCompletion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeckCompletion.FormattingEnabled = True
        Me.cboDeckCompletion.Location = New System.Drawing.Point(267, 96)
        Me.cboDeckCompletion.Name = "cboDeckCompletion"
        Me.cboDeckCompletion.Size = New System.Drawing.Size(130, 21)
        Me.cboDeckCompletion.TabIndex = 7
        '
        'lblTimeLimit
        '
        Me.lblTimeLimit.AutoSize = True
        Me.lblTimeLimit.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeLimit.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTimeLimit.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTimeLimit.Location = New System.Drawing.Point(12, 7)
        Me.lblTimeLimit.Name = "lblTimeLimit"
        Me.lblTimeLimit.Size = New System.Drawing.Size(81, 18)
        Me.lblTimeLimit.TabIndex = 60
        Me.lblTimeLimit.Text = "lblTimeLimit"
        '
        'cboTimeLimitScore
        '
        Me.cboTimeLimitScore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeLimitScore.FormattingEnabled = True
        Me.cboTimeLimitScore.Location = New System.Drawing.Point(267, 6)
        Me.cboTimeLimitScore.Name = "cboTimeLimitScore"
        Me.cboTimeLimitScore.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeLimitScore.TabIndex = 4
        '
        'cmdResetWarnings
        '
        Me.cmdResetWarnings.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdResetWarnings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdResetWarnings.Location = New System.Drawing.Point(209, 285)
        Me.cmdResetWarnings.Name = "cmdResetWarnings"
        Me.cmdResetWarnings.Size = New System.Drawing.Size(91, 33)
        Me.cmdResetWarnings.TabIndex = 2
        Me.cmdResetWarnings.Text = "cmdReset"
        Me.cmdResetWarnings.UseVisualStyleBackColor = True
        '
        'cmdDefault
        '
        Me.cmdDefault.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDefault.Location = New System.Drawing.Point(112, 285)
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
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(306, 285)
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
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(15, 285)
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
        Me.lblCustomScoringWarning.Location = New System.Drawing.Point(108, 195)
        Me.lblCustomScoringWarning.Name = "lblCustomScoringWarning"
        Me.lblCustomScoringWarning.Size = New System.Drawing.Size(205, 84)
        Me.lblCustomScoringWarning.TabIndex = 67
        Me.lblCustomScoringWarning.Text = "lblCustomScoringWarning"
        '
        'lblBonusRoundScore
        '
        Me.lblBonusRoundScore.AutoSize = True
        Me.lblBonusRoundScore.BackColor = System.Drawing.Color.Transparent
        Me.lblBonusRoundScore.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblBonusRoundScore.ForeColor = System.Drawing.SystemColors.Info
        Me.lblBonusRoundScore.Location = New System.Drawing.Point(12, 127)
        Me.lblBonusRoundScore.Name = "lblBonusRoundScore"
        Me.lblBonusRoundScore.Size = New System.Drawing.Size(122, 18)
        Me.lblBonusRoundScore.TabIndex = 69
        Me.lblBonusRoundScore.Text = "lblBonusRoundScore"
        '
        'cboBonusRoundScore
        '
        Me.cboBonusRoundScore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBonusRoundScore.FormattingEnabled = True
        Me.cboBonusRoundScore.Location = New System.Drawing.Point(267, 126)
        Me.cboBonusRoundScore.Name = "cboBonusRoundScore"
        Me.cboBonusRoundScore.Size = New System.Drawing.Size(130, 21)
        Me.cboBonusRoundScore.TabIndex = 8
        '
        'frmCrazyForEightsOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(413, 324)
        Me.Controls.Add(Me.lblBonusRoundScore)
        Me.Controls.Add(Me.cboBonusRoundScore)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblLowMoveTimer)
        Me.Controls.Add(Me.cboLowMoveTimer)
        Me.Controls.Add(Me.lblDeckCompletionBonus)
        Me.Controls.Add(Me.lblTimeBonus)
        Me.Controls.Add(Me.cboTimeBonus)
        Me.Controls.Add(Me.lblHighMoveTimer)
        Me.Controls.Add(Me.cboHighMoveTimer)
        Me.Controls.Add(Me.cboDeckCompletion)
        Me.Controls.Add(Me.lblTimeLimit)
        Me.Controls.Add(Me.cboTimeLimitScore)
        Me.Controls.Add(Me.cmdResetWarnings)
        Me.Controls.Add(Me.cmdDefault)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblCustomScoringWarning)
        Me.ForeColor = System.Drawing.SystemColors.Info
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCrazyForEightsOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmCrazyForEightsOptions"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLowMoveTimer As System.Windows.Forms.Label
    Friend WithEvents cboLowMoveTimer As System.Windows.Forms.ComboBox
    Friend WithEvents lblDeckCompletionBonus As System.Windows.Forms.Label
    Friend WithEvents lblTimeBonus As System.Windows.Forms.Label
    Friend WithEvents cboTimeBonus As System.Windows.Forms.ComboBox
    Friend WithEvents lblHighMoveTimer As System.Windows.Forms.Label
    Friend WithEvents cboHighMoveTimer As System.Windows.Forms.ComboBox
    Friend WithEvents cboDeckCompletion As System.Windows.Forms.ComboBox
    Friend WithEvents lblTimeLimit As System.Windows.Forms.Label
    Friend WithEvents cboTimeLimitScore As System.Windows.Forms.ComboBox
    Friend WithEvents cmdResetWarnings As System.Windows.Forms.Button
    Friend WithEvents cmdDefault As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblCustomScoringWarning As System.Windows.Forms.Label
    Friend WithEvents lblBonusRoundScore As System.Windows.Forms.Label
    Friend WithEvents cboBonusRoundScore As System.Windows.Forms.ComboBox
End Class
