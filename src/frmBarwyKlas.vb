Public Class frmBarwyKlas

    '-------------------------------------------------------------------------------
    '           wczytuje właściwości wymiarowania kontrolek umieszczonych na formie
    '-------------------------------------------------------------------------------
    Private Sub wczytajBarwyLocal()
        'tablicuje jednostki / wskazuje na elementy formy
        Dim kartaTab() As Control = New Control() {Me.picKolor1, Me.picKolor2, Me.picKolor3, Me.picKolor4,
            Me.picKolor5, Me.picKolor6, Me.cmdKolor1, Me.cmdKolor2, Me.cmdKolor3, Me.cmdKolor4, Me.cmdKolor5,
            Me.cmdKolor6, Me.pic11, pic12, pic13, pic14, pic21, pic22, pic23, pic24, pic31, pic32, pic33, pic34,
            pic41, pic42, pic43, pic44, pic51, pic52, pic53, pic54, pic61, pic62, pic63, pic64, Me.cmdAnuluj,
            Me.cmdAkceptuj}

        'wczytanie standardowych wymiarów kontrolek
        If blokuj Then
            ' Record each control's design geometry once, at slots 16 to 53 of the shared arrays
            ' (38 controls). The order of kartaTab must match the list in frmBarwyKlas_Resize,
            ' which reads the same slots back. Slots 0 to 15 are frmUstawienia's, open behind
            ' this window (at 15 its cmdAkceptuj took picKolor1's place at its next Resize).
            For i As Int16 = 0 To kartaTab.Length - 1
                kartaL(i + 16) = kartaTab(i).Left
                kartaT(i + 16) = kartaTab(i).Top
                kartaW(i + 16) = kartaTab(i).Width
                kartaH(i + 16) = kartaTab(i).Height
                kartaF(i + 16) = kartaTab(i).Font.Size
            Next
            ' Clearing the flag stops later activations from overwriting the design values with
            ' already scaled sizes.
            blokuj = False
        End If

    End Sub
    '-------------------------------------------------------------------------------
    '           umieszczanie wybranego koloru w nagłówku
    '-------------------------------------------------------------------------------
    Private Sub nagłówek()
        ' Str adds a leading space to positive numbers, so the title ends in " 3" for colour 3.
        frmEzo.Text = "EZOTERYK 2.0 DEMO      W Y B Ó R   K O L O R U   T Ł A   R O Z K Ł A D Ó W   K A R T   K L A S Y C Z N Y C H   -   WYBRANE TŁO:" & Str(kolor)
    End Sub

    '-------------------------------------------------------------------------------
    '          wybór barwy tła dla rozkładów związanych z kartami ogólnymi
    '-------------------------------------------------------------------------------
    Private Sub picKolor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKolor1.Click
        kolor = 1
        nagłówek()
    End Sub

    Private Sub picKolor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKolor2.Click
        kolor = 2
        nagłówek()
    End Sub

    Private Sub picKolor3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKolor3.Click
        kolor = 3
        nagłówek()
    End Sub

    Private Sub picKolor4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKolor4.Click
        kolor = 4
        nagłówek()
    End Sub

    Private Sub picKolor5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKolor5.Click
        kolor = 5
        nagłówek()
    End Sub

    Private Sub picKolor6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKolor6.Click
        kolor = 6
        nagłówek()
    End Sub

    Private Sub cmdKolor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKolor1.Click
        kolor = 1
        nagłówek()
    End Sub

    Private Sub cmdKolor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKolor2.Click
        kolor = 2
        nagłówek()
    End Sub

    Private Sub cmdKolor3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKolor3.Click
        kolor = 3
        nagłówek()
    End Sub

    Private Sub cmdKolor4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKolor4.Click
        kolor = 4
        nagłówek()
    End Sub

    Private Sub cmdKolor5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKolor5.Click
        kolor = 5
        nagłówek()
    End Sub

    Private Sub cmdKolor6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKolor6.Click
        kolor = 6
        nagłówek()
    End Sub
    '-------------------------------------------------------------------------------
    '                           inicjowanie i deklarowanie formy
    '-------------------------------------------------------------------------------
    Dim kolor As Byte
    Dim blokuj As Boolean = True

    Private Sub frmBarwy_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing forma keeps later Resize events from treating this form as the active one.
        forma = Nothing
    End Sub

    Private Sub frmBarwy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.MdiParent = frmEzo
    End Sub

    Private Sub frmBarwy_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        'formatowanie lewego górnego rogu pola roboczego MDI na pozycje: 0, 0
        Me.Top = 0
        Me.Left = 0
        ' Resize acts only while forma holds this name, so it is set before any scaling happens.
        forma = "BarwyKlas"
        wczytajBarwyLocal()

        ' Every activation reloads the stored colour, so a click that was not accepted is lost
        ' when the window regains focus.
        If tloTar Then kolor = iDruk(7) Else kolor = iDruk(10)

        nagłówek()
    End Sub

    '-------------------------------------------------------------------------------
    '                   wyjście z formy / akceptacja wybranych opcji
    '-------------------------------------------------------------------------------
    Private Sub cmdAkceptuj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAkceptuj.Click

        ' Only Accept copies the choice into tloK and the settings. Cancel leaves them unchanged.
        tloK = kolor
        WczytajTloK()
        iDruk(10) = tloK.ToString

        'zapis modyfikwanych ustawień
        ZapiszUstawienia()

        frmEzo.Hide()
        Me.Close()
        ' frmEzo first: under Mono a hidden MDI child stays hidden when shown under a hidden parent.
        frmEzo.Show()
