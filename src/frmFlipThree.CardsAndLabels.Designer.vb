Partial Class frmFlipThree
    Inherits System.Windows.Forms.Form

    Friend WithEvents Deck30 As PictureBox
    Friend WithEvents Deck31 As PictureBox
    Friend WithEvents Deck32 As PictureBox
    Friend WithEvents Deck33 As PictureBox
    Friend WithEvents Deck34 As PictureBox
    Friend WithEvents Deck35 As PictureBox
    Friend WithEvents Deck36 As PictureBox
    Friend WithEvents Deck37 As PictureBox
    Friend WithEvents Deck38 As PictureBox
    Friend WithEvents Deck39 As PictureBox
    Friend WithEvents Deck40 As PictureBox
    Friend WithEvents Deck41 As PictureBox
    Friend WithEvents Deck42 As PictureBox
    Friend WithEvents Deck43 As PictureBox
    Friend WithEvents Deck44 As PictureBox
    Friend WithEvents Deck45 As PictureBox
    Friend WithEvents Deck46 As PictureBox
    Friend WithEvents Deck47 As PictureBox
    Friend WithEvents Deck48 As PictureBox
    Friend WithEvents Deck49 As PictureBox
    Friend WithEvents Deck50 As PictureBox
    Friend WithEvents Deck51 As PictureBox
    Friend WithEvents Deck52 As PictureBox
    Friend WithEvents UpCard1b As PictureBox
    Friend WithEvents UpCard2b As PictureBox
    Friend WithEvents UpCard3b As PictureBox
    Friend WithEvents UpCard4b As PictureBox
    Friend WithEvents UpCard1c As PictureBox
    Friend WithEvents UpCard2c As PictureBox
    Friend WithEvents UpCard3c As PictureBox
    Friend WithEvents UpCard4c As PictureBox
    Friend WithEvents cmdTakeScore As Button
    Friend WithEvents UpCard1 As PictureBox
    Friend WithEvents lblScoreMessage As Label
    Friend WithEvents tmrFlushTimer As Timer
    Friend WithEvents lblRuns As Label
    Friend WithEvents lblTriples As Label
    Friend WithEvents lblFlush As Label
    Friend WithEvents tmrSmileyTimer As Timer
    Friend WithEvents lblTip As Label
    Friend WithEvents lblGameTip As Label
    Friend WithEvents Deck0 As PictureBox
End Class
