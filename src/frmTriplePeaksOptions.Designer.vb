<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTriplePeaksOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTriplePeaksOptions))
        Me.lbPeakCompletionBonus = New System.Windows.Forms.Label()
        Me.cboPeakCompletion = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblCardValue = New System.Windows.Forms.Label()
        Me.cboCardValue = New System.Windows.Forms.ComboBox()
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
        Me.lblLongRun = New System.Windows.Forms.Label()
        Me.cboLongRunValue = New System.Windows.Forms.ComboBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbPeakCompletionBonus
        '
        Me.lbPeakCompletionBonus.AutoSize = True
        Me.lbPeakCompletionBonus.BackColor = System.Drawing.Color.Transparent
        Me.lbPeakCompletionBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lbPeakCompletionBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lbPeakCompletionBonus.Location = New System.Drawing.Point(12, 76)
        Me.lbPeakCompletionBonus.Name = "lbPeakCompletionBonus"
        Me.lbPeakCompletionBonus.Size = New System.Drawing.Size(145, 18)
        Me.lbPeakCompletionBonus.TabIndex = 138
        Me.lbPeakCompletionBonus.Text = "lbPeakCompletionBonus"
        '
        'cboPeakCompletion
        '
        Me.cboPeakCompletion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPeakCompletion.FormattingEnabled = True
        Me.cboPeakCompletion.Location = New System.Drawing.Point(263, 75)
        Me.cboPeakCompletion.Name = "cboPeakCompletion"
        Me.cboPeakCompletion.Size = New System.Drawing.Size(130, 21)
        Me.cboPeakCompletion.TabIndex = 6
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(307, 242)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 136
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-2, 242)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 135
        Me.PictureBox1.TabStop = False
        '
        'lblCardValue
        '
        Me.lblCardValue.AutoSize = True
        Me.lblCardValue.BackColor = System.Drawing.Color.Transparent
        Me.lblCardValue.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblCardValue.ForeColor = System.Drawing.SystemColors.Info
        Me.lblCardValue.Location = New System.Drawing.Point(12, 14)
        Me.lblCardValue.Name = "lblCardValue"
        Me.lblCardValue.Size = New System.Drawing.Size(78, 18)
        Me.lblCardValue.TabIndex = 134
        Me.lblCardValue.Text = "lblCardValue"
        '
        'cboCardValue
        '
        Me.cboCardValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCardValue.FormattingEnabled = True
        Me.cboCardValue.Location = New System.Drawing.Point(263, 13)
        Me.cboCardValue.Name = "cboCardValue"
        Me.cboCardValue.Size = New System.Drawing.Size(130, 21)
        Me.cboCardValue.TabIndex = 4
        '
        'lblScoreForBonus
        '
        Me.lblScoreForBonus.AutoSize = True
        Me.lblScoreForBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreForBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreForBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblScoreForBonus.Location = New System.Drawing.Point(12, 169)
        Me.lblScoreForBonus.Name = "lblScoreForBonus"
        Me.lblScoreForBonus.Size = New System.Drawing.Size(106, 18)
        Me.lblScoreForBonus.TabIndex = 133
        Me.lblScoreForBonus.Text = "lblScoreForBonus"
        '
        'lblTimeRemainingPoints
        '
        Me.lblTimeRemainingPoints.AutoSize = True
        Me.lblTimeRemainingPoints.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeRemainingPoints.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTimeRemainingPoints.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTimeRemainingPoints.Location = New System.Drawing.Point(12, 200)
        Me.lblTimeRemainingPoints.Name = "lblTimeRemainingPoints"
        Me.lblTimeRemainingPoints.Size = New System.Drawing.Size(146, 18)
        Me.lblTimeRemainingPoints.TabIndex = 132
        Me.lblTimeRemainingPoints.Text = "lblTimeRemainingPoints"
        '
        'cboTimeRemaining
        '
        Me.cboTimeRemaining.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeRemaining.FormattingEnabled = True
        Me.cboTimeRemaining.Location = New System.Drawing.Point(263, 199)
        Me.cboTimeRemaining.Name = "cboTimeRemaining"
        Me.cboTimeRemaining.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeRemaining.TabIndex = 10
        '
        'lblRunPoints
        '
        Me.lblRunPoints.AutoSize = True
        Me.lblRunPoints.BackColor = System.Drawing.Color.Transparent
        Me.lblRunPoints.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblRunPoints.ForeColor = System.Drawing.SystemColors.Info
        Me.lblRunPoints.Location = New System.Drawing.Point(12, 107)
        Me.lblRunPoints.Name = "lblRunPoints"
        Me.lblRunPoints.Size = New System.Drawing.Size(78, 18)
        Me.lblRunPoints.TabIndex = 131
        Me.lblRunPoints.Text = "lblRunPoints"
        '
        'cboRunPoints
        '
        Me.cboRunPoints.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRunPoints.FormattingEnabled = True
        Me.cboRunPoints.Location = New System.Drawing.Point(263, 106)
        Me.cboRunPoints.Name = "cboRunPoints"
        Me.cboRunPoints.Size = New System.Drawing.Size(130, 21)
        Me.cboRunPoints.TabIndex = 7
        '
        'cboScoreForBonus
        '
        Me.cboScoreForBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScoreForBonus.FormattingEnabled = True
        Me.cboScoreForBonus.Location = New System.Drawing.Point(263, 168)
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
        Me.lblTimeLimit.Location = New System.Drawing.Point(12, 45)
        Me.lblTimeLimit.Name = "lblTimeLimit"
        Me.lblTimeLimit.Size = New System.Drawing.Size(81, 18)
        Me.lblTimeLimit.TabIndex = 130
        Me.lblTimeLimit.Text = "lblTimeLimit"
        '
        'cboTimeLimitScore
        '
        Me.cboTimeLimitScore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeLimitScore.FormattingEnabled = True
        Me.cboTimeLimitScore.Location = New System.Drawing.Point(263, 44)
        Me.cboTimeLimitScore.Name = "cboTimeLimitScore"
        Me.cboTimeLimitScore.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeLimitScore.TabIndex = 5
        '
        'cmdResetWarnings
        '
        Me.cmdResetWarnings.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdResetWarnings.Location = New System.Drawing.Point(205, 339)
        Me.cmdResetWarnings.Name = "cmdResetWarnings"
        Me.cmdResetWarnings.Size = New System.Drawing.Size(91, 33)
        Me.cmdResetWarnings.TabIndex = 2
        Me.cmdResetWarnings.Text = "cmdReset"
        Me.cmdResetWarnings.UseVisualStyleBackColor = True
        '
        'cmdDefault
        '
        Me.cmdDefault.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDefault.Location = New System.Drawing.Point(108, 339)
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
        Me.cmdCancel.Location = New System.Drawing.Point(302, 339)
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
        Me.cmdOK.Location = New System.Drawing.Point(11, 339)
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
        Me.lblCustomScoringWarning.Location = New System.Drawing.Point(105, 242)
        Me.lblCustomScoringWarning.Name = "lblCustomScoringWarning"
        Me.lblCustomScoringWarning.Size = New System.Drawing.Size(205, 84)
        Me.lblCustomScoringWarning.TabIndex = 137
        Me.lblCustomScoringWarning.Text = "lblCustomScoringWarning"
        '
        'lblLongRun
        '
        Me.lblLongRun.AutoSize = True
        Me.lblLongRun.BackColor = System.Drawing.Color.Transparent
        Me.lblLongRun.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblLongRun.ForeColor = System.Drawing.SystemColors.Info
        Me.lblLongRun.Location = New System.Drawing.Point(12, 138)
        Me.lblLongRun.Name = "lblLongRun"
        Me.lblLongRun.Size = New System.Drawing.Size(71, 18)
        Me.lblLongRun.TabIndex = 140
        Me.lblLongRun.Text = "lblLongRun"
        '
        'cboLongRunValue
        '
        Me.cboLongRunValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLongRunValue.FormattingEnabled = True
        Me.cboLongRunValue.Location = New System.Drawing.Point(263, 137)
        Me.cboLongRunValue.Name = "cboLongRunValue"
        Me.cboLongRunValue.Size = New System.Drawing.Size(130, 21)
        Me.cboLongRunValue.TabIndex = 8
        '
        'frmTriplePeaksOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(407, 379)
        Me.Controls.Add(Me.lblLongRun)
        Me.Controls.Add(Me.cboLongRunValue)
        Me.Controls.Add(Me.lbPeakCompletionBonus)
        Me.Controls.Add(Me.cboPeakCompletion)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblCardValue)
        Me.Controls.Add(Me.cboCardValue)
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
        Me.Name = "frmTriplePeaksOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmTriplePeaksOptions"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbPeakCompletionBonus As Label
    Friend WithEvents cboPeakCompletion As ComboBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblCardValue As Label
    Friend WithEvents cboCardValue As ComboBox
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
    Friend WithEvents lblLongRun As Label
    Friend WithEvents cboLongRunValue As ComboBox
End Class
