Partial Class frmPodpis
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPseudoD21 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD20 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD19 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD18 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD17 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD16 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD15 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD14 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD13 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD12 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD11 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD10 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD9 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD8 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD7 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD6 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD5 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoC4 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD3 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD2 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD1 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoC0 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoC23 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoC22 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoC21 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoC20 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoC19 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoC18 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoC17 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoC16 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoC15 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoC14 As System.Windows.Forms.Label
End Class
