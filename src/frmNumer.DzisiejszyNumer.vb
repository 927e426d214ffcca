' Computes a daily personal number from the selected date and the txtRO value, and shows the
' result in txtDO.
Imports Ezoteryk.Deklar
Imports Ezoteryk.Proced
Imports Ezoteryk.frmNumer


Partial Public Class frmNumer
    Inherits System.Windows.Forms.Form

#Region "Pola deklarujące atrybuty zmiennych"

    Public WithEvents cmdPrzeglądaj As System.Windows.Forms.Button

#End Region

#Region "Kod"

    Public Sub dzo() 'Dzisiejszy Numer Osobowy

        ' Val gives 0 for non-numeric txtRO text. For example, 15 March with 1985 sums to 2003,
        ' and any sum beyond Short's range makes CShort throw.
        n1 = CShort(DataUniwersalna.Value.Day + DataUniwersalna.Value.Month + Val(txtRO.Text))
        ' Runs on n1 after the sum is stored, so txtDO shows whatever value it leaves in n1.
        numereczek()
        txtDO.Text = n1.ToString

    End Sub

#End Region

End Class
