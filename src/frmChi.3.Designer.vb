Partial Class frmChi
    Inherits System.Windows.Forms.Form

    Friend WithEvents fra3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt39 As System.Windows.Forms.TextBox
    Friend WithEvents txt38 As System.Windows.Forms.TextBox
    Friend WithEvents txt37 As System.Windows.Forms.TextBox
    Friend WithEvents txt36 As System.Windows.Forms.TextBox
    Friend WithEvents txt35 As System.Windows.Forms.TextBox
    Friend WithEvents txt34 As System.Windows.Forms.TextBox
    Friend WithEvents txt33 As System.Windows.Forms.TextBox
    Friend WithEvents txt32 As System.Windows.Forms.TextBox
    Friend WithEvents txt31 As System.Windows.Forms.TextBox
    Friend WithEvents fra2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt29 As System.Windows.Forms.TextBox
    Friend WithEvents txt28 As System.Windows.Forms.TextBox
    Friend WithEvents txt27 As System.Windows.Forms.TextBox
    Friend WithEvents txt26 As System.Windows.Forms.TextBox
    Friend WithEvents txt25 As System.Windows.Forms.TextBox
    Friend WithEvents txt24 As System.Windows.Forms.TextBox
    Friend WithEvents txt23 As System.Windows.Forms.TextBox
    Friend WithEvents txt22 As System.Windows.Forms.TextBox
    Friend WithEvents txt21 As System.Windows.Forms.TextBox
    Friend WithEvents lblRokUrodzenia As System.Windows.Forms.Label
    Friend WithEvents fra1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt19 As System.Windows.Forms.TextBox
    Friend WithEvents txt18 As System.Windows.Forms.TextBox
    Friend WithEvents txt17 As System.Windows.Forms.TextBox
    Friend WithEvents txt16 As System.Windows.Forms.TextBox
    Friend WithEvents txt15 As System.Windows.Forms.TextBox
    Friend WithEvents txt14 As System.Windows.Forms.TextBox
    Friend WithEvents txt13 As System.Windows.Forms.TextBox
    Friend WithEvents txt12 As System.Windows.Forms.TextBox
    Friend WithEvents txt11 As System.Windows.Forms.TextBox
    Friend WithEvents lblMiesiacTranzytu As System.Windows.Forms.Label
    Friend WithEvents lblRokTranzytu As System.Windows.Forms.Label
    Friend WithEvents lblMiesiacUrodzenia As System.Windows.Forms.Label
    Friend WithEvents lblMT As System.Windows.Forms.Label
    Friend WithEvents lblRT As System.Windows.Forms.Label
    Friend WithEvents lblMU As System.Windows.Forms.Label
    Friend WithEvents lblRU As System.Windows.Forms.Label
    Friend WithEvents lblPodtytuł As System.Windows.Forms.Label
    Friend WithEvents txtChiMiesiac As System.Windows.Forms.TextBox
    Friend WithEvents txtChiDom As System.Windows.Forms.TextBox
    Friend WithEvents lblChiDom As System.Windows.Forms.Label
    Friend WithEvents lblChiMiesiac As System.Windows.Forms.Label
    Friend WithEvents lblChiRok As System.Windows.Forms.Label
End Class
