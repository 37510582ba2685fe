Partial Class frmRushTo21
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblHighScore As Label
    Friend WithEvents lblRound As Label
    Friend WithEvents picSplashScreen3 As PictureBox
    Friend WithEvents picSplashScreen5 As PictureBox
    Friend WithEvents picSplashScreen2 As PictureBox
    Friend WithEvents picSplashScreen1 As PictureBox
    Friend WithEvents cmdPass As Button
    Friend WithEvents Stack4e As PictureBox
    Friend WithEvents Stack4d As PictureBox
    Friend WithEvents Stack4c As PictureBox
    Friend WithEvents Stack4b As PictureBox
    Friend WithEvents Stack3e As PictureBox
    Friend WithEvents Stack3d As PictureBox
    Friend WithEvents Stack3c As PictureBox
    Friend WithEvents Stack3b As PictureBox
    Friend WithEvents Stack2e As PictureBox
    Friend WithEvents Stack2d As PictureBox
    Friend WithEvents Stack2c As PictureBox
    Friend WithEvents Stack2b As PictureBox
    Friend WithEvents Stack1e As PictureBox
    Friend WithEvents Stack1d As PictureBox
    Friend WithEvents Stack1c As PictureBox
    Friend WithEvents Stack1b As PictureBox
    Friend WithEvents Stack4a As PictureBox
    Friend WithEvents Stack3a As PictureBox
    Friend WithEvents Stack2a As PictureBox
    Friend WithEvents Stack1a As PictureBox
    Friend WithEvents cmdExit As Button
    Friend WithEvents cmdPause As Button
    Friend WithEvents cmdTakeScore As Button
    Friend WithEvents cmdPlay As Button
    Friend WithEvents picSplashScreen4 As PictureBox
    Friend WithEvents picDecorative1 As PictureBox
    Friend WithEvents lblMessage As Label
End Class
