Partial Class frm5Hand21
    Inherits System.Windows.Forms.Form

    Friend WithEvents Stack1d As PictureBox
    Friend WithEvents Stack1e As PictureBox
    Friend WithEvents Stack2e As PictureBox
    Friend WithEvents Stack2d As PictureBox
    Friend WithEvents Stack2c As PictureBox
    Friend WithEvents Stack2b As PictureBox
    Friend WithEvents Stack3e As PictureBox
    Friend WithEvents Stack3d As PictureBox
    Friend WithEvents Stack3c As PictureBox
    Friend WithEvents Stack3b As PictureBox
    Friend WithEvents Stack4e As PictureBox
    Friend WithEvents Stack4d As PictureBox
    Friend WithEvents Stack4c As PictureBox
    Friend WithEvents Stack4b As PictureBox
    Friend WithEvents Stack5e As PictureBox
    Friend WithEvents Stack5d As PictureBox
    Friend WithEvents Stack5c As PictureBox
    Friend WithEvents Stack5b As PictureBox
    Friend WithEvents tmrGameTimer As Timer
    Friend WithEvents lblTimeRemaining As Label
    Friend WithEvents TimerBar As ProgressBar
    Friend WithEvents statusMakeBonus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTotal1 As System.Windows.Forms.Label
    Friend WithEvents lblTotal2 As System.Windows.Forms.Label
    Friend WithEvents lblTotal3 As System.Windows.Forms.Label
    Friend WithEvents lblTotal4 As System.Windows.Forms.Label
    Friend WithEvents lblTotal5 As System.Windows.Forms.Label
    Friend WithEvents lblGrandTotal As Label
    Friend WithEvents lblRound As Label
    Friend WithEvents lblMessage As Label
    Friend WithEvents lblHighScore As Label
    Friend WithEvents lblScore As Label
    Friend WithEvents lblRemaining As Label
    Friend WithEvents tmrMoveScore1 As Timer
    Friend WithEvents tmrMoveScore2 As Timer
    Friend WithEvents tmrMoveScore3 As Timer
    Friend WithEvents tmrMoveScore4 As Timer
End Class
