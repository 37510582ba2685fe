<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRushTo21Options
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRushTo21Options))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblTwentyOneValue = New System.Windows.Forms.Label()
        Me.cboTwentyOneValue = New System.Windows.Forms.ComboBox()
        Me.lblScoreForBonus = New System.Windows.Forms.Label()
        Me.lblCardsUsedBonus = New System.Windows.Forms.Label()
        Me.cboCardsUsed = New System.Windows.Forms.ComboBox()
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
        Me.lblDeckCompletionBonus = New System.Windows.Forms.Label()
        Me.cboDeckCompletion = New System.Windows.Forms.ComboBox()
        Me.lblScoreFor5CardHand = New System.Windows.Forms.Label()
        Me.cboScoreFor5CardHand = New System.Windows.Forms.ComboBox()
        Me.lblTwentyOneTimer = New System.Windows.Forms.Label()
        Me.cboTwentyOneTimer = New System.Windows.Forms.ComboBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(311, 249)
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
        Me.PictureBox1.Location = New System.Drawing.Point(2, 249)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(101, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 65
        Me.PictureBox1.TabStop = False
        '
        'lblTwentyOneValue
        '
        Me.lblTwentyOneValue.AutoSize = True
        Me.lblTwentyOneValue.BackColor = System.Drawing.Color.Transparent
        Me.lblTwentyOneValue.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTwentyOneValue.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTwentyOneValue.Location = New System.Drawing.Point(12, 187)
        Me.lblTwentyOneValue.Name = "lblTwentyOneValue"
        Me.lblTwentyOneValue.Size = New System.Drawing.Size(114, 18)
        Me.lblTwentyOneValue.TabIndex = 64
        Me.lblTwentyOneValue.Text = "lblTwentyOneValue"
        '
        'cboTwentyOneValue
        '
        Me.cboTwentyOneValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTwentyOneValue.FormattingEnabled = True
        Me.cboTwentyOneValue.Location = New System.Drawing.Point(267, 186)
        Me.cboTwentyOneValue.Name = "cboTwentyOneValue"
        Me.cboTwentyOneValue.Size = New System.Drawing.Size(130, 21)
        Me.cboTwentyOneValue.TabIndex = 10
        '
        'lblScoreForBonus
        '
        Me.lblScoreForBonus.AutoSize = True
        Me.lblScoreForBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreForBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreForBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblScoreForBonus.Location = New System.Drawing.Point(12, 216)
        Me.lblScoreForBonus.Name = "lblScoreForBonus"
        Me.lblScoreForBonus.Size = New System.Drawing.Size(106, 18)
        Me.lblScoreForBonus.TabIndex = 63
        Me.lblScoreForBonus.Text = "lblScoreForBonus"
        '
        'lblCardsUsedBonus
        '
        Me.lblCardsUsedBonus.AutoSize = True
        Me.lblCardsUsedBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblCardsUsedBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblCardsUsedBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblCardsUsedBonus.Location = New System.Drawing.Point(12, 100)
        Me.lblCardsUsedBonus.Name = "lblCardsUsedBonus"
        Me.lblCardsUsedBonus.Size = New System.Drawing.Size(116, 18)
        Me.lblCardsUsedBonus.TabIndex = 62
        Me.lblCardsUsedBonus.Text = "lblCardsUsedBonus"
        '
        'cboCardsUsed
        '
        Me.cboCardsUsed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCardsUsed.FormattingEnabled = True
        Me.cboCardsUsed.Location = New System.Drawing.Point(267, 99)
        Me.cboCardsUsed.Name = "cboCardsUsed"
        Me.cboCardsUsed.Size = New System.Drawing.Size(130, 21)
        Me.cboCardsUsed.TabIndex = 7
        '
        'lblCardPassLimit
        '
        Me.lblCardPassLimit.AutoSize = True
        Me.lblCardPassLimit.BackColor = System.Drawing.Color.Transparent
        Me.lblCardPassLimit.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblCardPassLimit.ForeColor = System.Drawing.SystemColors.Info
        Me.lblCardPassLimit.Location = New System.Drawing.Point(12, 71)
        Me.lblCardPassLimit.Name = "lblCardPassLimit"
        Me.lblCardPassLimit.Size = New System.Drawing.Size(104, 18)
        Me.lblCardPassLimit.TabIndex = 61
        Me.lblCardPassLimit.Text = "lblCardPassLimit"
        '
        'cboCardPassLimit
        '
        Me.cboCardPassLimit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCardPassLimit.FormattingEnabled = True
        Me.cboCardPassLimit.Location = New System.Drawing.Point(267, 70)
        Me.cboCardPassLimit.Name = "cboCardPassLimit"
        Me.cboCardPassLimit.Size = New System.Drawing.Size(130, 21)
        Me.cboCardPassLimit.TabIndex = 6
        '
        'cboScoreForBonus
        '
        Me.cboScoreForBonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScoreForBonus.FormattingEnabled = True
        Me.cboScoreForBonus.Location = New System.Drawing.Point(267, 215)
        Me.cboScoreForBonus.Name = "cboScoreForBonus"
        Me.cboScoreForBonus.Size = New System.Drawing.Size(130, 21)
        Me.cboScoreForBonus.TabIndex = 11
        '
        'lblTimeLimit
        '
        Me.lblTimeLimit.AutoSize = True
        Me.lblTimeLimit.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeLimit.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTimeLimit.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTimeLimit.Location = New System.Drawing.Point(12, 13)
        Me.lblTimeLimit.Name = "lblTimeLimit"
        Me.lblTimeLimit.Size = New System.Drawing.Size(81, 18)
        Me.lblTimeLimit.TabIndex = 60
        Me.lblTimeLimit.Text = "lblTimeLimit"
        '
        'cboTimeLimitScore
        '
        Me.cboTimeLimitScore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeLimitScore.FormattingEnabled = True
        Me.cboTimeLimitScore.Location = New System.Drawing.Point(267, 12)
        Me.cboTimeLimitScore.Name = "cboTimeLimitScore"
        Me.cboTimeLimitScore.Size = New System.Drawing.Size(130, 21)
        Me.cboTimeLimitScore.TabIndex = 4
        '
        'cmdResetWarnings
        '
        Me.cmdResetWarnings.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdResetWarnings.Location = New System.Drawing.Point(209, 346)
        Me.cmdResetWarnings.Name = "cmdResetWarnings"
        Me.cmdResetWarnings.Size = New System.Drawing.Size(91, 33)
        Me.cmdResetWarnings.TabIndex = 2
        Me.cmdResetWarnings.Text = "cmdReset"
        Me.cmdResetWarnings.UseVisualStyleBackColor = True
        '
        'cmdDefault
        '
        Me.cmdDefault.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDefault.Location = New System.Drawing.Point(112, 346)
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
        Me.cmdCancel.Location = New System.Drawing.Point(306, 346)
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
        Me.cmdOK.Location = New System.Drawing.Point(15, 346)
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
        Me.lblCustomScoringWarning.Location = New System.Drawing.Point(109, 249)
        Me.lblCustomScoringWarning.Name = "lblCustomScoringWarning"
        Me.lblCustomScoringWarning.Size = New System.Drawing.Size(205, 84)
        Me.lblCustomScoringWarning.TabIndex = 67
        Me.lblCustomScoringWarning.Text = "lblCustomScoringWarning"
        '
        'lblDeckCompletionBonus
        '
        Me.lblDeckCompletionBonus.AutoSize = True
        Me.lblDeckCompletionBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblDeckCompletionBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblDeckCompletionBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblDeckCompletionBonus.Location = New System.Drawing.Point(12, 129)
        Me.lblDeckCompletionBonus.Name = "lblDeckCompletionBonus"
        Me.lblDeckCompletionBonus.Size = New System.Drawing.Size(149, 18)
        Me.lblDeckCompletionBonus.TabIndex = 69
        Me.lblDeckCompletionBonus.Text = "lblDeckCompletionBonus"
        '
        'cboDeckCompletion
        '
        Me.cboDeckCompletion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeckCompletion.FormattingEnabled = True
        Me.cboDeckCompletion.Location = New System.Drawing.Point(267, 128)
        Me.cboDeckCompletion.Name = "cboDeckCompletion"
        Me.cboDeckCompletion.Size = New System.Drawing.Size(130, 21)
        Me.cboDeckCompletion.TabIndex = 8
        '
        'lblScoreFor5CardHand
        '
        Me.lblScoreFor5CardHand.AutoSize = True
        Me.lblScoreFor5CardHand.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreFor5CardHand.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreFor5CardHand.ForeColor = System.Drawing.SystemColors.Info
        Me.lblScoreFor5CardHand.Location = New System.Drawing.Point(12, 42)
        Me.lblScoreFor5CardHand.Name = "lblScoreFor5CardHand"
        Me.lblScoreFor5CardHand.Size = New System.Drawing.Size(136, 18)
        Me.lblScoreFor5CardHand.TabIndex = 71
        Me.lblScoreFor5CardHand.Text = "lblScoreFor5CardHand"
        '
        'cboScoreFor5CardHand
        '
        Me.cboScoreFor5CardHand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScoreFor5CardHand.FormattingEnabled = True
        Me.cboScoreFor5CardHand.Location = New System.Drawing.Point(267, 41)
        Me.cboScoreFor5CardHand.Name = "cboScoreFor5CardHand"
        Me.cboScoreFor5CardHand.Size = New System.Drawing.Size(130, 21)
        Me.cboScoreFor5CardHand.TabIndex = 5
        '
        'lblTwentyOneTimer
        '
        Me.lblTwentyOneTimer.AutoSize = True
        Me.lblTwentyOneTimer.BackColor = System.Drawing.Color.Transparent
        Me.lblTwentyOneTimer.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTwentyOneTimer.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTwentyOneTimer.Location = New System.Drawing.Point(12, 158)
        Me.lblTwentyOneTimer.Name = "lblTwentyOneTimer"
        Me.lblTwentyOneTimer.Size = New System.Drawing.Size(118, 18)
        Me.lblTwentyOneTimer.TabIndex = 73
        Me.lblTwentyOneTimer.Text = "lblTwentyOneTimer"
        '
        'cboTwentyOneTimer
        '
        Me.cboTwentyOneTimer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTwentyOneTimer.FormattingEnabled = True
        Me.cboTwentyOneTimer.Location = New System.Drawing.Point(267, 157)
        Me.cboTwentyOneTimer.Name = "cboTwentyOneTimer"
        Me.cboTwentyOneTimer.Size = New System.Drawing.Size(130, 21)
        Me.cboTwentyOneTimer.TabIndex = 9
        '
        'frmRushTo21Options
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = Global.CybeRix.My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(413, 385)
        Me.Controls.Add(Me.lblTwentyOneTimer)
        Me.Controls.Add(Me.cboTwentyOneTimer)
        Me.Controls.Add(Me.lblScoreFor5CardHand)
        Me.Controls.Add(Me.cboScoreFor5CardHand)
        Me.Controls.Add(Me.lblDeckCompletionBonus)
        Me.Controls.Add(Me.cboDeckCompletion)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblTwentyOneValue)
        Me.Controls.Add(Me.cboTwentyOneValue)
        Me.Controls.Add(Me.lblScoreForBonus)
        Me.Controls.Add(Me.lblCardsUsedBonus)
        Me.Controls.Add(Me.cboCardsUsed)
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
        Me.Name = "frmRushTo21Options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmRushTo21Options"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblTwentyOneValue As Label
    Friend WithEvents cboTwentyOneValue As ComboBox
    Friend WithEvents lblScoreForBonus As Label
    Friend WithEvents lblCardsUsedBonus As Label
    Friend WithEvents cboCardsUsed As ComboBox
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
    Friend WithEvents lblDeckCompletionBonus As Label
    Friend WithEvents cboDeckCompletion As ComboBox
    Friend WithEvents lblScoreFor5CardHand As Label
    Friend WithEvents cboScoreFor5CardHand As ComboBox
    Friend WithEvents lblTwentyOneTimer As Label
    Friend WithEvents cboTwentyOneTimer As ComboBox
End Class
