''' <summary>
''' Shows a grid of 32 picture boxes for a card layout inside the frmEzo MDI window, and lets the
''' user fill it by hand with classic cards chosen in frmWłasny. Hovering over a box sets the shared
''' index and calls wyswietlKarte, which sets the box tooltip and opens frmKarta beside the grid
''' with the card's picture and meaning. Clicking a box calls wstawKarte, which puts the chosen card
''' into an empty box or takes it back out of a full one. Both methods read and write module-wide
''' arrays (tarup, tas, tarwla, wyrObr and others) shared with the rest of the program, so a box's
''' card state lives there and not in the form. Load stores the base position of each box and Resize
''' scales the boxes, but Resize acts only after Activated has set forma to "Karty4".
''' </summary>
Public Class frmKarty4

    'ile obrazów jest na ekranie dla ewentualnego przywrócenia po Resize
    Dim x, k, ile As Short
    ''' <summary>
    ''' Set in wstawKarte when the search for a not-yet-used card number finds one; if it stays
    ''' False, the preview in frmWłasny is cleared.
    ''' </summary>
    Dim ok As Boolean
    ''' <summary>
    ''' Reads the box number from the shared index, so the caller must set index first. For a box
    ''' with a picture it shows the stored caption as the tooltip and fills frmKarta according to
    ''' the sign of tarup. A positive value loads the upright bitmap and meaning column 0; a
    ''' negative value loads the file ending in "o" and column 1. An empty box in the hand-made
    ''' layout only gets an instruction tooltip, and other empty boxes are left unchanged.
    ''' </summary>
    Private Sub wyswietlKarte()
        'tylko w trybie Karty obrazkowe
        'na podstawie indeksu wyświetleniu podetykietki graficznej
        'dla odwróconych Tarota są ścieżki zbliżone, typu: C:\Karty\Tarot_22o.bmp
        'dla kart angielskich podany jest numer wer. kolorowej pierwszej odwróconej
        '           kart klasycznych karta 27, zachodnich z syfra 41 karta 41

        Dim p() As PictureBox = {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5,
               imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13,
               imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18, imgKarta19, imgKarta20, imgKarta21,
               imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, imgKarta29,
               imgKarta30, imgKarta31}
        ' The array order follows the box numbers, so p(k) is the box whose handler set index.
        k = index
        'znaczenie w wyroczniach Tarota i odwrócenie livego Tarota
        If p(k).Image IsNot Nothing Then
            'jest obrazek to właściwe pozycje kart Tarota
            'wyroczni pojedynczych lub układu z bieżącego rozkładu
            'odwrócenie obliczone składowych z tablicy tarup
            If Strings.Right(wyrObr(k), 3) = " - " Then     'dla "- " w wynurzeniu znaku [brak] podane alc
                ' Captions built in wstawKarte end in " - " when the meaning text after it is
                ' empty. The last three characters are dropped so the tooltip ends at the card
                ' name and position, e.g. "X [ 3 ] - " shows as "X [ 3 ]".
                ToolTip1.SetToolTip(p(index), Strings.Left(wyrObr(k), Len(wyrObr(k)) - 3))
            Else
                ToolTip1.SetToolTip(p(index), wyrObr(k))
            End If
            If tarup(k) > 0 Then     'podstawienie w lewym panelu karty
                ' The file number is tarup minus one passed through Str, which puts a leading
                ' space before positive numbers; then its last two characters are kept. For
                ' example, tarup 5 gives Str(4) = " 4" and a name ending " 4.bmp", while tarup 13
                ' gives "12.bmp". Every file name in this form is built the same way.
                frmKarta.imgKarta.Image = New System.Drawing.Bitmap(Application.StartupPath & _
                   "/Karty/" & "Cassino_" & Strings.Right(Str(Math.Abs(tarup(k)) - 1), 2) & ".bmp")
                ' kar and opiskar are indexed from zero, hence the minus one; the title shows the
                ' card number and then its name.
                frmKarta.Text = " " & Str(Math.Abs(tarup(k))) & "  " & kar(Math.Abs(tarup(k)) - 1)
                frmKarta.lblZnaczenie.Text = opiskar(Math.Abs(tarup(k)) - 1, 0)
            ElseIf tarup(k) < 0 Then  'podstawienie w lewym panelu odwróconej karty
                frmKarta.imgKarta.Image = New System.Drawing.Bitmap(Application.StartupPath & _
                    "/Karty/" & "Cassino_" & Strings.Right(Str(Math.Abs(tarup(k)) - 1), 2) & "o.bmp")
                frmKarta.Text = " " & Str(Math.Abs(tarup(k))) & "  " & kar(Math.Abs(tarup(k)) - 1) & "  (odwr.)"
                frmKarta.lblZnaczenie.Text = opiskar(Math.Abs(tarup(k)) - 1, 1)
            Else
                ' A zero tarup means the box has a picture but no card number recorded yet, so the
                ' method stops before moving or showing frmKarta.
                MsgBox("Karta została wstawiona za szybko, przed wyświetleniem całego układu", _
                      MsgBoxStyle.Exclamation, układTarota)
                Exit Sub
            End If
            'ustawianie lokacji lewego obrazka
            If p(k).Left > Me.Width / 2 Then                'obrazek po prawej
                ' The preview goes on the side away from the hovered box. A box right of the
                ' middle, e.g. left 740 on a 990-wide form (740 > 495), puts frmKarta 20 points in
                ' from frmEzo's left edge; otherwise it sits 20 points in from this form's right
                ' edge.
                frmKarta.Left = frmEzo.Left + 20            'start form przy krawedzi lewej rodzica
            Else
                frmKarta.Left = frmEzo.Left + Me.Width - frmKarta.Width - 20
            End If
            ' Centred vertically on this form's height, offset by 18 and measured from frmEzo's
            ' top.
            frmKarta.Top = frmEzo.Top + (Me.Height - frmKarta.Height) / 2 + 18 ' start form w wysokości picbox.
            frmKarta.Show()     'obrazki o ile istnieją są zawsze widoczne, wyświetla same
        ElseIf wlasny And p(k).Image Is Nothing Then
            ToolTip1.SetToolTip(p(k), "Wstaw wybraną w prawym panelu kartę klasyczną klikając" & vbCrLf & "pustą kartę Układu, powtórne kliknięcie usunie kartę")
        End If
    End Sub

    ''' <summary>
    ''' Runs only for the hand-made layout while mnuWykresl is visible; otherwise a click does
    ''' nothing. It reads the shared index, so it relies on the same box's MouseEnter having set it.
    ''' An empty box receives the card shown in frmWłasny and a full one gives its card back. After
    ''' either case, the layout-complete check updates kartki and the frmEzo menus.
    ''' </summary>
    Private Sub wstawKarte()
        'tylko w układzie własnym kart klasycznych, dla wszystkich czterech trybów
        '   kart obrazkowych będzie to uwstawienie podetykiety, podstawienie
        '   odwrócenia oraz uaktualnienie tablic tas() i tarup()
        'podstawa dla podstawienia pustego obrazu jest podetykieta w wyroczniach 
        '   Tarota i odwrócenie w livim Tarocie

        Dim p() As PictureBox = {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5,
               imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13,
               imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18, imgKarta19, imgKarta20, imgKarta21,
               imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, imgKarta29,
               imgKarta30, imgKarta31}
        Dim i As Short
        If wlasny And frmEzo.mnuWykresl.Visible Then
            If p(index).Image Is Nothing Then        'klikający obrazek pusty - podstawić kartę
                ' A new Bitmap is made from the preview image, so the box holds its own copy and
                ' keeps it after the preview is changed or cleared below.
                p(index).Image = New System.Drawing.Bitmap(frmWłasny.imgKarta.Image)
                ToolTip1.SetToolTip(p(k), kar(Math.Abs(frmWłasny.vscTalia.Value) - 1))
                ' Only the absolute scrollbar value is stored here; the reversed sign of tarup is
                ' set later, in the odwrócenie branch.
                tarup(index) = Math.Abs(frmWłasny.vscTalia.Value)
                ' The first 2 + ls characters of kau(lj) give the number of positions. After the
                ' last two characters are dropped, field j of width 2 + ls starts at character (2
                ' + ls) * j + 1; with width 2, j = 1 reads characters 3-4 and j = 2 reads 5-6. The
                ' field equal to the clicked box number tells which position j the box stands for.
                For j As Short = 1 To Strings.Left(kau(lj), 2 + ls)      'numer karty w układzie własnym kart klasycznych
                    If CShort(Mid(Strings.Left(kau(lj), Len(kau(lj)) - 2), (2 + ls) * j + 1, 2 + ls)) = index Then
                        tas(j) = Math.Abs(frmWłasny.vscTalia.Value)
                        ' tarwla marks the card number as used, so the search below skips it and a
                        ' removal can free it again.
                        tarwla(tas(j)) = True
                        If frmWłasny.chkOdwrót.Checked Then
                            tas(j) = -tas(j)
                        End If
                        ' i is the position shown in captions and used with alc, while tas,
                        ' sciezkaTarot and toolcik are indexed by i + lz. If no field matches, i
                        ' keeps its initial 0.
                        i = j - lz
                        Exit For
                    End If
                Next j
                If odwrócenie Then
                    ' When identical-looking reversals are not distinguished, card numbers 3,
                    ' 5-20, 23 and 25-28 are forced upright; the condition excludes 1, 2, 4, 21,
                    ' 22, 24 and every number from 29 up.
                    If Not rozrozniaj And Math.Abs(tas(i + lz)) > 2 And Math.Abs(tas(i + lz)) <> 4 And
                      Math.Abs(tas(i + lz)) <> 21 And Math.Abs(tas(i + lz)) <> 22 And Math.Abs(tas(i + lz)) <> 24 And
                      Math.Abs(tas(i + lz)) < 29 Then
                        MsgBox("Zostało wybrane nierozróżnianie kart identycznych po odwróceniu. " &
                               "Karta zostanie wstawiona w pozycji nieodwróconej", MsgBoxStyle.Exclamation,
                               "Układ własny kart klasycznych")
                        ' The sign put on tas above is dropped and the caption omits "(odwr.)".
                        ' The box is then reloaded from the upright file, so the picture matches
                        ' even if a reversed image had been copied in.
                        tas(i + lz) = Math.Abs(tas(i + lz))
                        wyrObr(index) = kar(Math.Abs(tarup(index)) - 1) & " [" & Str(i) & " ] - " & alc(lj, i)
                        sciezkaTarot(i + lz) = Application.StartupPath & "/Karty/" & "Cassino_" & Strings.Right(Str(Math.Abs(tarup(index)) - 1), 2) & ".bmp"
                        p(index).Image = New System.Drawing.Bitmap(sciezkaTarot(i + lz))
                    Else
                        ' Here the caption, the stored path and the sign of tarup all take the
                        ' reversed form, and the box keeps the image copied from the preview.
                        wyrObr(index) = kar(Math.Abs(tarup(index)) - 1) & " (odwr.) [" & Str(i) & " ] - " & alc(lj, i)
                        sciezkaTarot(i + lz) = Application.StartupPath & "/Karty/" & "Cassino_" & Strings.Right(Str(Math.Abs(tarup(index)) - 1), 2) & "o.bmp"
                        tarup(index) = -tarup(index)
                    End If
                Else
                    ' Without odwrócenie only upright captions and paths are built, and tarup
                    ' stays positive.
                    wyrObr(index) = kar(Math.Abs(tarup(index)) - 1) & " [" & Str(i) & " ] - " & alc(lj, i)
                    sciezkaTarot(i + lz) = Application.StartupPath & "/Karty/" & "Cassino_" & Strings.Right(Str(Math.Abs(tarup(index)) - 1), 2) & ".bmp"
                End If
                ' Same trimming as in wyswietlKarte, done here so that the stored caption and its
                ' toolcik copy already lack the trailing separator.
                If Strings.Right(wyrObr(index), 3) = " - " Then wyrObr(index) = Strings.Left(wyrObr(index), Len(wyrObr(index)) - 3)
                ToolTip1.SetToolTip(p(index), wyrObr(index))
                ' When this position has no meaning text, the loop looks forward from i to the
                ' last position for the first one that has text and appends a reference to it. For
                ' example, an empty position 2 followed by a filled position 3 appends "znaczenie
                ' w rozkładzie jak [3]".
                If Trim(alc(lj, i)) = vbNullString Then
                    For n As Short = i To Strings.Left(kau(lj), 2 + ls)
                        If Trim(alc(lj, n)) <> vbNullString Then
                            wyrObr(index) = wyrObr(index) & "znaczenie w rozkładzie jak [" & n.ToString & "]"
                            ToolTip1.SetToolTip(p(index), wyrObr(index))
                            Exit For
                        End If
                    Next n
                End If
                ' Stored by position before i is reused as the loop variable below.
                toolcik(i + lz) = wyrObr(index)
                ile = ile + 1
                ok = False
                ' Moves the frmWłasny scrollbar to the lowest card number from 1 to lt that is
                ' still unused, so the next click offers a fresh card; with none left, the preview
                ' is emptied.
                For i = 1 To lt             'przy ciągnięciu karty bez cykli sprawdza wszystkie karty
                    If Not tarwla(i) Then   'dopóki nie osiągnie pustej i tylko ją ustawia
                        ok = True
                        frmWłasny.vscTalia.Value = CInt(i)
                        Exit For
                    End If
                Next i
                If Not ok Then
                    frmWłasny.imgKarta.Image = Nothing
                    frmWłasny.lblKarta.Text = vbNullString
                End If
            Else                          'klikający obrazek pełny - ściągnąć kartę
                ' A full layout had its cards appended to kartki at three characters per card.
                ' That tail is removed here before a card leaves the layout, so the next
                ' completion can append the sequence again. The length check keeps Left from
                ' receiving a negative length.
                If ile + lz = CShort(Strings.Left(kau(lj), ls + 2)) And Len(kartki) >= 3 * ile Then kartki = Strings.Left(kartki, Len(kartki) - 3 * ile)
                For m As Short = 1 + lz To Strings.Left(kau(lj), 2 + ls)
                    ' A box's card is found by matching tas against tarup, sign included; a zero
                    ' entry never matches, so freed positions are skipped.
                    If tas(m) = tarup(index) And tas(m) <> 0 Then
                        p(index).Image = Nothing
                        ToolTip1.SetToolTip(p(index), "Wstaw wybraną w prawym panelu kartę klasyczną klikając" & vbCrLf &
                                            "pustą kartę Układu, powtórne kliknięcie usunie kartę")
                        ' The removed card goes back into the preview only when the preview is
                        ' empty, which is the case once every card has been used. The reversal
                        ' check box and the scrollbar are set to match its sign and number.
                        If frmWłasny.imgKarta.Image Is Nothing Then
                            If tas(m) > 0 Then       'nie podstawiaj nowej karty do kontrolek, gdy
                                frmWłasny.imgKarta.Image = New System.Drawing.Bitmap(Application.StartupPath & _
                                        "/Karty/" & "Cassino_" & Strings.Right(Str(Math.Abs(tas(m)) - 1), 2) & ".bmp")
                                frmWłasny.chkOdwrót.Checked = False
                            Else
                                frmWłasny.imgKarta.Image = New System.Drawing.Bitmap(Application.StartupPath & _
                                      "/Karty/" & "Cassino_" & Strings.Right(Str(Math.Abs(tas(m)) - 1), 2) & "o.bmp")
                                frmWłasny.chkOdwrót.Checked = True
                            End If
                            frmWłasny.lblKarta.Text = Str(Math.Abs(tas(m))) & "  " & kar(Math.Abs(tas(m)) - 1)
                            liczbaPaska = Math.Abs(tas(m))
                            frmWłasny.vscTalia.Value = liczbaPaska
                        End If
                        ' Clearing tarup, tarwla and tas undoes the insert: the card can be drawn
                        ' again, and wyswietlKarte treats the box as empty.
                        tarup(index) = 0
                        tarwla(Math.Abs(tas(m))) = False
                        tas(m) = 0
                        wyrObr(index) = vbNullString
                        ile = ile - 1
                    End If
                Next m
            End If
            ' With every position filled, each tas value is appended to kartki right-aligned in
            ' three characters: 7 becomes "  7", -5 becomes " -5" and 12 becomes " 12". The
            ' drawing menus are hidden and the next, save and picture items are enabled; while the
            ' layout is incomplete, those items stay disabled.
            If ile + lz = CShort(Strings.Left(kau(lj), ls + 2)) Then ' rozłożone wszystkie karty
                For i = 1 + lz To CShort(Strings.Left(kau(lj), ls + 2))    'odczyt z tabeli kolejnych numerów kart układu
                    kartki = kartki & Space(3 - Len(tas(i).ToString)) & tas(i).ToString
                Next i
                frmEzo.mnuKolejne.Visible = False
                frmEzo.mnuLosuj.Visible = False
                frmEzo.mnuCiagnij.Visible = False
                frmEzo.mnuWykresl.Visible = True     'kontynuować wykładanie kart kolejne warianty?
                frmEzo.mnuNastepny.Visible = True
                frmEzo.mnuZapisz.Visible = True
                frmEzo.mnuWykresl.Enabled = True     'umożliwienie operacji podczas rozłożenia kart
                frmEzo.mnuNastepny.Enabled = True
                frmEzo.mnuZapisz.Enabled = True
                frmEzo.mnuObraz.Enabled = True
            Else
                frmEzo.mnuWykresl.Enabled = False    'uniemożliwienie operacji o ile obrazek wstawiany nie jest ostatnim
                frmEzo.mnuNastepny.Enabled = False   'po uzupełnieniu wszystkich pól rozkładu tych pozycji menu
                frmEzo.mnuZapisz.Enabled = False
                frmEzo.mnuObraz.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the child at the MDI client's top-left and sets forma to "Karty4" each time the form is
    ''' activated; frmKarty4_Resize does nothing until forma has this value.
    ''' </summary>
    Private Sub frmKarty4_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        'ustawienie właściwe wyglądu formy potomnej
        odkryj = vbNullString
        Me.Left = 0
        Me.Top = 0
        forma = "Karty4"

    End Sub

    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    ''' <summary>
    ''' Runs after the constructor; the base box geometry stored here is what frmKarty4_Resize
    ''' scales.
    ''' </summary>
    Private Sub frmKarty4_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        'właściwa umowa formy potomnej
        MdiParent = frmEzo
        BackColor = wybraneTloK
        Call menuTarot() 'przywrócenie właściwej szaty graficznej
        'oznaczenie wielkości obrazu komórki (bez uwzglednienia Panelu, stałe, nie zmieniają się)
        For n As Short = 0 To 31
            kartaW(n) = 84               'globalna tablica szerokości picbox. dla wszystkich kart
            kartaH(n) = 130              'globalna tablica wyosokości picbox. dla wszystkich kart
            kartaL(n) = 50 + 115 * (n Mod 8)    'gl. tabl. polożenie lewe picbox. dla wszystkich kart
            kartaT(n) = 12 + 146 * Int(n / 8)  'gl. tabl. polożenie gorne picbox. dla wszystkich kart
        Next n
        Call rozkładKart()                   'ustawienie pozycji
    End Sub

#Region "Sekwencja wyświetlania formki podetykietki dla każdego obrazka"
    ''' <summary>
    ''' MouseEnter on the form itself fires when the pointer moves off a picture box onto the
    ''' background, which hides the preview opened by wyswietlKarte.
    ''' </summary>
    Private Sub frmKarty4_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        'zamykanie jeśli mysz opuszcza formę
        If frmKarta.Visible Then frmKarta.Hide()
    End Sub

    ''' <summary>
    ''' Each box handler stores its own number in the shared index before calling wyswietlKarte;
    ''' that number must match the box's place in the p() arrays.
    ''' </summary>
    Private Sub imgKarta0_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta0.MouseEnter
        index = 0
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta1_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta1.MouseEnter
        index = 1
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta2_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta2.MouseEnter
        index = 2
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta3_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta3.MouseEnter
        index = 3
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta4_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta4.MouseEnter
        index = 4
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta5_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta5.MouseEnter
        index = 5
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta6_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta6.MouseEnter
        index = 6
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta7_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta7.MouseEnter
        index = 7
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta8_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta8.MouseEnter
        index = 8
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta9_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta9.MouseEnter
        index = 9
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta10_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta10.MouseEnter
        index = 10
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta11_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta11.MouseEnter
        index = 11
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta12_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta12.MouseEnter
        index = 12
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta13_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta13.MouseEnter
        index = 13
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta14_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta14.MouseEnter
        index = 14
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta15_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta15.MouseEnter
        index = 15
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta16_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta16.MouseEnter
        index = 16
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta17_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta17.MouseEnter
        index = 17
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta18_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta18.MouseEnter
        index = 18
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta19_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta19.MouseEnter
        index = 19
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta20_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta20.MouseEnter
        index = 20
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta21_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta21.MouseEnter
        index = 21
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta22_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta22.MouseEnter
        index = 22
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta23_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta23.MouseEnter
        index = 23
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta24_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta24.MouseEnter
        index = 24
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta25_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta25.MouseEnter
        index = 25
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta26_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta26.MouseEnter
        index = 26
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta27_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta27.MouseEnter
        index = 27
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta28_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta28.MouseEnter
        index = 28
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta29_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta29.MouseEnter
        index = 29
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta30_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta30.MouseEnter
        index = 30
        Call wyswietlKarte()
    End Sub

    Private Sub imgKarta31_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta31.MouseEnter
        index = 31
        Call wyswietlKarte()
    End Sub
#End Region
#Region "Sekwencja wstawiania kart kolejno dla każdego obrazka"
    Private Sub imgKarta0_Click(sender As Object, e As EventArgs) Handles imgKarta0.Click
        ' Only this click handler catches exceptions from wstawKarte and discards them; any
        ' changes made before the failure remain.
        Try
            Call wstawKarte()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The click handlers pass no box number: wstawKarte uses index, which this box's MouseEnter
    ''' set when the pointer reached it.
    ''' </summary>
    Private Sub imgKarta1_Click(sender As Object, e As EventArgs) Handles imgKarta1.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta2_Click(sender As Object, e As EventArgs) Handles imgKarta2.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta3_Click(sender As Object, e As EventArgs) Handles imgKarta3.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta4_Click(sender As Object, e As EventArgs) Handles imgKarta4.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta5_Click(sender As Object, e As EventArgs) Handles imgKarta5.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta6_Click(sender As Object, e As EventArgs) Handles imgKarta6.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta7_Click(sender As Object, e As EventArgs) Handles imgKarta7.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta8_Click(sender As Object, e As EventArgs) Handles imgKarta8.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta9_Click(sender As Object, e As EventArgs) Handles imgKarta9.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta10_Click(sender As Object, e As EventArgs) Handles imgKarta10.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta11_Click(sender As Object, e As EventArgs) Handles imgKarta11.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta12_Click(sender As Object, e As EventArgs) Handles imgKarta12.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta13_Click(sender As Object, e As EventArgs) Handles imgKarta13.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta14_Click(sender As Object, e As EventArgs) Handles imgKarta14.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta15_Click(sender As Object, e As EventArgs) Handles imgKarta15.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta16_Click(sender As Object, e As EventArgs) Handles imgKarta16.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta17_Click(sender As Object, e As EventArgs) Handles imgKarta17.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta18_Click(sender As Object, e As EventArgs) Handles imgKarta18.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta19_Click(sender As Object, e As EventArgs) Handles imgKarta19.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta20_Click(sender As Object, e As EventArgs) Handles imgKarta20.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta21_Click(sender As Object, e As EventArgs) Handles imgKarta21.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta22_Click(sender As Object, e As EventArgs) Handles imgKarta22.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta23_Click(sender As Object, e As EventArgs) Handles imgKarta23.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta24_Click(sender As Object, e As EventArgs) Handles imgKarta24.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta25_Click(sender As Object, e As EventArgs) Handles imgKarta25.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta26_Click(sender As Object, e As EventArgs) Handles imgKarta26.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta27_Click(sender As Object, e As EventArgs) Handles imgKarta27.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta28_Click(sender As Object, e As EventArgs) Handles imgKarta28.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta29_Click(sender As Object, e As EventArgs) Handles imgKarta29.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta30_Click(sender As Object, e As EventArgs) Handles imgKarta30.Click
        Call wstawKarte()
    End Sub

    Private Sub imgKarta31_Click(sender As Object, e As EventArgs) Handles imgKarta31.Click
        Call wstawKarte()
    End Sub
#End Region

    ''' <summary>
    ''' Scales the 32 boxes and the bottom label from the base geometry set in Load, and acts only
    ''' while forma is "Karty4".
    ''' </summary>
    Private Sub frmKarty4_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim p() As PictureBox = {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5,
               imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13,
               imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18, imgKarta19, imgKarta20, imgKarta21,
               imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, imgKarta29,
               imgKarta30, imgKarta31}

        If forma = "Karty4" Then
            ' With lupka set, each scale is the form size over the base 990 by 609, e.g. a width
            ' of 1485 gives skalaX 1.5. Otherwise both scales are 1 and the base layout is
            ' restored.
            If lupka Then               'możliwa zmiana wielkości po uprzednim zwiększeniu 
                skalaX = Me.Width / 990 'zmniejszanie tylko do wyjściowej wielkości MDI form
                skalaY = Me.Height / 609
            Else
                skalaX = 1                 'skala dotyczy tylko zmniejszania, powrotu do wielkości pierwotnej
                skalaY = 1
            End If
            ' A zero width or height gives a zero scale, and the layout is then skipped so the
            ' boxes are not collapsed.
            If skalaX <> 0 And skalaY <> 0 Then
                'wielkość obrazka BZ - bez Toolbar, BSL - bez StatusLine (bez uwzględniania Status + Tool, stałe, nie zmieniają się)
                For n As Short = 0 To 31
                    ' Width, height and top all use skalaY, so boxes keep their 84 by 130
                    ' proportions; only the left position follows skalaX.
                    p(n).Width = kartaW(n) * skalaY
                    p(n).Height = kartaH(n) * skalaY
                    p(n).Left = kartaL(n) * skalaX
                    p(n).Top = kartaT(n) * skalaY
                Next n

                lblCartamundi.Left = 6 * skalaX
                lblCartamundi.Top = Me.Height - CInt(15 * skalaY)
                lblCartamundi.Width = 498 * skalaX
                lblCartamundi.Height = 12 * skalaY
                ' The font size is scaled from 6.75 by skalaY; a new Font is created because a
                ' font's size cannot be changed in place.
                lblCartamundi.Font = New System.Drawing.Font(lblCartamundi.Font.Name, CSng(6.75 * skalaY), lblCartamundi.Font.Style, lblCartamundi.Font.Unit)

                ' The form is then sized to frmEzo less 20 and 70 points. When this changes the
                ' size, Resize is raised again and the scales are recomputed from the new size.
                Me.Width = frmEzo.Width - 20        'formy kart 20 punktów na boki i 70 u góry dołu
                Me.Height = frmEzo.Height - 70
            End If
        End If
    End Sub

End Class
