''' <summary>
''' Reads values stored in two record files opened elsewhere (pliknum, pliknum1), compares them with
''' the executable in the startup folder (its size, date and bytes copied out of it), and stores a
''' Polish error text in a shared variable for each check that fails. porownaj then shows the first
''' pending message and either ends the process or calls koniec. The hex routines turn numbers into
''' 8-digit hex strings and build the digit-complemented string in wyrazHID that odczyt later
''' compares with stored characters. odczyt needs both record files open and wyrazHID already
''' prepared, and porownaj relies on the variables odczyt leaves behind.
''' </summary>
Module Roboczy

    ''' <summary>
    ''' Holds, in turn, a hex string from konwertujDec or konwertujHid, a code built by wpiszLogin
    ''' and, after odczyt, either an error text or Nothing; porownaj treats any non-Nothing value as
    ''' fatal.
    ''' </summary>
    Dim wyrazHID As String
    ''' <summary>
    ''' Set on the first porownaj call, so the message and termination block runs at most once per
    ''' process; nothing in this module clears it.
    ''' </summary>
    Private blokMsgBox As Boolean = False

#Region "Konwersja hexadecymalna"

    ''' <summary>
    ''' Konwertuje liczbę hexadecymalną na postać dziesiętną
    ''' </summary>
    Public Sub konwertujHex(ByVal parametr As String)

        ' Reads the first 8 characters as hex digits, with position p4 weighted 16^(8-p4). For
        ' example, "0000001A" gives 1*16 + 10*1 = 26. A "_" leaves the Sub without assigning hid.
        Dim p1 As String
        Dim p2 As Long = 0
        Dim p3 As Byte
        Dim p4 As Int16 = 1

        Do
            p1 = Mid(parametr, p4, 1)
            If p1 = "_" Then Exit Sub
            If p1 = "A" Then p3 = 10 : GoTo 1
            If p1 = "B" Then p3 = 11 : GoTo 1
            If p1 = "C" Then p3 = 12 : GoTo 1
            If p1 = "D" Then p3 = 13 : GoTo 1
            If p1 = "E" Then p3 = 14 : GoTo 1
            If p1 = "F" Then p3 = 15 : GoTo 1
            ' Only uppercase A–F are mapped explicitly; other characters go through VB's implicit
            ' string-to-Byte conversion.
            p3 = p1
1:
            p2 = p2 + (p3 * Math.Pow(16, (8 - p4)))

            p4 = p4 + 1
        Loop While p4 < 9

        hid = p2
    End Sub

    ''' <summary>
    ''' Konwertuje liczbę dziesiętną na postać hexadecymalną
    ''' </summary>
    ''' <param name="parametr">Podawana wartość liczbowa</param>
    Public Sub konwertujDec(ByVal parametr As Long)
        ' Digits come out least significant first, are reversed, then left-padded to 8. For
        ' example, 26 gives 26 Mod 16 = 10 ("A"), then 1, so wypadkowa is "A1", reversed to "1A",
        ' padded to "0000001A".
        Dim suma As Long = 0
        Dim wyrazHex As String = Nothing
        Dim znak1 As String
        Dim dl As Int16
        Dim wypadkowa As Object = Nothing

        ' For zero or a negative value the loop never runs, no padding branch matches a length of
        ' 0, and wyrazHID ends as Nothing.
        Do While parametr > 0
            suma = parametr Mod 16
            ' Int of the Double quotient acts as floor division for positive values.
            parametr = Int(parametr / 16)
            If suma < 10 Then wypadkowa = wypadkowa & suma.ToString : GoTo 11
            If suma = 10 Then wypadkowa = wypadkowa & "A" : GoTo 11
            If suma = 11 Then wypadkowa = wypadkowa & "B" : GoTo 11
            If suma = 12 Then wypadkowa = wypadkowa & "C" : GoTo 11
            If suma = 13 Then wypadkowa = wypadkowa & "D" : GoTo 11
            If suma = 14 Then wypadkowa = wypadkowa & "E" : GoTo 11
            If suma = 15 Then wypadkowa = wypadkowa & "F" : GoTo 11

11:
        Loop

        dl = Len(wypadkowa)
        Do While dl >= 1
            znak1 = Mid(wypadkowa, dl, 1)
            wyrazHex = wyrazHex + znak1
            dl = dl - 1
        Loop

        ' Each test sees the already-padded length, so once one branch pads to 8 the later ones no
        ' longer match; results longer than 8 digits are kept as they are.
        If Len(wyrazHex) < 8 Then
            If Len(wyrazHex) = 1 Then wyrazHex = "0000000" & wyrazHex
            If Len(wyrazHex) = 2 Then wyrazHex = "000000" & wyrazHex
            If Len(wyrazHex) = 3 Then wyrazHex = "00000" & wyrazHex
            If Len(wyrazHex) = 4 Then wyrazHex = "0000" & wyrazHex
            If Len(wyrazHex) = 5 Then wyrazHex = "000" & wyrazHex
            If Len(wyrazHex) = 6 Then wyrazHex = "00" & wyrazHex
            If Len(wyrazHex) = 7 Then wyrazHex = "0" & wyrazHex
        End If

        wyrazHID = wyrazHex
    End Sub

    ''' <summary>
    ''' Sprawdza klucza USB zgodnie z podaną zawartością hid
    ''' </summary>
    ''' <param name="parametr">Parametr blokujący w wyszukiwaczu klucza</param>
    Public Sub konwertujHid(ByVal parametr As Byte)
        ' hid or uid is replaced in place by its absolute value minus one, so every call shifts
        ' the shared value again. Each hex digit is then mapped to 15 minus its value (F→0, 0→F).
        ' For example, hid 27 becomes 26, then "0000001A", then "FFFFFFE5".
        Dim p1 As String
        Dim p9 As String = Nothing

        If parametr = 0 Then
            hid = Math.Abs(hid) - 1
            konwertujDec(hid)
        Else
            uid = Math.Abs(uid) - 1
            konwertujDec(uid)
        End If

        ' If wyrazHID is Nothing, Len gives 0 and the loop is skipped, leaving p9 Nothing.
        Dim p2 As Byte = Len(wyrazHID)
        Dim p3 As Byte = 1
        Do While p3 <= p2
            p1 = Mid(wyrazHID, p3, 1)
            If p1 = "F" Then p9 = p9 & "0" : GoTo 1
            If p1 = "E" Then p9 = p9 & "1" : GoTo 1
            If p1 = "D" Then p9 = p9 & "2" : GoTo 1
            If p1 = "C" Then p9 = p9 & "3" : GoTo 1
            If p1 = "B" Then p9 = p9 & "4" : GoTo 1
            If p1 = "A" Then p9 = p9 & "5" : GoTo 1
            If p1 = "6" Or p1 = "7" Or p1 = "8" Or p1 = "9" Then p9 = p9 & (15 - Val(p1)).ToString() : GoTo 1
            If p1 = "5" Then p9 = p9 & "A" : GoTo 1
            If p1 = "4" Then p9 = p9 & "B" : GoTo 1
            If p1 = "3" Then p9 = p9 & "C" : GoTo 1
            If p1 = "2" Then p9 = p9 & "D" : GoTo 1
            If p1 = "1" Then p9 = p9 & "E" : GoTo 1
            If p1 = "0" Then p9 = p9 & "F" : GoTo 1
1:
            p3 = p3 + 1
        Loop

        wyrazHID = p9
    End Sub

#End Region

    Public Sub odczyt()
        Dim p1 As Byte
        Dim p2 As Int32
        Dim p3 As Int32
        Dim p4 As String

        ' Three 5-character strings are read from a temporary copy of the executable, at offsets
        ' stored in long records 4, 12 and 6. The copy is then closed and deleted.
        p1 = FreeFile()
        Dim data As String = "     "
        Dim top As String = "     "
        Dim middle As String = "     "
        Dim bottom As String = "     "
        Dim skrawek As String = "   "

        FileCopy(Application.StartupPath & "\Ezoteryk 2.0_DEMO.exe", Application.StartupPath & "\ezo.dat")
        FileOpen(p1, Application.StartupPath & "\ezo.dat", OpenMode.Binary)

        ' odczytajLong leaves sumaLong unchanged when plik.dat is missing or empty, so the > 0
        ' test uses whatever value it already held.
        odczytajLong(4)
        If sumaLong > 0 Then
            FileGet(p1, data, sumaLong)
        Else
            If wyraz6 <> "" Then
                wyraz6 = wyraz6 & vbNewLine & "Błąd odczytu sumy kontrolnej 2"
            Else
                wyraz6 = "Błąd odczytu sumy kontrolnej 2"
            End If
            Exit Sub
        End If

        wyraz = sumaLong.ToString
        top = data

        odczytajLong(12)
        FileGet(p1, data, sumaLong)
        middle = data

        odczytajLong(6)
        FileGet(p1, data, sumaLong)
        bottom = data

        FileClose(p1)
        Kill(Application.StartupPath & "\ezo.dat")

        p1 = 0

        odczytaj(211, 5)
        wyraz1 = sumastring 'first

        odczytaj(221, 5)
        wyraz2 = sumastring 'second

        odczytaj(231, 5)
        wyraz3 = sumastring 'third

        odczytaj(14, 1)
        wyraz = sumastring

        ' The mapping is crossed on purpose: record 4's bytes are checked against position 221,
        ' record 12's against 231 and record 6's against 211.
        If top <> wyraz2 Or middle <> wyraz3 Or bottom <> wyraz1 Then
            wyraz0 = "Błąd sumy kontrolnej 211"
            ' FileClose with no argument closes every file opened through FileOpen, including the
            ' two record files.
            FileClose()
            Exit Sub
        Else
            wyraz0 = Nothing : wyraz = Nothing
        End If

        ' Long record 13 must equal the current byte length of the executable; suma2 and suma16
        ' are kept for porownaj's fal.
        odczytajLong(13)
        suma2 = sumaLong
        odczyt1()

        If suma2 <> suma16 Then
            wyraz1 = "Błąd sumy kontrolnej 13"
            FileClose()
            Exit Sub
        Else
            wyraz1 = Nothing
        End If

        ' The first 10 characters of this format are the date part "dd-MM-yyyy", compared with the
        ' 10 stored characters at 171.
        wyraz2 = Format(FileDateTime(Application.StartupPath & "\Ezoteryk 2.0_DEMO.exe"), "dd-MM-yyyy  HH:mm:ss")
        odczytaj(171, 10)
        dataEzo = wyraz2.Substring(0, 10)
        If dataEzo <> sumastring Then
            wyraz2 = "Błąd sumy kontrolnej 171"
            Exit Sub
        Else
            wyraz2 = Nothing
        End If

        odczytaj(151, 10)
        zakup = sumastring
        odczytaj(191, 14)
        klucz = sumastring
        odczytaj(161, 10)
        haslo = sumastring

        ' Records 17–250 of pliknum are each divided by 9 and summed; the total must match long
        ' record 3.
        suma = 0
        For p1 = 17 To 250
            FileGet(pliknum, plikW, p1)
            plikWin(p1) = plikW
            suma = suma + (plikWin(p1).kodWin / 9)
        Next
        suma9 = suma

        odczytajLong(3)
        suma10 = sumaLong
        If suma9 <> suma10 Then
            wyraz3 = "Błąd sumy kontrolnej 3"
            FileClose()
            Exit Sub
        Else
            wyraz3 = Nothing
        End If

        odczytajLong(5)
        serialNo = sumaLong

        ' Record 19 gives the length of the string read from position 141, converted to Byte.
        odczytajLiczbe(19) : p1 = suma : odczytaj(141, p1)
        suma11 = sumastring
        suma12 = Nothing

        ' Keeps only lowercase ASCII letters (codes 97–122).
        For p2 = 1 To suma11.Length
            znaczek = Mid(suma11, p2, 1)
            If Asc(znaczek) > 96 And Asc(znaczek) < 123 Then suma12 = suma12 & znaczek
        Next

        wers = Nothing

        ' wers gets "n" only if top's first character is "_", and "i" only if its second is. Any
        ' other letter therefore causes a mismatch. For example, suma12 "ni" passes with top
        ' "__xxx" but gives wers "n" with top "_xxxx". An empty suma12 passes.
        If suma12 <> Nothing Then
            For p2 = 1 To suma12.Length
                znaczek = Mid(suma12, p2, 1)
                If znaczek = "n" Then
                    If Mid(top, 1, 1) = "_" Then wers = wers & znaczek
                Else
                    If znaczek = "i" Then
                        If Mid(top, 2, 1) = "_" Then wers = wers & znaczek
                    End If
                End If
            Next
        End If

        If wers <> suma12 Then
            wyraz4 = "Błąd sumy kontrolnej 141"
            FileClose()
            Exit Sub
        Else
            wyraz4 = Nothing
        End If

        'nazwisko
        odczytajLiczbe(13) : p1 = suma : odczytaj(31, p1)
        nazwisko = sumastring

        'miejsc
        odczytajLiczbe(15) : p1 = suma : odczytaj(71, p1)
        miejsc = sumastring

        'adres
        odczytajLiczbe(17) : p1 = suma : odczytaj(111, p1)
        adres = sumastring

        'hid
        odczytaj(188, 3) : p4 = sumastring
        odczytaj(218, 3) : skrawek = sumastring
        odczytaj(16, 1) : sumastring = p4 & skrawek

        ' A code is built from the name first; the place and then the address are tried only while
        ' the code still differs.
        If nazwisko <> Nothing Then wpiszLogin(Trim(nazwisko))
        If wyrazHID <> sumastring And miejsc <> Nothing Then wpiszLogin(Trim(miejsc))
        If wyrazHID <> sumastring And adres <> Nothing Then wpiszLogin(Trim(adres))

        If wyrazHID <> sumastring Then wyrazHID = "Błąd odczytu pliku.dat" Else wyrazHID = Nothing

        ' Both record files are closed and their numbers zeroed, so later FileGet calls in this
        ' module need them reopened.
        FileClose(pliknum)
        FileClose(pliknum1)
        pliknum = 0 : pliknum1 = 0

        ' Fills datawzor indices 0–17 with fixed eight-digit strings; this point is reached only
        ' when every earlier check in odczyt passed.
        datawzor(0) = "14031879"
        datawzor(1) = "07111913"
        datawzor(2) = "11021847"
        datawzor(3) = "25021841"
        datawzor(4) = "26071875"
        datawzor(5) = "26071856"
        datawzor(6) = "29091943"
        datawzor(7) = "27021945"
        datawzor(8) = "17071961"
        datawzor(9) = "18111860"
        datawzor(10) = "01061926"
        datawzor(11) = "23111933"
        datawzor(12) = "15111954"
        datawzor(13) = "27061952"
        datawzor(14) = "18101950"
        datawzor(15) = "18061949"
        datawzor(16) = "14041985"
        datawzor(17) = "01071988"

    End Sub

    Public Sub odczyt1()
        ' Byte length of the executable, compared with long record 13 in odczyt.
        suma16 = FileLen(Application.StartupPath & "\Ezoteryk 2.0_DEMO.exe")
    End Sub

#Region "Odczyt plików"

    ''' <summary>
    ''' Sumuje zawartość pliku z przedziału
    ''' </summary>
    ''' <param name="g1">Znak początkowy pliku</param>
    ''' <param name="g2">Liczba znaków odczytywanych od g1 + 1</param>
    Public Sub odczytaj(ByVal g1 As Byte, ByVal g2 As Byte)
        ' Each record's kodWin is divided by 34, rounded by CShort and turned into one character,
        ' for example 2210 / 34 = 65 → "A". Because p15 is a Byte, g1 + g2 - 1 must stay within
        ' 255.
        Dim p15 As Byte

        sumastring = ""

        For p15 = g1 To g1 + g2 - 1
            FileGet(pliknum, plikW, p15)
            plikWin(p15) = plikW : sumastring = sumastring & Chr(CShort(plikWin(p15).kodWin / 34))
        Next
    End Sub

    Public Sub odczytajLiczbe(ByVal f As Int32)
        FileGet(pliknum, plikW, f)
        ' Stored values for this kind of read are scaled by 9; the quotient goes into the shared
        ' suma.
        plikWin(f) = plikW : suma = plikWin(f).kodWin / 9
    End Sub

    Public Sub odczytajLong(ByVal h As Int32)

        ' On a missing or empty plik.dat, wyraz6 is set and sumaLong keeps its previous value.
        If System.IO.File.Exists(Application.StartupPath + "\plik.dat") = False OrElse FileLen(Application.StartupPath + "\plik.dat") = 0 Then
            wyraz6 = "Błąd odczytu sumy kontrolnej 3"
            Exit Sub
        End If

        ' wyrazLong is cleared only after the read and the division by 6 both complete.
        wyrazLong = "Błąd odczytu sumy kontrolnej Long"
        FileGet(pliknum1, plikL, h)
        plikLonger(h) = plikL
        sumaLong = CInt(plikLonger(h).kodLong / 6)
        wyrazLong = Nothing
    End Sub

    Public Sub odczytajUID(ByVal h As Int32)
        ' Unlike odczytajLong, the raw kodLong is returned without scaling.
        FileGet(pliknum1, plikL, h)
        plikLonger(h) = plikL
        sumaLong = plikLonger(h).kodLong
    End Sub


