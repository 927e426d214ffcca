Partial Class frmPodpis
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPseudoC13 As Label
    Friend WithEvents lblPseudoC12 As Label
    Friend WithEvents lblPseudoC11 As Label
    Friend WithEvents lblPseudoC10 As Label
    Friend WithEvents lblPseudoC9 As Label
    Friend WithEvents lblPseudoC8 As Label
    Friend WithEvents lblPseudoC7 As Label
    Friend WithEvents lblPseudoC6 As Label
    Friend WithEvents lblPseudoC5 As Label
    Friend WithEvents lblPseudoD4 As Label
    Friend WithEvents lblPseudoC3 As Label
    Friend WithEvents lblPseudoC2 As Label
    Friend WithEvents lblPseudoC1 As Label
    Friend WithEvents lblPseudoB0 As Label
    Friend WithEvents lblPseudoB23 As Label
    Friend WithEvents lblPseudoB22 As Label
    Friend WithEvents lblPseudoB21 As Label
    Friend WithEvents lblPseudoB20 As Label
    Friend WithEvents lblPseudoB19 As Label
    Friend WithEvents lblPseudoB18 As Label
    Friend WithEvents lblPseudoB17 As Label
    Friend WithEvents lblPseudoB16 As Label
    Friend WithEvents lblPseudoB15 As Label
    Friend WithEvents lblPseudoB14 As Label
    Friend WithEvents lblPseudoB13 As Label
    Friend WithEvents lblPseudoB12 As Label
    Friend WithEvents lblPseudoB11 As Label
    Friend WithEvents lblPseudoB10 As Label
    Friend WithEvents lblPseudoB9 As Label
    Friend WithEvents lblPseudoB8 As Label
    Friend WithEvents lblPseudoB7 As Label
    Friend WithEvents lblPseudoB6 As Label
End Class
