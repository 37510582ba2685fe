<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPokerScrambleOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPokerScrambleOptions))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblScoreForBonus = New System.Windows.Forms.Label()
        Me.lblOverwritesAllowed = New System.Windows.Forms.Label()
        Me.cboOverwritesAllowed = New System.Windows.Forms.ComboBox()
        Me.cboScoreForBonus = New System.Windows.Forms.ComboBox()
        Me.lblTimeLimit = New System.Windows.Forms.Label()
        Me.cboTimeLimit = New System.Windows.Forms.ComboBox()
        Me.cmdResetWarnings = New System.Windows.Forms.Button()
        Me.cmdDefault = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblCustomScoringWarning = New System.Windows.Forms.Label()
        Me.lblCardSkips = New System.Windows.Forms.Label()
        Me.cboCardSkips = New System.Windows.Forms.ComboBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(307, 170)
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
        Me.PictureBox1.Location = New System.Drawing.Point(-2, 170)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 135
        Me.PictureBox1.TabStop = False
        '
        'lblScoreForBonus
        '
        Me.lblScoreForBonus.AutoSize = True
        Me.lblScoreForBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreForBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreForBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblScoreForBonus.Location = New System.Drawing.Point(8, 85)
        Me.lblScoreForBonus.Name = "lblScoreForBonus"
        Me.lblScoreForBonus.Size = New System.Drawing.Size(106, 18)
        Me.lblScoreForBonus.TabIndex = 133
        Me.lblScoreForBonus.Text = "lblScoreForBonus"
        '
        'lblOverwritesAllowed
        '
        Me.lblOverwritesAllowed.AutoSize = True
        Me.lblOverwritesAllowed.BackColor = System.Drawing.Color.Transparent
        Me.lblOverwritesAllowed.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblOverwritesAllowed.ForeColor = System.Drawing.SystemColors.Info
        Me.lblOverwritesAllowed.Location = New System.Drawing.Point(8, 49)
        Me.lblOverwritesAllowed.Name = "lblOverwritesAllowed"
        Me.lblOverwritesAllowed.Size = New System.Drawing.Size(129, 18)
        Me.lblOverwritesAllowed.TabIndex = 131
        Me.lblOverwritesAllowed.Text = "lblOverwritesAllowed"
        '
        'cboOverwritesAllowed
        '
        Me.cboOverwritesAllowed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOverwritesAllowed.FormattingEnabled = True
        Me.cboOverwritesAllowed.Location = New System.Drawing.Point(263, 48)
        Me.cboOverwritesAllowed.Name = "cboOverwritesAllowed"
        Me.cboOverwritesAllowed.Size = New System.Drawing.Size(130, 21)
        Me.cboOverwritesAllowed.TabIndex = 5
        '
        'cboScoreForBonus
        '
        Me.cboScoreForBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScoreForBonus.FormattingEnabled = True
        Me.cboScoreForBonus.Location = New System.Drawing.Point(263, 84)
        Me.cboScoreForBonus.Name = "cboScoreForBonus"
        Me.cboScoreForBonus.Size = New System.Drawing.Size(130, 21)
        Me.cboScoreForBonus.TabIndex = 6
        '
        'lblTimeLimit
        '
        Me.lblTimeLimit.AutoSize = True
        Me.lblTimeLimit.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeLimit.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTimeLimit.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTimeLimit.Location = New System.Drawing.Point(8, 13)
        Me.lblTimeLimit.Name = "lblTimeLimit"
        Me.lblTimeLimit.Size = New System.Drawing.Size(81, 18)
        Me.lblTimeLimit.TabIndex = 130
        Me.lblTimeLimit.Text = "lblTimeLimit"
        '
        'cboTimeLimit
        '
        Me.cboTimeLimit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeLimit.FormattingEnabled = True
        Me.cboTimeLimit.Location = New System.Drawing.Point(263, 12)
        Me.cboTimeLimit.Name = "cboTimeLimit"
        Me.cboTimeLimit.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeLimit.TabIndex = 4
        '
        'cmdResetWarnings
        '
        Me.cmdResetWarnings.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdResetWarnings.Location = New System.Drawing.Point(205, 270)
        Me.cmdResetWarnings.Name = "cmdResetWarnings"
        Me.cmdResetWarnings.Size = New System.Drawing.Size(91, 33)
        Me.cmdResetWarnings.TabIndex = 2
        Me.cmdResetWarnings.Text = "cmdReset"
        Me.cmdResetWarnings.UseVisualStyleBackColor = True
        '
        'cmdDefault
        '
        Me.cmdDefault.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDefault.Location = New System.Drawing.Point(108, 270)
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
        Me.cmdCancel.Location = New System.Drawing.Point(302, 270)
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
        Me.cmdOK.Location = New System.Drawing.Point(11, 270)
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
        Me.lblCustomScoringWarning.Location = New System.Drawing.Point(105, 170)
        Me.lblCustomScoringWarning.Name = "lblCustomScoringWarning"
        Me.lblCustomScoringWarning.Size = New System.Drawing.Size(205, 84)
        Me.lblCustomScoringWarning.TabIndex = 137
        Me.lblCustomScoringWarning.Text = "lblCustomScoringWarning"
        '
        'lblCardSkips
        '
        Me.lblCardSkips.AutoSize = True
        Me.lblCardSkips.BackColor = System.Drawing.Color.Transparent
        Me.lblCardSkips.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblCardSkips.ForeColor = System.Drawing.SystemColors.Info
        Me.lblCardSkips.Location = New System.Drawing.Point(8, 121)
        Me.lblCardSkips.Name = "lblCardSkips"
        Me.lblCardSkips.Size = New System.Drawing.Size(79, 18)
        Me.lblCardSkips.TabIndex = 139
        Me.lblCardSkips.Text = "lblCardSkips"
        '
        'cboCardSkips
        '
        Me.cboCardSkips.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCardSkips.FormattingEnabled = True
        Me.cboCardSkips.Location = New System.Drawing.Point(263, 120)
        Me.cboCardSkips.Name = "cboCardSkips"
        Me.cboCardSkips.Size = New System.Drawing.Size(130, 21)
        Me.cboCardSkips.TabIndex = 7
        '
        'frmPokerScrambleOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(407, 310)
        Me.Controls.Add(Me.lblCardSkips)
        Me.Controls.Add(Me.cboCardSkips)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblScoreForBonus)
        Me.Controls.Add(Me.lblOverwritesAllowed)
        Me.Controls.Add(Me.cboOverwritesAllowed)
        Me.Controls.Add(Me.cboScoreForBonus)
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
        Me.Name = "frmPokerScrambleOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmPokerScrambleOptions"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblScoreForBonus As Label
    Friend WithEvents lblOverwritesAllowed As Label
    Friend WithEvents cboOverwritesAllowed As ComboBox
    Friend WithEvents cboScoreForBonus As ComboBox
    Friend WithEvents lblTimeLimit As Label
    Friend WithEvents cboTimeLimit As ComboBox
    Friend WithEvents cmdResetWarnings As Button
    Friend WithEvents cmdDefault As Button
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdOK As Button
    Friend WithEvents lblCustomScoringWarning As Label
    Friend WithEvents lblCardSkips As Label
    Friend WithEvents cboCardSkips As ComboBox
End Class
