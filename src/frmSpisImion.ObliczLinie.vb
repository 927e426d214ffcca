' Turns counts and name records into text for the frmSpisImion form. ObliczLinie reads the counts
' in S and the labels in z1 for positions 1–9, grouped as the rows, columns and two diagonals of a
' 3×3 grid, and builds three comma-separated lists (wyraz1, wyraz2, wyraz3) with counters X1, X2
' and x3. SprawdzLinie1–3 insert line breaks into those lists. porównaj compares wyraz2 with
' wyraz1 and stores the outcome in ik2. regulki builds the sentence regulka from the letters of
' imie(l) found in three templates, sprawdzBlogoSwietych copies the ranga of a confirmation record
' into two flags and checkboxes, and WczytajMęskie loads records from a fixed-length file into the
' grid, menu, combo box and the imie array.
Imports Microsoft.VisualBasic
Partial Public Class frmSpisImion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks eight triples of positions in three passes. When counts are zero or positive, each
    ''' triple lands in exactly one list: wyraz1 when no count is zero, wyraz2 when exactly one is
    ''' zero, and wyraz3 when two or three are zero.
    ''' </summary>
    Public Sub ObliczLinie()
        X1 = 0
        wyraz1 = ""
        'linia ciała:
        If S(1) > 0 And S(2) > 0 And S(3) > 0 Then
            wyraz1 = "linia ciała ( 1 = " + z1(1) + ", 2 = " + z1(2) + ", 3 = " + z1(3) + " )"
            X1 = X1 & 1
        End If
        'linia umysłu:
        If S(4) > 0 And S(5) > 0 And S(6) > 0 Then
            If wyraz1 <> "" Then wyraz1 = wyraz1 & ", "
            wyraz1 = wyraz1 + "linia umysłu ( 4 = " + z1(4) + ", 5 = " + z1(5) + ", 6 = " + z1(6) + " )"
            X1 = X1 + 1
        End If
        'linia ducha:
        If S(7) > 0 And S(8) > 0 And S(9) > 0 Then
            If wyraz1 <> "" Then wyraz1 = wyraz1 & ", "
            wyraz1 = wyraz1 + "linia ducha ( 7 = " + z1(7) + ", 8 = " + z1(8) + ", 9 = " + z1(9) + " )"
            X1 = X1 + 1
        End If
        'linia materii:
        If S(1) > 0 And S(4) > 0 And S(7) > 0 Then
            ' In a single-line If, the statement after the colon also belongs to the Then branch,
            ' so SprawdzLinie1 runs only when the list already has an entry. It sees X1 before the
            ' increment, so with three entries already written the break lands before the fourth.
            If wyraz1 <> "" Then wyraz1 = wyraz1 & ", " : SprawdzLinie1()
            wyraz1 = wyraz1 + "linia materii ( 1 = " + z1(1) + ", 4 = " + z1(4) + ", 7 = " + z1(7) + " )"
            X1 = X1 + 1
        End If
        'linia uczuć:
        If S(2) > 0 And S(5) > 0 And S(8) > 0 Then
            If wyraz1 <> "" Then wyraz1 = wyraz1 & ", " : SprawdzLinie1()
            wyraz1 = wyraz1 + "linia uczuć ( 2 = " + z1(2) + ", 5 = " + z1(5) + ", 8 = " + z1(8) + " )"
            X1 = X1 + 1
        End If
        'linia artyzmu:
        If S(3) > 0 And S(6) > 0 And S(9) > 0 Then
            If wyraz1 <> "" Then wyraz1 = wyraz1 & ", " : SprawdzLinie1()
            wyraz1 = wyraz1 + "linia artyzmu ( 3 = " + z1(3) + ", 6 = " + z1(6) + ", 9 = " + z1(9) + " )"
            X1 = X1 + 1
        End If
        'skos porozumienia:
        If S(1) > 0 And S(5) > 0 And S(9) > 0 Then
            If wyraz1 <> "" Then wyraz1 = wyraz1 & ", " : SprawdzLinie1()
            wyraz1 = wyraz1 + "skos porozumienia ( 1 = " + z1(1) + ", 5 = " + z1(5) + ", 9 = " + z1(9) + " )"
            X1 = X1 + 1
        End If
        'skos skuteczności:
        If S(3) > 0 And S(5) > 0 And S(7) > 0 Then
            If wyraz1 <> "" Then wyraz1 = wyraz1 & ", " : SprawdzLinie1()
            wyraz1 = wyraz1 + "skos skuteczności ( 3 = " + z1(3) + ", 5 = " + z1(5) + ", 7 = " + z1(7) + " )"
            X1 = X1 + 1
        End If
        '// poszukiwane linie:
        X2 = 0
        ' skos starts as "n" on every call, so the diagonal rule in SprawdzLinie2 applies only
        ' within the current run.
        wyraz2 = "" : skos = "n"
        'linia ciała:
        If S(1) = 0 And S(2) > 0 And S(3) > 0 Or S(1) > 0 And S(2) = 0 And S(3) > 0 Or S(1) > 0 And S(2) > 0 And S(3) = 0 Then
            wyraz2 = "linia ciała ( 1 = " + z1(1) + ", 2 = " + z1(2) + ", 3 = " + z1(3) + " )"
            X2 = X2 + 1
        End If
        'linia umysłu:
        If S(4) = 0 And S(5) > 0 And S(6) > 0 Or S(4) > 0 And S(5) = 0 And S(6) > 0 Or S(4) > 0 And S(5) > 0 And S(6) = 0 Then
            If wyraz2 <> "" Then wyraz2 = wyraz2 & ", "
            wyraz2 = wyraz2 + "linia umysłu ( 4 = " + z1(4) + ", 5 = " + z1(5) + ", 6 = " + z1(6) + " )"
            X2 = X2 + 1
        End If
        'linia ducha:
        If S(7) = 0 And S(8) > 0 And S(9) > 0 Or S(7) > 0 And S(8) = 0 And S(9) > 0 Or S(7) > 0 And S(8) > 0 And S(9) = 0 Then
            If wyraz2 <> "" Then wyraz2 = wyraz2 & ", "
            wyraz2 = wyraz2 + "linia ducha ( 7 = " + z1(7) + ", 8 = " + z1(8) + ", 9 = " + z1(9) + " )"
            X2 = X2 + 1
        End If
        'linia materii:
        If S(1) = 0 And S(4) > 0 And S(7) > 0 Or S(1) > 0 And S(4) = 0 And S(7) > 0 Or S(1) > 0 And S(4) > 0 And S(7) = 0 Then
            If wyraz2 <> "" Then wyraz2 = wyraz2 & ", " : SprawdzLinie2()
            wyraz2 = wyraz2 + "linia materii ( 1 = " + z1(1) + ", 4 = " + z1(4) + ", 7 = " + z1(7) + " )"
            X2 = X2 + 1
        End If
        'linia uczuć:
        If S(2) = 0 And S(5) > 0 And S(8) > 0 Or S(2) > 0 And S(5) = 0 And S(8) > 0 Or S(2) > 0 And S(5) > 0 And S(8) = 0 Then
            If wyraz2 <> "" Then wyraz2 = wyraz2 & ", " : SprawdzLinie2()
            wyraz2 = wyraz2 + "linia uczuć ( 2 = " + z1(2) + ", 5 = " + z1(5) + ", 8 = " + z1(8) + " )"
            X2 = X2 + 1
        End If
        'linia artyzmu:
        If S(3) = 0 And S(6) > 0 And S(9) > 0 Or S(3) > 0 And S(6) = 0 And S(9) > 0 Or S(3) > 0 And S(6) > 0 And S(9) = 0 Then
            If wyraz2 <> "" Then wyraz2 = wyraz2 & ", " : SprawdzLinie2()
            wyraz2 = wyraz2 + "linia artyzmu ( 3 = " + z1(3) + ", 6 = " + z1(6) + ", 9 = " + z1(9) + " )"
            X2 = X2 + 1
        End If
        'skos porozumienia:
        If S(1) = 0 And S(5) > 0 And S(9) > 0 Or S(1) > 0 And S(5) = 0 And S(9) > 0 Or S(1) > 0 And S(5) > 0 And S(9) = 0 Then
            ' skos becomes "t" only if this diagonal joins a non-empty list. The value then also
            ' holds for the next diagonal's SprawdzLinie2 call, so breaks also come after 2, 5 or
            ' 8 entries.
            If wyraz2 <> "" Then wyraz2 = wyraz2 & ", " : skos = "t" : SprawdzLinie2()
            wyraz2 = wyraz2 + "skos porozumienia ( 1 = " + z1(1) + ", 5 = " + z1(5) + ", 9 = " + z1(9) + " )"
            X2 = X2 + 1
        End If
        'skos skuteczności:
        If S(3) = 0 And S(5) > 0 And S(7) > 0 Or S(3) > 0 And S(5) = 0 And S(7) > 0 Or S(3) > 0 And S(5) > 0 And S(7) = 0 Then
            If wyraz2 <> "" Then wyraz2 = wyraz2 & ", " : SprawdzLinie2()
            wyraz2 = wyraz2 + "skos skuteczności ( 3 = " + z1(3) + ", 5 = " + z1(5) + ", 7 = " + z1(7) + " )"
            X2 = X2 + 1
        End If
        '// litery do napisania:
        x3 = 0 : wyraz3 = ""
        'ciało:
        If S(2) = 0 And S(3) = 0 Or S(1) = 0 And S(3) = 0 Or S(1) = 0 And S(2) = 0 Then
            wyraz3 = "ciała ( 1 = " + z1(1) + ", 2 = " + z1(2) + ", 3 = " + z1(3) + " )"
            x3 = x3 + 1
        End If
        'umysł:
        If S(5) = 0 And S(6) = 0 Or S(4) = 0 And S(6) = 0 Or S(4) = 0 And S(5) = 0 Then
            If wyraz3 <> "" Then wyraz3 = wyraz3 & ", "
            wyraz3 = wyraz3 + "umysłu ( 4 = " + z1(4) + ", 5 = " + z1(5) + ", 6 = " + z1(6) + " )"
            x3 = x3 + 1
        End If
        'duch:
        If S(8) = 0 And S(9) = 0 Or S(7) = 0 And S(9) = 0 Or S(7) = 0 And S(8) = 0 Then
            If wyraz3 <> "" Then wyraz3 = wyraz3 & ", "
            wyraz3 = wyraz3 + "ducha ( 7 = " + z1(7) + ", 8 = " + z1(8) + ", 9 = " + z1(9) + " )"
            x3 = x3 + 1
        End If
        'materia:
        If S(4) = 0 And S(7) = 0 Or S(1) = 0 And S(7) = 0 Or S(1) = 0 And S(4) = 0 Then
            If wyraz3 <> "" Then wyraz3 = wyraz3 & ", " : SprawdzLinie3()
            wyraz3 = wyraz3 + "materii ( 1 = " + z1(1) + ", 4 = " + z1(4) + ", 7 = " + z1(7) + " )"
            x3 = x3 + 1
        End If
        'uczucia:
        If S(5) = 0 And S(8) = 0 Or S(2) = 0 And S(8) = 0 Or S(2) = 0 And S(5) = 0 Then
            If wyraz3 <> "" Then wyraz3 = wyraz3 & ", " : SprawdzLinie3()
            wyraz3 = wyraz3 + "uczuć ( 2 = " + z1(2) + ", 5 = " + z1(5) + ", 8 = " + z1(8) + " )"
            x3 = x3 + 1
        End If
        'artyzmu:
        If S(6) = 0 And S(9) = 0 Or S(3) = 0 And S(9) = 0 Or S(3) = 0 And S(6) = 0 Then
            If wyraz3 <> "" Then wyraz3 = wyraz3 & ", " : SprawdzLinie3()
            wyraz3 = wyraz3 + "artyzmu ( 3 = " + z1(3) + ", 6 = " + z1(6) + ", 9 = " + z1(9) + " )"
            x3 = x3 + 1
        End If
        'skosu porozumienia:
        If S(5) = 0 And S(9) = 0 Or S(1) = 0 And S(9) = 0 Or S(1) = 0 And S(5) = 0 Then
            If wyraz3 <> "" Then wyraz3 = wyraz3 & ", " : SprawdzLinie3()
            wyraz3 = wyraz3 + "skosu porozumienia ( 1 = " + z1(1) + ", 5 = " + z1(5) + ", 9 = " + z1(9) + " )"
            x3 = x3 + 1
        End If
        'skosu skuteczności:
        If S(5) = 0 And S(7) = 0 Or S(3) = 0 And S(7) = 0 Or S(3) = 0 And S(5) = 0 Then
            If wyraz3 <> "" Then wyraz3 = wyraz3 & ", " : SprawdzLinie3()
            wyraz3 = wyraz3 + "skosu skuteczności ( 3 = " + z1(3) + ", 5 = " + z1(5) + ", 7 = " + z1(7) + " )"
            x3 = x3 + 1
        End If
    End Sub

    ''' <summary>
    ''' Walks wyraz2 character by character against trimmed wyraz1, comparing the value porlit gives
    ''' for each character code. ik2 ends as 1 when wyraz2 ranks higher, 2 when it ranks lower, and
    ''' 0 when both match fully.
    ''' </summary>
    Public Sub porównaj()
        Dim y, z, x, w1 As Short
        ik2 = 0
        x = Len(wyraz2)
        For y = 1 To x
            ' z is taken before the length check on wyraz1, so wyraz2's character is always looked
            ' up first.
            z = porlit(Asc(Mid(wyraz2, y, 1)))
            ' wyraz1 ran out while wyraz2 still has characters, so the longer wyraz2 counts as
            ' higher.
            If y > Len(Trim(wyraz1)) Then ik2 = 1 : Exit For
            w1 = porlit(Asc(Mid(Trim(wyraz1), y, 1)))
            If z > w1 Then ik2 = 1 : Exit For
            If z < w1 Then ik2 = 2 : Exit For
        Next y
        ' This is reached with y = Len(wyraz2)+1 only when the loop ended without Exit For. If
        ' wyraz1 is longer, ik2 becomes 2. For example, "AB" against "ABC" gives 2. An empty
        ' wyraz2 leaves y at 1, which gives 2 unless wyraz1 is also empty.
        If y = Len(wyraz2) + 1 And y <= Len(Trim(wyraz1)) Then ik2 = 2
    End Sub

    ''' <summary>
    ''' Collects into poziodzial(1..3) the letters of each szablon that occur in imie(l), in
    ''' template order and without repeats. It then joins the groups with regulka1–3 into one
    ''' sentence, with "a " before the last non-empty group.
    ''' </summary>
    Public Sub regulki()
        Dim i3, x, dl0, d2, poz0, i4 As Short

        poziodzial(1) = "" : poziodzial(2) = "" : poziodzial(3) = ""
        For i3 = 1 To 3
            d2 = Len(szablon(i3))
            For x = 1 To d2
                poz0 = Len(imie(l))
                For dl0 = 1 To poz0
                    ' imie entries loaded by WczytajMęskie are upper-cased, so the match depends
                    ' on the case of the template letters.
                    If Mid(imie(l), dl0, 1) = Mid(szablon(i3), x, 1) Then
                        For i4 = 1 To Len(poziodzial(i3))
                            If Mid(poziodzial(i3), i4, 1) = Mid(szablon(i3), x, 1) Then Exit For
                        Next i4
                        ' i4 reaches Len+1 only when the scan found no copy, so each letter is
                        ' added once.
                        If i4 = Len(poziodzial(i3)) + 1 Then poziodzial(i3) = poziodzial(i3) + Mid(szablon(i3), x, 1)
                    End If
                Next dl0
            Next x
        Next i3

        regulka = ""
        ' When group 1 is empty, the else branch gives placeholder text that the group 2 or group
        ' 3 steps later replace.
        If Len(poziodzial(1)) = 1 Then
            regulka = "Litera " + poziodzial(1) + " pracuje" + regulka1
        Else
            regulka = "Litery "
            For dl0 = 1 To Len(poziodzial(1))
                regulka = regulka + Mid(poziodzial(1), dl0, 1)
                If dl0 < Len(poziodzial(1)) Then regulka = regulka + ", "
            Next dl0
            regulka = regulka + " - pracują" + regulka1
        End If
        If Len(poziodzial(1)) > 0 Then
            If Len(poziodzial(2)) > 0 Or Len(poziodzial(3)) > 0 Then
                regulka = regulka + ", "
            Else
                regulka = regulka + "."
            End If
        End If

        ' When there is no group 1, group 2 starts the sentence. Otherwise it is appended, with "a
        ' " only when it is the last group. For example, A, empty, E gives "Litera A
        ' pracuje"+regulka1+", a E -"+regulka3.
        If Len(poziodzial(1)) = 0 Then
            If Len(poziodzial(2)) = 1 Then
                regulka = "Litera " + poziodzial(2) + " pracuje" + regulka2
            ElseIf Len(poziodzial(2)) > 0 Then
                regulka = "Litery "
                For dl0 = 1 To Len(poziodzial(2))
                    regulka = regulka + Mid(poziodzial(2), dl0, 1)
                    If dl0 < Len(poziodzial(2)) Then regulka = regulka + ", "
                Next dl0
                regulka = regulka + " - pracują" + regulka2
            End If
        ElseIf Len(poziodzial(2)) > 0 Then
            If Len(poziodzial(3)) = 0 Then regulka = regulka + "a "
            For dl0 = 1 To Len(poziodzial(2))
                regulka = regulka + Mid(poziodzial(2), dl0, 1)
                If dl0 < Len(poziodzial(2)) Then regulka = regulka + ", "
            Next dl0
            regulka = regulka + " -" + regulka2
        End If

        If Len(poziodzial(2)) > 0 Then
            If Len(poziodzial(3)) > 0 Then
                regulka = regulka + ", "
            Else
                regulka = regulka + "."
            End If
        End If

        ' Group 3 never gets a closing period. When it stands alone, it uses the plural "Litery"
        ' even for one letter.
        If Len(poziodzial(3)) > 0 Then
            If Len(poziodzial(1)) > 0 Or Len(poziodzial(2)) > 0 Then
                regulka = regulka + "a "
                For dl0 = 1 To Len(poziodzial(3))
                    regulka = regulka + Mid(poziodzial(3), dl0, 1)
                    If dl0 < Len(poziodzial(3)) Then regulka = regulka + ", "
                Next dl0
                regulka = regulka + " -" + regulka3
            Else
                regulka = "Litery "
                For dl0 = 1 To Len(poziodzial(3))
                    regulka = regulka + Mid(poziodzial(3), dl0, 1)
                    If dl0 < Len(poziodzial(3)) Then regulka = regulka + ", "
                Next dl0
                regulka = regulka + " - pracują" + regulka3
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does anything only when optBierzmowanie is checked. It then reads ranga from Bierzmo_m when
    ''' optAnalizaM is checked, otherwise from Bierzmo_k.
    ''' </summary>
    Public Sub sprawdzBlogoSwietych()

        If optBierzmowanie.Checked = True Then
            If optAnalizaM.Checked = True Then
                ' A leading or trailing "b" sets blogoslawieni and its checkbox, and "s" does the
                ' same for swieci. A ranga such as "bs" sets both.
                If Strings.Left(Bierzmo_m.ranga, 1) = "b" Or Strings.Right(Bierzmo_m.ranga, 1) = "b" Then
                    blogoslawieni = True
                    chkBłogosławieni.Checked = True
                Else
                    blogoslawieni = False
                    chkBłogosławieni.Checked = False
                End If

                If Strings.Left(Bierzmo_m.ranga, 1) = "s" Or Strings.Right(Bierzmo_m.ranga, 1) = "s" Then
                    swieci = True
                    chkŚwięci.Checked = True
                Else
                    swieci = False
                    chkŚwięci.Checked = False
                End If
            Else
                If Strings.Left(Bierzmo_k.ranga, 1) = "b" Or Strings.Right(Bierzmo_k.ranga, 1) = "b" Then
                    blogoslawieni = True
                    chkBłogosławieni.Checked = True
                Else
                    blogoslawieni = False
                    chkBłogosławieni.Checked = False
                End If

                If Strings.Left(Bierzmo_k.ranga, 1) = "s" Or Strings.Right(Bierzmo_k.ranga, 1) = "s" Then
                    swieci = True
                    chkŚwięci.Checked = True
                Else
                    swieci = False
                    chkŚwięci.Checked = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Called before X1 is incremented, so the break comes after every third entry. When ksiazka is
    ''' not 0, the list stays on one line. The 20 spaces indent the continuation.
    ''' </summary>
    Public Sub SprawdzLinie1()
        If (X1 = 3 Or X1 = 6) AndAlso ksiazka = 0 Then
            wyraz1 = wyraz1 + Chr(13) + Chr(10) + Space(20)
        End If
    End Sub

    Public Sub SprawdzLinie2()
        ' Besides the usual breaks at 3 and 6, skos = "t" adds breaks at 2, 5 and 8. The
        ' continuation indent is 28 spaces.
        If (X2 = 3 Or X2 = 6 Or ((X2 = 2 Or X2 = 5 Or X2 = 8) And skos = "t")) AndAlso ksiazka = 0 Then
            wyraz2 = wyraz2 + Chr(13) + Chr(10) + Space(28)
        End If
    End Sub

    Public Sub SprawdzLinie3()
        ' Same rule as SprawdzLinie1, applied to x3 with a 16-space indent.
        If (x3 = 3 Or x3 = 6) AndAlso ksiazka = 0 Then
            wyraz3 = wyraz3 + Chr(13) + Chr(10) + Space(16)
        End If
    End Sub

    ''' <summary>
    ''' Uses optUrodzenie to pick the file, record type, grid and display routine. It then fills
    ''' every list from record 1 to the last record.
    ''' </summary>
    Public Sub WczytajMęskie()

        If optUrodzenie.Checked = True Then
            ' An open handle is closed and its number reused; otherwise FreeFile supplies a
            ' number. Either way, the file is reopened below and stays open after loading.
            If Imiona_mNum > 0 Then FileClose(Imiona_mNum) Else Imiona_mNum = FreeFile()
            ' The record count comes from the file length and the fixed record size: 14 bytes here
            ' and 16 for Bierzmo_m.dat. For example, a 1400-byte Imiona_m.dat gives 100 records.
            LastIm = FileLen(Application.StartupPath + "\Numerologia\Imiona_m.dat") / 14
            FileOpen(Imiona_mNum, Application.StartupPath + "\Numerologia\Imiona_m.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)
            dgvImionaM.Rows.Clear()
        Else
            If Bierzmo_mNUm > 0 Then FileClose(Bierzmo_mNUm) Else Bierzmo_mNUm = FreeFile()
            LastIm = FileLen(Application.StartupPath + "\Numerologia\Bierzmo_m.dat") / 16
            FileOpen(Bierzmo_mNUm, Application.StartupPath + "\Numerologia\Bierzmo_m.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 16)
            dgvBierzmoM.Rows.Clear()
        End If

        BindingnavigatorLastIndex.Text = "z {" + LastIm.ToString + "}"
        ' The menu and combo box are cleared for both sources, so they hold only the file just
        ' read.
        ToolStripImiona.Items.Clear()
        cboImiona.Items.Clear()
        cboImiona.Text = " wczytuję spis imion męskich"
        cboImiona.Refresh()
        ' Random-mode record numbers start at 1, so the loop reads 1 through LastIm inclusive.
        CurrentRecord = 1
        While CurrentRecord <= LastIm

            If optUrodzenie.Checked = True Then
                FileGet(Imiona_mNum, objYM, CurrentRecord)
                Imiona_m = objYM
            Else
                FileGet(Bierzmo_mNUm, objBM, CurrentRecord)
                Bierzmo_m = objBM
            End If
            ' Right-aligns the record number to width 4, for example 7 becomes "   7". This
            ' assumes at most four digits, since Space rejects a negative count.
            lp = Space(4 - Len(Trim(CurrentRecord.ToString))) + Trim(CurrentRecord.ToString)

            If optUrodzenie.Checked = True Then
                dgvImionaM.Rows.Add(lp, Imiona_m.imie, Imiona_m.liczba)
                ToolStripImiona.Items.Add(Imiona_m.imie + "  [" + Trim(CurrentRecord.ToString) + "]")
                cboImiona.Items.Add(Trim(Imiona_m.imie))
                ' imie is indexed by record number and holds trimmed, upper-cased names. regulki
                ' matches template letters against these entries.
                imie(CurrentRecord) = UCase(Trim(Imiona_m.imie))
            Else
                dgvBierzmoM.Rows.Add(lp, Bierzmo_m.imie, Bierzmo_m.liczba, Bierzmo_m.ranga)
                ToolStripImiona.Items.Add(Bierzmo_m.imie + "  [" + Trim(CurrentRecord.ToString) + "]")
                cboImiona.Items.Add(Trim(Bierzmo_m.imie))
                imie(CurrentRecord) = UCase(Trim(Bierzmo_m.imie))
            End If
            CurrentRecord = CurrentRecord + 1

        End While
        ' ij is set to 1 before the display routine for the chosen source is called.
        ij = 1
        If optUrodzenie.Checked = True Then
            wyswietlImiona()
        Else
            wyswietlBierzmo()
        End If

    End Sub

End Class
