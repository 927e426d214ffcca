' Rescales the numerology form's controls whenever the form or one of its frames changes size. The
' form's Resize handler computes the shared factors skalaX and skalaY and lays out its top-level
' controls from the shared design tables kartaL, kartaT, kartaW, kartaH and kartaF. Each frame
' handler lays out that frame's children from its own consecutive slice of the same tables, using
' whatever factors are current. Resizing a frame from the form handler therefore cascades into
' that frame's handler, so the factors must be set before any control is moved. The blokuj flag
' turns off the table-driven layout. Two small handlers at the end keep a dependent text box empty
' and choose a name data file from the entered sex.
Imports Ezoteryk.Deklar

Partial Public Class frmNumer
    Inherits Form

    Private Sub frmNumer_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' A control's position in this array is its index into the karta tables, so reordering,
        ' adding or removing entries shifts every control onto another control's design geometry.
        Dim ctrls() As Control = {txtOsoba1, txtOsoba2, fraPamięć,
                                  cboNumer, cboSpisy, fraDaneOsob, fraLiczby, fraPamięć, txtInfo,
                                  cmdWykreślKartęNum, cmdNowaOsoba, cmdZapiszDane, cmdUsuńDane,
                                  optKartaIndywidualna, optKartaPartnerska, optPrognozaIndywidualna,
                                  optProgramZycia, optOptimum, optWybórImion, optBierzmowanie,
                                  optMarsylianski, cmdPrzeglądaj, cmdZamknij,
                                  fraBierzmowanie, fraMetody, fraPrognoza, fraLiczbyImion}

        ' The layout runs only while forma holds "Numer"; for any other value a resize leaves
        ' every control where it was.
        If forma = "Numer" Then
            ' With lupka set, the factors are the current size over a 990 by 636 design size; for
            ' example, a form 1485 wide and 954 high gives 1.5 for both.
            If lupka Then
                skalaX = Width / 990
                skalaY = Height / 636
            Else
                ' Without lupka the design geometry is used unscaled; skalaF is reset only on this
                ' branch.
                skalaX = 1 : skalaY = 1 : skalaF = 1
            End If

            ' A zero factor would shrink every control to nothing, so a zero width or height skips
            ' the whole pass.
            If skalaX <> 0 And skalaY <> 0 Then
                BackgroundImage = Nothing
                If Not blokuj Then
                    ' Indices 0 to 26 cover all 27 array entries. Setting a frame's Width or
                    ' Height here raises that frame's Resize handler, which then places the
                    ' frame's children using the factors computed above.
                    For i As Short = 0 To 26
                        ctrls(i).Left = CInt(kartaL(i) * skalaX)
                        ctrls(i).Top = CInt(kartaT(i) * skalaY)
                        ctrls(i).Width = CInt(kartaW(i) * skalaX)
                        ctrls(i).Height = CInt(kartaH(i) * skalaY)
                        ' On this level the font scales by the vertical factor only; a design size
                        ' of 9 with skalaY 1.5 becomes 13.5. The frame handlers use the mean of
                        ' both factors instead.
                        ctrls(i).Font = New Font(ctrls(i).Font.Name, CSng(kartaF(i) * skalaY), ctrls(i).Font.Style, ctrls(i).Font.Unit)
                    Next
                    ' These three check boxes have no table entries, so their design coordinates
                    ' are written out here and scaled the same way as the table-driven controls.
                    chkDataUr.Left = CInt(394 * skalaX)
                    chkDataUr.Top = CInt(60 * skalaY)
                    chkDataUr.Width = CInt(86 * skalaX)
                    chkDataUr.Height = CInt(37 * skalaY)
                    chkDataUr.Font = New Font(chkDataUr.Font.Name, CSng(9 * skalaY), chkDataUr.Font.Style, chkDataUr.Font.Unit)
                    chkNazw1.Left = CInt(394 * skalaX)
                    chkNazw1.Top = CInt(210 * skalaY)
                    chkNazw1.Width = CInt(132 * skalaX)
                    chkNazw1.Height = CInt(18 * skalaY)
                    chkNazw1.Font = New Font(chkNazw1.Font.Name, CSng(8.25 * skalaY), chkNazw1.Font.Style, chkNazw1.Font.Unit)
                    chkNazw2.Left = CInt(394 * skalaX)
                    chkNazw2.Top = CInt(268 * skalaY)
                    chkNazw2.Width = CInt(132 * skalaX)
                    chkNazw2.Height = CInt(18 * skalaY)
                    chkNazw2.Font = New Font(chkNazw2.Font.Name, CSng(8.25 * skalaY), chkNazw2.Font.Style, chkNazw2.Font.Unit)
                End If
                ' Setting the form's own size raises Resize again, and that nested pass recomputes
                ' the factors from the new size. No further event follows once the size already
                ' matches, which ends the chain.
                Width = frmEzo.Width - 20
                Height = frmEzo.Height - 43
            End If
        End If
    End Sub

    ''' <summary>
    ''' The 42 controls here map to table indices 27 to 68, directly after the form's own 27
    ''' entries.
    ''' </summary>
    Private Sub fraDaneOsob_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraDaneOsob.Resize

        Dim ctrls() As Control = {lblPłeć, txtPłeć, lblUrzędowe, lblUżywane,
                                  lblData, Data, DzienTygodnia,
                                  lblImię1, chkAkt1, chkUży1, txtImię1,
                                  lblImię2, chkAkt2, chkUży2, txtImię2,
                                  lblImię3, chkAkt3, chkUży3, txtImię3,
                                  lblNazwisko, chkAkt4, chkUży4, txtNazwisko,
                                  lblNazwisko2, chkAkt5, chkUży5, lblPseudonim1, txtNazwisko2, chkPseudo1, lblDataZm1, DataZm1,
                                  lblNazwisko3, chkAkt6, chkUży6, lblPseudonim2, txtNazwisko3, chkPseudo2, lblDataZm2, DataZm2,
                                  lblPodpis, cmdPodpis, txtPodpis}

        If Not blokuj Then
            For i As Short = 0 To 41
                ctrls(i).Left = CInt(kartaL(i + 27) * skalaX)
                ctrls(i).Top = CInt(kartaT(i + 27) * skalaY)
                ctrls(i).Width = CInt(kartaW(i + 27) * skalaX)
                ctrls(i).Height = CInt(kartaH(i + 27) * skalaY)
                ' Frame children scale their font by the mean of both factors; a design size of 10
                ' with skalaX 1.2 and skalaY 1.0 becomes 11.
                ctrls(i).Font = New Font(ctrls(i).Font.Name, CSng(kartaF(i + 27) * (skalaX + skalaY) / 2), ctrls(i).Font.Style, ctrls(i).Font.Unit)
                wyraz = ctrls(i).Name
            Next
        End If
    End Sub

    ''' <summary>
    ''' The 14 controls here use table indices 69 to 82.
    ''' </summary>
    Private Sub fraLiczby_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraLiczby.Resize

        Dim ctrls() As Control = {lblDrogaŻycia, txtDrogaŻycia, lblDusza, txtDusza, lblOsobowość, txtRealizacja, lblPrzeznaczenie, txtCele,
                                  lblMoc, txtMoc, lblObecnyPodpis, txtObecnyPodpis, lblPrzyszłość, txtPrzyszłość}
        If Not blokuj Then
            For i As Short = 0 To 13
                ctrls(i).Left = CInt(kartaL(i + 69) * skalaX)
                ctrls(i).Top = CInt(kartaT(i + 69) * skalaY)
                ctrls(i).Width = CInt(kartaW(i + 69) * skalaX)
                ctrls(i).Height = CInt(kartaH(i + 69) * skalaY)
                ctrls(i).Font = New Font(ctrls(i).Font.Name, CSng(kartaF(i + 69) * (skalaX + skalaY) / 2), ctrls(i).Font.Style, ctrls(i).Font.Unit)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The three controls here use table indices 83 to 85.
    ''' </summary>
    Private Sub fraPamięć_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraPamięć.Resize

        Dim ctrls() As Control = {optOsobaA, optOsobaB, cmdWprowadzDane}

        If Not blokuj Then
            For i As Short = 0 To 2
                ctrls(i).Left = CInt(kartaL(i + 83) * skalaX)
                ctrls(i).Top = CInt(kartaT(i + 83) * skalaY)
                ctrls(i).Width = CInt(kartaW(i + 83) * skalaX)
                ctrls(i).Height = CInt(kartaH(i + 83) * skalaY)
                ctrls(i).Font = New Font(ctrls(i).Font.Name, CSng(kartaF(i + 83) * (skalaX + skalaY) / 2), ctrls(i).Font.Style, ctrls(i).Font.Unit)
            Next
        End If
    End Sub

    ''' <summary>
    ''' These two check boxes have fixed design coordinates, not table entries, and unlike the
    ''' table-driven handlers they are laid out even while blokuj is set.
    ''' </summary>
    Private Sub fraBierzmo_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraBierzmo.Resize

        chkŚwięci.Left = CInt(18 * skalaX)
        chkŚwięci.Top = CInt(20 * skalaY)
        chkŚwięci.Width = CInt(85 * skalaX)
        chkŚwięci.Height = CInt(21 * skalaY)
        chkŚwięci.Font = New Font(chkŚwięci.Font.Name, CSng(11.25 * (skalaX + skalaY) / 2), chkŚwięci.Font.Style, chkŚwięci.Font.Unit)

        chkBłogo.Left = CInt(109 * skalaX)
        chkBłogo.Top = CInt(20 * skalaY)
        chkBłogo.Width = CInt(135 * skalaX)
        chkBłogo.Height = CInt(21 * skalaY)
        chkBłogo.Font = New Font(chkBłogo.Font.Name, CSng(11.25 * (skalaX + skalaY) / 2), chkBłogo.Font.Style, chkBłogo.Font.Unit)
    End Sub

    ''' <summary>
    ''' The 42 controls here use table indices 86 to 127. The list includes the frames fraBierzmo
    ''' and fraImiona, so resizing them here triggers their own handlers.
    ''' </summary>
    Private Sub fraBierzmowanie_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraBierzmowanie.Resize

        Dim ctrls() As Control = {lblPłećI, txtPłećI, lblUżywaneI, lblDataI, DataI, DzienTygodniaI, _
                                  lblImie1I, chkUży1I, txtImię1I, lblImie2I, chkUży2I, txtImię2I, _
                                  lblBierzmo, chkUży3I, cboImię3, lblNazwiskoI, txtNazwiskoI, _
                                  fraBierzmo, fraImiona, lblCele, cboCele, txtLiczby, _
                                  lblWibracjeI, lblCyfra0I, lblCyfra1I, lblCyfra2I, lblCyfra3I, _
                                  lblCyfra4I, lblCyfra5I, lblCyfra6I, lblCyfra7I, lblCyfra8I, lblZawartośćI, _
                                  txtWibra0I, txtWibra1I, txtWibra2I, txtWibra3I, txtWibra4I, txtWibra5I, _
                                  txtWibra6I, txtWibra7I, txtWibra8I}
        If Not blokuj Then
            For i As Short = 0 To 41
                ctrls(i).Left = CInt(kartaL(i + 86) * skalaX)
                ctrls(i).Top = CInt(kartaT(i + 86) * skalaY)
                ctrls(i).Width = CInt(kartaW(i + 86) * skalaX)
                ctrls(i).Height = CInt(kartaH(i + 86) * skalaY)
                ctrls(i).Font = New Font(ctrls(i).Font.Name, CSng(kartaF(i + 86) * (skalaX + skalaY) / 2), ctrls(i).Font.Style, ctrls(i).Font.Unit)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The 39 controls here use table indices 128 to 166. Resizing fraMetoda from this loop
    ''' triggers fraMetoda_Resize.
    ''' </summary>
    Private Sub fraMetody_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraMetody.Resize

        Dim ctrls() As Control = {lblPłećM, txtPłećM, lblDataM, DataM, DzienTygodniaM, _
                                  lblMetoda, optMetoda2, optMetoda1, fraMetoda, lblNazwiskoM, txtNazwiskoM, _
                                  lblUżyM, chkZawartość, lblImie1, chkUży1M, cboImię1, _
                                  lblImie2, chkUży2M, cboImię2, lblWibracje, _
                                  lblCyfra0, lblCyfra1, lblCyfra2, lblCyfra3, lblCyfra4, _
                                  lblCyfra5, lblCyfra6, lblCyfra7, lblCyfra8, lblZawartość, _
                                  txtWibra0, txtWibra1, txtWibra2, txtWibra3, txtWibra4, txtWibra5, _
                                  txtWibra6, txtWibra7, txtWibra8}
        If Not blokuj Then
            For i As Short = 0 To 38
                ctrls(i).Left = CInt(kartaL(i + 128) * skalaX)
                ctrls(i).Top = CInt(kartaT(i + 128) * skalaY)
                ctrls(i).Width = CInt(kartaW(i + 128) * skalaX)
                ctrls(i).Height = CInt(kartaH(i + 128) * skalaY)
                ctrls(i).Font = New Font(ctrls(i).Font.Name, CSng(kartaF(i + 128) * (skalaX + skalaY) / 2), ctrls(i).Font.Style, ctrls(i).Font.Unit)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The 21 controls here use table indices 167 to 187.
    ''' </summary>
    Private Sub fraPrognoza_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraPrognoza.Resize

        Dim ctrls() As Control = {cmdDataZegarowa, lblPrognozaNum, lblWibracjeUniwersalne, _
                                  lblWibracjeOsobiste, lblPrognoza, DataUniwersalna, txtPrognoza, _
                                  txtDU, txtMU, txtRU, txtDO, txtMO, txtRO, _
                                  lblCzasPrognozy, CzasUniwersalny, lblDU, _
                                  lblMU, lblRU, lblDO, lblMO, lblRO}
        If Not blokuj Then
            For i As Short = 0 To 20
                ctrls(i).Left = CInt(kartaL(i + 167) * skalaX)
                ctrls(i).Top = CInt(kartaT(i + 167) * skalaY)
                ctrls(i).Width = CInt(kartaW(i + 167) * skalaX)
                ctrls(i).Height = CInt(kartaH(i + 167) * skalaY)
                ctrls(i).Font = New Font(ctrls(i).Font.Name, CSng(kartaF(i + 167) * (skalaX + skalaY) / 2), ctrls(i).Font.Style, ctrls(i).Font.Unit)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The 10 controls here use table indices 188 to 197, the highest slice, so each karta table
    ''' needs at least 198 entries.
    ''' </summary>
    Private Sub fraLiczbyImion_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraLiczbyImion.Resize

        Dim ctrls() As Control = {lblDrogaŻyciaM, txtDrogaŻyciaM, _
                                  lblLiczbaDnia, txtLiczbaDnia, _
                                  lblLiteraImienia, txtLiteraImienia, _
                                  lblLiczbaImienia, txtLiczbaImienia, _
                                  lblŻywioł, txtŻywioł}
        If Not blokuj Then
            For i As Short = 0 To 9
                ctrls(i).Left = CInt(kartaL(i + 188) * skalaX)
                ctrls(i).Top = CInt(kartaT(i + 188) * skalaY)
                ctrls(i).Width = CInt(kartaW(i + 188) * skalaX)
                ctrls(i).Height = CInt(kartaH(i + 188) * skalaY)
                ctrls(i).Font = New Font(ctrls(i).Font.Name, CSng(kartaF(i + 188) * (skalaX + skalaY) / 2), ctrls(i).Font.Style, ctrls(i).Font.Unit)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fixed design coordinates again. Here the font follows the vertical factor alone, as on the
    ''' form itself.
    ''' </summary>
    Private Sub fraImiona_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraImiona.Resize

        optPrzeglądBazy.Left = CInt(1 * skalaX)
        optPrzeglądBazy.Top = CInt(10 * skalaY)
        optPrzeglądBazy.Width = CInt(126 * skalaX)
        optPrzeglądBazy.Height = CInt(42 * skalaY)
        optPrzeglądBazy.Font = New Font(optPrzeglądBazy.Font.Name, CSng(11.25 * skalaY), optPrzeglądBazy.Font.Style, optPrzeglądBazy.Font.Unit)

        optDobierzBierzmo.Left = CInt(126 * skalaX)
        optDobierzBierzmo.Top = CInt(10 * skalaY)
        optDobierzBierzmo.Width = CInt(126 * skalaX)
        optDobierzBierzmo.Height = CInt(42 * skalaY)
        optDobierzBierzmo.Font = New Font(optDobierzBierzmo.Font.Name, CSng(11.25 * skalaY), optDobierzBierzmo.Font.Style, optDobierzBierzmo.Font.Unit)
    End Sub

    ''' <summary>
    ''' The two option buttons sit side by side inside fraMetoda. Their fonts scale by the mean of
    ''' both factors.
    ''' </summary>
    Private Sub fraMetoda_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraMetoda.Resize

        optDoskonale.Left = CInt(3 * skalaX)
        optDoskonale.Top = CInt(5 * skalaY)
        optDoskonale.Width = CInt(88 * skalaX)
        optDoskonale.Height = CInt(27 * skalaY)
        optDoskonale.Font = New Font(optDoskonale.Font.Name, CSng(11.25 * (skalaX + skalaY) / 2), optDoskonale.Font.Style, optDoskonale.Font.Unit)

        ' The second button starts exactly at the first button's rounded right edge, so the two
        ' never overlap or leave a gap, whatever the factors.
        optEwentualnie.Left = optDoskonale.Left + optDoskonale.Width
        optEwentualnie.Top = CInt(5 * skalaY)
        optEwentualnie.Width = CInt(95 * skalaX)
        optEwentualnie.Height = CInt(27 * skalaY)
        optEwentualnie.Font = New Font(optEwentualnie.Font.Name, CSng(11.25 * (skalaX + skalaY) / 2), optEwentualnie.Font.Style, optEwentualnie.Font.Unit)
    End Sub

    ''' <summary>
    ''' Clearing the current signature box also clears txtPrzyszłość, so the two boxes are never
    ''' left with one empty and the other filled.
    ''' </summary>
    Private Sub txtObecnyPodpis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObecnyPodpis.TextChanged
        If txtObecnyPodpis.Text = Nothing Then
            txtPrzyszłość.Text = Nothing
        End If
    End Sub

    Private Sub txtPłećM_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPłećM.Leave
        ' The comparison is case-insensitive, so "M" and "m" select the same file. LastRecord
        ' becomes the file length divided by 14, with CShort rounding the quotient; a 1400-byte
        ' file gives 100.
        If LCase(txtPłećM.Text) = "m" Then
            seksus = "m"
            LastRecord = CShort(FileLen(Application.StartupPath & "\Numerologia\Imiona_m.dat") / 14)
        ElseIf LCase(txtPłećM.Text) = "k" Then
            seksus = "k"
            LastRecord = CShort(FileLen(Application.StartupPath & "\Numerologia\Imiona_k.dat") / 14)
        ElseIf txtPłećM.Text = Nothing Then
            seksus = Nothing
        End If
        ' Focus moves to the date field whenever seksus is set, which also happens after
        ' unrecognised text if an earlier entry had set it.
        If seksus <> Nothing Then DataM.Focus()
    End Sub
End Class
