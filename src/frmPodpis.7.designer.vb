Partial Class frmPodpis
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPodpisA0 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisF0 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisE5 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisD5 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisC5 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisB5 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisD8 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisC8 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisB8 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisD6 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisC6 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisB6 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisF7 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisE7 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisD7 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisC7 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisB7 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisF4 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisE4 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisD4 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisC4 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisB4 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisF2 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisE2 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisD2 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisC2 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisB2 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisD3 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisC3 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisB3 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisD1 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisC1 As System.Windows.Forms.Label
End Class
