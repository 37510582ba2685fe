<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNextRound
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
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.picDecorative2 = New System.Windows.Forms.PictureBox()
        Me.picDecorative1 = New System.Windows.Forms.PictureBox()
        CType(Me.picDecorative2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(111, 84)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(112, 32)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "cmdOK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.Info
        Me.lblMessage.Location = New System.Drawing.Point(12, 9)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(311, 72)
        Me.lblMessage.TabIndex = 7
        Me.lblMessage.Text = "lblMessage"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picDecorative2
        '
        Me.picDecorative2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picDecorative2.BackColor = System.Drawing.Color.Transparent
        Me.picDecorative2.Location = New System.Drawing.Point(245, 65)
        Me.picDecorative2.Name = "picDecorative2"
        Me.picDecorative2.Size = New System.Drawing.Size(78, 65)
        Me.picDecorative2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDecorative2.TabIndex = 9
        Me.picDecorative2.TabStop = False
        '
        'picDecorative1
        '
        Me.picDecorative1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picDecorative1.BackColor = System.Drawing.Color.Transparent
        Me.picDecorative1.Location = New System.Drawing.Point(12, 65)
        Me.picDecorative1.Name = "picDecorative1"
        Me.picDecorative1.Size = New System.Drawing.Size(78, 65)
        Me.picDecorative1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDecorative1.TabIndex = 8
        Me.picDecorative1.TabStop = False
        '
        'frmNextRound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = Global.CybeRix.My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(335, 142)
        Me.Controls.Add(Me.picDecorative2)
        Me.Controls.Add(Me.picDecorative1)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNextRound"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmNextRound"
        CType(Me.picDecorative2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents picDecorative2 As System.Windows.Forms.PictureBox
    Friend WithEvents picDecorative1 As System.Windows.Forms.PictureBox
End Class
