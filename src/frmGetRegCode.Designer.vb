<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetRegCode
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
        Me.lblProductID = New System.Windows.Forms.Label()
        Me.cmdPurchase = New System.Windows.Forms.Button()
        Me.cmdRegister = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lblEnterRegCode = New System.Windows.Forms.Label()
        Me.txtRegCode = New System.Windows.Forms.TextBox()
        Me.lblMoreRegInstructions = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblProductID
        '
        Me.lblProductID.BackColor = System.Drawing.Color.LightGray
        Me.lblProductID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProductID.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblProductID.Location = New System.Drawing.Point(12, 9)
        Me.lblProductID.Name = "lblProductID"
        Me.lblProductID.Size = New System.Drawing.Size(386, 157)
        Me.lblProductID.TabIndex = 0
        Me.lblProductID.Text = "lblProductID"
        Me.lblProductID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdPurchase
        '
        Me.cmdPurchase.Location = New System.Drawing.Point(86, 178)
        Me.cmdPurchase.Name = "cmdPurchase"
        Me.cmdPurchase.Size = New System.Drawing.Size(239, 32)
        Me.cmdPurchase.TabIndex = 0
        Me.cmdPurchase.Text = "cmdPurchase"
        Me.cmdPurchase.UseVisualStyleBackColor = True
        '
        'cmdRegister
        '
        Me.cmdRegister.Location = New System.Drawing.Point(86, 361)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.Size = New System.Drawing.Size(112, 32)
        Me.cmdRegister.TabIndex = 2
        Me.cmdRegister.Text = "cmdRegister"
        Me.cmdRegister.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(213, 361)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(112, 32)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "cmdCancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblEnterRegCode
        '
        Me.lblEnterRegCode.AutoSize = True
        Me.lblEnterRegCode.BackColor = System.Drawing.Color.Transparent
        Me.lblEnterRegCode.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnterRegCode.ForeColor = System.Drawing.SystemColors.Info
        Me.lblEnterRegCode.Location = New System.Drawing.Point(35, 329)
        Me.lblEnterRegCode.Name = "lblEnterRegCode"
        Me.lblEnterRegCode.Size = New System.Drawing.Size(102, 18)
        Me.lblEnterRegCode.TabIndex = 4
        Me.lblEnterRegCode.Text = "lblEnterRegCode"
        '
        'txtRegCode
        '
        Me.txtRegCode.Location = New System.Drawing.Point(231, 328)
        Me.txtRegCode.Name = "txtRegCode"
        Me.txtRegCode.Size = New System.Drawing.Size(145, 20)
        Me.txtRegCode.TabIndex = 1
        Me.txtRegCode.Text = "txtRegCode"
        '
        'lblMoreRegInstructions
        '
        Me.lblMoreRegInstructions.BackColor = System.Drawing.Color.Transparent
        Me.lblMoreRegInstructions.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMoreRegInstructions.ForeColor = System.Drawing.SystemColors.Info
        Me.lblMoreRegInstructions.Location = New System.Drawing.Point(12, 223)
        Me.lblMoreRegInstructions.Name = "lblMoreRegInstructions"
        Me.lblMoreRegInstructions.Size = New System.Drawing.Size(386, 101)
        Me.lblMoreRegInstructions.TabIndex = 6
        Me.lblMoreRegInstructions.Text = "lblMoreRegInstructions"
        '
        'frmGetRegCode
        '
        Me.AcceptButton = Me.cmdRegister
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(410, 400)
        Me.Controls.Add(Me.lblMoreRegInstructions)
        Me.Controls.Add(Me.txtRegCode)
        Me.Controls.Add(Me.lblEnterRegCode)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdRegister)
        Me.Controls.Add(Me.cmdPurchase)
        Me.Controls.Add(Me.lblProductID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGetRegCode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmGetRegCode"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProductID As Label
    Friend WithEvents cmdPurchase As Button
    Friend WithEvents cmdRegister As Button
    Friend WithEvents cmdCancel As Button
    Friend WithEvents lblEnterRegCode As Label
    Friend WithEvents txtRegCode As TextBox
    Friend WithEvents lblMoreRegInstructions As Label
End Class
