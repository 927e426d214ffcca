Partial Public Class frmNumer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the entered person as person 1 or person 2, depending on optOsobaA. The date fields
    ''' of Deklar are rewritten on every call.
    ''' </summary>
    Private Sub cmdWprowadzDane_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWprowadzDane.Click

        ' Comparing Text to Nothing also matches an empty string, so a blank field counts as
        ' missing. Or evaluates every operand.
        If txtImię1.Text = Nothing Or txtNazwisko.Text = Nothing Or txtPodpis.Text = Nothing Or txtPłeć.Text = Nothing Then
            txtInfo.Text = "Wprowadź pełne dane osoby, dla której chcesz sporzadzić partnerską kartę numerologiczną"
            Beep()
            ' Focus moves to the first empty field in this order, then the handler exits without
            ' storing anything.
            If txtImię1.Text = Nothing Then
                txtImię1.Focus() : Exit Sub
            ElseIf txtNazwisko.Text = Nothing Then
                txtNazwisko.Focus() : Exit Sub
            ElseIf txtPodpis.Text = Nothing Then
                txtPodpis.Focus() : Exit Sub
            ElseIf txtPłeć.Text = Nothing Then
                txtPłeć.Focus() : Exit Sub
            End If
        Else
            Me.Cursor = Cursors.WaitCursor
            używane()

            Deklar.y = Data.Value.Year
            ' Str puts a leading space before a non-negative number, and Right drops that one
            ' character, so 1985 becomes " 1985" and then "1985".
            If Deklar.y > 0 Then Deklar.databiez = Strings.Right(Str(Deklar.y), Len(Str(Deklar.y)) - 1) Else Deklar.databiez = Strings.Right(Str(Math.Abs(Deklar.y) + 1), Len(Str(Math.Abs(Deklar.y) + 1)) - 1) & " p.n.e."

            Deklar.m = Data.Value.Month
            ' Mid is 1-based, so month m takes the two characters at positions 2m+1 and 2m+2 of
            ' Deklar.ng; for March that is characters 7 and 8.
            If Deklar.m > 0 Then Deklar.wm = Mid(Deklar.ng, 2 * Deklar.m + 1, 2)

            Deklar.d = Data.Value.Day
            If Deklar.d > 0 Then Deklar.vd = Mid(Deklar.ng, 2 * Deklar.d + 1, 2)

            ' The date reads day, month, year, with two-character day and month parts taken from
            ' Deklar.ng.
            databior = Deklar.vd & "." & Deklar.wm & "." & Deklar.databiez

            If optOsobaA.Checked = True Then
                'data urodzin pierwszej osoby
                Deklar.osoba1bior = Deklar.osobabior
                Deklar.data1bior = databior
                ' The signature is shown only when it differs from Deklar.osobabior.
                If txtPodpis.Text <> Deklar.osobabior Then txtOsoba1.Text = CStr("  " & Deklar.osoba1bior) & " , " & txtPodpis.Text & " , " & Deklar.data1bior Else txtOsoba1.Text = CStr("  " & Deklar.osoba1bior) & " , " & Deklar.data1bior
                Deklar.y1bior = Deklar.y : Deklar.m1bior = Deklar.m : Deklar.d1bior = Deklar.d
                ' CShort throws if the life-path text is not a whole number in the Short range.
                DrogaŻycia1 = CShort(txtDrogaŻycia.Text)
                ' Slots 1 to 7 hold the first, second and third name, then surnames 1 to 3, then
                ' the signature.
                osoba1num(1) = txtImię1.Text : osoba1num(2) = txtImię2.Text : osoba1num(3) = txtImię3.Text
                osoba1num(4) = txtNazwisko.Text
                ' The later surname wins: third, then second, then first. If no box is checked for
                ' a non-empty surname, NazwiskoA keeps its previous value.
                If chkAkt6.Checked And txtNazwisko3.Text <> Nothing Then
                    Deklar.NazwiskoA = txtNazwisko3.Text
                ElseIf chkAkt5.Checked And txtNazwisko2.Text <> Nothing Then
                    Deklar.NazwiskoA = txtNazwisko2.Text

                ElseIf chkAkt4.Checked And txtNazwisko.Text <> Nothing Then
                    Deklar.NazwiskoA = txtNazwisko.Text

                End If
                osoba1num(5) = txtNazwisko2.Text : osoba1num(6) = txtNazwisko3.Text
                osoba1num(7) = txtPodpis.Text

                If txtOsoba2.Text = Nothing Then txtInfo.Text = "Wprowadź dane drugiej osoby, dla której chcesz sporządzić partnerska kartę numer."
            Else
                'data urodzin drugiej osoby
                Deklar.osoba2bior = Deklar.osobabior
                Deklar.data2bior = databior
                If txtPodpis.Text <> Deklar.osobabior Then txtOsoba2.Text = CStr("  " & Deklar.osoba2bior) & " , " & txtPodpis.Text & " , " & Deklar.data2bior Else txtOsoba2.Text = CStr("  " & Deklar.osoba2bior) & " , " & Deklar.data2bior
                Deklar.y = Data.Value.Year
                If Deklar.y > 0 Then Deklar.databiez = Strings.Right(Str(Deklar.y), Len(Str(Deklar.y)) - 1) Else Deklar.databiez = Strings.Right(Str(Math.Abs(Deklar.y) + 1), Len(Str(Math.Abs(Deklar.y) + 1)) - 1) & " p.n.e."

                Deklar.m = Data.Value.Month
                If Deklar.m > 0 Then Deklar.wm = Mid(Deklar.ng, 2 * Deklar.m + 1, 2)

                Deklar.d = Data.Value.Day
                If Deklar.d > 0 Then Deklar.vd = Mid(Deklar.ng, 2 * Deklar.d + 1, 2)

                Deklar.y2bior = Deklar.y : Deklar.m2bior = Deklar.m : Deklar.d2bior = Deklar.d
                DrogaŻycia2 = CShort(txtDrogaŻycia.Text)
                osoba2num(1) = txtImię1.Text : osoba2num(2) = txtImię2.Text : osoba2num(3) = txtImię3.Text
                osoba2num(4) = txtNazwisko.Text
                osoba2num(5) = txtNazwisko2.Text : osoba2num(6) = txtNazwisko3.Text
                osoba2num(7) = txtPodpis.Text

                If chkAkt6.Checked And txtNazwisko3.Text <> Nothing Then
                    Deklar.NazwiskoB = txtNazwisko3.Text
                ElseIf chkAkt5.Checked And txtNazwisko2.Text <> Nothing Then
                    Deklar.NazwiskoB = txtNazwisko2.Text

                ElseIf chkAkt4.Checked And txtNazwisko.Text <> Nothing Then
                    Deklar.NazwiskoB = txtNazwisko.Text

                End If

                If txtOsoba1.Text = Nothing Then txtInfo.Text = "Wprowadź dane pierwszej osoby, dla której chcesz sporządzić partnerską kartę numer."
            End If

            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub cmdZamknij_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZamknij.Click
        ' Inputs are cleared only when Deklar.l0 is 5.
        If Deklar.l0 = 5 Then
            cboImię1.Items.Clear() : cboImię2.Items.Clear()
            txtNazwisko.Text = Nothing
            txtPłeć.Text = Nothing
            Data.Text = Nothing
        End If
        FileClose(Imiona_mNum)
        FileClose(Imiona_kNum)
        Deklar.numerWczyt = 0
        ' The form closes before the menu is loaded.
        Me.Close() : Proced.wczytajMenu()
    End Sub

    Private Sub cmdNowaOsoba_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNowaOsoba.Click
        ' The form waits for a new person's data; Zapisz Dane adds the person at the end of the list.
        SchowajOsobęNum()
        If l0 = 5 Then
            txtPłećM.Focus()
        ElseIf l0 = 7 Then
            txtPłećI.Focus()
        Else
            txtPłeć.Focus()
        End If
    End Sub

    Private Sub cmdPodpis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPodpis.Click
        ' The current signature is made of first name and surname.
        txtPodpis.Text = Trim(Trim(txtImię1.Text) & " " & Trim(txtNazwisko.Text))
    End Sub

    ''' <summary>
    ''' Saves the person of the data form in the current list spistemat(0), in record ObecnyRecord:
    ''' a person chosen from cboNumer in its place, a new person at the end of the list. The record
    ''' is filled as the list conversion (frmEzo.Konwersja) fills it. Without sex, first name or surname
    ''' nothing is saved.
    ''' </summary>
    Private Sub cmdZapiszDane_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZapiszDane.Click
        Dim chkAkt() As CheckBox = {chkAkt1, chkAkt2, chkAkt3, chkAkt4, chkAkt5, chkAkt6}
        Dim chkUży() As CheckBox = {chkUży1, chkUży2, chkUży3, chkUży4, chkUży5, chkUży6}
        Dim rekord As Short
        If txtPłeć.Text = Nothing Or txtImię1.Text = Nothing Or txtNazwisko.Text = Nothing Then
            txtInfo.Text = "Wprowadź płeć, imię i nazwisko osoby, którą chcesz zapisać w spisie " & spistemat(0)
            Beep()
            If txtPłeć.Text = Nothing Then
                txtPłeć.Focus()
            ElseIf txtImię1.Text = Nothing Then
                txtImię1.Focus()
            Else
                txtNazwisko.Focus()
            End If
            Exit Sub
        End If
        ' A missing signature is first name and surname, as in the list conversion.
        If Trim(txtPodpis.Text) = vbNullString Then txtPodpis.Text = Trim(Trim(txtImię1.Text) & " " & Trim(txtNazwisko.Text))
        WyświetlNumer()
        ' The current list has not been read into cboNumer yet (or is empty): the person goes to its
        ' end.
        If numerWczyt = 0 Or numerNum = 0 Then
            If numerNum > 0 Then FileClose(numerNum) Else numerNum = FreeFile()
            bazadat = Application.StartupPath & "\Osoby\" & spistemat(0) & ".dat"
            FileOpen(numerNum, bazadat, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
            OstatniRecord = CShort(FileLen(bazadat) / 238)
            ObecnyRecord = OstatniRecord + 1
        End If
        Numerol.Plec = LCase(txtPłeć.Text)
        ' An empty name goes in as spaces: FilePut writes an empty string as Chr(0)s, which the list
        ' checks (frmEzo.Konwersja) take for a field never written.
        Numerol.Imie1 = Trim(txtImię1.Text) : Numerol.Imie2 = LSet(Trim(txtImię2.Text), 25) : Numerol.Imie3 = LSet(Trim(txtImię3.Text), 25)
        Numerol.Nazwisko1 = Trim(txtNazwisko.Text) : Numerol.Nazwisko2 = LSet(Trim(txtNazwisko2.Text), 24) : Numerol.Nazwisko3 = LSet(Trim(txtNazwisko3.Text), 24)
        Numerol.Podpis = Trim(txtPodpis.Text)
        Numerol.Dzien1 = Mid(ng, 2 * Data.Value.Day + 1, 2) : Numerol.Miesiac1 = Mid(ng, 2 * Data.Value.Month + 1, 2) : Numerol.Rok1 = Data.Value.Year.ToString
        ' Surname change dates are saved only with a second and third surname.
        If Trim(txtNazwisko2.Text) <> vbNullString Then
            Numerol.Dzien2 = Mid(ng, 2 * DataZm1.Value.Day + 1, 2) : Numerol.Miesiac2 = Mid(ng, 2 * DataZm1.Value.Month + 1, 2) : Numerol.Rok2 = DataZm1.Value.Year.ToString
        Else
            Numerol.Dzien2 = Space(2) : Numerol.Miesiac2 = Space(2) : Numerol.Rok2 = Space(4)
        End If
        If Trim(txtNazwisko3.Text) <> vbNullString Then
            Numerol.Dzien3 = Mid(ng, 2 * DataZm2.Value.Day + 1, 2) : Numerol.Miesiac3 = Mid(ng, 2 * DataZm2.Value.Month + 1, 2) : Numerol.Rok3 = DataZm2.Value.Year.ToString
        Else
            Numerol.Dzien3 = Space(2) : Numerol.Miesiac3 = Space(2) : Numerol.Rok3 = Space(4)
        End If
        ' The check boxes are saved as the digits 1 and 0; CShort(True) is -1.
        Numerol.Akturo = Nothing : Numerol.Uzywka = Nothing
        For i As Short = 0 To 5
            Numerol.Akturo = Numerol.Akturo & (-CShort(chkAkt(i).Checked)).ToString
            Numerol.Uzywka = Numerol.Uzywka & (-CShort(chkUży(i).Checked)).ToString
        Next
        Numerol.Pseudo = (-CShort(chkPseudo1.Checked)).ToString & (-CShort(chkPseudo2.Checked)).ToString
        Numerol.DŻ = Mid(nd, 2 * Val(txtDrogaŻycia.Text) + 1, 2)
        Numerol.LD = Microsoft.VisualBasic.Right(Str(Val(txtDusza.Text)), 2)
        Numerol.LR = Microsoft.VisualBasic.Right(Str(Val(txtRealizacja.Text)), 2)
        Numerol.CE = Microsoft.VisualBasic.Right(Str(Val(txtCele.Text)), 2)
        Numerol.LM = txtMoc.Text : Numerol.OP = txtObecnyPodpis.Text : Numerol.PR = txtPrzyszłość.Text
        FilePut(numerNum, Numerol, ObecnyRecord)
        rekord = ObecnyRecord
        WczytSpisNumer()
        numerWczyt = 1
        ' The saved person is chosen from the list, so saving again corrects the same record.
        For i As Short = 0 To cboNumer.Items.Count - 1
            If Strings.Right(cboNumer.Items(i).ToString, Len(rekord.ToString) + 3) = " [" & rekord.ToString & "]" Then
                cboNumer.SelectedIndex = i
                Exit For
            End If
        Next
        txtInfo.Text = "Dane osoby zostały zapisane w spisie " & spistemat(0)
    End Sub

    ''' <summary>
    ''' Removes the person chosen from cboNumer from the current list: the other records go to
    ''' Osoby\roboczy.dat, which replaces the list's file, as when a person is deleted in the
    ''' archive.
    ''' </summary>
    Private Sub cmdUsuńDane_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUsuńDane.Click
        Dim robNum, ile As Short
        ' The person's name is kept here: clearing the form below recounts the numbers through wyraz.
        Dim osoba As String
        If numerWczyt = 0 Or numerNum = 0 Or ObecnyRecord > OstatniRecord Then
            txtInfo.Text = "Wybierz z numerologicznego spisu osobę, którą chcesz usunąć"
            Beep()
            Exit Sub
        End If
        FileGet(numerNum, objN, ObecnyRecord)
        Numerol = objN
        osoba = Trim(Numerol.Imie1) & " " & Trim(Numerol.Nazwisko1)
        If MsgBox("Czy na pewno chcesz usunąć osobę " & osoba & " ze spisu " & UCase(spistemat(0)) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Numerologiczny spis osób") <> MsgBoxResult.Yes Then Exit Sub
        robNum = FreeFile()
        FileOpen(robNum, Application.StartupPath & "\Osoby\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
        ile = 0
        For i As Short = 1 To OstatniRecord
            If i <> ObecnyRecord Then
                FileGet(numerNum, objN, i)
                Numerol = objN
                ile += 1
                FilePut(robNum, Numerol, ile)
            End If
        Next
        FileClose(robNum, numerNum)
        numerNum = 0
        Kill(bazadat)
        Rename(Application.StartupPath & "\Osoby\roboczy.dat", bazadat)
        SchowajOsobęNum()
        ' The list is read anew: once its last person is gone, none is left to choose.
        cboNumer.Items.Clear()
        WczytSpisNumer()
        txtInfo.Text = "Osoba " & osoba & " została usunięta ze spisu " & UCase(spistemat(0))
    End Sub

End Class
