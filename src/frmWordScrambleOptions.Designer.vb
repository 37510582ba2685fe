<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWordScrambleOptions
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
        Me.lblPhraseCompletiononus = New System.Windows.Forms.Label()
        Me.cboPhraseCompletiononus = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblScoreForBonus = New System.Windows.Forms.Label()
        Me.lblGuessValue = New System.Windows.Forms.Label()
        Me.cboGuessValue = New System.Windows.Forms.ComboBox()
        Me.cboScoreForBonus = New System.Windows.Forms.ComboBox()
        Me.lblTimeLimit = New System.Windows.Forms.Label()
        Me.cboTimeLimit = New System.Windows.Forms.ComboBox()
        Me.cmdResetWarnings = New System.Windows.Forms.Button()
        Me.cmdDefault = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblCustomScoringWarning = New System.Windows.Forms.Label()
        Me.lblTimeBonus = New System.Windows.Forms.Label()
        Me.cboTimeBonus = New System.Windows.Forms.ComboBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPhraseCompletiononus
        '
        Me.lblPhraseCompletiononus.AutoSize = True
        Me.lblPhraseCompletiononus.BackColor = System.Drawing.Color.Transparent
        Me.lblPhraseCompletiononus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblPhraseCompletiononus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblPhraseCompletiononus.Location = New System.Drawing.Point(10, 47)
        Me.lblPhraseCompletiononus.Name = "lblPhraseCompletiononus"
        Me.lblPhraseCompletiononus.Size = New System.Drawing.Size(152, 18)
        Me.lblPhraseCompletiononus.TabIndex = 154
        Me.lblPhraseCompletiononus.Text = "lblPhraseCompletiononus"
        '
        'cboPhraseCompletiononus
        '
        Me.cboPhraseCompletiononus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPhraseCompletiononus.FormattingEnabled = True
        Me.cboPhraseCompletiononus.Location = New System.Drawing.Point(265, 46)
        Me.cboPhraseCompletiononus.Name = "cboPhraseCompletiononus"
        Me.cboPhraseCompletiononus.Size = New System.Drawing.Size(130, 21)
        Me.cboPhraseCompletiononus.TabIndex = 5
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.CybeRix.My.Resources.Resources.S
        Me.PictureBox2.Location = New System.Drawing.Point(304, 200)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(90, 84)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 152
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.CybeRix.My.Resources.Resources.W
        Me.PictureBox1.Location = New System.Drawing.Point(12, 200)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(87, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 151
        Me.PictureBox1.TabStop = False
        '
        'lblScoreForBonus
        '
        Me.lblScoreForBonus.AutoSize = True
        Me.lblScoreForBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreForBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreForBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblScoreForBonus.Location = New System.Drawing.Point(10, 81)
        Me.lblScoreForBonus.Name = "lblScoreForBonus"
        Me.lblScoreForBonus.Size = New System.Drawing.Size(106, 18)
        Me.lblScoreForBonus.TabIndex = 150
        Me.lblScoreForBonus.Text = "lblScoreForBonus"
        '
        'lblGuessValue
        '
        Me.lblGuessValue.AutoSize = True
        Me.lblGuessValue.BackColor = System.Drawing.Color.Transparent
        Me.lblGuessValue.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblGuessValue.ForeColor = System.Drawing.SystemColors.Info
        Me.lblGuessValue.Location = New System.Drawing.Point(10, 115)
        Me.lblGuessValue.Name = "lblGuessValue"
        Me.lblGuessValue.Size = New System.Drawing.Size(86, 18)
        Me.lblGuessValue.TabIndex = 149
        Me.lblGuessValue.Text = "lblGuessValue"
        '
        'cboGuessValue
        '
        Me.cboGuessValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGuessValue.FormattingEnabled = True
        Me.cboGuessValue.Location = New System.Drawing.Point(265, 114)
        Me.cboGuessValue.Name = "cboGuessValue"
        Me.cboGuessValue.Size = New System.Drawing.Size(130, 21)
        Me.cboGuessValue.TabIndex = 7
        '
        'cboScoreForBonus
        '
        Me.cboScoreForBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScoreForBonus.FormattingEnabled = True
        Me.cboScoreForBonus.Location = New System.Drawing.Point(265, 80)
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
        Me.lblTimeLimit.Location = New System.Drawing.Point(10, 13)
        Me.lblTimeLimit.Name = "lblTimeLimit"
        Me.lblTimeLimit.Size = New System.Drawing.Size(81, 18)
        Me.lblTimeLimit.TabIndex = 148
        Me.lblTimeLimit.Text = "lblTimeLimit"
        '
        'cboTimeLimit
        '
        Me.cboTimeLimit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeLimit.FormattingEnabled = True
        Me.cboTimeLimit.Location = New System.Drawing.Point(265, 12)
        Me.cboTimeLimit.Name = "cboTimeLimit"
        Me.cboTimeLimit.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeLimit.TabIndex = 4
        '
        'cmdResetWarnings
        '
        Me.cmdResetWarnings.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdResetWarnings.Location = New System.Drawing.Point(206, 299)
        Me.cmdResetWarnings.Name = "cmdResetWarnings"
        Me.cmdResetWarnings.Size = New System.Drawing.Size(91, 33)
        Me.cmdResetWarnings.TabIndex = 2
        Me.cmdResetWarnings.Text = "cmdReset"
        Me.cmdResetWarnings.UseVisualStyleBackColor = True
        '
        'cmdDefault
        '
        Me.cmdDefault.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDefault.Location = New System.Drawing.Point(109, 299)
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
        Me.cmdCancel.Location = New System.Drawing.Point(303, 299)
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
        Me.cmdOK.Location = New System.Drawing.Point(12, 299)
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
        Me.lblCustomScoringWarning.Location = New System.Drawing.Point(105, 200)
        Me.lblCustomScoringWarning.Name = "lblCustomScoringWarning"
        Me.lblCustomScoringWarning.Size = New System.Drawing.Size(205, 84)
        Me.lblCustomScoringWarning.TabIndex = 153
        Me.lblCustomScoringWarning.Text = "lblCustomScoringWarning"
        '
        'lblTimeBonus
        '
        Me.lblTimeBonus.AutoSize = True
        Me.lblTimeBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTimeBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTimeBonus.Location = New System.Drawing.Point(10, 149)
        Me.lblTimeBonus.Name = "lblTimeBonus"
        Me.lblTimeBonus.Size = New System.Drawing.Size(84, 18)
        Me.lblTimeBonus.TabIndex = 156
        Me.lblTimeBonus.Text = "lblTimeBonus"
        '
        'cboTimeBonus
        '
        Me.cboTimeBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeBonus.FormattingEnabled = True
        Me.cboTimeBonus.Location = New System.Drawing.Point(265, 148)
        Me.cboTimeBonus.Name = "cboTimeBonus"
        Me.cboTimeBonus.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeBonus.TabIndex = 8
        '
        'frmWordScrambleOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = Global.CybeRix.My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(407, 344)
        Me.Controls.Add(Me.lblTimeBonus)
        Me.Controls.Add(Me.cboTimeBonus)
        Me.Controls.Add(Me.lblPhraseCompletiononus)
        Me.Controls.Add(Me.cboPhraseCompletiononus)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblScoreForBonus)
        Me.Controls.Add(Me.lblGuessValue)
        Me.Controls.Add(Me.cboGuessValue)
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
        Me.Name = "frmWordScrambleOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmWordScrambleOptions"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblPhraseCompletiononus As Label
    Friend WithEvents cboPhraseCompletiononus As ComboBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblScoreForBonus As Label
    Friend WithEvents lblGuessValue As Label
    Friend WithEvents cboGuessValue As ComboBox
    Friend WithEvents cboScoreForBonus As ComboBox
    Friend WithEvents lblTimeLimit As Label
    Friend WithEvents cboTimeLimit As ComboBox
    Friend WithEvents cmdResetWarnings As Button
    Friend WithEvents cmdDefault As Button
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdOK As Button
    Friend WithEvents lblCustomScoringWarning As Label
    Friend WithEvents lblTimeBonus As Label
    Friend WithEvents cboTimeBonus As ComboBox
End Class
