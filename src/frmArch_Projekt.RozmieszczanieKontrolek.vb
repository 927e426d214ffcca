' Saves the starting position, size and font size of the form's general controls and tab-page
' controls in the shared kartaL, kartaT, kartaW, kartaH and kartaF arrays. The blokuj flag lets
' this snapshot run only once.
Partial Public Class frmArch_Projekt
    Inherits System.Windows.Forms.Form


#Region "Rozmieszczanie kontrolek"
    'Ktrolki poza obszarem właściwym
    Private Sub wczytajProjektLocal()

        'Wszystkie  kontorki poza zakresem właściwym
        Dim bc1(9) As Control 'komponenty ogólne (10)
        ' The order here sets each control's slot: bc1(n) is stored at index n + 55, so
        ' dgvArchiwum takes 55 and panArchiwum takes 64.
        bc1(0) = dgvArchiwum
        bc1(1) = BindingNavigator1
        bc1(2) = lblBaza
        bc1(3) = cboBaza
        bc1(4) = lblFormataDaty
        bc1(5) = cboData
        bc1(6) = cmdKorekta
        bc1(7) = cmdZapis
        bc1(8) = cmdAnuluj
        bc1(9) = panArchiwum

        'Komponenty w tabContent
        Dim bc2(16) As Control 'komponenty z Tabs
        ' bc2(n) is stored at index n + 65, so lblRekord takes 65 and lblSygUkł takes 81. The
        ' arrays therefore need at least 82 elements.
        bc2(0) = lblRekord
        bc2(1) = lblRecord
        bc2(2) = lblData
        bc2(3) = lblDataproj
        bc2(4) = lblUklad
        bc2(5) = txtUklad
        bc2(6) = lblIlekart
        bc2(7) = lblIle
        bc2(8) = lblRozmiarKart
        bc2(9) = lblRozmiar
        bc2(10) = lblIndex
        bc2(11) = numKarta
        bc2(12) = lblZnaczenie
        bc2(13) = txtZnaczenie
        bc2(14) = lblSygnif
        bc2(15) = imgSygnif
        bc2(16) = lblSygUkł

        'Load
        If blokuj = True Then 'Pierwszy raz tylko
            For n As Short = 0 To 9
                kartaL(n + 55) = bc1(n).Left 'lewy róg
                kartaT(n + 55) = bc1(n).Top 'góra
                kartaW(n + 55) = bc1(n).Width 'szerokość
                kartaH(n + 55) = bc1(n).Height 'wysokość
                kartaF(n + 55) = bc1(n).Font.Size 'rozmiar czcionki
            Next
            For n As Short = 0 To 16
                kartaL(n + 65) = bc2(n).Left 'lewy róg
                kartaT(n + 65) = bc2(n).Top 'góra
                kartaW(n + 65) = bc2(n).Width 'szerokość
                kartaH(n + 65) = bc2(n).Height 'wysokość
                kartaF(n + 65) = bc2(n).Font.Size 'rozmiar czcionki
            Next
            ' This is cleared only after both loops finish, so later calls leave the first saved
            ' values in place.
            blokuj = False
        End If
    End Sub
#End Region
End Class
