Partial Class frmProjekt
    Inherits System.Windows.Forms.Form

    Friend WithEvents vscPion As System.Windows.Forms.VScrollBar
    Friend WithEvents hscPoziom As System.Windows.Forms.HScrollBar
    Friend WithEvents vscRozmiar As System.Windows.Forms.VScrollBar
    Friend WithEvents imgKarta0 As System.Windows.Forms.PictureBox
    Friend WithEvents txtX As System.Windows.Forms.TextBox
    Friend WithEvents lblX As System.Windows.Forms.Label
    Friend WithEvents lblY As System.Windows.Forms.Label
    Friend WithEvents txtY As System.Windows.Forms.TextBox
    Friend WithEvents lblPołożenie As System.Windows.Forms.Label
    Friend WithEvents lblRozmiar As System.Windows.Forms.Label
    Friend WithEvents txtWidth As System.Windows.Forms.TextBox
    Friend WithEvents txtHeight As System.Windows.Forms.TextBox
    Friend WithEvents lblNa As System.Windows.Forms.Label
    Friend WithEvents fraKarta As System.Windows.Forms.GroupBox
    Friend WithEvents imgKarta1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta7 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta9 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta14 As System.Windows.Forms.PictureBox
End Class
