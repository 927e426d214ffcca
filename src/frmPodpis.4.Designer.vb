Partial Class frmPodpis
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPseudoB5 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoB4 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoB3 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoB2 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoB1 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo23 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo22 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo21 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo20 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo19 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo18 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo17 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo16 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo15 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo14 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo13 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo12 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo11 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo10 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo9 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo8 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo7 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo6 As System.Windows.Forms.Label
End Class
