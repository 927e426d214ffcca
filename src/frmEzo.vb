Option Explicit On
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices

#Disable Warning IDE1006 ' Naming Styles
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmEzo
#Enable Warning IDE1006 ' Naming Styles
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents, so handlers elsewhere in this partial class can
    ''' attach to it through Handles clauses. Assigning a different instance to one of these fields
    ''' moves those handlers to the new object. Friend access lets any code in the same assembly
    ''' reach the controls directly.
    ''' </summary>
    Friend WithEvents mnuUsunDew As ToolStripMenuItem
    Friend WithEvents mnuKobieta As ToolStripMenuItem
    Friend WithEvents mnuMężczyzna As ToolStripMenuItem
    Friend WithEvents mnuPrzed As ToolStripMenuItem
    Friend WithEvents mnuPo As ToolStripMenuItem
    Friend WithEvents mnuNumerologia As ToolStripMenuItem
    Friend WithEvents mnuKonwersja As ToolStripMenuItem
    Friend WithEvents mnuNowaBaza As ToolStripMenuItem
    Friend WithEvents mnuUsunBaze As ToolStripMenuItem
    Friend WithEvents mnuKonwersjaDew As ToolStripMenuItem
    Friend WithEvents mnuArch As ToolStripMenuItem
    Friend WithEvents mnuProjekt As ToolStripMenuItem
    Friend WithEvents mnuProjektKarty As ToolStripMenuItem
    Friend WithEvents mnuProjektTarot As ToolStripMenuItem
    Friend WithEvents mnuProjektTalia As ToolStripMenuItem
    Friend WithEvents mnuProjektDuze As ToolStripMenuItem
    Friend WithEvents mnuProjektRuny As ToolStripMenuItem
    Friend WithEvents mnuProjektMale As ToolStripMenuItem
    Friend WithEvents mnuProjektTalia24 As ToolStripMenuItem
    Friend WithEvents mnuProjektTalia32 As ToolStripMenuItem
    Friend WithEvents mnuProjektTalia52 As ToolStripMenuItem
    Friend WithEvents BazaProjektówToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuOdczytPixeli As ToolStripMenuItem
    Friend WithEvents mnuObrazChi As ToolStripMenuItem
    Friend WithEvents mnuExcel As ToolStripMenuItem
    Friend WithEvents mnuWlasne As ToolStripMenuItem
    Friend WithEvents mnuInterPor As ToolStripMenuItem
    Friend WithEvents mnuBackupZapis As ToolStripMenuItem
    Friend WithEvents mnuBackupWczyt As ToolStripMenuItem
    Friend WithEvents mnuSpacje As ToolStripMenuItem
    Friend WithEvents mnuChi As ToolStripMenuItem
    Friend WithEvents ToolStripButton4 As ToolStripButton
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents mnuTransferDanych As ToolStripMenuItem
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Panel1 As Panel
    Friend WithEvents imgPDF As ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents imgLupa As ToolStripMenuItem
    Friend WithEvents ListaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuSprawdzSpisy As ToolStripMenuItem


    ''' <summary>
    ''' This is a public field with no property around it, so any code holding a reference to the
    ''' form can read or replace the bitmap. Assigning a new Bitmap here does not by itself dispose
    ''' the one it replaces.
    ''' </summary>
    Public m_PrintBitmap As Bitmap
    ''' <summary>
    ''' Declaring these with Dim at class level makes them private to frmEzo. As Booleans they start
    ''' out False until some code sets them.
    ''' </summary>
    Dim resi As Boolean
    Dim acti As Boolean

End Class
