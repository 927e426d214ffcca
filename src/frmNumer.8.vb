Partial Public Class frmNumer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the entered person as person 1 or person 2, depending on optOsobaA. The date fields
    ''' of Deklar are rewritten on every call.
    ''' </summary>
    Private Sub cmdWprowadzDane_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWprowadzDane.Click

        ' Comparing Text to Nothing also matches an empty string, so a blank field counts as
        ' missing. Or evaluates every operand.
        If txtImię1.Text = Nothing Or txtNazwisko.Text = Nothing Or txtObecnyPodpis.Text = Nothing Or txtPłeć.Text = Nothing Then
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

                If txtOsoba1.Text = Nothing Then txtInfo.Text = "Wprowadź dane drugiej osoby, dla której chcesz sporządzić partnerska kartę numer."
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

                If txtOsoba1.Text = Nothing Then txtInfo.Text = "Wprowadź dane drugiej osoby, dla której chcesz sporządzić partnerską kartę numer."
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
End Class