#Disable Warning BC42016 ' Konwersja typu „Ezoteryk.frmUstawienia” na typ „Form”.
        frmUstawienia.Show()
#Enable Warning BC42016 ' Konwersja typu „Ezoteryk.frmUstawienia” na typ „Form”.
    End Sub

    Private Sub cmdAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnuluj.Click
        frmEzo.Hide()
        Me.Close()
        ' frmEzo first: under Mono a hidden MDI child stays hidden when shown under a hidden parent.
        frmEzo.Show()
#Disable Warning BC42016 ' Konwersja typu „Ezoteryk.frmUstawienia” na typ „Form”.
        frmUstawienia.Show()
#Enable Warning BC42016 ' Konwersja typu „Ezoteryk.frmUstawienia” na typ „Form”.
    End Sub
    '-------------------------------------------------------------------------------
    '               skalowanie i wymiarowanie pojedynczej forimy
    '-------------------------------------------------------------------------------
    Private Sub frmBarwyKlas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        'tablicuje jednostki / wskazuje na elementy formy
        Dim kartaTab() As Control = New Control() {Me.picKolor1, Me.picKolor2, Me.picKolor3, Me.picKolor4,
            Me.picKolor5, Me.picKolor6, Me.cmdKolor1, Me.cmdKolor2, Me.cmdKolor3, Me.cmdKolor4, Me.cmdKolor5,
            Me.cmdKolor6, Me.pic11, pic12, pic13, pic14, pic21, pic22, pic23, pic24, pic31, pic32, pic33, pic34,
            pic41, pic42, pic43, pic44, pic51, pic52, pic53, pic54, pic61, pic62, pic63, pic64, Me.cmdAnuluj,
            Me.cmdAkceptuj}

        If forma = "BarwyKlas" Then
            If lupka Then
                ' 990 x 636 is the design size. With no border, Width equals the client width, so
                ' at design size the scale is 1.0. A width of 1485 gives skalaX = 1.5.
                skalaX = Me.Width / 990
                skalaY = Me.Height / 636
            Else
                skalaX = 1
                skalaY = 1
            End If

            ' A zero scale, as with a minimised window, would collapse every control, so resizing
            ' is skipped.
            If skalaX = 0 Or skalaY = 0 Then Exit Sub

            ' Resize can fire before Activated has captured the design values, and the arrays are
            ' not yet filled for this form then.
            If Not blokuj Then
                For i As Int16 = 0 To kartaTab.Length - 1
                    kartaTab(i).Left = kartaL(i + 16) * skalaX
                    kartaTab(i).Top = kartaT(i + 16) * skalaY
                    ' Indices 12 to 35 are the 24 card images pic11 to pic64. Their width uses the
                    ' vertical scale so cards keep their proportions; the other controls stretch
                    ' horizontally.
                    If i > 11 And i < 36 Then
                        kartaTab(i).Width = kartaW(i + 16) * skalaY
                    Else
                        kartaTab(i).Width = kartaW(i + 16) * skalaX
                    End If
                    kartaTab(i).Height = kartaH(i + 16) * skalaY
                    kartaTab(i).Font = New Font(kartaTab(i).Font.Name, kartaF(i + 16) * skalaY,
                        kartaTab(i).Font.Style, kartaTab(i).Font.Unit)
                Next
            End If

            ' Tying the size to the main window raises Resize again whenever the size actually
            ' changes. The second pass rescales from the new size.
            Me.Width = frmEzo.Width - 20 'w devstudio stała "20" 
            Me.Height = frmEzo.Height - 43 'w devstudio stała "43"

        End If

    End Sub
End Class
