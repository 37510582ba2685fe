<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPickAPairOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPickAPairOptions))
        Me.lblCardRemainingPoints = New System.Windows.Forms.Label()
        Me.cboCardsRemaining = New System.Windows.Forms.ComboBox()
        Me.lblFieldCompletionBonus = New System.Windows.Forms.Label()
        Me.cboFieldCompletion = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblPairPoints = New System.Windows.Forms.Label()
        Me.cboPairPoints = New System.Windows.Forms.ComboBox()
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
        'lblCardRemainingPoints
        '
        Me.lblCardRemainingPoints.AutoSize = True
        Me.lblCardRemainingPoints.BackColor = System.Drawing.Color.Transparent
        Me.lblCardRemainingPoints.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblCardRemainingPoints.ForeColor = System.Drawing.SystemColors.Info
        Me.lblCardRemainingPoints.Location = New System.Drawing.Point(12, 175)
        Me.lblCardRemainingPoints.Name = "lblCardRemainingPoints"
        Me.lblCardRemainingPoints.Size = New System.Drawing.Size(144, 18)
        Me.lblCardRemainingPoints.TabIndex = 118
        Me.lblCardRemainingPoints.Text = "lblCardRemainingPoints"
        '
        'cboCardsRemaining
        '
        Me.cboCardsRemaining.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCardsRemaining.FormattingEnabled = True
        Me.cboCardsRemaining.Location = New System.Drawing.Point(267, 174)
        Me.cboCardsRemaining.Name = "cboCardsRemaining"
        Me.cboCardsRemaining.Size = New System.Drawing.Size(130, 21)
        Me.cboCardsRemaining.TabIndex = 9
        '
        'lblFieldCompletionBonus
        '
        Me.lblFieldCompletionBonus.AutoSize = True
        Me.lblFieldCompletionBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldCompletionBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblFieldCompletionBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblFieldCompletionBonus.Location = New System.Drawing.Point(12, 10)
        Me.lblFieldCompletionBonus.Name = "lblFieldCompletionBonus"
        Me.lblFieldCompletionBonus.Size = New System.Drawing.Size(149, 18)
        Me.lblFieldCompletionBonus.TabIndex = 117
        Me.lblFieldCompletionBonus.Text = "lblFieldCompletionBonus"
        '
        'cboFieldCompletion
        '
        Me.cboFieldCompletion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFieldCompletion.FormattingEnabled = True
        Me.cboFieldCompletion.Location = New System.Drawing.Point(267, 9)
        Me.cboFieldCompletion.Name = "cboFieldCompletion"
        Me.cboFieldCompletion.Size = New System.Drawing.Size(130, 21)
        Me.cboFieldCompletion.TabIndex = 4
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(308, 244)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 115
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-1, 244)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 114
        Me.PictureBox1.TabStop = False
        '
        'lblPairPoints
        '
        Me.lblPairPoints.AutoSize = True
        Me.lblPairPoints.BackColor = System.Drawing.Color.Transparent
        Me.lblPairPoints.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblPairPoints.ForeColor = System.Drawing.SystemColors.Info
        Me.lblPairPoints.Location = New System.Drawing.Point(12, 109)
        Me.lblPairPoints.Name = "lblPairPoints"
        Me.lblPairPoints.Size = New System.Drawing.Size(78, 18)
        Me.lblPairPoints.TabIndex = 113
        Me.lblPairPoints.Text = "lblPairPoints"
        '
        'cboPairPoints
        '
        Me.cboPairPoints.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPairPoints.FormattingEnabled = True
        Me.cboPairPoints.Location = New System.Drawing.Point(267, 108)
        Me.cboPairPoints.Name = "cboPairPoints"
        Me.cboPairPoints.Size = New System.Drawing.Size(130, 21)
        Me.cboPairPoints.TabIndex = 7
        '
        'lblScoreForBonus
        '
        Me.lblScoreForBonus.AutoSize = True
        Me.lblScoreForBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreForBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreForBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblScoreForBonus.Location = New System.Drawing.Point(12, 142)
        Me.lblScoreForBonus.Name = "lblScoreForBonus"
        Me.lblScoreForBonus.Size = New System.Drawing.Size(106, 18)
        Me.lblScoreForBonus.TabIndex = 112
        Me.lblScoreForBonus.Text = "lblScoreForBonus"
        '
        'lblTimeRemainingPoints
        '
        Me.lblTimeRemainingPoints.AutoSize = True
        Me.lblTimeRemainingPoints.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeRemainingPoints.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTimeRemainingPoints.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTimeRemainingPoints.Location = New System.Drawing.Point(12, 208)
        Me.lblTimeRemainingPoints.Name = "lblTimeRemainingPoints"
        Me.lblTimeRemainingPoints.Size = New System.Drawing.Size(146, 18)
        Me.lblTimeRemainingPoints.TabIndex = 111
        Me.lblTimeRemainingPoints.Text = "lblTimeRemainingPoints"
        '
        'cboTimeRemaining
        '
        Me.cboTimeRemaining.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeRemaining.FormattingEnabled = True
        Me.cboTimeRemaining.Location = New System.Drawing.Point(267, 207)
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
        Me.lblRunPoints.Location = New System.Drawing.Point(12, 76)
        Me.lblRunPoints.Name = "lblRunPoints"
        Me.lblRunPoints.Size = New System.Drawing.Size(78, 18)
        Me.lblRunPoints.TabIndex = 110
        Me.lblRunPoints.Text = "lblRunPoints"
        '
        'cboRunPoints
        '
        Me.cboRunPoints.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRunPoints.FormattingEnabled = True
        Me.cboRunPoints.Location = New System.Drawing.Point(267, 75)
        Me.cboRunPoints.Name = "cboRunPoints"
        Me.cboRunPoints.Size = New System.Drawing.Size(130, 21)
        Me.cboRunPoints.TabIndex = 6
        '
        'cboScoreForBonus
        '
        Me.cboScoreForBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScoreForBonus.FormattingEnabled = True
        Me.cboScoreForBonus.Location = New System.Drawing.Point(267, 141)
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
        Me.lblTimeLimit.Location = New System.Drawing.Point(12, 43)
        Me.lblTimeLimit.Name = "lblTimeLimit"
        Me.lblTimeLimit.Size = New System.Drawing.Size(81, 18)
        Me.lblTimeLimit.TabIndex = 109
        Me.lblTimeLimit.Text = "lblTimeLimit"
        '
        'cboTimeLimitScore
        '
        Me.cboTimeLimitScore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeLimitScore.FormattingEnabled = True
        Me.cboTimeLimitScore.Location = New System.Drawing.Point(267, 42)
        Me.cboTimeLimitScore.Name = "cboTimeLimitScore"
        Me.cboTimeLimitScore.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeLimitScore.TabIndex = 5
        '
        'cmdResetWarnings
        '
        Me.cmdResetWarnings.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdResetWarnings.Location = New System.Drawing.Point(206, 341)
        Me.cmdResetWarnings.Name = "cmdResetWarnings"
        Me.cmdResetWarnings.Size = New System.Drawing.Size(91, 33)
        Me.cmdResetWarnings.TabIndex = 2
        Me.cmdResetWarnings.Text = "cmdReset"
        Me.cmdResetWarnings.UseVisualStyleBackColor = True
        '
        'cmdDefault
        '
        Me.cmdDefault.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDefault.Location = New System.Drawing.Point(109, 341)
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
        Me.cmdCancel.Location = New System.Drawing.Point(303, 341)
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
        Me.cmdOK.Location = New System.Drawing.Point(12, 341)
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
        Me.lblCustomScoringWarning.Location = New System.Drawing.Point(106, 244)
        Me.lblCustomScoringWarning.Name = "lblCustomScoringWarning"
        Me.lblCustomScoringWarning.Size = New System.Drawing.Size(205, 84)
        Me.lblCustomScoringWarning.TabIndex = 116
        Me.lblCustomScoringWarning.Text = "lblCustomScoringWarning"
        '
        'frmPickAPairOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(409, 381)
        Me.Controls.Add(Me.lblCardRemainingPoints)
        Me.Controls.Add(Me.cboCardsRemaining)
        Me.Controls.Add(Me.lblFieldCompletionBonus)
        Me.Controls.Add(Me.cboFieldCompletion)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblPairPoints)
        Me.Controls.Add(Me.cboPairPoints)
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
        Me.Name = "frmPickAPairOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmPickAPairOptions"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblCardRemainingPoints As Label
    Friend WithEvents cboCardsRemaining As ComboBox
    Friend WithEvents lblFieldCompletionBonus As Label
    Friend WithEvents cboFieldCompletion As ComboBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblPairPoints As Label
    Friend WithEvents cboPairPoints As ComboBox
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
