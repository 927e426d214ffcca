Partial Class frmPodpis
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPodpis11 As Label
    Friend WithEvents lblPodpis10 As Label
    Friend WithEvents lblPodpis9 As Label
    Friend WithEvents lblPodpis8 As Label
    Friend WithEvents lblPodpis7 As Label
    Friend WithEvents lblPodpis6 As Label
    Friend WithEvents lblPodpis5 As Label
    Friend WithEvents lblPodpis4 As Label
    Friend WithEvents lblPodpis3 As Label
    Friend WithEvents lblPodpis1 As Label
    Friend WithEvents lblPodpis0 As Label
    Friend WithEvents lblPodpisE0 As Label
    Friend WithEvents lblPodpisD0 As Label
    Friend WithEvents lblPodpisC0 As Label
    Friend WithEvents lblPodpisB0 As Label
    Friend WithEvents lblPodpisA8 As Label
    Friend WithEvents lblPodpisA7 As Label
    Friend WithEvents lblPodpisA6 As Label
    Friend WithEvents lblPodpisA5 As Label
    Friend WithEvents lblPodpisA4 As Label
    Friend WithEvents lblPodpisA3 As Label
    Friend WithEvents lblPodpisA2 As Label
    Friend WithEvents lblPodpisA1 As Label
End Class
