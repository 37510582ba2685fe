<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGoForElevensOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGoForElevensOptions))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdDefault = New System.Windows.Forms.Button()
        Me.cmdResetWarnings = New System.Windows.Forms.Button()
        Me.lblScoreForBonus = New System.Windows.Forms.Label()
        Me.cboElevensScore = New System.Windows.Forms.ComboBox()
        Me.lblRemainingCardsScore = New System.Windows.Forms.Label()
        Me.cboRemainingCardsScore = New System.Windows.Forms.ComboBox()
        Me.lblSecondsScore = New System.Windows.Forms.Label()
        Me.cboSecondsScore = New System.Windows.Forms.ComboBox()
        Me.lblElevensScore = New System.Windows.Forms.Label()
        Me.cboScoreForBonus = New System.Windows.Forms.ComboBox()
        Me.lblTimeLimit = New System.Windows.Forms.Label()
        Me.cboTimeLimitScore = New System.Windows.Forms.ComboBox()
        Me.lblScoreClearingField = New System.Windows.Forms.Label()
        Me.cboDeckCompletion = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblCustomScoringWarning = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(316, 299)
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
        Me.cmdOK.Location = New System.Drawing.Point(25, 299)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(91, 33)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "cmdOK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdDefault
        '
        Me.cmdDefault.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDefault.Location = New System.Drawing.Point(122, 299)
        Me.cmdDefault.Name = "cmdDefault"
        Me.cmdDefault.Size = New System.Drawing.Size(91, 33)
        Me.cmdDefault.TabIndex = 1
        Me.cmdDefault.Text = "cmdDefault"
        Me.cmdDefault.UseVisualStyleBackColor = True
        '
        'cmdResetWarnings
        '
        Me.cmdResetWarnings.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdResetWarnings.Location = New System.Drawing.Point(219, 299)
        Me.cmdResetWarnings.Name = "cmdResetWarnings"
        Me.cmdResetWarnings.Size = New System.Drawing.Size(91, 33)
        Me.cmdResetWarnings.TabIndex = 2
        Me.cmdResetWarnings.Text = "cmdReset"
        Me.cmdResetWarnings.UseVisualStyleBackColor = True
        '
        'lblScoreForBonus
        '
        Me.lblScoreForBonus.AutoSize = True
        Me.lblScoreForBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreForBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreForBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblScoreForBonus.Location = New System.Drawing.Point(15, 82)
        Me.lblScoreForBonus.Name = "lblScoreForBonus"
        Me.lblScoreForBonus.Size = New System.Drawing.Size(106, 18)
        Me.lblScoreForBonus.TabIndex = 26
        Me.lblScoreForBonus.Text = "lblScoreForBonus"
        '
        'cboElevensScore
        '
        Me.cboElevensScore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboElevensScore.FormattingEnabled = True
        Me.cboElevensScore.Location = New System.Drawing.Point(291, 174)
        Me.cboElevensScore.Name = "cboElevensScore"
        Me.cboElevensScore.Size = New System.Drawing.Size(130, 21)
        Me.cboElevensScore.TabIndex = 9
        '
        'lblRemainingCardsScore
        '
        Me.lblRemainingCardsScore.AutoSize = True
        Me.lblRemainingCardsScore.BackColor = System.Drawing.Color.Transparent
        Me.lblRemainingCardsScore.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblRemainingCardsScore.ForeColor = System.Drawing.SystemColors.Info
        Me.lblRemainingCardsScore.Location = New System.Drawing.Point(15, 113)
        Me.lblRemainingCardsScore.Name = "lblRemainingCardsScore"
        Me.lblRemainingCardsScore.Size = New System.Drawing.Size(147, 18)
        Me.lblRemainingCardsScore.TabIndex = 24
        Me.lblRemainingCardsScore.Text = "lblRemainingCardsScore"
        '
        'cboRemainingCardsScore
        '
        Me.cboRemainingCardsScore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRemainingCardsScore.FormattingEnabled = True
        Me.cboRemainingCardsScore.Location = New System.Drawing.Point(291, 112)
        Me.cboRemainingCardsScore.Name = "cboRemainingCardsScore"
        Me.cboRemainingCardsScore.Size = New System.Drawing.Size(130, 21)
        Me.cboRemainingCardsScore.TabIndex = 7
        '
        'lblSecondsScore
        '
        Me.lblSecondsScore.AutoSize = True
        Me.lblSecondsScore.BackColor = System.Drawing.Color.Transparent
        Me.lblSecondsScore.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblSecondsScore.ForeColor = System.Drawing.SystemColors.Info
        Me.lblSecondsScore.Location = New System.Drawing.Point(15, 144)
        Me.lblSecondsScore.Name = "lblSecondsScore"
        Me.lblSecondsScore.Size = New System.Drawing.Size(100, 18)
        Me.lblSecondsScore.TabIndex = 22
        Me.lblSecondsScore.Text = "lblSecondsScore"
        '
        'cboSecondsScore
        '
        Me.cboSecondsScore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSecondsScore.FormattingEnabled = True
        Me.cboSecondsScore.Location = New System.Drawing.Point(291, 143)
        Me.cboSecondsScore.Name = "cboSecondsScore"
        Me.cboSecondsScore.Size = New System.Drawing.Size(130, 21)
        Me.cboSecondsScore.TabIndex = 8
        '
        'lblElevensScore
        '
        Me.lblElevensScore.AutoSize = True
        Me.lblElevensScore.BackColor = System.Drawing.Color.Transparent
        Me.lblElevensScore.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblElevensScore.ForeColor = System.Drawing.SystemColors.Info
        Me.lblElevensScore.Location = New System.Drawing.Point(15, 175)
        Me.lblElevensScore.Name = "lblElevensScore"
        Me.lblElevensScore.Size = New System.Drawing.Size(97, 18)
        Me.lblElevensScore.TabIndex = 20
        Me.lblElevensScore.Text = "lblElevensScore"
        '
        'cboScoreForBonus
        '
        Me.cboScoreForBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScoreForBonus.FormattingEnabled = True
        Me.cboScoreForBonus.Location = New System.Drawing.Point(291, 81)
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
        Me.lblTimeLimit.Location = New System.Drawing.Point(15, 20)
        Me.lblTimeLimit.Name = "lblTimeLimit"
        Me.lblTimeLimit.Size = New System.Drawing.Size(81, 18)
        Me.lblTimeLimit.TabIndex = 18
        Me.lblTimeLimit.Text = "lblTimeLimit"
        '
        'cboTimeLimitScore
        '
        Me.cboTimeLimitScore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeLimitScore.FormattingEnabled = True
        Me.cboTimeLimitScore.Location = New System.Drawing.Point(291, 19)
        Me.cboTimeLimitScore.Name = "cboTimeLimitScore"
        Me.cboTimeLimitScore.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeLimitScore.TabIndex = 4
        '
        'lblScoreClearingField
        '
        Me.lblScoreClearingField.AutoSize = True
        Me.lblScoreClearingField.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreClearingField.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreClearingField.ForeColor = System.Drawing.SystemColors.Info
        Me.lblScoreClearingField.Location = New System.Drawing.Point(15, 51)
        Me.lblScoreClearingField.Name = "lblScoreClearingField"
        Me.lblScoreClearingField.Size = New System.Drawing.Size(129, 18)
        Me.lblScoreClearingField.TabIndex = 28
        Me.lblScoreClearingField.Text = "lblScoreClearingField"
        '
        'cboDeckCompletion
        '
        Me.cboDeckCompletion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeckCompletion.FormattingEnabled = True
        Me.cboDeckCompletion.Location = New System.Drawing.Point(291, 50)
        Me.cboDeckCompletion.Name = "cboDeckCompletion"
        Me.cboDeckCompletion.Size = New System.Drawing.Size(130, 21)
        Me.cboDeckCompletion.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(11, 209)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(320, 209)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.TabStop = False
        '
        'lblCustomScoringWarning
        '
        Me.lblCustomScoringWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomScoringWarning.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomScoringWarning.ForeColor = System.Drawing.SystemColors.Info
        Me.lblCustomScoringWarning.Location = New System.Drawing.Point(118, 209)
        Me.lblCustomScoringWarning.Name = "lblCustomScoringWarning"
        Me.lblCustomScoringWarning.Size = New System.Drawing.Size(205, 84)
        Me.lblCustomScoringWarning.TabIndex = 31
        Me.lblCustomScoringWarning.Text = "lblCustomScoringWarning"
        '
        'frmGoForElevensOptions
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(433, 344)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblScoreClearingField)
        Me.Controls.Add(Me.cboDeckCompletion)
        Me.Controls.Add(Me.lblScoreForBonus)
        Me.Controls.Add(Me.cboElevensScore)
        Me.Controls.Add(Me.lblRemainingCardsScore)
        Me.Controls.Add(Me.cboRemainingCardsScore)
        Me.Controls.Add(Me.lblSecondsScore)
        Me.Controls.Add(Me.cboSecondsScore)
        Me.Controls.Add(Me.lblElevensScore)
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
        Me.Name = "frmGoForElevensOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmGoForElevensOptions"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdDefault As System.Windows.Forms.Button
    Friend WithEvents cmdResetWarnings As System.Windows.Forms.Button
    Friend WithEvents lblScoreForBonus As System.Windows.Forms.Label
    Friend WithEvents cboElevensScore As System.Windows.Forms.ComboBox
    Friend WithEvents lblRemainingCardsScore As System.Windows.Forms.Label
    Friend WithEvents cboRemainingCardsScore As System.Windows.Forms.ComboBox
    Friend WithEvents lblSecondsScore As System.Windows.Forms.Label
    Friend WithEvents cboSecondsScore As System.Windows.Forms.ComboBox
    Friend WithEvents lblElevensScore As System.Windows.Forms.Label
    Friend WithEvents cboScoreForBonus As System.Windows.Forms.ComboBox
    Friend WithEvents lblTimeLimit As System.Windows.Forms.Label
    Friend WithEvents cboTimeLimitScore As System.Windows.Forms.ComboBox
    Friend WithEvents lblScoreClearingField As System.Windows.Forms.Label
    Friend WithEvents cboDeckCompletion As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCustomScoringWarning As System.Windows.Forms.Label
End Class
