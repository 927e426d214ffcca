Partial Class frmEzo
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents MenuEzo1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuEdytor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuEzo2 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuInterpretacje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuZapis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents DrukToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWyjście As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PomocToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUstawienia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUstawNasze As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInstrukcja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuForm As System.Windows.Forms.MenuStrip
    Friend WithEvents imgDruk As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuDruk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKopia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuObraz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKontynuacja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInterpretuj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNastepny As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNowy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPowrot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIcing As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDewZegar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRzuty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDewRzutyKomp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDewRzutyKompIni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDewRzutyWla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKrwawnik As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDewLiczKomp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDewLiczWla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuZegar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTarot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRuny As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKarty As System.Windows.Forms.ToolStripMenuItem
End Class
