Partial Class frmPodpis
    Inherits System.Windows.Forms.Form

End Class
