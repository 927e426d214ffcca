Partial Module Deklar

    '------------------------------ Numerologia: dane osoby ------------------------------
    Public Imie1, Imie2, Imie3 As String
    Public Nazwisko1, Nazwisko2, Nazwisko3 As String
    Public Plec As String
    Public Podpis As String
    Public Pseudonim As String
    Public seksus As String
    Public jakosc As String
    Public ObecnyPodpis As Short
    ''' <summary>
    ''' The reduced life path, 1 to 9: it indexes dureacel, dureacelDos, dureacelEwe and the first
    ''' dimension of JakośćPodpisu.
    ''' </summary>
    Public DrogaŻ As Byte
    Public Uzy1, Uzy2, Uzy3, Uzy4, Uzy5, Uzy6 As Boolean
    Public Akt1, Akt2, Akt3, Akt4, Akt5, Akt6 As Boolean
    Public Pse1, Pse2 As Boolean
    Public dtz1, dtz2 As Boolean
    Public mbior, ybior As Short
    Public osoba1bior, osoba2bior As String
    Public data1bior, data2bior As String
    Public progzyc As Byte
    Public numerWczyt As Byte
    Public Akcept As Boolean
    Public korPodpis, korPseudo As Boolean

    '------------------------------ Numerologia: podpis i pseudonim ------------------------------
    Public bazasam, bazaspg, bazalit As Short
    Public pseudosam, pseudospg As Short
    Public n3, n4, n5, n9 As Short
    Public nl, np, op, ol As Short
    Public m1, m2, m3 As Short
    Public h, h1, h2, h3 As Short
    Public ik, ik1, ik2, ik3 As Short
    Public iks1, iks2, iks3 As Short
    Public lo As Short
    Public AktualnyRecord As Short
    ''' <summary>
    ''' lekar is indexed by vibration 1 to 9; wibra, zawPseudo and zawCałko by vibration - 1, 0 to 8.
    ''' </summary>
    Public lekar(9) As Short
    Public wibra(8), zawPseudo(8), zawCałko(8) As Short
    ''' <summary>
    ''' One entry per letter slot of frmPodpis, 0 to 23 like its tabelaLabeli.
    ''' </summary>
    Public flaga(23) As Short
    ''' <summary>
    ''' wibrasam(n, k) holds the k-letter choices out of n letters, n and k 1 to 8.
    ''' </summary>
    Public wibrasam(8, 8) As String
    ''' <summary>
    ''' Indexed by life path and signature number, both 1 to 9; values 0 to 33.
    ''' </summary>
    Public JakośćPodpisu(9, 9) As Byte
    Public CeleEkspresji As String
    Public celeDos, celeEwe As String
    Public durea As String
    Public dureacel(9), dureacelDos(9), dureacelEwe(9) As String

    '------------------------------ Numerologia: spisy imion i osób ------------------------------
    Public Imiona_mNum, Imiona_kNum As Byte
    Public Bierzmo_mNUm, Bierzmo_kNum As Byte
    Public LastIm, LastIk As Short
    Public alfi As String
    ''' <summary>
    ''' Indexed by Asc of a letter, which is an ANSI code 0 to 255.
    ''' </summary>
    Public porlit(255) As Short
    Public im As String
    Public k2 As Short
    Public o1, o2, ow As Single
    Public spis2 As String

    '------------------------------ Numerologia: program życia ------------------------------
    Public nk As Short
    ''' <summary>
    ''' xv(slot, letter): six name slots, letters 1 to 25 (the longest name the fields take).
    ''' </summary>
    Public xv(6, 25) As Short

    '------------------------------ Archiwa ------------------------------
    Public file_num, projektNum As Byte
    Public CurrentRecord As Short
    Public id As String
    Public pytanie As String
    Public dataproj As String
    Public ilekart As String
    Public ukladkart As String
    Public rozmiarkart As String
    Public kolejnekarty As String
    Public znaczeniekart As String
    Public taliakart As String
    Public taliaLPZ As String
    Public TaliaTarotaPam As String
    Public sygnifik As String
    Public sygnifi As String
    Public wyrazS As String
    Public układRun As String
    Public runkiarch As String
    Public typdew, hex_przed, hex_po As String
    Public hexp As Byte
    Public lk1, lk2 As Short

    '------------------------------ Tarot, karty, runy ------------------------------
    Public index As Short
    Public lk, lm, l2 As Short
    Public cgn As String
    Public sygni As String
    Public sygold As Short
    Public sygpar, sygwła As String
    Public zmjak, zmsyg As String
    Public ciagnij, ckk, ckt As Boolean
    Public wybierz, zloz As Boolean
    ''' <summary>
    ''' One per shuffle picture imgTasuj0 to imgTasuj77.
    ''' </summary>
    Public tarocik(77) As Image
    Public bitmapT As Bitmap
    Public ArkanBig As Boolean
    Public nieodwracalne, odwrócenie As Boolean
    Public minPaska, maxPaska As Short
    Public powKar, powWyk As Boolean
    Public dywNum As Byte
    ''' <summary>
    ''' The changed line values of frmIching, beside its d(6).
    ''' </summary>
    Public dz(6) As Byte

    '------------------------------ Rozmieszczenie kontrolek ------------------------------
    ''' <summary>
    ''' Design sizes for every form, beside kartaL and kartaT; the highest entry is 508 (frmPodpis,
    ''' 378 + 130).
    ''' </summary>
    Public kartaW(508), kartaH(508) As Short
    Public kartaF(508) As Single
    ''' <summary>
    ''' Label positions and sizes; the highest entry is 23 (frmRuny0).
    ''' </summary>
    Public labelL(23), labelT(23), labelW(23), labelH(23) As Short
    Public MeX, MeY As Integer
    Public hOld, wOld As Integer
    Public blokResize, blokuj As Boolean
    Public y1 As Single
    Public tloTar As Boolean

    '------------------------------ Druk i kopie ekranu ------------------------------
    Public graph As Graphics
    Public bitmapa As Bitmap
    Public druknum As Byte
    Public formDruk As String
    Public kopiuj As Boolean
    ''' <summary>
    ''' Indexed by the copy number, 1 to 255.
    ''' </summary>
    Public kopiaDruk(255) As Boolean
    Public kopiaHor(255) As String
    Public kopiaTab(255, 1) As String
    Public kopiaOrient As Boolean
    Public lw As String
    Public wyrazik As String
    Public framework As Boolean

End Module
