' Event handlers of the I Ching form that run a reading according to the shared mode code aw. In
' "zg" mode Timer1 keeps recomputing a hexagram from tgzeg and tdzeg after kalchin() and refreshes
' the labels and image, until cmdOK stops the timer and fixes the result, including the changed
' hexagram from obliczPrzemiane. In the other modes cmdOK stamps the current time and hands over
' to Rzut or Krwawnik, which Timer2 and the two text boxes then call again step by step.
' Activation rebuilds the layout coordinates for the current aw and applies them at once, and
' frmEzo menu items are shown or enabled to match the state. A non-empty question is required
' before any reading goes on.
Partial Public Class frmIching
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the "km" and "kl" modes advance on this timer; for any other aw value a tick does
    ''' nothing.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If aw = "km" Then Rzut() : Exit Sub
        If aw = "kl" Then Krwawnik() : Exit Sub
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Short
        kalchin()

        ' Each Mid(ng, 2 * n + 1, 2) takes the n-th two-character entry of ng counting from zero,
        ' so n = 7 reads characters 15 and 16; datadew is the shown day.month.year
        ' hour:minute:second text and datazeg the compact date_time form.
        datadew = Mid(ng, 2 * dzeg + 1, 2) + "." + Mid(ng, 2 * mzeg + 1, 2) + "." + Trim(yzeg.ToString) + "  " + Mid(ng, 2 * gzeg + 1, 2) + ":" + Mid(ng, 2 * fzeg + 1, 2) + ":" + Mid(ng, 2 * szeg + 1, 2)
        datazeg = Mid(ng, 2 * yzeg Mod 100 + 1, 2) + Mid(ng, 2 * mzeg + 1, 2) + Mid(ng, 2 * dzeg + 1, 2) + "_" + Mid(ng, 2 * gzeg + 1, 2) + Mid(ng, 2 * fzeg + 1, 2) + Mid(ng, 2 * szeg + 1, 2)
        lblData.Text = datadew
        ' Centres the date under the image: with the image at Left 82 and Width 420 and a label
        ' 100 wide, Left becomes 82 + 160 = 242.
        lblData.Left = imgZegar.Left + (imgZegar.Width - lblData.Width) / 2

        lblHex.Left = labelL(0) * skalaX
        lblHex.Text = "Heksagram " & Trim(heks(tgzeg, tdzeg).ToString) & " " & hexa(heks(tgzeg, tdzeg))
        lblHex.Visible = True
        lblHeksagram.BringToFront()
        lblHex.Left = labelL(1) * skalaX
        lblHeksagram.Text = hexapl(heks(tgzeg, tdzeg))
        lblZm.Left = labelL(2) * skalaX
        lblZm.Text = "linia zmienna:" & Str(lz)
        lblZm.Visible = True
        ' hex must be set before heksagramy() is called, and the text is then read from hex_tekst.
        hex = heks(tgzeg, tdzeg)
        Call heksagramy()
        lblOpis.Left = labelL(3) * skalaX
        lblOpis.Visible = True
        lblOpis.Text = "Obraz:" & vbCrLf & hex_tekst

        ' ok becomes 1 when any single digit of wus(hex) or wrz(hex) equals the changing line lz.
        ' Each character goes through CByte, so both strings must hold digits only. The judgement
        ' linos(hex, lz) is appended only when lz is in neither string.
        ok = 0
        For i = 1 To CByte(Len(wus(hex)))
            If CByte((Mid(wus(hex), i, 1))) = lz Then ok = 1
        Next i
        For i = 1 To CByte(Len(wrz(hex)))
            If CByte((Mid(wrz(hex), i, 1))) = lz Then ok = 1
        Next i
        If ok = 0 Then lblOpis.Text = lblOpis.Text & vbCrLf & vbCrLf & "Dodany osąd dla linii zmiennej:" & vbCrLf & "linia" & Str(lz) & ": " & linos(hex, lz)

        tg = tgzeg : td = tdzeg : ob1 = heks(tg, td)
        lblData.Visible = True : lblData.BringToFront()
        imgZegar.Visible = True : imgZegar.BringToFront()
        ' opisic(0) is the hexagram number padded to two digits plus "0", so 7 gives "070" and 23
        ' gives "230". The loop gives a code only to the slot of the changing line: its first two
        ' characters plus that line's digit. For example, lz = 4 with hexagram 7 yields "074". All
        ' other slots are cleared.
        opisic(0) = heks(tg, td).ToString & "0"
        If heks(tg, td) < 10 Then opisic(0) = "0" & opisic(0)
        For i = 1 To 6
            If i <> lz Then opisic(i) = vbNullString Else opisic(i) = Microsoft.VisualBasic.Left(opisic(0), 2) & Microsoft.VisualBasic.Right(Str(i), 1)
        Next i
        opisic(7) = vbNullString

        ' The picture comes from the Icing folder beside the executable, and sciezka keeps the
        ' path of the "w" file for the same hexagram.
        imgZegar.Image = New Bitmap(Application.StartupPath & "/Icing/hex " & heks(tgzeg, tdzeg) & ".jpg")
        sciezka = Application.StartupPath & "/Icing/hex " & heks(tgzeg, tdzeg) & "w.jpg"
        ' Each tick leaves zapis True and archiwum False; cmdOK_Click clears both before it fixes
        ' a result.
        zapis = True
        archiwum = False
    End Sub

    ''' <summary>
    ''' Uses the shared step counter i, not a local one. Krwawnik runs on step 1 when k1 is 0 and
    ''' the first box is shorter than lk, or whenever lk is 50. It also runs on step 4 as soon as
    ''' the first box's length differs from k1.
    ''' </summary>
    Private Sub txtLodygi1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLodygi1.TextChanged
        If aw = "tl" Then
            ik1 = Len(txtLodygi1.Text)
            ik2 = Len(txtLodygi2.Text)
            If (i = 1 And ((k1 = 0 And ik1 < lk) Or lk = 50)) Or (i = 4 And k1 <> ik1) Then  ' wystąpienie korekty
                Call Krwawnik()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs Krwawnik on step 2 once the second box holds any text, and on steps 3 and 5 when its
    ''' length differs from k2; outside "tl" mode, edits are ignored.
    ''' </summary>
    Private Sub txtLodygi2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLodygi2.TextChanged
        If aw = "tl" Then
            ik1 = Len(txtLodygi1.Text)
            ik2 = Len(txtLodygi2.Text)
            If (i = 2 And ik2 > 0) Or ((i = 3 Or i = 5) And k2 <> ik2) Then Call Krwawnik()
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim i As Short
        ' Timer1 stops first, so in "zg" mode the hexagram computed below stays fixed; if the
        ' question is empty, the method exits with the timer still stopped.
        Timer1.Stop()
        lblPytanie.Text = "Zadane pytanie:"

        pytanko = Trim(txtPytanie.Text)
        ' The question is trimmed, so one made only of spaces counts as empty; a valid question
        ' locks the box against further edits.
        If pytanko <> vbNullString Then txtPytanie.ReadOnly = True Else MsgBox("Nie zostało zadane pytanie dywinacyjne", MsgBoxStyle.Exclamation, frmEzo.Text) : txtPytanie.Focus() : Exit Sub

        zapis = False : archiwum = False
        If aw = "zg" Then
            menuIcing()
            kalchin()

            datadew = Mid(ng, 2 * dzeg + 1, 2) + "." + Mid(ng, 2 * mzeg + 1, 2) + "." + Trim(yzeg.ToString) + "  " + Mid(ng, 2 * gzeg + 1, 2) + ":" + Mid(ng, 2 * fzeg + 1, 2) + ":" + Mid(ng, 2 * szeg + 1, 2)
            datazeg = Mid(ng, 2 * yzeg Mod 100 + 1, 2) + Mid(ng, 2 * mzeg + 1, 2) + Mid(ng, 2 * dzeg + 1, 2) + "_" + Mid(ng, 2 * gzeg + 1, 2) + Mid(ng, 2 * fzeg + 1, 2) + Mid(ng, 2 * szeg + 1, 2)
            lblData.Text = datadew
            lblData.Left = imgZegar.Left + (imgZegar.Width - lblData.Width) / 2
            lblData.Visible = True : lblData.BringToFront()

            ' tg and td are assigned before obliczPrzemiane is called, and the changed hexagram is
            ' then read through tgz, tdz into ob2.
            tg = tgzeg : td = tdzeg : ob1 = heks(tg, td)
            Call obliczPrzemiane()
            ob2 = heks(tgz, tdz)

            lblHex.BringToFront()
            lblHex.Text = "Heksagram " & Trim(heks(tg, td).ToString) & " " & hexa(heks(tg, td))
            lblHex.Visible = True

            lblHeksagram.BringToFront() : lblHeksagram.Text = hexapl(heks(tg, td)) : lblHeksagram.Visible = True
            lblZm.Text = "linia zmienna:" & Str(lz)
            lblZm.Visible = True

            hex = heks(tg, td)
            Call heksagramy()

            lblOpis.Visible = True
            lblOpis.Text = "Obraz:" & vbCrLf & hex_tekst

            ok = 0
            For i = 1 To CByte(Len(wus(hex)))
                If CByte((Mid(wus(hex), i, 1))) = lz Then ok = 1
            Next i
            For i = 1 To CByte(Len(wrz(hex)))
                If CByte((Mid(wrz(hex), i, 1))) = lz Then ok = 1
            Next i
            If ok = 0 Then lblOpis.Text = lblOpis.Text & vbCrLf & vbCrLf & "Dodany osąd dla linii zmiennej:" & vbCrLf & "linia" & Str(lz) & ": " & linos(hex, lz)

            imgZegar.Visible = True
            imgZegar.Image = New Bitmap(Application.StartupPath & "/Icing/hex " & heks(tg, td) & ".jpg")
            sciezka = Application.StartupPath & "/Icing/hex " & heks(tg, td) & "w.jpg"
            imgZegar.BringToFront()
            opisic(0) = heks(tg, td).ToString & "0"
            If heks(tg, td) < 10 Then opisic(0) = "0" & opisic(0)
            For i = 1 To 6
                If i <> lz Then opisic(i) = vbNullString Else opisic(i) = Microsoft.VisualBasic.Left(opisic(0), 2) & Microsoft.VisualBasic.Right(Str(i), 1)
            Next i
            ' opisic(7) gets a code in the same three-character form only when the changed
            ' hexagram differs from the first one (12 gives "120"); otherwise it is cleared.
            If heks(tgz, tdz) <> heks(tg, td) Then
                opisic(7) = heks(tgz, tdz).ToString & "0" : If heks(tgz, tdz) < 10 Then opisic(7) = "0" & opisic(7)
            Else : opisic(7) = vbNullString
            End If
            frmEzo.mnuAnaliza.Enabled = True
            frmEzo.mnuWykresl.Enabled = True
            frmEzo.mnuInterpretuj.Enabled = opisicing
            frmEzo.mnuPo.Visible = True : frmEzo.mnuPo.Enabled = True
            ' zapis was set False above, so saving is offered for the new result.
            frmEzo.mnuZapisz.Enabled = Not zapis
            frmEzo.mnuObraz.Enabled = True
            frmEzo.mnuObraz.Visible = True
            cmdOK.Visible = False : cmdOK.SendToBack()
        ElseIf aw = "km" Or aw = "tm" Or aw = "im" Then
            ' These modes take the date and time from Now, not from kalchin, and Rzut carries the
            ' reading on.
            datadew = Mid(ng, 2 * Now.Day + 1, 2) + "." + Mid(ng, 2 * Now.Month + 1, 2) + "." + Trim(Now.Year.ToString) + "  " + Mid(ng, 2 * Now.Hour + 1, 2) + ":" + Mid(ng, 2 * Now.Minute + 1, 2) + ":" + Mid(ng, 2 * Now.Second + 1, 2)
            datazeg = Mid(ng, 2 * Now.Year Mod 100 + 1, 2) + Mid(ng, 2 * Now.Month + 1, 2) + Mid(ng, 2 * Now.Day + 1, 2) + "_" + Mid(ng, 2 * Now.Hour + 1, 2) + Mid(ng, 2 * Now.Minute + 1, 2) + Mid(ng, 2 * Now.Second + 1, 2)
            Call Rzut()
        Else
            datadew = Mid(ng, 2 * Now.Day + 1, 2) + "." + Mid(ng, 2 * Now.Month + 1, 2) + "." + Trim(Now.Year.ToString) + "  " + Mid(ng, 2 * Now.Hour + 1, 2) + ":" + Mid(ng, 2 * Now.Minute + 1, 2) + ":" + Mid(ng, 2 * Now.Second + 1, 2)
            datazeg = Mid(ng, 2 * Now.Year Mod 100 + 1, 2) + Mid(ng, 2 * Now.Month + 1, 2) + Mid(ng, 2 * Now.Day + 1, 2) + "_" + Mid(ng, 2 * Now.Hour + 1, 2) + Mid(ng, 2 * Now.Minute + 1, 2) + Mid(ng, 2 * Now.Second + 1, 2)
            ' Every mode other than "zg", "km", "tm" and "im" goes through Krwawnik.
            Call Krwawnik()
        End If
    End Sub
    Private Sub wczytajHeksagramyLocal()
        'ustawianie współrzędnych dla elementów formy w zmiennych globalnych
        'kartaL, kartaT, kartaW, kartaH dla podkładów, zawierających lewą, górną, szerokość
        'i wysokość karty, oraz labelL, labelT, labelW, labelH dla etykiet, zawierających lewą,
        'górną, szerokość, wysokość pola etykiety.
        Dim i As Short
        ' Only the entries used by the current aw are written; the other entries keep whatever an
        ' earlier mode left in them.
        If aw = "ze" Or aw = "zg" Then 'Rysowanie złotego heksagramu: gotowe i zapisane
            labelL(0) = 570 : labelT(0) = 15
            labelL(1) = 570 : labelT(1) = 45
            labelL(2) = 570 : labelT(2) = 70
            labelL(3) = 570 : labelT(3) = 100
            ' A comparison converts to -1 when True, so "zg" gives kartaT(0) = 90 + 10 = 100 and
            ' every other mode gives 90. In the same way, labelL(5) and kartaL(1) below become 12
            ' + 70 = 82 for "zg" and 12 otherwise.
            kartaW(0) = 420 : kartaH(0) = 420 : kartaL(0) = 82 : kartaT(0) = 90 - (aw = "zg") * 10
            labelW(3) = 344 : labelH(3) = 472
        Else
            labelL(0) = 460 : labelT(0) = 32 'heksagram (kretki i linie)
            kartaL(3) = 7 : kartaT(3) = 90 : kartaW(3) = 397 : kartaH(3) = 478 'lista symboli heksagramu
            kartaL(4) = 410 : kartaT(4) = 90 : kartaW(4) = 365 : kartaH(4) = 492 'całkowity tekst osądów
            ' Six rows 12 high stacked from 17, with tops at 17, 29, 41, 53, 65 and 77; the next
            ' loop puts the same rows in a column at Left 880.
            For i = 5 To 10 'LISTA GŁÓWNYCH OSĄDÓW dla C
                kartaL(i) = 776 : kartaT(i) = 17 + 12 * (i - 5) : kartaW(i) = 98 : kartaH(i) = 12
            Next i
            For i = 11 To 16 'rysowanie listy osądów przemian dla Ch
                kartaL(i) = 880 : kartaT(i) = 17 + 12 * (i - 11) : kartaW(i) = 98 : kartaH(i) = 12
            Next i
            ' Rows 80 apart, with tops at 125, 205, and so on up to 525.
            For i = 17 To 22 'lista głównych osądów kolejnych heksagramów (dla K,Ch oraz drugiego heksagramu X)
                kartaL(i) = 795 : kartaT(i) = 125 + 80 * (i - 17) : kartaW(i) = 164 : kartaH(i) = 21
            Next i
            labelL(6) = 794 : labelT(6) = 90 : labelW(6) = 39 : labelH(6) = 23 'label przy kartce LOS 1. KROK (liczba)
            labelL(7) = 898 : labelT(7) = 90 : labelW(7) = 39 : labelH(7) = 23 'label przy kartce LOS 1. KROK (liczba)
        End If
        If aw = "ze" Then
            labelL(4) = 177 : labelT(4) = 35 'złoty label przy kartce ISTOTA (tekst tytułowy)
        Else
            labelL(4) = 185 : labelT(4) = 65 'label przy kartce ISTOTA (tekst tytułowy)
            labelL(5) = 12 - 70 * (aw = "zg") : labelT(5) = 9 'label przy kartce istota (zawartość kartki)
            kartaL(1) = 12 - 70 * (aw = "zg") : kartaT(1) = 33 : kartaW(1) = 400 : kartaH(1) = 25 'wyglad listw górnych
            kartaL(2) = 557 : kartaT(2) = 33 : kartaW(2) = 191 : kartaH(2) = 25
        End If
        If aw = "tm" Or aw = "tl" Then
            kartaL(23) = 12 : kartaT(23) = 19 : kartaW(23) = 427 : kartaH(23) = 47
        End If
        If aw = "tm" Then
            ' Three coins side by side at Left 24, 156 and 288, each 120 wide with a gap of 12.
            For i = 24 To 26 'trzy monety
                kartaL(i) = 24 + 132 * (i - 24) : kartaT(i) = 72 : kartaW(i) = 120 : kartaH(i) = 80
            Next i
        ElseIf aw = "kl" Or aw = "tl" Then
            kartaL(27) = 24 : kartaT(27) = 97 : kartaW(27) = 385 : kartaH(27) = 463 'heksagram (kretki i linie)
        End If

    End Sub
    Private Sub frmIching_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs each time the form gets focus, so every step here must give the same result when
        ' repeated.
        Me.Top = 0 : Me.Left = 0
        odkryj = "icing" : forma = "Iching"
        If wyrazik <> "edytor" And wyrazik <> "archiwum" Then
            frmEzo.mnuPowrot.Visible = False : frmEzo.mnuPo.Enabled = True
        Else
            Call menuIcing() : Call menuTak()
        End If
        If aw = "zg" Then
            frmEzo.mnuInterpretuj.Visible = opisicing : frmEzo.mnuInterpretuj.Enabled = (txtPytanie.Text <> vbNullString)
            If archiwum Then
                ' Assigning przemiana = False gives Not przemiana, so exactly one of mnuPrzed and
                ' mnuPo is shown and enabled.
                frmEzo.mnuPrzed.Visible = przemiana : frmEzo.mnuPo.Visible = przemiana = False
                frmEzo.mnuPrzed.Enabled = przemiana : frmEzo.mnuPo.Enabled = przemiana = False
                frmEzo.mnuAnaliza.Visible = True : frmEzo.mnuAnaliza.Enabled = True
                frmEzo.mnuInterpretuj.Enabled = opisicing
            End If
        ElseIf aw = "ze" Then
            frmEzo.mnuObraz.Visible = True : frmEzo.mnuObraz.Enabled = True : frmEzo.mnuWykresl.Enabled = True
            frmEzo.mnuInterpretuj.Enabled = opisicing
        End If
        If wyrazik = "icing" Then
            frmEzo.mnuAnaliza.Visible = True : frmEzo.mnuAnaliza.Enabled = True
        End If
        txtPytanie.BringToFront() : lblOpis.BringToFront()
        ' The layout depends on aw, so it is recomputed on each activation and applied at once
        ' (under Mono no Resize follows the activation).
        wczytajHeksagramyLocal()
        frmIching_Resize(Me, EventArgs.Empty)
    End Sub
    Private Sub frmIching_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' forma is set to "Iching" on each activation, so koniec is skipped if forma has changed
        ' since then, or when wyrazik is "menu".
        If forma = "Iching" And wyrazik <> "menu" Then Call koniec()
    End Sub

End Class
