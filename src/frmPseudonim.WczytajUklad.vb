' Records the starting layout of this form's controls and clears its pseudonym and signature
' results. wczytajPseudonimLocal copies the position, size and font size of every listed control
' into the kartaL, kartaT, kartaW, kartaH and kartaF arrays, but only while blokuj is True. It
' then clears blokuj, so the snapshot is taken once. Czyść empties the combo boxes and the
' nine-field text rows, and resets the per-entry arrays for indices 0 through 51.
Option Strict Off
Option Explicit On
Partial Public Class frmPseudonim
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button fields declared WithEvents so that Handles clauses in the class can attach their
    ''' Click handlers.
    ''' </summary>
    Public WithEvents cmdCzyść As System.Windows.Forms.Button
    Public WithEvents cmdAkceptuj As System.Windows.Forms.Button
    Public WithEvents cmdPowrót As System.Windows.Forms.Button
    Public WithEvents cmdTwórzPseudoEwe As System.Windows.Forms.Button
    Public WithEvents cmdKorygujPseudo As System.Windows.Forms.Button
    Public WithEvents cmdTwórzPseudoDos As System.Windows.Forms.Button
    Public WithEvents cmdKorygujPodpis As System.Windows.Forms.Button
    Public WithEvents cmdTwórzPodpis As System.Windows.Forms.Button

    ''' <summary>
    ''' Gathers the controls into four local arrays so that each group can be copied by one loop
    ''' into its own block of slots in the shared layout arrays.
    ''' </summary>
    Private Sub wczytajPseudonimLocal()
        Dim i As Short
        Dim ramki(4) As System.Windows.Forms.Control
        Dim kontrolki(46) As System.Windows.Forms.Control
        Dim podpiski(8) As System.Windows.Forms.Control
        Dim pseudonimy(29) As System.Windows.Forms.Control
        ' Despite its name, ramki also holds the Akceptuj and Powrót buttons, because the first
        ' block covers the frames plus those two buttons.
        ramki(0) = fraImionaNazwiska
        ramki(1) = fraPseudonim
        ramki(2) = fraPodpis
        ramki(3) = cmdAkceptuj
        ramki(4) = cmdPowrót
        kontrolki(0) = optPseudo
        kontrolki(1) = optPodpis
        kontrolki(2) = lblUrz
        kontrolki(3) = lblUży
        kontrolki(4) = lblPlec
        kontrolki(5) = txtPłeć
        kontrolki(6) = lblDrogaŻycia
        kontrolki(7) = txtDrogaŻycia
        kontrolki(8) = chkAkt1
        kontrolki(9) = chkUży1
        kontrolki(10) = txtImię1
        kontrolki(11) = chkAkt2
        kontrolki(12) = chkUży2
        kontrolki(13) = txtImię2
        kontrolki(14) = chkAkt3
        kontrolki(15) = chkUży3
        kontrolki(16) = txtImię3
        kontrolki(17) = chkAkt4
        kontrolki(18) = chkUży4
        kontrolki(19) = txtNazwisko1
        kontrolki(20) = chkAkt5
        kontrolki(21) = chkUży5
        kontrolki(22) = txtNazwisko2
        kontrolki(23) = chkAkt6
        kontrolki(24) = chkUży6
        kontrolki(25) = txtNazwisko3
        kontrolki(26) = lblWibracje
        kontrolki(27) = lblCyfra0
        kontrolki(28) = lblCyfra1
        kontrolki(29) = lblCyfra2
        kontrolki(30) = lblCyfra3
        kontrolki(31) = lblCyfra4
        kontrolki(32) = lblCyfra5
        kontrolki(33) = lblCyfra6
        kontrolki(34) = lblCyfra7
        kontrolki(35) = lblCyfra8
        kontrolki(36) = lblZawartość
        kontrolki(37) = txtWibra0
        kontrolki(38) = txtWibra1
        kontrolki(39) = txtWibra2
        kontrolki(40) = txtWibra3
        kontrolki(41) = txtWibra4
        kontrolki(42) = txtWibra5
        kontrolki(43) = txtWibra6
        kontrolki(44) = txtWibra7
        kontrolki(45) = txtWibra8
        kontrolki(46) = lblPP
        podpiski(0) = lblPod
        podpiski(1) = lblPodpis
        podpiski(2) = cboPodpis
        podpiski(3) = lblPrzeznaczenie
        podpiski(4) = cboPrzeznaczenie
        podpiski(5) = lblJakosc
        podpiski(6) = txtJakość
        podpiski(7) = cmdTwórzPodpis
        podpiski(8) = cmdKorygujPodpis
        pseudonimy(0) = lblPse
        pseudonimy(1) = lblZawartośćPs
        pseudonimy(2) = txtZawPseudo0
        pseudonimy(3) = txtZawPseudo1
        pseudonimy(4) = txtZawPseudo2
        pseudonimy(5) = txtZawPseudo3
        pseudonimy(6) = txtZawPseudo4
        pseudonimy(7) = txtZawPseudo5
        pseudonimy(8) = txtZawPseudo6
        pseudonimy(9) = txtZawPseudo7
        pseudonimy(10) = txtZawPseudo8
        pseudonimy(11) = lblCałkowita
        pseudonimy(12) = txtZawCałko0
        pseudonimy(13) = txtZawCałko1
        pseudonimy(14) = txtZawCałko2
        pseudonimy(15) = txtZawCałko3
        pseudonimy(16) = txtZawCałko4
        pseudonimy(17) = txtZawCałko5
        pseudonimy(18) = txtZawCałko6
        pseudonimy(19) = txtZawCałko7
        pseudonimy(20) = txtZawCałko8
        pseudonimy(21) = lblCele
        pseudonimy(22) = cboCele
        pseudonimy(23) = lblPseudonim
        pseudonimy(24) = cboPseudonim
        pseudonimy(25) = lblLiczby
        pseudonimy(26) = txtLiczby
        pseudonimy(27) = cmdTwórzPseudoDos
        pseudonimy(28) = cmdTwórzPseudoEwe
        pseudonimy(29) = cmdKorygujPseudo

        ' The capture runs only while blokuj is True. After the last loop it is set to False, so a
        ' later call leaves the stored values unchanged unless blokuj is set to True again.
        If blokuj Then
            For i = 0 To 4
                ' The five entries in ramki fill slots 198 through 202, so cmdPowrót at ramki(4)
                ' lands in slot 202.
                kartaL(i + 198) = ramki(i).Left
                kartaT(i + 198) = ramki(i).Top
                kartaW(i + 198) = ramki(i).Width
                kartaH(i + 198) = ramki(i).Height
                kartaF(i + 198) = ramki(i).Font.Size
            Next i

            ' The 47 controls in kontrolki fill slots 203 through 249. For example, txtImię1 at
            ' kontrolki(10) is stored in slot 213.
            For i = 0 To 46
                kartaL(i + 203) = kontrolki(i).Left
                kartaT(i + 203) = kontrolki(i).Top
                kartaW(i + 203) = kontrolki(i).Width
                kartaH(i + 203) = kontrolki(i).Height
                kartaF(i + 203) = kontrolki(i).Font.Size
            Next i


            ' The nine signature controls use slots 251 through 259.
            For i = 0 To 8
                kartaL(i + 251) = podpiski(i).Left
                kartaT(i + 251) = podpiski(i).Top
                kartaW(i + 251) = podpiski(i).Width
                kartaH(i + 251) = podpiski(i).Height
                kartaF(i + 251) = podpiski(i).Font.Size
            Next i
            ' The thirty pseudonym controls use slots 260 through 289, so slot 289 is the highest
            ' one written.
            For i = 0 To 29
                kartaL(i + 260) = pseudonimy(i).Left
                kartaT(i + 260) = pseudonimy(i).Top
                kartaW(i + 260) = pseudonimy(i).Width
                kartaH(i + 260) = pseudonimy(i).Height
                kartaF(i + 260) = pseudonimy(i).Font.Size
            Next i
            blokuj = False
        End If

    End Sub


    Public Sub Czyść()
        Dim i As Short
        ' Local arrays so that the nine pseudonym and nine total text boxes can be cleared
        ' pairwise in a single loop.
        Dim zpdr(8) As System.Windows.Forms.TextBox
        Dim zcał(8) As System.Windows.Forms.TextBox
        zpdr(0) = txtZawPseudo0
        zpdr(1) = txtZawPseudo1
        zpdr(2) = txtZawPseudo2
        zpdr(3) = txtZawPseudo3
        zpdr(4) = txtZawPseudo4
        zpdr(5) = txtZawPseudo5
        zpdr(6) = txtZawPseudo6
        zpdr(7) = txtZawPseudo7
        zpdr(8) = txtZawPseudo8
        zcał(0) = txtZawCałko0
        zcał(1) = txtZawCałko1
        zcał(2) = txtZawCałko2
        zcał(3) = txtZawCałko3
        zcał(4) = txtZawCałko4
        zcał(5) = txtZawCałko5
        zcał(6) = txtZawCałko6
        zcał(7) = txtZawCałko7
        zcał(8) = txtZawCałko8

        ' Removes the listed items from both combo boxes, not just their current selection.
        cboPseudonim.Items.Clear()
        cboPodpis.Items.Clear()
        txtJakość.Text = Nothing
        ' Turns cmdTwórzPseudoEwe back on so a new pseudonym can be created after clearing.
        cmdTwórzPseudoEwe.Enabled = True
        For i = 0 To 8
            zpdr(i).Text = Nothing
            zcał(i).Text = Nothing
        Next i
        ' Resets entries 0 through 51 in each per-entry array, so those arrays must have an upper
        ' bound of at least 51.
        For i = 0 To 51
            podpisy(i) = Nothing
            pis(i) = Nothing
            ' Only columns 1 through 6 of pisy are reset, so column 0 keeps its earlier value.
            For ii As Short = 1 To 6
                pisy(i, ii) = Nothing
            Next ii
            ocena(i) = Nothing
            ocenka(i) = Nothing
            dropodprze(i) = Nothing
        Next i
    End Sub
End Class
