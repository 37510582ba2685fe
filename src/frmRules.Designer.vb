<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRules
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
        Me.lblWelcome = New System.Windows.Forms.Label()
        Me.txtRules = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.picDecorative2 = New System.Windows.Forms.PictureBox()
        Me.picDecorative1 = New System.Windows.Forms.PictureBox()
        CType(Me.picDecorative2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblWelcome
        '
        Me.lblWelcome.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWelcome.BackColor = System.Drawing.Color.Transparent
        Me.lblWelcome.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcome.ForeColor = System.Drawing.SystemColors.Info
        Me.lblWelcome.Location = New System.Drawing.Point(12, 12)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(364, 63)
        Me.lblWelcome.TabIndex = 0
        Me.lblWelcome.Text = "lblWelcome"
        Me.lblWelcome.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtRules
        '
        Me.txtRules.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRules.BackColor = System.Drawing.Color.LightGray
        Me.txtRules.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRules.Location = New System.Drawing.Point(14, 81)
        Me.txtRules.Multiline = True
        Me.txtRules.Name = "txtRules"
        Me.txtRules.ReadOnly = True
        Me.txtRules.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRules.Size = New System.Drawing.Size(360, 272)
        Me.txtRules.TabIndex = 1
        Me.txtRules.TabStop = False
        Me.txtRules.Text = "txtrules"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdOK.Location = New System.Drawing.Point(155, 369)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(78, 34)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "cmdOK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'picDecorative2
        '
        Me.picDecorative2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picDecorative2.BackColor = System.Drawing.Color.Transparent
        Me.picDecorative2.Location = New System.Drawing.Point(297, 12)
        Me.picDecorative2.Name = "picDecorative2"
        Me.picDecorative2.Size = New System.Drawing.Size(78, 63)
        Me.picDecorative2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDecorative2.TabIndex = 8
        Me.picDecorative2.TabStop = False
        '
        'picDecorative1
        '
        Me.picDecorative1.BackColor = System.Drawing.Color.Transparent
        Me.picDecorative1.Location = New System.Drawing.Point(14, 9)
        Me.picDecorative1.Name = "picDecorative1"
        Me.picDecorative1.Size = New System.Drawing.Size(78, 66)
        Me.picDecorative1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDecorative1.TabIndex = 9
        Me.picDecorative1.TabStop = False
        '
        'frmRules
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(396, 419)
        Me.Controls.Add(Me.picDecorative1)
        Me.Controls.Add(Me.picDecorative2)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtRules)
        Me.Controls.Add(Me.lblWelcome)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(404, 453)
        Me.Name = "frmRules"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmRules"
        CType(Me.picDecorative2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblWelcome As System.Windows.Forms.Label
    Friend WithEvents txtRules As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents picDecorative2 As System.Windows.Forms.PictureBox
    Friend WithEvents picDecorative1 As System.Windows.Forms.PictureBox
End Class
