''' <summary>
''' Where every test begins: behind the licence check. Proced.Main can't run in a test (past its
''' loaders it ends the process at the logo check), so Start does Main's steps in Main's order
''' without odczytajSkale's screen check, Roboczy.odczyt and the logo check, fills datawzor as a
''' passed odczyt leaves it and sets sprawdz as a passed porownaj leaves it.
''' </summary>
Module ZaSprawdzeniem

    Private uruchomiony As Boolean

    ''' <summary>The program's default form instances, as its own code reaches them.</summary>
    ReadOnly Property Forms As My.MyProject.MyForms
        Get
            Return My.MyProject.Forms
        End Get
    End Property

    Function Sciezka(plik As String) As String
        Return Application.StartupPath & "\" & plik
    End Function

    ''' <summary>
    ''' Empties Archiwum\plik and writes the readings into it as mnuZapisz writes them; returns
    ''' what it held before (Nothing: there was no file).
    ''' </summary>
    Function WlasneArchiwum(Of T As Structure)(plik As String, ParamArray rekordy As T()) As Byte()
        Start()
        plik = Sciezka("Archiwum\" & plik)
        Dim dawny = If(IO.File.Exists(plik), IO.File.ReadAllBytes(plik), Nothing)
        IO.File.WriteAllBytes(plik, {})
        Dim nr = FreeFile()
        FileOpen(nr, plik, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(rekordy(0)))
        For n = 0 To rekordy.Length - 1
            FilePut(nr, rekordy(n), n + 1)
        Next
        FileClose(nr)
        Return dawny
    End Function

    Sub Start()
        If uruchomiony Then Exit Sub
        uruchomiony = True
        WinVers = My.MyProject.Computer.Info.OSVersion.Substring(0, 3)
        pixY = Screen.PrimaryScreen.Bounds.Height
        pixX = Screen.PrimaryScreen.Bounds.Width
        TruepixX = pixX : TruepixY = pixY : sclX = 1 : sclY = 1
        krytyczny = Nothing
        runowy = Nothing
        sprawdz = False

        ' FreeFile counts the files of each assembly apart: the program's FreeFile never hands out 255.
        druknum1 = 255
        FileOpen(druknum1, Sciezka("druk0.prn"), OpenMode.Output, OpenAccess.Write, OpenShare.Shared)

        ' The archives and the person list that Main creates when they are missing.
        For Each plik In {"Archiwum\Tarot.dat", "Archiwum\Karty.dat", "Archiwum\Iching.dat", "Osoby\Osoby.dat",
                          "Archiwum\ProjektKarty24.dat", "Archiwum\ProjektKarty32.dat", "Archiwum\ProjektKarty52.dat",
                          "Archiwum\ProjektTarotD.dat", "Archiwum\ProjektTarotM.dat", "Archiwum\ProjektTarotT.dat",
                          "Archiwum\ProjektRuny.dat"}
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Sciezka(plik)))
            If Not IO.File.Exists(Sciezka(plik)) Then IO.File.Create(Sciezka(plik)).Close()
        Next
        For Each folder In {"Obrazy", "Obrazy_Pdf", "Kopie ekranowe"}
            IO.Directory.CreateDirectory(Sciezka(folder))
        Next

        ' The person lists (Osoby\*.dat) and the current one from Spisy.txt.
        spistem = 0
        For Each plik In IO.Directory.GetFiles(Sciezka("Osoby"), "*.dat").OrderBy(Function(p) p)
            If FileLen(plik) Mod 238 = 0 Then
                spistem += 1
                spistemat(spistem) = IO.Path.GetFileNameWithoutExtension(plik)
            End If
        Next
        spistemat(0) = If(IO.File.Exists(Sciezka("Osoby\Spisy.txt")), IO.File.ReadAllLines(Sciezka("Osoby\Spisy.txt"))(0).Trim, "Osoby")
        spistemOld = spistem

        ' The designed spreads that the readings offer.
        projektK24 = Uklady("ProjektKarty24", ProjektKarty24, projektK24max)
        projektK32 = Uklady("ProjektKarty32", ProjektKarty32, projektK32max)
        projektK52 = Uklady("ProjektKarty52", ProjektKarty52, projektK52max)
        projektR = Uklady("ProjektRuny", ProjektRuny, projektRmax)
        projektTD = Uklady("ProjektTarotD", ProjektTarotD, projektTDmax)
        projektTM = Uklady("ProjektTarotM", ProjektTarotM, projektTMmax)
        projektTT = Uklady("ProjektTarotT", ProjektTarotT, projektTTmax)

        juld = False
        konwers = False
        ng = "00010203040506070809101112131415161718192021222324252627282930313233343536373839404142434445464748495051525354555657585960616263646566676869707172737475767778798081828384858687888990919293949596979899"
        nd = " 0 1 2 3 4 5 6 7 8 9101112131415161718192021222324252627282930313233343536373839404142434445464748495051525354555657585960616263646566676869707172737475767778798081828384858687888990919293949596979899"
        grubosc = 1 : skalaX = 1 : skalaY = 1 : skalaF = 1
        hName("Arial")
        hSize(8.5!)
        kopia = 0 : kopiaakt = 0
        pi = 4 * Math.Atan(1)
        q = pi / 180
        matka = ""
        ToolTip = False
        atrament = Color.Black
        barwa = atrament
        AktForm = 1
        horoskop = "menu"

        ' ustaw.txt: the settings, as Main reads them; a missing file gets the standard ones.
        Dim standard = "N S N N C N 1 D N 1 3 N N V T K T K T T L T T".Split(" "c)
        iDruk_num = FreeFile()
        If IO.File.Exists(Sciezka("ustaw.txt")) Then
            FileOpen(iDruk_num, Sciezka("ustaw.txt"), OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            For n = 1 To 23
                If EOF(iDruk_num) Then
                    For n1 = 1 To 23
                        iDruk(n1) = standard(n1 - 1)
                    Next
                    Exit For
                End If
                Input(iDruk_num, iDruk(n))
            Next
            FileClose(iDruk_num)
        Else
            For n = 1 To 23
                iDruk(n) = standard(n - 1)
            Next
            ZapiszUstawienia()
        End If
        Ustawienia()

        y = Now.Year : m = Now.Month : d = Now.Day : g = Now.Hour : f = Now.Minute
        horoskop = "menu"
        ' What a passed Roboczy.odczyt leaves behind: the demo's birth dates.
        Dim daty = "14031879 07111913 11021847 25021841 26071875 26071856 29091943 27021945 17071961 18111860 01061926 23111933 15111954 27061952 18101950 18061949 14041985 01071988".Split(" "c)
        For n = 0 To 17
            datawzor(n) = daty(n)
        Next
        wersjaProgramu()
        wersjaOpisow()
        wczytajMenu()
        WczytajIcing()
        WczytajRuny()
        WczytajUkładyRun()
        WczytajArkana1()
        WczytajUkłady()
        WczytajArkana2()
        wczytajOpisyTarot()
        WczytajUkłady2()
        WczytajUkłady2a()
        WczytajUkłady2b()
        wczytajKarty()
        wczytajOpisyKarty()
        forma = "Menu"
        ' What a passed porownaj leaves behind.
        sprawdz = True
        fal = 0
        ' The pointer rests in the screen's corner, off the windows, until a test moves it.
        Cursor.Position = New Point(0, 0)
        ' frmEzo fades in as at a real start; a job begins once it is fully shown.
        Czekaj(Function() Forms.frmEzo.Opacity = 1, 30)
    End Sub

    ''' <summary>The settings step of Main: what each iDruk entry turns into.</summary>
    Sub Ustawienia()
        wyraz = "1234567891234567891234567813535618899"
        For n = 1 To 36
            alf(n) = Mid(wyraz, n, 1)
        Next
        sek = (Second(TimeString)) * 6
        wersjaOpisow()
        lczas = If(iDruk(4) = "S", 0.25!, If(iDruk(4) = "N", 1, 4))
        moneta_polska = iDruk(5) <> "C"
        tczas = If(iDruk(6) = "S", 0.25!, If(iDruk(6) = "N", 1, 4))
        tlo = iDruk(7)
        WczytajTlo()
        taltar = iDruk(8)
        talia = If(taltar = "M", "małe", If(taltar = "D", "duże", If(taltar = "C", "cała", talia)))
        tkczas = If(iDruk(9) = "S", 0.25!, If(iDruk(9) = "N", 1, 4))
        tloK = iDruk(10)
        WczytajTloK()
        talkar = iDruk(11)
        talia = If(talkar = "2", "24", If(talkar = "3", "32", If(talkar = "5", "52", talia)))
        rozrozniaj = (iDruk(12) = "T")
        orient = (iDruk(14) = "H")
        lupOrient = orient
        orientacja = iDruk(14)
        centruj = (iDruk(15) = "T")
        wydruk_mono = (iDruk(16) = "M")
        kolor = -(iDruk(16) = "K")
        kolorek = 1
        stylXP = (iDruk(19) = "T")
        zapisPDF = (iDruk(20) = "T")
        taliaTarota = iDruk(21)
        If taliaTarota = "P" Then
            szerokosckart = 100
        ElseIf taliaTarota = "L" Then
            szerokosckart = 103
            wczytajBitmapyR()
        ElseIf taliaTarota = "Z" Then
            szerokosckart = 122
            wczytajBitmapyR()
        End If
        wybranaPamiec = Color.FromArgb(255, 192, 192)
        wybraneDane = Color.FromArgb(192, 192, 255)
        wybraneMiasta = Color.FromArgb(192, 255, 192)
        wybranaPamiec_tekst = Color.Black
        wybraneDane_tekst = Color.Black
        wybraneMiasta_tekst = Color.Black
    End Sub

    ''' <summary>Main's reading of one Archiwum\Projekt*.dat into its spread list.</summary>
    Private Function Uklady(plik As String, rekord As ValueType, ByRef ile As Object) As String()
        Dim ilosc As Short = FileLen(Sciezka("Archiwum\" & plik & ".dat")) / Len(rekord)
        Dim lista(ilosc) As String
        ile = ilosc
        If ilosc > 0 Then
            Dim nr = FreeFile()
            FileOpen(nr, Sciezka("Archiwum\" & plik & ".dat"), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(rekord))
            For r = 1 To ilosc
                FileGet(nr, rekord, r)
                lista(r) = Trim(CObj(rekord).ukladkartInfo)
            Next
            FileClose(nr)
        End If
        Return lista
    End Function

    ''' <summary>
    ''' Runs akcja and answers each message box that opens meanwhile with odpowiedz; returns their
    ''' texts, so a test sees what the program said.
    ''' </summary>
    Function Komunikaty(akcja As Action, Optional odpowiedz As DialogResult = DialogResult.OK) As List(Of String)
        Dim teksty As New List(Of String)
        Dim zegar As New Timer With {.Interval = 100}
        AddHandler zegar.Tick,
            Sub()
                For Each okno In Application.OpenForms.Cast(Of Form).ToList()
                    Dim pole = okno.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    If pole IsNot Nothing AndAlso okno.Visible Then
                        teksty.Add(CStr(pole.GetValue(okno)))
                        okno.DialogResult = odpowiedz
                    End If
                Next
            End Sub
        zegar.Start()
        Try
            akcja()
        Finally
            zegar.Dispose()
        End Try
        Return teksty
    End Function

    ''' <summary>Runs the program's events until warunek holds or the time runs out.</summary>
    Function Czekaj(warunek As Func(Of Boolean), Optional sekundy As Integer = 20) As Boolean
        Dim koniecCzasu = Now.AddSeconds(sekundy)
        Do Until warunek() OrElse Now > koniecCzasu
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return warunek()
    End Function

    ''' <summary>Yi Jing -> Rzuty komputerowe: "Czy warto?", the six throws, then Wykreśl.</summary>
    Sub WykresYiJing()
        Forms.frmEzo.mnuIcing.PerformClick()
        Forms.frmEzo.mnuDewRzutyKomp.PerformClick()
        Forms.frmIching.txtPytanie.Text = "Czy warto?"
        Forms.frmIching.cmdOK.PerformClick()
        Assert.True(Czekaj(Function() Not Forms.frmIching.cmdOK.Visible, 30))
        Forms.frmEzo.mnuWykresl.PerformClick()
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (nazwa As IntPtr) As IntPtr
    Private Declare Function XGetWindowAttributes Lib "libX11.so.6" (ekran As IntPtr, okno As IntPtr, atrybuty As Byte()) As Integer
    Private ekranX As IntPtr

    ''' <summary>
    ''' Whether X shows the form's window (map_state IsViewable, at byte 92 of XWindowAttributes on
    ''' 64-bit Linux): under Mono, Visible tells what the program asked for, not what is on screen.
    ''' </summary>
    Function NaEkranie(f As Form) As Boolean
        If ekranX = IntPtr.Zero Then ekranX = XOpenDisplay(IntPtr.Zero)
        Dim atrybuty(135) As Byte
        Return XGetWindowAttributes(ekranX, f.Handle, atrybuty) <> 0 AndAlso BitConverter.ToInt32(atrybuty, 92) = 2
    End Function

End Module
