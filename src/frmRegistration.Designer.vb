<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistration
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
        Me.cmdRegister = New System.Windows.Forms.Button()
        Me.cmdPlayTrial = New System.Windows.Forms.Button()
        Me.lblRegistrationInfo = New System.Windows.Forms.Label()
        Me.lblWelcome = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdRegister
        '
        Me.cmdRegister.Location = New System.Drawing.Point(57, 200)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.Size = New System.Drawing.Size(113, 33)
        Me.cmdRegister.TabIndex = 1
        Me.cmdRegister.Text = "cmdRegister"
        Me.cmdRegister.UseVisualStyleBackColor = True
        '
        'cmdPlayTrial
        '
        Me.cmdPlayTrial.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdPlayTrial.Location = New System.Drawing.Point(176, 200)
        Me.cmdPlayTrial.Name = "cmdPlayTrial"
        Me.cmdPlayTrial.Size = New System.Drawing.Size(113, 33)
        Me.cmdPlayTrial.TabIndex = 2
        Me.cmdPlayTrial.Text = "cmdPlayTrial"
        Me.cmdPlayTrial.UseVisualStyleBackColor = True
        '
        'lblRegistrationInfo
        '
        Me.lblRegistrationInfo.BackColor = System.Drawing.Color.LightGray
        Me.lblRegistrationInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRegistrationInfo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistrationInfo.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblRegistrationInfo.Location = New System.Drawing.Point(12, 38)
        Me.lblRegistrationInfo.Name = "lblRegistrationInfo"
        Me.lblRegistrationInfo.Size = New System.Drawing.Size(322, 148)
        Me.lblRegistrationInfo.TabIndex = 3
        Me.lblRegistrationInfo.Text = "lblRegistrationInfo"
        Me.lblRegistrationInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWelcome
        '
        Me.lblWelcome.BackColor = System.Drawing.Color.Transparent
        Me.lblWelcome.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcome.ForeColor = System.Drawing.SystemColors.Info
        Me.lblWelcome.Location = New System.Drawing.Point(12, 9)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(322, 21)
        Me.lblWelcome.TabIndex = 4
        Me.lblWelcome.Text = "lblWelcome"
        Me.lblWelcome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmRegistration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(346, 245)
        Me.Controls.Add(Me.lblWelcome)
        Me.Controls.Add(Me.lblRegistrationInfo)
        Me.Controls.Add(Me.cmdPlayTrial)
        Me.Controls.Add(Me.cmdRegister)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistration"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmRegistration1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdRegister As System.Windows.Forms.Button
    Friend WithEvents cmdPlayTrial As System.Windows.Forms.Button
    Friend WithEvents lblRegistrationInfo As System.Windows.Forms.Label
    Friend WithEvents lblWelcome As System.Windows.Forms.Label
End Class
