<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm5Hand21Options
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm5Hand21Options))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblScoreHiTimeBonus = New System.Windows.Forms.Label()
        Me.cboHighTimeBonus = New System.Windows.Forms.ComboBox()
        Me.lblScoreForBonus = New System.Windows.Forms.Label()
        Me.lblScoreLowTimeBonus = New System.Windows.Forms.Label()
        Me.cboLowTimeBonus = New System.Windows.Forms.ComboBox()
        Me.lblCardPassLimit = New System.Windows.Forms.Label()
        Me.cboCardPassLimit = New System.Windows.Forms.ComboBox()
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
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(315, 201)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 49
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 201)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 48
        Me.PictureBox1.TabStop = False
        '
        'lblScoreHiTimeBonus
        '
        Me.lblScoreHiTimeBonus.AutoSize = True
        Me.lblScoreHiTimeBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreHiTimeBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreHiTimeBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblScoreHiTimeBonus.Location = New System.Drawing.Point(12, 78)
        Me.lblScoreHiTimeBonus.Name = "lblScoreHiTimeBonus"
        Me.lblScoreHiTimeBonus.Size = New System.Drawing.Size(129, 18)
        Me.lblScoreHiTimeBonus.TabIndex = 47
        Me.lblScoreHiTimeBonus.Text = "lblScoreHiTimeBonus"
        '
        'cboHighTimeBonus
        '
        Me.cboHighTimeBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHighTimeBonus.FormattingEnabled = True
        Me.cboHighTimeBonus.Location = New System.Drawing.Point(272, 78)
        Me.cboHighTimeBonus.Name = "cboHighTimeBonus"
        Me.cboHighTimeBonus.Size = New System.Drawing.Size(130, 21)
        Me.cboHighTimeBonus.TabIndex = 6
        '
        'lblScoreForBonus
        '
        Me.lblScoreForBonus.AutoSize = True
        Me.lblScoreForBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreForBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreForBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblScoreForBonus.Location = New System.Drawing.Point(12, 144)
        Me.lblScoreForBonus.Name = "lblScoreForBonus"
        Me.lblScoreForBonus.Size = New System.Drawing.Size(106, 18)
        Me.lblScoreForBonus.TabIndex = 46
        Me.lblScoreForBonus.Text = "lblScoreForBonus"
        '
        'lblScoreLowTimeBonus
        '
        Me.lblScoreLowTimeBonus.AutoSize = True
        Me.lblScoreLowTimeBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreLowTimeBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreLowTimeBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblScoreLowTimeBonus.Location = New System.Drawing.Point(12, 111)
        Me.lblScoreLowTimeBonus.Name = "lblScoreLowTimeBonus"
        Me.lblScoreLowTimeBonus.Size = New System.Drawing.Size(139, 18)
        Me.lblScoreLowTimeBonus.TabIndex = 45
        Me.lblScoreLowTimeBonus.Text = "lblScoreLowTimeBonus"
        '
        'cboLowTimeBonus
        '
        Me.cboLowTimeBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLowTimeBonus.FormattingEnabled = True
        Me.cboLowTimeBonus.Location = New System.Drawing.Point(272, 111)
        Me.cboLowTimeBonus.Name = "cboLowTimeBonus"
        Me.cboLowTimeBonus.Size = New System.Drawing.Size(130, 21)
        Me.cboLowTimeBonus.TabIndex = 7
        '
        'lblCardPassLimit
        '
        Me.lblCardPassLimit.AutoSize = True
        Me.lblCardPassLimit.BackColor = System.Drawing.Color.Transparent
        Me.lblCardPassLimit.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblCardPassLimit.ForeColor = System.Drawing.SystemColors.Info
        Me.lblCardPassLimit.Location = New System.Drawing.Point(12, 45)
        Me.lblCardPassLimit.Name = "lblCardPassLimit"
        Me.lblCardPassLimit.Size = New System.Drawing.Size(104, 18)
        Me.lblCardPassLimit.TabIndex = 44
        Me.lblCardPassLimit.Text = "lblCardPassLimit"
        '
        'cboCardPassLimit
        '
        Me.cboCardPassLimit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCardPassLimit.FormattingEnabled = True
        Me.cboCardPassLimit.Location = New System.Drawing.Point(272, 45)
        Me.cboCardPassLimit.Name = "cboCardPassLimit"
        Me.cboCardPassLimit.Size = New System.Drawing.Size(130, 21)
        Me.cboCardPassLimit.TabIndex = 5
        '
        'cboScoreForBonus
        '
        Me.cboScoreForBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScoreForBonus.FormattingEnabled = True
        Me.cboScoreForBonus.Location = New System.Drawing.Point(272, 144)
        Me.cboScoreForBonus.Name = "cboScoreForBonus"
        Me.cboScoreForBonus.Size = New System.Drawing.Size(130, 21)
        Me.cboScoreForBonus.TabIndex = 8
        '
        'lblTimeLimit
        '
        Me.lblTimeLimit.AutoSize = True
        Me.lblTimeLimit.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeLimit.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTimeLimit.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTimeLimit.Location = New System.Drawing.Point(12, 12)
        Me.lblTimeLimit.Name = "lblTimeLimit"
        Me.lblTimeLimit.Size = New System.Drawing.Size(81, 18)
        Me.lblTimeLimit.TabIndex = 42
        Me.lblTimeLimit.Text = "lblTimeLimit"
        '
        'cboTimeLimitScore
        '
        Me.cboTimeLimitScore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeLimitScore.FormattingEnabled = True
        Me.cboTimeLimitScore.Location = New System.Drawing.Point(272, 12)
        Me.cboTimeLimitScore.Name = "cboTimeLimitScore"
        Me.cboTimeLimitScore.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeLimitScore.TabIndex = 4
        '
        'cmdResetWarnings
        '
        Me.cmdResetWarnings.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdResetWarnings.Location = New System.Drawing.Point(214, 291)
        Me.cmdResetWarnings.Name = "cmdResetWarnings"
        Me.cmdResetWarnings.Size = New System.Drawing.Size(91, 33)
        Me.cmdResetWarnings.TabIndex = 2
        Me.cmdResetWarnings.Text = "cmdReset"
        Me.cmdResetWarnings.UseVisualStyleBackColor = True
        '
        'cmdDefault
        '
        Me.cmdDefault.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDefault.Location = New System.Drawing.Point(117, 291)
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
        Me.cmdCancel.Location = New System.Drawing.Point(311, 291)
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
        Me.cmdOK.Location = New System.Drawing.Point(20, 291)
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
        Me.lblCustomScoringWarning.Location = New System.Drawing.Point(113, 201)
        Me.lblCustomScoringWarning.Name = "lblCustomScoringWarning"
        Me.lblCustomScoringWarning.Size = New System.Drawing.Size(205, 84)
        Me.lblCustomScoringWarning.TabIndex = 50
        Me.lblCustomScoringWarning.Text = "lblCustomScoringWarning"
        '
        'frm5Hand21Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(423, 334)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblScoreHiTimeBonus)
        Me.Controls.Add(Me.cboHighTimeBonus)
        Me.Controls.Add(Me.lblScoreForBonus)
        Me.Controls.Add(Me.lblScoreLowTimeBonus)
        Me.Controls.Add(Me.cboLowTimeBonus)
        Me.Controls.Add(Me.lblCardPassLimit)
        Me.Controls.Add(Me.cboCardPassLimit)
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
        Me.Name = "frm5Hand21Options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm5Hand21Options"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblScoreHiTimeBonus As Label
    Friend WithEvents cboHighTimeBonus As ComboBox
    Friend WithEvents lblScoreForBonus As Label
    Friend WithEvents lblScoreLowTimeBonus As Label
    Friend WithEvents cboLowTimeBonus As ComboBox
    Friend WithEvents lblCardPassLimit As Label
    Friend WithEvents cboCardPassLimit As ComboBox
    Friend WithEvents cboScoreForBonus As ComboBox
    Friend WithEvents lblTimeLimit As Label
    Friend WithEvents cboTimeLimitScore As ComboBox
    Friend WithEvents cmdResetWarnings As Button
    Friend WithEvents cmdDefault As Button
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdOK As Button
    Friend WithEvents lblCustomScoringWarning As Label
End Class
