' Lays out the pseudonym form's controls by scaling stored positions, sizes and font sizes, and
' reruns calculations when the user changes inputs or mode. The checkbox and text handlers call
' ObliczZawartość, while the two radio buttons switch between pseudonym and signature modes,
' enabling one frame and setting korPseudo and korPodpis. A form resize computes skalaX and skalaY
' and places five top-level controls. Resizing each frame fires that frame's Resize handler, which
' places its own children with the same shared scale factors. The blokuj flag skips all placement,
' and each control group reads its own contiguous slice of the kartaL, kartaT, kartaW, kartaH and
' kartaF arrays.
Partial Public Class frmPseudonim
    Inherits System.Windows.Forms.Form

    Private Sub txtDrogaŻycia_TextChanged(sender As Object, e As EventArgs) Handles txtDrogaŻycia.TextChanged
        DrogaŻycia = txtDrogaŻycia.Text
        ' The value reaches numereczek through the shared field n1, and the result is read back
        ' from n1, so the assignment, the call and the read into DrogaŻ must stay in this order.
        n1 = DrogaŻycia : Call numereczek() : DrogaŻ = n1
    End Sub

    Private Sub chkUży1_CheckedChanged(sender As Object, e As EventArgs) Handles chkUży1.CheckedChanged
        ' Any exception from ObliczZawartość is shown to the user as a message prefixed with
        ' "Błąd: " rather than escaping the event handler.
        Try
            ObliczZawartość()
        Catch ex As Exception
            MessageBox.Show("Błąd: " & ex.Message)
        End Try
    End Sub

    Private Sub chkUży2_CheckedChanged(sender As Object, e As EventArgs) Handles chkUży2.CheckedChanged
        Call ObliczZawartość()
    End Sub

    Private Sub chkUży3_CheckedChanged(sender As Object, e As EventArgs) Handles chkUży3.CheckedChanged
        Call ObliczZawartość()
    End Sub

    Private Sub chkUży4_CheckedChanged(sender As Object, e As EventArgs) Handles chkUży4.CheckedChanged
        Call ObliczZawartość()
    End Sub

    Private Sub chkUży5_CheckedChanged(sender As Object, e As EventArgs) Handles chkUży5.CheckedChanged
        Call ObliczZawartość()
    End Sub

    Private Sub chkUży6_CheckedChanged(sender As Object, e As EventArgs) Handles chkUży6.CheckedChanged
        Call ObliczZawartość()
    End Sub

    Private Sub cboPseudonim_TextChanged(sender As Object, e As EventArgs) Handles cboPseudonim.TextChanged
        ' In VB a string compared with Nothing is treated as an empty string, so this skips both
        ' an empty box and the literal "brak pseudonimu" entry.
        If cboPseudonim.Text <> Nothing And cboPseudonim.Text <> "brak pseudonimu" Then
            ' Refresh repaints each control immediately, one before and one after SprawdźLiczby
            ' runs.
            cboCele.Refresh()
            Call SprawdźLiczby()
            txtLiczby.Refresh()
        End If
    End Sub

#Region "radioPOWSTANIE"
    Private Sub optPseudo_CheckedChanged(sender As Object, e As EventArgs) Handles optPseudo.CheckedChanged
        ' Switching modes raises CheckedChanged on both radio buttons, and only the one that
        ' became checked recalculates, so the three calculations run once per switch, in this
        ' order.
        If optPseudo.Checked Then
            lblPP.Text = "URZĘDOWYCH"
            Call ObliczZawartość()
            Call ObliczBazę()
            Call SprawdźZawartośćPseudo()
            frmEzo.Text = "EZOTERYK 2.0 DEMO      N U M E R O L O G I A      TWORZENIE PSEUDONIMU NA BAZIE SPISU IMION"
        End If
        ' These lines run for both the checked and the unchecked event, so the frame enablement
        ' and the korPseudo and korPodpis flags always mirror the two radio states.
        fraPodpis.Enabled = optPodpis.Checked
        fraPseudonim.Enabled = optPseudo.Checked
        korPseudo = optPseudo.Checked
        korPodpis = optPodpis.Checked
    End Sub

    Private Sub optPodpis_CheckedChanged(sender As Object, e As EventArgs) Handles optPodpis.CheckedChanged
        ' Mirrors optPseudo_CheckedChanged with the signature caption and label text, so the two
        ' handlers must be changed together.
        If optPodpis.Checked Then
            lblPP.Text = "UŻYWANYCH"
            Call ObliczZawartość()
            Call ObliczBazę()
            Call SprawdźZawartośćPseudo()
            frmEzo.Text = "EZOTERYK 2.0 DEMO      N U M E R O L O G I A      TWORZENIE PODPISU NUMEROLOGICZNEGO"
        End If
        fraPodpis.Enabled = optPodpis.Checked
        fraPseudonim.Enabled = optPseudo.Checked
        korPseudo = optPseudo.Checked
        korPodpis = optPodpis.Checked
    End Sub
