Partial Class frmProjekt
    Inherits System.Windows.Forms.Form

    Friend WithEvents imgKarta15 As PictureBox
    Friend WithEvents imgKarta16 As PictureBox
    Friend WithEvents imgKarta17 As PictureBox
    Friend WithEvents imgKarta18 As PictureBox
    Friend WithEvents imgKarta19 As PictureBox
    Friend WithEvents imgKarta20 As PictureBox
    Friend WithEvents imgKarta21 As PictureBox
    Friend WithEvents imgKarta22 As PictureBox
    Friend WithEvents imgKarta23 As PictureBox
    Friend WithEvents imgKarta24 As PictureBox
    Friend WithEvents imgKarta25 As PictureBox
    Friend WithEvents imgKarta26 As PictureBox
    Friend WithEvents imgKarta27 As PictureBox
    Friend WithEvents imgKarta28 As PictureBox
    Friend WithEvents imgKarta29 As PictureBox
    Friend WithEvents imgKarta30 As PictureBox
    Friend WithEvents imgKarta31 As PictureBox
    Friend WithEvents txtIndex As TextBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents imgError As PictureBox
    Friend WithEvents panKarty As Panel
    Friend WithEvents imgKarta32 As PictureBox
    Friend WithEvents imgKarta43 As PictureBox
    Friend WithEvents imgKarta44 As PictureBox
    Friend WithEvents imgKarta45 As PictureBox
    Friend WithEvents imgKarta46 As PictureBox
End Class
