Partial Class frmPodpis
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPseudo5 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo4 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo3 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo2 As System.Windows.Forms.Label
    Friend WithEvents lblPseudo1 As System.Windows.Forms.Label
    Friend WithEvents lblPseudonim As System.Windows.Forms.Label
    Friend WithEvents lblSamogłoski As System.Windows.Forms.Label
    Friend WithEvents cboSamogłoski As System.Windows.Forms.ComboBox
    Friend WithEvents lblPodpis23 As System.Windows.Forms.Label
    Friend WithEvents lblPodpis22 As System.Windows.Forms.Label
    Friend WithEvents lblPodpis21 As System.Windows.Forms.Label
    Friend WithEvents lblPodpis20 As System.Windows.Forms.Label
    Friend WithEvents lblPodpis19 As System.Windows.Forms.Label
    Friend WithEvents lblPodpis18 As System.Windows.Forms.Label
    Friend WithEvents lblPodpis17 As System.Windows.Forms.Label
    Friend WithEvents lblPodpis16 As System.Windows.Forms.Label
    Friend WithEvents lblPodpis15 As System.Windows.Forms.Label
    Friend WithEvents lblPodpis14 As System.Windows.Forms.Label
    Friend WithEvents lblPodpis13 As System.Windows.Forms.Label
    Friend WithEvents lblPodpis12 As System.Windows.Forms.Label
End Class