#End Region

    Private Sub chkAkt1_CheckedChanged(sender As Object, e As EventArgs) Handles chkAkt1.CheckedChanged
        Call ObliczZawartość()
    End Sub

    Private Sub chkAkt2_CheckedChanged(sender As Object, e As EventArgs) Handles chkAkt2.CheckedChanged
        Call ObliczZawartość()
    End Sub

    Private Sub chkAkt3_CheckedChanged(sender As Object, e As EventArgs) Handles chkAkt3.CheckedChanged
        Call ObliczZawartość()
    End Sub

    Private Sub chkAkt4_CheckedChanged(sender As Object, e As EventArgs) Handles chkAkt4.CheckedChanged
        Call ObliczZawartość()
    End Sub

    Private Sub chkAkt5_CheckedChanged(sender As Object, e As EventArgs) Handles chkAkt5.CheckedChanged
        Call ObliczZawartość()
    End Sub

    Private Sub chkAkt6_CheckedChanged(sender As Object, e As EventArgs) Handles chkAkt6.CheckedChanged
        Call ObliczZawartość()
    End Sub

    Private Sub frmPseudonim_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub frmPseudonim_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The position in this array fixes which stored entries each control uses: element n reads
        ' index n + 198, so these five controls take entries 198 to 202.
        Dim obiekty(4) As Control
        obiekty(0) = fraImionaNazwiska
        obiekty(1) = fraPseudonim
        obiekty(2) = fraPodpis
        obiekty(3) = cmdAkceptuj
        obiekty(4) = cmdPowrót

        ' Layout is applied only while the shared forma value is "Pseudonim".
        If forma = "Pseudonim" Then
            If lupka Then
                ' Scale is measured against a 990 by 636 base. For example, a 1485 by 954 form
                ' gives skalaX = 1.5 and skalaY = 1.5, while without lupka the stored layout is
                ' used unscaled.
                skalaX = Me.Width / 990 : skalaY = Me.Height / 636
            Else
                skalaX = 1 : skalaY = 1
            End If
            ' A zero factor would produce zero-size controls and a zero font size, which the Font
            ' constructor rejects, so layout is abandoned.
            If skalaX = 0 Or skalaY = 0 Then Exit Sub
            Me.BackgroundImage = Nothing
            ' Setting each frame's Width and Height here raises that frame's Resize handler, which
            ' reads the skalaX and skalaY just computed, so the factors must be set before this
            ' loop.
            If blokuj = False Then
                For n As Int16 = 0 To 4
                    obiekty(n).Left = kartaL(n + 198) * skalaX
                    obiekty(n).Top = kartaT(n + 198) * skalaY
                    obiekty(n).Width = kartaW(n + 198) * skalaX
                    obiekty(n).Height = kartaH(n + 198) * skalaY
                    ' Font size scales with skalaY only, while the name, style and unit are kept
                    ' from the control's current font.
                    obiekty(n).Font = New Font(obiekty(n).Font.Name, kartaF(n + 198) * skalaY, obiekty(n).Font.Style, obiekty(n).Font.Unit)
                Next n
            End If
            ' Changing the form's own size here raises Resize again, so the layout is recomputed
            ' once more against the size taken from frmEzo.
            Me.Width = frmEzo.Width - 20
            Me.Height = frmEzo.Height - 43
        End If
    End Sub

    Private Sub fraImionaNazwiska_Resize(sender As Object, e As EventArgs) Handles fraImionaNazwiska.Resize
        ' Forty-seven controls map to entries 203 to 249, so the array bound, the assignments and
        ' the loop limit must all change together when a control is added.
        Dim obiekty(46) As Control
        obiekty(0) = optPseudo
        obiekty(1) = optPodpis
        obiekty(2) = lblUrz
        obiekty(3) = lblUży
        obiekty(4) = lblPlec
        obiekty(5) = txtPłeć
        obiekty(6) = lblDrogaŻycia
        obiekty(7) = txtDrogaŻycia
        obiekty(8) = chkAkt1
        obiekty(9) = chkUży1
        obiekty(10) = txtImię1
        obiekty(11) = chkAkt2
        obiekty(12) = chkUży2
        obiekty(13) = txtImię2
        obiekty(14) = chkAkt3
        obiekty(15) = chkUży3
        obiekty(16) = txtImię3
        obiekty(17) = chkAkt4
        obiekty(18) = chkUży4
        obiekty(19) = txtNazwisko1
        obiekty(20) = chkAkt5
        obiekty(21) = chkUży5
        obiekty(22) = txtNazwisko2
        obiekty(23) = chkAkt6
        obiekty(24) = chkUży6
        obiekty(25) = txtNazwisko3
        obiekty(26) = lblWibracje
        obiekty(27) = lblCyfra0
        obiekty(28) = lblCyfra1
        obiekty(29) = lblCyfra2
        obiekty(30) = lblCyfra3
        obiekty(31) = lblCyfra4
        obiekty(32) = lblCyfra5
        obiekty(33) = lblCyfra6
        obiekty(34) = lblCyfra7
        obiekty(35) = lblCyfra8
        obiekty(36) = lblZawartość
        obiekty(37) = txtWibra0
        obiekty(38) = txtWibra1
        obiekty(39) = txtWibra2
        obiekty(40) = txtWibra3
        obiekty(41) = txtWibra4
        obiekty(42) = txtWibra5
        obiekty(43) = txtWibra6
        obiekty(44) = txtWibra7
        obiekty(45) = txtWibra8
        obiekty(46) = lblPP
        ' This handler runs only when the frame's size actually changes, typically from the form's
        ' layout loop, and relies on the scale factors that loop left in skalaX and skalaY.
        If blokuj = False Then
            For n As Int16 = 0 To 46
                obiekty(n).Left = kartaL(n + 203) * skalaX
                obiekty(n).Top = kartaT(n + 203) * skalaY
                obiekty(n).Width = kartaW(n + 203) * skalaX
                obiekty(n).Height = kartaH(n + 203) * skalaY
                obiekty(n).Font = New Font(obiekty(n).Font.Name, kartaF(n + 203) * skalaY, obiekty(n).Font.Style, obiekty(n).Font.Unit)
            Next
        End If
    End Sub

    Private Sub fraPodpis_Resize(sender As Object, e As EventArgs) Handles fraPodpis.Resize
        ' Nine signature controls take entries 251 to 259, and the loop limit of 8 must match this
        ' array's bound.
        Dim obiekty(8) As Control
        obiekty(0) = lblPod
        obiekty(1) = lblPodpis
        obiekty(2) = cboPodpis
        obiekty(3) = lblPrzeznaczenie
        obiekty(4) = cboPrzeznaczenie
        obiekty(5) = lblJakosc
        obiekty(6) = txtJakość
        obiekty(7) = cmdTwórzPodpis
        obiekty(8) = cmdKorygujPodpis
        If blokuj = False Then
            For n As Int16 = 0 To 8
                obiekty(n).Left = kartaL(n + 251) * skalaX
                obiekty(n).Top = kartaT(n + 251) * skalaY
                obiekty(n).Width = kartaW(n + 251) * skalaX
                obiekty(n).Height = kartaH(n + 251) * skalaY
                obiekty(n).Font = New Font(obiekty(n).Font.Name, kartaF(n + 251) * skalaY, obiekty(n).Font.Style, obiekty(n).Font.Unit)
            Next
        End If
    End Sub

    Private Sub fraPseudonim_Resize(sender As Object, e As EventArgs) Handles fraPseudonim.Resize
        ' Thirty pseudonym controls take entries 260 to 289, directly after the signature frame's
        ' slice, and the loop limit of 29 must match this array's bound.
        Dim obiekty(29) As Control
        obiekty(0) = lblPse
        obiekty(1) = lblZawartośćPs
        obiekty(2) = txtZawPseudo0
        obiekty(3) = txtZawPseudo1
        obiekty(4) = txtZawPseudo2
        obiekty(5) = txtZawPseudo3
        obiekty(6) = txtZawPseudo4
        obiekty(7) = txtZawPseudo5
        obiekty(8) = txtZawPseudo6
        obiekty(9) = txtZawPseudo7
        obiekty(10) = txtZawPseudo8
        obiekty(11) = lblCałkowita
        obiekty(12) = txtZawCałko0
        obiekty(13) = txtZawCałko1
        obiekty(14) = txtZawCałko2
        obiekty(15) = txtZawCałko3
        obiekty(16) = txtZawCałko4
        obiekty(17) = txtZawCałko5
        obiekty(18) = txtZawCałko6
        obiekty(19) = txtZawCałko7
        obiekty(20) = txtZawCałko8
        obiekty(21) = lblCele
        obiekty(22) = cboCele
        obiekty(23) = lblPseudonim
        obiekty(24) = cboPseudonim
        obiekty(25) = lblLiczby
        obiekty(26) = txtLiczby
        obiekty(27) = cmdTwórzPseudoDos
        obiekty(28) = cmdTwórzPseudoEwe
        obiekty(29) = cmdKorygujPseudo
        If blokuj = False Then
            For n As Int16 = 0 To 29
                obiekty(n).Left = kartaL(n + 260) * skalaX
                obiekty(n).Top = kartaT(n + 260) * skalaY
                obiekty(n).Width = kartaW(n + 260) * skalaX
                obiekty(n).Height = kartaH(n + 260) * skalaY
                obiekty(n).Font = New Font(obiekty(n).Font.Name, kartaF(n + 260) * skalaY, obiekty(n).Font.Style, obiekty(n).Font.Unit)
            Next
        End If
    End Sub
End Class