#End Region

    Public Sub porownaj()
        ' Computed once while fal is 0. Matching size and sum terms give 0, and CShort(True) is
        ' -1, so subtracting it adds 1 when suma11 differs from wers. For example, only that
        ' mismatch gives fal = 1.
        If fal = 0 Then
            fal = suma16 - suma2 + suma10 - suma9 - CShort(suma11 <> wers)
        End If

        If blokMsgBox = False Then
            blokMsgBox = True
            If krytyczny <> Nothing Then
                If krytyczny = "skala" Then
                    ' And binds tighter than Or. Both branches apply the same test, so the warning
                    ' depends only on a resolution of up to 1920 or 1080 with a scale above 1, for
                    ' example sclX 1.5 at 1920 px.
                    If TruepixX < sclX * 1280 And TruepixY < 720 * sclY Then
                        If TruepixX <= 1920 And sclX > 1 Or TruepixY <= 1080 And sclY > 1 Then
                            ' skala.txt acts as a marker so the scale warning is shown only until
                            ' the file exists.
                            If System.IO.File.Exists(Application.StartupPath + "\skala.txt") = False Then
                                MsgBox("Ustawiona skala tekstu jest większa od 100 % i wynosi: " & (100 * sclX).ToString & " %" & vbNewLine &
                                       "Dla rozdzielczości do HD (1920 px * 1080 px) zalecana jest zmiana skali w ustawieniach ekranu na 100 %" & vbNewLine &
                                       "W programie ASTROLOG 5.0 DEMO możesz maksymalizować formularze do pełnego ekranu", MsgBoxStyle.Exclamation, "Ustawienia ekranowe")
                                Dim skala As Byte = FreeFile()
                                FileOpen(skala, Application.StartupPath + "\skala.txt", OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
                                Print(skala, "Ustawiona skala tekstu jest większa od 100 %")
                                FileClose(skala)
                                skala = Nothing
                            End If
                        End If
                    Else
                        If TruepixX <= 1920 And sclX > 1 Or TruepixY <= 1080 And sclY > 1 Then
                            If System.IO.File.Exists(Application.StartupPath + "\skala.txt") = False Then
                                MsgBox("Ustawiona skala tekstu jest większa od 100 % i wynosi: " & (100 * sclX).ToString & " %" & vbNewLine &
                                       "Dla rozdzielczości do HD (1920 px * 1080 px) zalecana jest zmiana skali w ustawieniach ekranu na 100 %" & vbNewLine &
                                       "W programie ASTROLOG 5.0 DEMO możesz maksymalizować formularze do pełnego ekranu", MsgBoxStyle.Exclamation, "Ustawienia ekranowe")
                                Dim skala As Byte = FreeFile()
                                FileOpen(skala, Application.StartupPath + "\skala.txt", OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
                                Print(skala, "Ustawiona skala tekstu jest większa od 100 %")
                                FileClose(skala)
                                skala = Nothing
                            End If
                        End If
                    End If
                Else
                    ' End terminates the whole process immediately, without running koniec.
                    MsgBox(krytyczny, MsgBoxStyle.Critical, "Sprawdzenie obecności plików Ezoteryka")
                    End
                End If
            ElseIf komunikat <> Nothing Then
                MsgBox("Uruchom program jako Administrator", MsgBoxStyle.Information, "Uruchamianie programu Ezoteryk 2.0_Demo")
                End
            ElseIf wyrazPlik <> Nothing Then
                MsgBox(wyrazPlik, MsgBoxStyle.Critical, "Sprawdzenie pliku dat")
                End
            ElseIf wyrazHID <> Nothing Then
                MsgBox(wyrazHID, MsgBoxStyle.Critical, "Sprawdzanie klucza USB")
                End
            ElseIf wyrazLong <> "" Then
                MsgBox(wyrazLong, MsgBoxStyle.Critical, "Sprawdzenie sumy kontrolnej")
            ElseIf wyraz6 <> "" Then
                MsgBox(wyraz6, MsgBoxStyle.Critical, "Sprawdzenie sumy kontrolnej")
            ElseIf wyraz0 <> "" Then
                MsgBox(wyraz0 & vbNewLine & "Uruchom program ponownie lub ponownie zainstaluj", MsgBoxStyle.Critical, "Sprawdzenie sumy kontrolnej 0")
            ElseIf wyraz1 <> "" Then
                MsgBox(wyraz1 & vbNewLine & "Uruchom program ponownie lub ponownie zainstaluj", MsgBoxStyle.Critical, "Sprawdzenie sumy kontrolnej 1")
            ElseIf wyraz2 <> "" Then
                MsgBox(wyraz2 & vbNewLine & "Uruchom program ponownie lub ponownie zainstaluj", MsgBoxStyle.Critical, "Sprawdzenie sumy kontrolnej 2")
            ElseIf wyraz3 <> "" Then
                MsgBox(wyraz3 & vbNewLine & "Uruchom program ponownie lub ponownie zainstaluj", MsgBoxStyle.Critical, "Sprawdzenie sumy kontrolnej 3")
            ElseIf wyraz4 <> "" Then
                MsgBox(wyraz4 & vbNewLine & "Uruchom program ponownie lub ponownie zainstaluj", MsgBoxStyle.Critical, "Sprawdzenie sumy kontrolnej 4")
            ElseIf fal <> 0 Then
                MsgBox("Program działa nieprawidłowo - błąd nr " + fal.ToString + vbNewLine + bladMain + vbNewLine + "Uruchom go ponownie lub ponownie zainstaluj", MsgBoxStyle.Critical, "Sprawdzanie podstawowych plików programu Ezoteryk")
            End If

            ' Any remaining error or a non-zero fal marks wyraz1 and hands control to koniec.
            If fal = 0 And wyraz0 = Nothing And wyraz1 = Nothing And wyraz2 = Nothing And wyraz3 = Nothing And wyraz4 = Nothing And wyraz6 = Nothing And
                wyrazLong = Nothing And wyrazHID = Nothing Then
            Else
                wyraz1 = "błąd"
                koniec()
                Exit Sub
            End If

            If test = 2 Then
                wyraz1 = "błąd"
                koniec()
                Exit Sub
            Else
                If runowy <> "" Then MsgBox(runowy, MsgBoxStyle.Exclamation, "Sprawdzenie folderu Archiwum Ezoteryka")
            End If
        End If
        ' These resets are skipped on the failure paths above, which exit before reaching them.
        test = 0 : konwert = 0 : konwersZ = False : konwersO = False : wyraz5 = ""
    End Sub

    Public Sub wersjaOpisow()
    End Sub

    Public Sub wersjaProgramu()
        ' Overwrites the shared wers that odczyt builds and porownaj compares with suma11, so its
        ' timing relative to those calls matters.
        wers = "2.0"
    End Sub

    Public Sub wpiszLogin(ByVal parametr As String)
        Dim p As Int16

        ' Scans from the end and cuts before the rightmost "  " or ", ". For example, "ABC, DEF"
        ' becomes "ABC". The GoTo only leaves the loop.
        For p = Len(parametr) - 1 To 1 Step -1
            If Mid(parametr, p, 2) = "  " Or Mid(parametr, p, 2) = ", " Then parametr = Mid(parametr, 1, p - 1) : GoTo 1
        Next
1:
        ' One fixed uppercase string is replaced by another before the code is built.
        If parametr = "EZOTERYK 2.0" Then parametr = "2.0 Demo"

        ' The code is the first 3 characters plus the 3 after the rightmost space that has at
        ' least 3 characters after it. For example, "ABCD EFGH" gives "ABC" + "EFG". Without such
        ' a space only the first 3 remain; strings of 5 or fewer characters are used whole.
        If Len(parametr) > 5 Then
            wyrazHID = Mid(parametr, 1, 3)
            For p = Len(parametr) To 1 Step -1
                If Mid(parametr, p, 1) = " " And p < Len(parametr) - 2 Then wyrazHID = wyrazHID & Mid(parametr, p + 1, 3) : Exit Sub
            Next
        Else
            wyrazHID = parametr
        End If

    End Sub

End Module
