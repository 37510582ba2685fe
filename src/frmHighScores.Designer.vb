<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmHighScores
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.HighScoreList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.HighScoreBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdSubmit = New System.Windows.Forms.Button()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.picDecorative1 = New System.Windows.Forms.PictureBox()
        Me.picDecorative2 = New System.Windows.Forms.PictureBox()
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDecorative2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HighScoreList
        '
        Me.HighScoreList.Anchor = CType(((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.HighScoreList.BackColor = System.Drawing.Color.LightGray
        Me.HighScoreList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.HighScoreList.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HighScoreList.FullRowSelect = True
        Me.HighScoreList.HideSelection = False
        Me.HighScoreList.Location = New System.Drawing.Point(11, 12)
        Me.HighScoreList.MultiSelect = False
        Me.HighScoreList.Name = "HighScoreList"
        Me.HighScoreList.Size = New System.Drawing.Size(478, 228)
        Me.HighScoreList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.HighScoreList.TabIndex = 0
        Me.HighScoreList.UseCompatibleStateImageBehavior = False
        Me.HighScoreList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Tag = "colRank"
        Me.ColumnHeader1.Text = "Rank"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Player Name"
        Me.ColumnHeader2.Width = 130
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Date"
        Me.ColumnHeader3.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Score"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 110
        '
        'HighScoreBlinkTimer
        '
        Me.HighScoreBlinkTimer.Interval = 500
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOK.Location = New System.Drawing.Point(112, 268)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 33)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "cmdOK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdSubmit
        '
        Me.cmdSubmit.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdSubmit.Location = New System.Drawing.Point(212, 268)
        Me.cmdSubmit.Name = "cmdSubmit"
        Me.cmdSubmit.Size = New System.Drawing.Size(77, 33)
        Me.cmdSubmit.TabIndex = 2
        Me.cmdSubmit.Text = "cmdSubmit"
        Me.cmdSubmit.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdClear.Location = New System.Drawing.Point(312, 268)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(77, 33)
        Me.cmdClear.TabIndex = 3
        Me.cmdClear.Text = "cmdClear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'picDecorative1
        '
        Me.picDecorative1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picDecorative1.BackColor = System.Drawing.Color.Transparent
        Me.picDecorative1.Location = New System.Drawing.Point(10, 246)
        Me.picDecorative1.Name = "picDecorative1"
        Me.picDecorative1.Size = New System.Drawing.Size(96, 76)
        Me.picDecorative1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDecorative1.TabIndex = 4
        Me.picDecorative1.TabStop = False
        '
        'picDecorative2
        '
        Me.picDecorative2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picDecorative2.BackColor = System.Drawing.Color.Transparent
        Me.picDecorative2.Location = New System.Drawing.Point(392, 246)
        Me.picDecorative2.Name = "picDecorative2"
        Me.picDecorative2.Size = New System.Drawing.Size(96, 76)
        Me.picDecorative2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDecorative2.TabIndex = 5
        Me.picDecorative2.TabStop = False
        '
        'frmHighScores
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.cmdOK
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(500, 329)
        Me.Controls.Add(Me.picDecorative2)
        Me.Controls.Add(Me.picDecorative1)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdSubmit)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.HighScoreList)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(508, 363)
        Me.Name = "frmHighScores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "HighScores"
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDecorative2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HighScoreList As ListView
    Friend WithEvents HighScoreBlinkTimer As Timer
    Friend WithEvents cmdOK As Button
    Friend WithEvents cmdSubmit As Button
    Friend WithEvents cmdClear As Button
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents picDecorative1 As PictureBox
    Friend WithEvents picDecorative2 As PictureBox
End Class
