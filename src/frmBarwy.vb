''' <summary>
''' MDI child of frmEzo for picking one of six backgrounds; kolor holds the pick, 1 to 6, until
''' Akceptuj stores it.
''' </summary>
Public Class frmBarwy
    ' barwy.frm
    ' kolor kolorujący
    Dim kolor As Byte
    ' blokada buforowania autoSkalowania
    Dim blokuj As Boolean = True

    '****************************************************
    '********************WCZYTAJ BARWYLOCAL**************
    '****************************************************
    '****************************************************
    ' Wczytywanie zmiennych kart z zapamietanej listy
    '****************************************************
    Private Sub wczytajBarwyLocal()
        ' The order here sets the slot: control i is kept at index i + 16 of the shared karta
        ' arrays. Indices 12 to 35 must stay the 24 small card pictures, and frmBarwy_Resize must
        ' list the same 38 controls in the same order.
        ' From 16, past slots 0 to 15 of frmUstawienia, which stays open behind this window: at
        ' 15 picKolor1 took the place of its cmdAkceptuj, which its next Resize moved there.
        Dim tablica() As Control = New Control() _
        {Me.picKolor1, Me.picKolor2, Me.picKolor3, Me.picKolor4, Me.picKolor5, Me.picKolor6, _
         Me.cmdKolor1, Me.cmdKolor2, Me.cmdKolor3, Me.cmdKolor4, Me.cmdKolor5, Me.cmdKolor6, _
         Me.pic11, Me.pic12, Me.pic13, Me.pic14, Me.pic21, Me.pic22, Me.pic23, Me.pic24, _
         Me.pic31, Me.pic32, Me.pic33, Me.pic34, Me.pic41, Me.pic42, Me.pic43, Me.pic44, _
         Me.pic51, Me.pic52, Me.pic53, Me.pic54, Me.pic61, Me.pic62, Me.pic63, Me.pic64, _
         Me.cmdAnuluj, Me.cmdAkceptuj}
        ' Design sizes are captured only once, so later resizes always scale from the originals
        ' and never from already scaled values. Until this runs, Resize moves nothing.
        If blokuj Then
            Dim i As Short
            For i = 0 To 37
                kartaL(i + 16) = tablica(i).Left
                kartaT(i + 16) = tablica(i).Top
                kartaW(i + 16) = tablica(i).Width
                kartaH(i + 16) = tablica(i).Height
                kartaF(i + 16) = tablica(i).Font.Size
            Next
            blokuj = False
        End If
    End Sub
    '****************************************************
    '********************NAGŁÓWEK************************
    '****************************************************
    '****************************************************
    ' Podpisanie kart
    '****************************************************
    Private Sub nagłówek()
        ' Str puts a leading space before a positive number, so 3 shows as " 3".
        frmEzo.Text = "EZOTERYK 2.0 DEMO" & _
            "      W Y B Ó R   K O L O R U   T Ł A   R O Z K Ł A D Ó W   K A R T   T A R O T A  " & _
            " -   WYBRANE TŁO:" & Str(kolor)
    End Sub
    '****************************************************
    '**************************OBIEKTY (PICTUREBOX)******
    '****************************************************
    '****************************************************
    ' Zdarzenia przyciskow pictureBox na formie,
    ' nie maja większego sensu operacyjnego.
    '****************************************************
    Private Sub picKolor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKolor1.Click
        ' The sample tables pick the colour just as the numbered buttons do.
        kolor = 1 : nagłówek()
    End Sub
    Private Sub picKolor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKolor2.Click
        kolor = 2 : nagłówek()
    End Sub
    Private Sub picKolor3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKolor3.Click
        kolor = 3 : nagłówek()
    End Sub
    Private Sub picKolor4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKolor4.Click
        kolor = 4 : nagłówek()
    End Sub
    Private Sub picKolor5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKolor5.Click
        kolor = 5 : nagłówek()
    End Sub
    Private Sub picKolor6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKolor6.Click
        kolor = 6 : nagłówek()
    End Sub
    '****************************************************
    '********************PRZYCISKI**********************
    '****************************************************
    '****************************************************
    ' Zdarzenia przycisków na formie
    ' ustawiają kolor do wczytania
    '****************************************************
    Private Sub cmdKolor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKolor1.Click
        kolor = 1 : nagłówek()
    End Sub
    Private Sub cmdKolor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKolor2.Click
        kolor = 2 : nagłówek()
    End Sub
    Private Sub cmdKolor3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKolor3.Click
        kolor = 3 : nagłówek()
    End Sub
    Private Sub cmdKolor4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKolor4.Click
        kolor = 4 : nagłówek()
    End Sub
    Private Sub cmdKolor5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKolor5.Click
        kolor = 5 : nagłówek()
    End Sub
    Private Sub cmdKolor6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKolor6.Click
        kolor = 6 : nagłówek()
    End Sub
    '****************************************************
    '********************FORMA***************************
    '****************************************************
    '****************************************************
    ' Zdarzenia i ustawienia FORMY
    '****************************************************
    Private Sub frmBarwy_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing forma stops Resize from touching controls after the form has closed.
        forma = vbNullString
    End Sub
    Private Sub frmBarwy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.MdiParent = frmEzo
    End Sub
    Private Sub frmBarwy_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Top = 0 : Me.Left = 0
        ' forma must be set before any scaling, because Resize acts only while it reads "Barwy".
        forma = "Barwy"
        wczytajBarwyLocal()
        If tloTar Then
            ' iDruk holds text; CByte needs a whole number from 0 to 255 here.
            kolor = CByte(iDruk(7))
        Else
            kolor = CByte(iDruk(10))
        End If
        nagłówek()
    End Sub
    '****************************************************
    '********************OBSLUGA AKCEPTUJ/ANULUJ*********
    '****************************************************
    '****************************************************
    ' Akceptacja/anulowanie akcji (funkcji)
    '****************************************************
    '  WYJŚCIE z klikiem ZATWIERDŹ (akceptuj)
    Private Sub cmdAkceptuj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAkceptuj.Click
        ' tlo must be set before WczytajTlo applies it and before it is written to iDruk(7) and
        ' saved.
        tlo = kolor
        WczytajTlo()
        iDruk(7) = tlo.ToString()
        ZapiszUstawienia()
        frmEzo.Hide() : Me.Close()
        ' frmEzo first: under Mono a hidden MDI child stays hidden when shown under a hidden parent.
        frmEzo.Show() : frmUstawienia.Show()
    End Sub
    ' WYJŚCIE z klikiem ANULUJ (KASUJ,DEL)
    Private Sub cmdAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnuluj.Click
        frmEzo.Hide() : Me.Close()
        ' frmEzo first: under Mono a hidden MDI child stays hidden when shown under a hidden parent.
        frmEzo.Show() : frmUstawienia.Show()
    End Sub
    '****************************************************
    '********************Auto Skalowanie*****************
    '****************************************************
    '****************************************************
    ' Skalowanie kart
    ' DWIP-30% na formie maksymalizowanej (zmiana proporcji)
    ' ponizej zdarzenia maksymalizacja okienka ezoteryk
    '****************************************************
    Private Sub frmBarwy_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Wczytywanie zmiennych kart z zapamietanej listy
        Dim tablica() As Control = New Control() _
             {Me.picKolor1, Me.picKolor2, Me.picKolor3, Me.picKolor4, Me.picKolor5, Me.picKolor6, _
              Me.cmdKolor1, Me.cmdKolor2, Me.cmdKolor3, Me.cmdKolor4, Me.cmdKolor5, Me.cmdKolor6, _
              Me.pic11, Me.pic12, Me.pic13, Me.pic14, Me.pic21, Me.pic22, Me.pic23, Me.pic24, _
              Me.pic31, Me.pic32, Me.pic33, Me.pic34, Me.pic41, Me.pic42, Me.pic43, Me.pic44, _
              Me.pic51, Me.pic52, Me.pic53, Me.pic54, Me.pic61, Me.pic62, Me.pic63, Me.pic64, _
              Me.cmdAnuluj, Me.cmdAkceptuj}
        If forma = "Barwy" Then
            If lupka Then
                ' With no border, the form's full size equals its design client size of 990 x 636.
                ' A 1980 x 954 form gives skalaX = 2 and skalaY = 1.5.
                skalaX = Me.Width / 990
                skalaY = Me.Height / 636
            Else
                ' With lupka off, a scale of 1 puts every control back at its design place and
                ' size.
                skalaX = 1
                skalaY = 1
            End If
            ' A zero scale would shrink every control to nothing, so that pass is skipped.
            If skalaX <> 0 And skalaY <> 0 Then
                If Not blokuj Then
                    Dim i As Short
                    For i = 0 To 37
                        tablica(i).Left = CInt(kartaL(i + 16) * skalaX)
                        tablica(i).Top = CInt(kartaT(i + 16) * skalaY)
                        ' skalowanie z wykładnikiem "w"
                        If i > 11 And i < 36 Then
                            tablica(i).Width = CInt(kartaW(i + 16) * skalaY)
                        Else
                            tablica(i).Width = CInt(kartaW(i + 16) * skalaX)
                        End If
                        tablica(i).Height = CInt(kartaH(i + 16) * skalaY)
                        ' The font is rebuilt from the stored size, so 15.75 at skalaY 1.5 gives
                        ' 23.625 points.
                        tablica(i).Font = New Font(tablica(i).Font.Name, CSng(kartaF(i + 16) * skalaY), _
                          tablica(i).Font.Style, tablica(i).Font.Unit)
                    Next
                End If
                ' ustalenie rozmiaru formy Barwy
                Me.Width = frmEzo.Width - 20
                ' Setting the size raises Resize again. The nested pass scales from the same
                ' stored originals, so it gives the same layout.
                Me.Height = frmEzo.Height - 43
            End If
        End If

    End Sub

End Class
