<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomizedOptions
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
        Me.chkDoNotShow = New System.Windows.Forms.CheckBox()
        Me.lbInfo = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'chkDoNotShow
        '
        Me.chkDoNotShow.AutoSize = True
        Me.chkDoNotShow.BackColor = System.Drawing.Color.Transparent
        Me.chkDoNotShow.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chkDoNotShow.ForeColor = System.Drawing.SystemColors.Info
        Me.chkDoNotShow.Location = New System.Drawing.Point(16, 129)
        Me.chkDoNotShow.Name = "chkDoNotShow"
        Me.chkDoNotShow.Size = New System.Drawing.Size(137, 26)
        Me.chkDoNotShow.TabIndex = 0
        Me.chkDoNotShow.Text = "chkDoNotShow"
        Me.chkDoNotShow.UseVisualStyleBackColor = False
        '
        'lbInfo
        '
        Me.lbInfo.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lbInfo.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbInfo.ForeColor = System.Drawing.Color.Black
        Me.lbInfo.Location = New System.Drawing.Point(12, 9)
        Me.lbInfo.Name = "lbInfo"
        Me.lbInfo.Size = New System.Drawing.Size(279, 117)
        Me.lbInfo.TabIndex = 1
        Me.lbInfo.Text = "lbInfo"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(105, 166)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(93, 32)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "cmdOK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'frmCustomizedOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = Global.CybeRix.My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(303, 210)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lbInfo)
        Me.Controls.Add(Me.chkDoNotShow)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomizedOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmCustomizedOptions"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkDoNotShow As CheckBox
    Friend WithEvents lbInfo As Label
    Friend WithEvents cmdOK As Button
End Class
