Partial Class frmGoForElevens
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmdPlay As System.Windows.Forms.Button
    Friend WithEvents FieldCard1 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard16 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard2 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard3 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard4 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard5 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard6 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard7 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard8 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard9 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard10 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard11 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard12 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard13 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard14 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard15 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard17 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard18 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard19 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard20 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard21 As System.Windows.Forms.PictureBox
    Friend WithEvents FieldCard22 As System.Windows.Forms.PictureBox
    Friend WithEvents Deck1 As System.Windows.Forms.PictureBox
    Friend WithEvents UpCard1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents GameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Deck2 As System.Windows.Forms.PictureBox
    Friend WithEvents Deck3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCardTotal As System.Windows.Forms.Label
    Friend WithEvents lblRemaining As System.Windows.Forms.Label
    Friend WithEvents Deck4 As System.Windows.Forms.PictureBox
    Friend WithEvents Deck5 As System.Windows.Forms.PictureBox
    Friend WithEvents Deck6 As System.Windows.Forms.PictureBox
    Friend WithEvents Deck7 As System.Windows.Forms.PictureBox
    Friend WithEvents Deck8 As System.Windows.Forms.PictureBox
    Friend WithEvents Deck9 As System.Windows.Forms.PictureBox
    Friend WithEvents Deck10 As System.Windows.Forms.PictureBox
End Class
