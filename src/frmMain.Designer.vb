<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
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
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.grpGames = New System.Windows.Forms.GroupBox()
        Me.lblProductCode = New System.Windows.Forms.Label()
        Me.picSmiley = New System.Windows.Forms.PictureBox()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.lblCopyRightData = New System.Windows.Forms.Label()
        Me.lblRegistrationInfo = New System.Windows.Forms.Label()
        Me.cmdWordScramble = New System.Windows.Forms.Button()
        Me.cmdBoxE = New System.Windows.Forms.Button()
        Me.cmdPokerScramble = New System.Windows.Forms.Button()
        Me.cmdTriplePeaks = New System.Windows.Forms.Button()
        Me.cmdPickAPair = New System.Windows.Forms.Button()
        Me.cmdFlipThree = New System.Windows.Forms.Button()
        Me.cmdCrazyForEights = New System.Windows.Forms.Button()
        Me.cmd5Hand21 = New System.Windows.Forms.Button()
        Me.cmdRushTo21 = New System.Windows.Forms.Button()
        Me.cmdGo4Elevens = New System.Windows.Forms.Button()
        Me.cmdWebSite = New System.Windows.Forms.Button()
        Me.tmrPicTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrStartBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrEndBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.grpGames.SuspendLayout()
        CType(Me.picSmiley, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(282, 360)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(166, 32)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "cmdClose"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'grpGames
        '
        Me.grpGames.BackColor = System.Drawing.Color.Transparent
        Me.grpGames.Controls.Add(Me.lblProductCode)
        Me.grpGames.Controls.Add(Me.picSmiley)
        Me.grpGames.Controls.Add(Me.picLogo)
        Me.grpGames.Controls.Add(Me.lblCopyRightData)
        Me.grpGames.Controls.Add(Me.lblRegistrationInfo)
        Me.grpGames.Controls.Add(Me.cmdWordScramble)
        Me.grpGames.Controls.Add(Me.cmdBoxE)
        Me.grpGames.Controls.Add(Me.cmdPokerScramble)
        Me.grpGames.Controls.Add(Me.cmdTriplePeaks)
        Me.grpGames.Controls.Add(Me.cmdPickAPair)
        Me.grpGames.Controls.Add(Me.cmdFlipThree)
        Me.grpGames.Controls.Add(Me.cmdCrazyForEights)
        Me.grpGames.Controls.Add(Me.cmd5Hand21)
        Me.grpGames.Controls.Add(Me.cmdRushTo21)
        Me.grpGames.Controls.Add(Me.cmdGo4Elevens)
        Me.grpGames.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpGames.ForeColor = System.Drawing.Color.White
        Me.grpGames.Location = New System.Drawing.Point(15, 12)
        Me.grpGames.Name = "grpGames"
        Me.grpGames.Size = New System.Drawing.Size(465, 337)
        Me.grpGames.TabIndex = 0
        Me.grpGames.TabStop = False
        Me.grpGames.Text = "grpGames"
        '
        'lblProductCode
        '
        Me.lblProductCode.AutoSize = True
        Me.lblProductCode.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductCode.Location = New System.Drawing.Point(141, 307)
        Me.lblProductCode.Name = "lblProductCode"
        Me.lblProductCode.Size = New System.Drawing.Size(93, 18)
        Me.lblProductCode.TabIndex = 52
        Me.lblProductCode.Text = "lblProductCode"
        Me.lblProductCode.Visible = False
        '
        'picSmiley
        '
        Me.picSmiley.Location = New System.Drawing.Point(18, 240)
        Me.picSmiley.Name = "picSmiley"
        Me.picSmiley.Size = New System.Drawing.Size(99, 85)
        Me.picSmiley.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSmiley.TabIndex = 51
        Me.picSmiley.TabStop = False
        '
        'picLogo
        '
        Me.picLogo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picLogo.Location = New System.Drawing.Point(267, 53)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(171, 134)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 50
        Me.picLogo.TabStop = False
        '
        'lblCopyRightData
        '
        Me.lblCopyRightData.AutoSize = True
        Me.lblCopyRightData.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyRightData.Location = New System.Drawing.Point(141, 282)
        Me.lblCopyRightData.Name = "lblCopyRightData"
        Me.lblCopyRightData.Size = New System.Drawing.Size(107, 18)
        Me.lblCopyRightData.TabIndex = 48
        Me.lblCopyRightData.Text = "lblCopyRightData"
        '
        'lblRegistrationInfo
        '
        Me.lblRegistrationInfo.AutoSize = True
        Me.lblRegistrationInfo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistrationInfo.Location = New System.Drawing.Point(141, 257)
        Me.lblRegistrationInfo.Name = "lblRegistrationInfo"
        Me.lblRegistrationInfo.Size = New System.Drawing.Size(122, 18)
        Me.lblRegistrationInfo.TabIndex = 47
        Me.lblRegistrationInfo.Text = "lblRegistrationInfo"
        '
        'cmdWordScramble
        '
        Me.cmdWordScramble.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWordScramble.ForeColor = System.Drawing.Color.Black
        Me.cmdWordScramble.Location = New System.Drawing.Point(144, 202)
        Me.cmdWordScramble.Name = "cmdWordScramble"
        Me.cmdWordScramble.Size = New System.Drawing.Size(99, 32)
        Me.cmdWordScramble.TabIndex = 9
        Me.cmdWordScramble.Text = "cmdWordScramble"
        Me.cmdWordScramble.UseVisualStyleBackColor = True
        '
        'cmdBoxE
        '
        Me.cmdBoxE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBoxE.ForeColor = System.Drawing.Color.Black
        Me.cmdBoxE.Location = New System.Drawing.Point(18, 76)
        Me.cmdBoxE.Name = "cmdBoxE"
        Me.cmdBoxE.Size = New System.Drawing.Size(99, 32)
        Me.cmdBoxE.TabIndex = 1
        Me.cmdBoxE.Text = "cmdBoxE"
        Me.cmdBoxE.UseVisualStyleBackColor = True
        '
        'cmdPokerScramble
        '
        Me.cmdPokerScramble.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPokerScramble.ForeColor = System.Drawing.Color.Black
        Me.cmdPokerScramble.Location = New System.Drawing.Point(144, 76)
        Me.cmdPokerScramble.Name = "cmdPokerScramble"
        Me.cmdPokerScramble.Size = New System.Drawing.Size(99, 32)
        Me.cmdPokerScramble.TabIndex = 6
        Me.cmdPokerScramble.Text = "cmdPokerScramble"
        Me.cmdPokerScramble.UseVisualStyleBackColor = True
        '
        'cmdTriplePeaks
        '
        Me.cmdTriplePeaks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTriplePeaks.ForeColor = System.Drawing.Color.Black
        Me.cmdTriplePeaks.Location = New System.Drawing.Point(144, 160)
        Me.cmdTriplePeaks.Name = "cmdTriplePeaks"
        Me.cmdTriplePeaks.Size = New System.Drawing.Size(99, 32)
        Me.cmdTriplePeaks.TabIndex = 8
        Me.cmdTriplePeaks.Text = "cmdTriplePeaks"
        Me.cmdTriplePeaks.UseVisualStyleBackColor = True
        '
        'cmdPickAPair
        '
        Me.cmdPickAPair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPickAPair.ForeColor = System.Drawing.Color.Black
        Me.cmdPickAPair.Location = New System.Drawing.Point(144, 34)
        Me.cmdPickAPair.Name = "cmdPickAPair"
        Me.cmdPickAPair.Size = New System.Drawing.Size(99, 32)
        Me.cmdPickAPair.TabIndex = 5
        Me.cmdPickAPair.Text = "cmdPickAPair"
        Me.cmdPickAPair.UseVisualStyleBackColor = True
        '
        'cmdFlipThree
        '
        Me.cmdFlipThree.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFlipThree.ForeColor = System.Drawing.Color.Black
        Me.cmdFlipThree.Location = New System.Drawing.Point(18, 160)
        Me.cmdFlipThree.Name = "cmdFlipThree"
        Me.cmdFlipThree.Size = New System.Drawing.Size(99, 32)
        Me.cmdFlipThree.TabIndex = 3
        Me.cmdFlipThree.Text = "cmdFlipThree"
        Me.cmdFlipThree.UseVisualStyleBackColor = True
        '
        'cmdCrazyForEights
        '
        Me.cmdCrazyForEights.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCrazyForEights.ForeColor = System.Drawing.Color.Black
        Me.cmdCrazyForEights.Location = New System.Drawing.Point(18, 118)
        Me.cmdCrazyForEights.Name = "cmdCrazyForEights"
        Me.cmdCrazyForEights.Size = New System.Drawing.Size(99, 32)
        Me.cmdCrazyForEights.TabIndex = 2
        Me.cmdCrazyForEights.Text = "cmdCrazyFor8s"
        Me.cmdCrazyForEights.UseVisualStyleBackColor = True
        '
        'cmd5Hand21
        '
        Me.cmd5Hand21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd5Hand21.ForeColor = System.Drawing.Color.Black
        Me.cmd5Hand21.Location = New System.Drawing.Point(18, 34)
        Me.cmd5Hand21.Name = "cmd5Hand21"
        Me.cmd5Hand21.Size = New System.Drawing.Size(99, 32)
        Me.cmd5Hand21.TabIndex = 0
        Me.cmd5Hand21.Text = "cmd5Hand21"
        Me.cmd5Hand21.UseVisualStyleBackColor = True
        '
        'cmdRushTo21
        '
        Me.cmdRushTo21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRushTo21.ForeColor = System.Drawing.Color.Black
        Me.cmdRushTo21.Location = New System.Drawing.Point(144, 118)
        Me.cmdRushTo21.Name = "cmdRushTo21"
        Me.cmdRushTo21.Size = New System.Drawing.Size(99, 32)
        Me.cmdRushTo21.TabIndex = 7
        Me.cmdRushTo21.Text = "cmdRushTo21"
        Me.cmdRushTo21.UseVisualStyleBackColor = True
        '
        'cmdGo4Elevens
        '
        Me.cmdGo4Elevens.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo4Elevens.ForeColor = System.Drawing.Color.Black
        Me.cmdGo4Elevens.Location = New System.Drawing.Point(18, 202)
        Me.cmdGo4Elevens.Name = "cmdGo4Elevens"
        Me.cmdGo4Elevens.Size = New System.Drawing.Size(99, 32)
        Me.cmdGo4Elevens.TabIndex = 4
        Me.cmdGo4Elevens.Text = "cmdGo4Elevens"
        Me.cmdGo4Elevens.UseVisualStyleBackColor = True
        '
        'cmdWebSite
        '
        Me.cmdWebSite.Location = New System.Drawing.Point(50, 360)
        Me.cmdWebSite.Name = "cmdWebSite"
        Me.cmdWebSite.Size = New System.Drawing.Size(166, 32)
        Me.cmdWebSite.TabIndex = 1
        Me.cmdWebSite.Text = "cmdWebSite"
        Me.cmdWebSite.UseVisualStyleBackColor = True
        '
        'tmrPicTimer
        '
        Me.tmrPicTimer.Enabled = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = Global.CybeRix.My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(498, 400)
        Me.Controls.Add(Me.cmdWebSite)
        Me.Controls.Add(Me.grpGames)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmMain"
        Me.grpGames.ResumeLayout(False)
        Me.grpGames.PerformLayout()
        CType(Me.picSmiley, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As Button
    Friend WithEvents grpGames As GroupBox
    Friend WithEvents lblCopyRightData As Label
    Friend WithEvents lblRegistrationInfo As Label
    Friend WithEvents cmdWordScramble As Button
    Friend WithEvents cmdBoxE As Button
    Friend WithEvents cmdPokerScramble As Button
    Friend WithEvents cmdTriplePeaks As Button
    Friend WithEvents cmdPickAPair As Button
    Friend WithEvents cmdFlipThree As Button
    Friend WithEvents cmdCrazyForEights As Button
    Friend WithEvents cmd5Hand21 As Button
    Friend WithEvents cmdRushTo21 As Button
    Friend WithEvents cmdGo4Elevens As Button
    Friend WithEvents cmdWebSite As Button
    Friend WithEvents tmrPicTimer As Timer
    Friend WithEvents picLogo As PictureBox
    Friend WithEvents picSmiley As PictureBox
    Friend WithEvents tmrStartBlinkTimer As Timer
    Friend WithEvents tmrEndBlinkTimer As Timer
    Friend WithEvents lblProductCode As Label
End Class
