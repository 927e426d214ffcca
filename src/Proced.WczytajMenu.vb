' Resets shared module state and switches frmEzo to its menu view, making MenuEzo1 visible and
' hiding MenuForm before showing the form.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing.Printing

Partial Module Proced
	
	' ********************************************************************************************************************************************************************************
	' ** Procedura generująca menu
	' **
	' ********************************************************************************************************************************************************************************
	
	
	Public Sub wczytajMenu()
		' Clears aw, odkryj and los so values from an earlier screen do not remain.
		aw = Nothing
		odkryj = ""

		los = Nothing
		horoskop = "menu"
		forma = "Menu"
		frmEzo.MenuEzo1.Visible = True
		frmEzo.MenuForm.Visible = False
		frmEzo.Text = "EZOTERYK 2.0 DEMO"
		frmEzo.Show()
		' gFlag is reset only after the form is shown.
		gFlag = 0
	End Sub
	
End Module
