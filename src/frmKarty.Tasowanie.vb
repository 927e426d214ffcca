' Mixes, shuffles and cuts the deck held in the shared array tar. Each entry of tar is a card
' number, and its sign picks the back image that is drawn: Rewers.bmp for positive, Rewerso.bmp
' for negative. Each handler fans the PictureBoxes imgTasuj0–51 and painted card backs across
' panKarty to show the operation. It then writes the new order back into tar through the scratch
' arrays tas, tasup and tarup, which serve as used flags, cut lists and a restacking buffer. The
' cutting handlers first call ukryjKarty and złóżKarty, and the mix, shuffle and cut handlers
' ignore clicks while frmEzo.Opacity is below 1. Afterwards UkładKart runs when chkTest is
' checked, and the mix and shuffle handlers add a hint about the next step to txtUwagi.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D 'dodane do możliwości rotacji obrazka

Partial Public Class frmKarty
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mixes by drawing a random value for each position and rejecting values already used, so
    ''' tar(1..lt-lz) ends as a signed permutation; each card is painted at a random, accumulating
    ''' rotation.
    ''' </summary>
    Private Sub cmdMieszaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMieszaj.Click
        Dim g As Graphics
        Dim r As New Random
        g = Me.panKarty.CreateGraphics
        Dim PictureBox() As PictureBox = New PictureBox() {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, _
         imgtasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}
        Dim sign2 As String
        Dim x As Short
        If frmEzo.Opacity < 1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        wyraz = " "
        Me.txtUwagi.Text = Nothing
        ukryjKarty()
        ' Clears the used flag of every value now in tar; Math.Abs is needed because reversed
        ' cards are stored as negative numbers.
        For x = 1 To lt                                          '--- miejsca na kupce
            tasup(Math.Abs(tar(x))) = 0
        Next x

        ' With lz = 1 the last card stays out of the draw: its value is flagged as used, so the
        ' loop below fills lt-1 positions from the lt-1 free values, which is why the rejection
        ' loop can always find a free value.
        If lz = 1 Then tasup(Math.Abs(tar(lt))) = 1     '--- przerwano tasowanie w trakcie

        l1 = 0

        For x = 1 To lt - lz
            Randomize(System.DateTime.Now.Millisecond)
            Do
                zet = Rnd() 'losowanie wartości mnożnika
                l = Int(lt * Rnd()) + 1
                i = Int((360 * Rnd()))                                'losowanie kąta obrotu
                ' Int(Rnd() - 0.5) is -1 when Rnd() < 0.5 and 0 otherwise; the next line turns 0
                ' into 1 because True is -1 in VB (k -= -1), so k ends as +1 or -1 with roughly
                ' equal chance.
                k = Math.Sign((Int(Rnd() - 0.5)))                     'wyznaczenie znaku
                k -= (k = 0)
            Loop While tasup(Math.Abs(l * k)) = 1
            tar(x) = l * k
            tasup(Math.Abs(l * k)) = 1

            wyraz = wyraz & Str(tar(x)) & " "

            ' RotateTransform adds to the transform already on g, so each card's angle is the sum
            ' of every angle drawn so far, not i alone.
            g.RotateTransform(i)

            If tar(x) > 0 Then
                ' Both width and height are scaled by skalaY, while the horizontal step between
                ' cards uses skalaX.
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewers.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
            Else
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewerso.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
            End If
            PictureBox(x - 1).BringToFront()
            PictureBox(x - 1).Refresh()
            l1 += (11 * skalaX)

        Next

        If chkTest.Checked Then UkładKart()

        ' cmdTasuj_Click reads lo to decide whether to ask for a mix first.
        lo = True 'flaga oznaczająca, że właśnie przemieszano karty
        zloz = False
        Me.txtUwagi.Text = " Karty zostały przemieszane"
        ' With li = 0, sign2 is the upper-cased first of the last two characters of kau(lj), e.g.
        ' a name ending "sy" gives "S"; otherwise it is sygnifik.
        If li = 0 Then
            sign2 = UCase(Microsoft.VisualBasic.Mid(Microsoft.VisualBasic.Right(kau(lj), 2), 1, 1))
        Else
            sign2 = sygnifik
        End If
        ' Only the first unmet condition adds a hint: the layout first, then the significator,
        ' then the question.
        If Trim(cboUkład.Text) = Nothing Then
            Me.txtUwagi.Text = txtUwagi.Text & " - wybierz jeden z układów kart tradycyjnych"
        ElseIf (sign2 = "S" Or sign2 = sygnifik) And syg = 0 Then ' sygnifikato jeszcze nie wybrane
            Me.txtUwagi.Text = txtUwagi.Text & " - wybierz kartę Sygnifikatora"
        ElseIf lj > 0 And txtPytanie.Text = Nothing Then 'gdy nie zadano pytania
            Me.txtUwagi.Text = txtUwagi.Text & " - zadaj pytanie, na które oczekujesz odpowiedzi"
        End If

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Shuffles by cutting the deck at up to 10 random points (fewer for smaller decks), laying the
    ''' piles side by side and restacking them in reverse pile order.
    ''' </summary>
    Private Sub cmdTasuj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTasuj.Click
        Dim g As Graphics
        g = Me.panKarty.CreateGraphics
        Dim PictureBox() As PictureBox = New PictureBox() {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, _
         imgTasuj32, imgTasuj33, imgtasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}
        Dim sign2 As String
        Dim r As New Random
        Dim x As Short
        Dim j As Short
        Dim lp As Short
        If frmEzo.Opacity < 1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ukryjKarty()        'odkrywanie kart wyjściowych na czas tasowania
        złóżKarty()
        ' Str adds a leading space, so Right(..., 2) yields e.g. " 7" or "45", and wyraz becomes a
        ' number from 0 to 99 taken from the millisecond.
        wyraz = Microsoft.VisualBasic.Right(Str(DateTime.Now.Millisecond), 2) 'liczba milisekund z ostatnich 2 cyfr
        'usunięcie ewentualnej kropki z losowej wartości
        If Microsoft.VisualBasic.Left(wyraz, 1) = "." Then wyraz = Microsoft.VisualBasic.Right(wyraz, 1) & "0"
        ' Gives the cut count i: 1..10 for 52 cards, 1..6 for 32, and 1..4 otherwise. For example,
        ' wyraz = 73 with lt = 52 gives Int(7.3) + 1 = 8.
        If lt = 52 Then     'liczba przełożeń przy 4 (lub 2) kupkach (10, 18 lub 26) 
            i = Int(0.1 * CShort(wyraz)) + 1
        ElseIf lt = 32 Then   'dla Tarota
            i = Int(0.06 * CShort(wyraz)) + 1
        Else                    'cała talia stosowana w wróżbach
            i = Int(0.04 * CShort(wyraz)) + 1
        End If
        Randomize(System.DateTime.Now.Millisecond)
        ' Draws i cut points in 1..lt-lz. When a new point equals an earlier one, the earlier one
        ' becomes lt-lz, the deck-end value dropped later, so duplicates collapse into one cut.
        ' The Do body runs only once because of Exit Do.
        For x = 1 To i
            Do
                k = Int((lt - lz) * Rnd()) + 1
                tas(x) = k
                For j = 1 To x - 1
                    If tas(j) = k Then
                        tas(j) = lt - lz
                    End If
                Next j
                Exit Do
            Loop
        Next x

        'sortowanie malejące do tablicy tasup z pominięciem 'Śledzia', podczas tego sortowania uzyskujemy
        'ostatni element, po którym nastąpi umieszczenie kart i kupcach
        wyraz2 = " "

        ' After the nested loop above, j equals i, so this sets tasup(1..i) to lt-lz as the
        ' starting maximum for each slot.
        For x = 1 To j
            tasup(x) = lt - lz    ' początkowe przyjęcie wartości najwyższej na pozycje
        Next
        ' Sorts ascending by selection: each pass finds the smallest remaining tas value, stores
        ' it in tasup(x) and overwrites it in tas with lt-lz so it is not picked again.
        For x = 1 To i
            For j = 1 To i
                If tas(j) < tasup(x) Then
                    tasup(x) = CType(tas(j), Int16)
                    k = j
                End If
            Next j
            tas(k) = lt - lz
        Next x

        ' Cuts equal to lt-lz (the deck end or collapsed duplicates) sort last, so i shrinks to
        ' the count of real cuts. For example, with lt-lz = 52 the draws 30, 10, 30 become 52, 10,
        ' 30, which sort to 10, 30, 52, so i = 2.
        For x = 1 To i
            If tasup(x) = lt - lz Then
                i = x - 1
                Exit For
            End If
        Next x


        ' Test mode shows the cut count and, in the loop below, each cut position.
        If chkTest.Checked Then
            Me.txtKupki.Text = " Przełożeń:" & Str(i)
            Me.txtPrzełożenia.Text = " Miejsca przełożeń: "
        End If


        ij = 1
        l1 = 0

        ' Pile j covers cards ij..tasup(j); the PictureBox array is 0-based, hence the -1. Cards
        ' in a pile step 9 px and piles get 36 px extra between them, both scaled by skalaX.
        For j = 1 To i
            If chkTest.Checked Then Me.txtPrzełożenia.Text = Me.txtPrzełożenia.Text & tasup(j).ToString & " "
            For x = ij - 1 To tasup(j) - 1  'przenoszenie powyżej karty przełożenia
                PictureBox(x).Left = l1
                PictureBox(x).BringToFront()
                PictureBox(x).Refresh()
                If tar(x) > 0 Then
                    g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewers.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
                Else
                    g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewerso.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
                End If
                l1 += (9 * skalaX)
            Next x
            ij = (tasup(j) + 1)
            l1 += (36 * skalaX)

        Next j

        'przenoszenie ostatniego odłożenia podział na 2 części umożliwi przełożenie pojedyńczej karty
        If tasup(i) < lt - lz Then

            For x = ij - 1 To lt - lz - 1  'przenoszenie powyżej karty przełożenia
                PictureBox(x).Left = l1
                PictureBox(x).BringToFront()
                PictureBox(x).Refresh()
                If tar(x + 1) > 0 Then
                    g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewers.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
                Else
                    g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewerso.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
                End If
                l1 += (9 * skalaX)
            Next x
        End If

        'jeżeli i jest 'Śledziem', ponieważ jest nożliwość 'przełożenia powyżej 4 kart

        k = 1   'ustawienie wskaźnika tablicy tarup na pierwszą pozycję
        ' lp keeps the x position of the last card drawn, so the new bottom card can be repainted
        ' there after restacking.
        lp = l1 - (9 * skalaX)   'zapamiętanie ostatniej pozycji kursora
        l1 = 1
        ' The sentinel lt-lz closes the final pile, so the loop below handles i+1 piles.
        tasup(i + 1) = lt - lz
        For x = 1 To i + 1 'przełożenie kart jako mniejszych kupek, licznik j musi obejmować 1 za dużo przełożeń
            For j = k To tasup(x)
                ' The pile from k to tasup(x) lands in tarup starting at lt-lz-tasup(x)+1, which
                ' reverses the pile order and keeps the order inside each pile. For 10 cards cut
                ' at 3 and 7, cards 1..3 go to 8..10, cards 4..7 stay at 4..7, and cards 8..10 go
                ' to 1..3.
                tarup(lt - lz - tasup(x) + l1) = tar(j)
                l1 = l1 + 1
            Next j
            k = tasup(x) + 1
            l1 = 1

        Next x

        'przepisanie wykonanego przetasowania z tarup do tar
        For x = 1 To lt - lz
            tar(x) = tarup(x)
        Next x
        ' Repaints the back of the card that is now last in tar, at lp.
        If tar(lt - lz) > 0 Then
            g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewers.bmp"), lp, 0, 113 * skalaY, 175 * skalaY)
        Else
            g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewerso.bmp"), lp, 0, 113 * skalaY, 175 * skalaY)
        End If

        If chkTest.Checked Then UkładKart()

        olo = True 'każe oznaczająca, że właśnie tasowano karty

        zloz = False

        If li = 0 Then
            sign2 = UCase(Microsoft.VisualBasic.Mid(Microsoft.VisualBasic.Right(kau(lj), 2), 1, 1))
        Else
            sign2 = sygnifik
        End If
        Me.txtUwagi.Text = " Karty zostały przetasowane"
        ' The mix hint appears only when chkWspak is checked and no mix has set lo; unlike
        ' cmdMieszaj_Click, the significator test here compares sign2 with "S" or "Y".
        If chkWspak.Checked And Not lo Then
            Me.txtUwagi.Text = txtUwagi.Text & " - przemieszaj lub odwróć karty"
        ElseIf Trim(cboUkład.Text) = Nothing Then
            Me.txtUwagi.Text = txtUwagi.Text & " - wybierz jeden z układów kart tradycyjnych"
        ElseIf (sign2 = "S" Or sign2 = "Y") And syg = 0 Then
            Me.txtUwagi.Text = txtUwagi.Text & " - wybierz kartę Sygnifikatora"
        ElseIf txtPytanie.Text = Nothing Then
            Me.txtUwagi.Text = txtUwagi.Text & " - zadaj pytanie, na które oczekujesz odpowiedzi"
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdZłóż_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZłóż.Click

        złóżKarty()

    End Sub

    ''' <summary>
    ''' Hides frmEzo before closing this form. When the own-draw window is in use (wlasny or los =
    ''' "W"), it closes that window and clears both flags, then reloads the menu.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        frmEzo.Hide()
        Me.Close()
        frmEzo.Text = "EZOTERYK 2.0 DEMO"

        If wlasny Or los = "W" Then 'zamknięcie i usunięcie okna własnego losowania
            frmWłasny.Close()
            wlasny = False
            los = Nothing
        End If

        wczytajMenu()

    End Sub

    ''' <summary>
    ''' Makes one cut. The cut point lies in 1..lt-lz-1, so both piles hold at least one card; the
    ''' piles are drawn 121 px apart (scaled) and then swapped.
    ''' </summary>
    Private Sub cmdPrzełóż2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrzełóż2.Click

        Dim g As Graphics
        Dim PictureBox() As PictureBox = New PictureBox() {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, _
         imgtasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}
        Dim r As New Random
        Dim x As Short
        Dim j As Short
        If frmEzo.Opacity < 1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        ukryjKarty()        'odkrywanie kart wyjściowych na czas tasowania
        złóżKarty()

        ' Reseeds from the current millisecond before the single draw.
        Randomize(Now.Millisecond) 'zainicjowanie generatora liczb pseudolosowych czasem	

        k = Int((lt - lz - 1) * Rnd()) + 1
        tas(1) = k

        If chkTest.Checked Then
            Me.txtKupki.Text = " Przełożeń: 1"
            txtPrzełożenia.Text = " Miejsce przełożenia: " & Str(tas(1)) & " karta"
        End If
        ij = 1
        l1 = 0
        g = panKarty.CreateGraphics

        ' The first pile is cards 1..tas(1), shown in PictureBoxes 0..tas(1)-1.
        For x = ij - 1 To tas(1) - 1  'przenoszenie powyżej karty przełożenia
            PictureBox(x).Left = l1
            PictureBox(x).BringToFront()
            PictureBox(x).Refresh()
            If tar(x) > 0 Then
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewers.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
            Else
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewerso.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
            End If
            l1 += (11 * skalaX)
        Next x

        l1 += (121 * skalaX)
        For x = tas(1) To lt - lz - 1  'przenoszenie powyżej karty przełożenia
            PictureBox(x).Left = l1
            PictureBox(x).BringToFront()
            PictureBox(x).Refresh()
            If tar(x) > 0 Then
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewers.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
            Else
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewerso.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
            End If
            l1 += (11 * skalaX)
        Next x

        k = 1   'ustawienie wskaźnika tablicy tarup na pierwszą pozycję
        l1 = 1
        ' The sentinel closes the second pile. For 32 cards cut at 12, cards 1..12 move to 21..32
        ' and cards 13..32 move to 1..20.
        tas(2) = lt - lz

        For x = 1 To 2  'przełożenie kart jako mniejszych kupek, licznik j musi obejmować 1 za dużo przełożeń
            For j = k To tas(x)
                tarup(lt - lz - tas(x) + l1) = tar(j)
                l1 = l1 + 1
            Next j
            k = tas(x) + 1
            l1 = 1

        Next x

        'przepisanie wykonanego przetasowania z tarup do tar
        For x = 1 To lt - lz
            tar(x) = tarup(x)
        Next x

        ' UkładKart runs only in test mode, after tar holds the new order.
        If chkTest.Checked Then UkładKart()

        zloz = False
        Me.txtUwagi.Text = " Karty zostały przełożone"

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Makes two cuts, giving three piles that are restacked in reverse order as in cmdTasuj_Click.
    ''' </summary>
    Private Sub cmdPrzełóż3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrzełóż3.Click
        Dim g As Graphics
        Dim PictureBox() As PictureBox = New PictureBox() {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, _
         imgtasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}
        Dim r As New Random
        Dim x As Short
        Dim j As Short
        If frmEzo.Opacity < 1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        ukryjKarty()        'odkrywanie kart wyjściowych na czas tasowania
        złóżKarty()

        Randomize(Now.Millisecond) 'zainicjowanie generatora liczb pseudolosowych czasem	

        k = Int((lt - lz - 1) * Rnd()) + 1
        tas(1) = k

        ' Redraws the second cut until it differs from the first. With both cuts in 1..lt-lz-1,
        ' this keeps each of the three piles non-empty.
        Do
            Randomize(Now.Millisecond) 'zainicjowanie generatora liczb pseudolosowych czasem	
            k = Int((lt - lz - 1) * Rnd()) + 1
            tas(2) = k
            If tas(1) <> tas(2) Then Exit Do
        Loop
        ' The pile loops need tas(1) < tas(2); if they were reversed, the middle loop would run
        ' zero times and the piles would overlap.
        If tas(1) > tas(2) Then 'zamiana tas1 i tas2
            swapInt(tas(1), tas(2))
        End If
        If chkTest.Checked Then
            Me.txtKupki.Text = " Przełożeń: 2"
            txtPrzełożenia.Text = " Miejsca przełożeń: " & Str(tas(1)) & " " & Str(tas(2))
        End If


        g = panKarty.CreateGraphics

        ij = 1
        l1 = 0

        For x = ij - 1 To tas(1) - 1  'przenoszenie powyżej karty przełożenia
            PictureBox(x).Left = l1
            PictureBox(x).BringToFront()
            PictureBox(x).Refresh()
            If tar(x) > 0 Then
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewers.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
            Else
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewerso.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
            End If
            l1 += (11 * skalaX)
        Next x
        ' A 121 px gap (scaled) separates the piles, the same as in cmdPrzełóż2_Click.
        l1 += (121 * skalaX)

        For x = tas(1) To tas(2) - 1  'przenoszenie powyżej karty przełożenia
            PictureBox(x).Left = l1
            PictureBox(x).BringToFront()
            PictureBox(x).Refresh()
            If tar(x) > 0 Then
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewers.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
            Else
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewerso.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
            End If
            l1 += (11 * skalaX)
        Next x
        l1 += (121 * skalaX)

        For x = tas(2) To lt - lz - 1  'przenoszenie powyżej karty przełożenia
            PictureBox(x).Left = l1
            PictureBox(x).BringToFront()
            PictureBox(x).Refresh()
            If tar(x) > 0 Then
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewers.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
            Else
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewerso.bmp"), l1, 0, 113 * skalaY, 175 * skalaY)
            End If
            l1 += (11 * skalaX)
        Next x


        k = 1   'ustawienie wskaźnika tablicy tarup na pierwszą pozycję
        l1 = 1
        ' The sentinel closes the third pile. For 10 cards cut at 3 and 7, the piles land at
        ' 8..10, 4..7 and 1..3.
        tas(3) = lt - lz
        For x = 1 To 3  'przełożenie kart jako mniejszych kupek, licznik j musi obejmować rzeczywistą ilość wydzielonych kupek
            For j = k To tas(x)
                tarup(lt - lz - tas(x) + l1) = tar(j)
                l1 = l1 + 1
            Next j
            k = tas(x) + 1
            l1 = 1

        Next x

        'przepisanie wykonanego przetasowania z tarup do tar
        For x = 1 To lt - lz
            tar(x) = tarup(x)
        Next x
        If chkTest.Checked Then UkładKart()
        zloz = False
        ' Sets only the done message; unlike mixing and shuffling, no next-step hint follows.
        Me.txtUwagi.Text = " Karty zostały przełożone na trzy kupki"

        Me.Cursor = Cursors.Default

    End Sub

End Class
