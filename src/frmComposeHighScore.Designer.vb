<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComposeHighScore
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
    Me.lblInfo = New System.Windows.Forms.Label()
    Me.lblName = New System.Windows.Forms.Label()
    Me.lblScore = New System.Windows.Forms.Label()
    Me.lblHomeTown = New System.Windows.Forms.Label()
    Me.lblState = New System.Windows.Forms.Label()
    Me.lblCountry = New System.Windows.Forms.Label()
    Me.lblSample = New System.Windows.Forms.Label()
    Me.lblOther = New System.Windows.Forms.Label()
    Me.cmdSend = New System.Windows.Forms.Button()
    Me.cmdCancel = New System.Windows.Forms.Button()
    Me.txtName = New System.Windows.Forms.TextBox()
    Me.txtScore = New System.Windows.Forms.TextBox()
    Me.txtHomeTown = New System.Windows.Forms.TextBox()
    Me.txtCountry = New System.Windows.Forms.TextBox()
    Me.cboState = New System.Windows.Forms.ComboBox()
    Me.txtSample = New System.Windows.Forms.Label()
    Me.txtOther = New System.Windows.Forms.TextBox()
    Me.picDecorative1 = New System.Windows.Forms.PictureBox()
    CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'lblInfo
    '
    Me.lblInfo.BackColor = System.Drawing.Color.LightGray
    Me.lblInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblInfo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblInfo.Location = New System.Drawing.Point(7, 11)
    Me.lblInfo.Name = "lblInfo"
    Me.lblInfo.Size = New System.Drawing.Size(364, 159)
    Me.lblInfo.TabIndex = 0
    Me.lblInfo.Text = "lblInfo"
    Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblName
    '
    Me.lblName.AutoSize = True
    Me.lblName.BackColor = System.Drawing.Color.Transparent
    Me.lblName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblName.ForeColor = System.Drawing.SystemColors.Info
    Me.lblName.Location = New System.Drawing.Point(118, 183)
    Me.lblName.Name = "lblName"
    Me.lblName.Size = New System.Drawing.Size(45, 16)
    Me.lblName.TabIndex = 1
    Me.lblName.Text = "lblName"
    '
    'lblScore
    '
    Me.lblScore.AutoSize = True
    Me.lblScore.BackColor = System.Drawing.Color.Transparent
    Me.lblScore.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblScore.ForeColor = System.Drawing.SystemColors.Info
    Me.lblScore.Location = New System.Drawing.Point(118, 217)
    Me.lblScore.Name = "lblScore"
    Me.lblScore.Size = New System.Drawing.Size(46, 16)
    Me.lblScore.TabIndex = 2
    Me.lblScore.Text = "lblScore"
    '
    'lblHomeTown
    '
    Me.lblHomeTown.AutoSize = True
    Me.lblHomeTown.BackColor = System.Drawing.Color.Transparent
    Me.lblHomeTown.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblHomeTown.ForeColor = System.Drawing.SystemColors.Info
    Me.lblHomeTown.Location = New System.Drawing.Point(118, 249)
    Me.lblHomeTown.Name = "lblHomeTown"
    Me.lblHomeTown.Size = New System.Drawing.Size(70, 16)
    Me.lblHomeTown.TabIndex = 3
    Me.lblHomeTown.Text = "lblHomeTown"
    '
    'lblState
    '
    Me.lblState.AutoSize = True
    Me.lblState.BackColor = System.Drawing.Color.Transparent
    Me.lblState.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblState.ForeColor = System.Drawing.SystemColors.Info
    Me.lblState.Location = New System.Drawing.Point(118, 281)
    Me.lblState.Name = "lblState"
    Me.lblState.Size = New System.Drawing.Size(45, 16)
    Me.lblState.TabIndex = 4
    Me.lblState.Text = "lblState"
    '
    'lblCountry
    '
    Me.lblCountry.AutoSize = True
    Me.lblCountry.BackColor = System.Drawing.Color.Transparent
    Me.lblCountry.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblCountry.ForeColor = System.Drawing.SystemColors.Info
    Me.lblCountry.Location = New System.Drawing.Point(118, 313)
    Me.lblCountry.Name = "lblCountry"
    Me.lblCountry.Size = New System.Drawing.Size(59, 16)
    Me.lblCountry.TabIndex = 5
    Me.lblCountry.Text = "lblCountry"
    '
    'lblSample
    '
    Me.lblSample.AutoSize = True
    Me.lblSample.BackColor = System.Drawing.Color.Transparent
    Me.lblSample.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblSample.ForeColor = System.Drawing.SystemColors.Info
    Me.lblSample.Location = New System.Drawing.Point(4, 343)
    Me.lblSample.Name = "lblSample"
    Me.lblSample.Size = New System.Drawing.Size(68, 18)
    Me.lblSample.TabIndex = 6
    Me.lblSample.Text = "lblSample"
    '
    'lblOther
    '
    Me.lblOther.AutoSize = True
    Me.lblOther.BackColor = System.Drawing.Color.Transparent
    Me.lblOther.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblOther.ForeColor = System.Drawing.SystemColors.Info
    Me.lblOther.Location = New System.Drawing.Point(4, 438)
    Me.lblOther.Name = "lblOther"
    Me.lblOther.Size = New System.Drawing.Size(59, 18)
    Me.lblOther.TabIndex = 7
    Me.lblOther.Text = "lblOther"
    '
    'cmdSend
    '
    Me.cmdSend.Location = New System.Drawing.Point(94, 533)
    Me.cmdSend.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.cmdSend.Name = "cmdSend"
    Me.cmdSend.Size = New System.Drawing.Size(78, 34)
    Me.cmdSend.TabIndex = 6
    Me.cmdSend.Text = "cmdSend"
    Me.cmdSend.UseVisualStyleBackColor = True
    '
    'cmdCancel
    '
    Me.cmdCancel.Location = New System.Drawing.Point(203, 533)
    Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.cmdCancel.Name = "cmdCancel"
    Me.cmdCancel.Size = New System.Drawing.Size(78, 34)
    Me.cmdCancel.TabIndex = 7
    Me.cmdCancel.Text = "cmdCancel"
    Me.cmdCancel.UseVisualStyleBackColor = True
    '
    'txtName
    '
    Me.txtName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtName.Location = New System.Drawing.Point(195, 182)
    Me.txtName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.txtName.Name = "txtName"
    Me.txtName.Size = New System.Drawing.Size(176, 20)
    Me.txtName.TabIndex = 0
    Me.txtName.Text = "txtName"
    '
    'txtScore
    '
    Me.txtScore.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtScore.Location = New System.Drawing.Point(195, 214)
    Me.txtScore.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.txtScore.Name = "txtScore"
    Me.txtScore.Size = New System.Drawing.Size(176, 20)
    Me.txtScore.TabIndex = 1
    Me.txtScore.Text = "txtScore"
    '
    'txtHomeTown
    '
    Me.txtHomeTown.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtHomeTown.Location = New System.Drawing.Point(195, 246)
    Me.txtHomeTown.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.txtHomeTown.Name = "txtHomeTown"
    Me.txtHomeTown.Size = New System.Drawing.Size(176, 20)
    Me.txtHomeTown.TabIndex = 2
    Me.txtHomeTown.Text = "txtHomeTown"
    '
    'txtCountry
    '
    Me.txtCountry.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtCountry.Location = New System.Drawing.Point(195, 310)
    Me.txtCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.txtCountry.Name = "txtCountry"
    Me.txtCountry.Size = New System.Drawing.Size(176, 20)
    Me.txtCountry.TabIndex = 4
    Me.txtCountry.Text = "txtCountry"
    '
    'cboState
    '
    Me.cboState.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboState.FormattingEnabled = True
    Me.cboState.Location = New System.Drawing.Point(195, 278)
    Me.cboState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.cboState.Name = "cboState"
    Me.cboState.Size = New System.Drawing.Size(176, 24)
    Me.cboState.TabIndex = 3
    Me.cboState.Text = "cboState"
    '
    'txtSample
    '
    Me.txtSample.BackColor = System.Drawing.Color.LightGray
    Me.txtSample.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.txtSample.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSample.Location = New System.Drawing.Point(7, 363)
    Me.txtSample.Name = "txtSample"
    Me.txtSample.Size = New System.Drawing.Size(364, 58)
    Me.txtSample.TabIndex = 8
    Me.txtSample.Text = "txtSample"
    Me.txtSample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'txtOther
    '
    Me.txtOther.BackColor = System.Drawing.Color.LightGray
    Me.txtOther.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtOther.Location = New System.Drawing.Point(7, 459)
    Me.txtOther.Multiline = True
    Me.txtOther.Name = "txtOther"
    Me.txtOther.Size = New System.Drawing.Size(364, 58)
    Me.txtOther.TabIndex = 5
    Me.txtOther.Text = "txtOther"
    '
    'picDecorative1
    '
    Me.picDecorative1.BackColor = System.Drawing.Color.Transparent
    Me.picDecorative1.Location = New System.Drawing.Point(7, 202)
    Me.picDecorative1.Name = "picDecorative1"
    Me.picDecorative1.Size = New System.Drawing.Size(105, 111)
    Me.picDecorative1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.picDecorative1.TabIndex = 9
    Me.picDecorative1.TabStop = False
    '
    'frmComposeHighScore
    '
    Me.AcceptButton = Me.cmdSend
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.SystemColors.Window
    Me.BackgroundImage = Global.CybeRix.My.Resources.Resources.Background_PC
    Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.ClientSize = New System.Drawing.Size(379, 576)
    Me.Controls.Add(Me.txtOther)
    Me.Controls.Add(Me.cboState)
    Me.Controls.Add(Me.txtCountry)
    Me.Controls.Add(Me.txtHomeTown)
    Me.Controls.Add(Me.txtScore)
    Me.Controls.Add(Me.txtName)
    Me.Controls.Add(Me.cmdCancel)
    Me.Controls.Add(Me.cmdSend)
    Me.Controls.Add(Me.txtSample)
    Me.Controls.Add(Me.lblOther)
    Me.Controls.Add(Me.lblSample)
    Me.Controls.Add(Me.lblCountry)
    Me.Controls.Add(Me.lblState)
    Me.Controls.Add(Me.lblHomeTown)
    Me.Controls.Add(Me.lblScore)
    Me.Controls.Add(Me.lblName)
    Me.Controls.Add(Me.lblInfo)
    Me.Controls.Add(Me.picDecorative1)
    Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmComposeHighScore"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "frmComposeHighScore"
    CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents lblInfo As Label
  Friend WithEvents lblName As Label
  Friend WithEvents lblScore As Label
  Friend WithEvents lblHomeTown As Label
  Friend WithEvents lblState As Label
  Friend WithEvents lblCountry As Label
  Friend WithEvents lblSample As Label
  Friend WithEvents lblOther As Label
  Friend WithEvents cmdSend As Button
  Friend WithEvents cmdCancel As Button
  Friend WithEvents txtName As TextBox
  Friend WithEvents txtScore As TextBox
  Friend WithEvents txtHomeTown As TextBox
  Friend WithEvents txtCountry As TextBox
  Friend WithEvents cboState As ComboBox
  Friend WithEvents txtSample As Label
  Friend WithEvents txtOther As TextBox
  Friend WithEvents picDecorative1 As PictureBox
End Class
