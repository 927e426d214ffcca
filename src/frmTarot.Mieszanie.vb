' Event handlers of the tarot form that manage the significator cards, the reversal option,
' leaving the form, and shuffling and cutting the deck. The deck order lives in tar as signed card
' numbers, where a negative number is a reversed card, and tarup marks which numbers are taken.
' cmdMieszaj fills tar with random draws and puts the significators in the last lz slots.
' cmdOdwracanie then turns a tail segment over, and clearing chkWspak makes every card upright
' again. Significator numbers are kept in sygn, sygp and sygk; clearing one saves the old value in
' sygold and passes both to BadajZmianę. litera, taken from ku(lj, li) or sygnifik, decides which
' significators a layout needs, and most handlers end by writing the next step into txtUwagi.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class frmTarot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clearing this box removes the partner card and hands it back through BadajZmianę. Ticking it
    ''' with a layout letter other than P or A does the same. Ticking it with a P or A layout only
    ''' updates the hint, asking first for the own significator while sygn is 0.
    ''' </summary>
    Private Sub chkPartner_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPartner.CheckedChanged
        Dim i As Short
        Dim ImgTasuj() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57, imgTasuj58, imgTasuj59, imgtasuj60, imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67, imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}

        If lj < 17 Then
            ' Below 17 the layout letter is the first of the last two characters of ku(lj, li),
            ' upper-cased, e.g. an entry ending in "p3" gives "P"; from 17 up it comes from
            ' sygnifik. This sets the form-level litera, which chkSygnifikator_CheckedChanged
            ' reads later.
            litera = UCase(VB.Mid(VB.Right(ku(lj, li), 2), 1, 1))
        Else
            litera = sygnifik
        End If

        If chkPartner.Checked = False Then
            imgPartner.Image = Nothing
            chkPartner.Enabled = False

            'robię miejsce na wstawienie sygnifikatora Partnera

            sygold = sygp
            ' The old number goes to sygold before sygp is zeroed, because BadajZmianę is given
            ' both the new value 0 and the old one; zmsyg records that the partner slot is the one
            ' changing.
            sygp = 0
            zmsyg = "partner"
            BadajZmianę(sygp, sygold)
            txtUwagi.Text = " Karta Sygnifikatora partnera została umieszczona w talii kart"
        Else
            ' Only letters P and A use a partner significator. For any other letter the picture is
            ' cleared, the box disabled and the partner number released as on unchecking, though
            ' the box stays ticked.
            If litera <> "P" And litera <> "A" Then
                Beep()
                txtUwagi.Text = " Układ nie wymaga wyboru Sygnifikatora Partnera"
                imgPartner.Image = Nothing
                chkPartner.Enabled = False


                sygold = sygp
                sygp = 0
                zmsyg = "partner"
                BadajZmianę(sygp, sygold)
                Exit Sub
            Else
                ' P and A layouts need both significators, so while sygn is still 0 the user is
                ' sent to pick the own one and the question prompt is skipped.
                If (litera = "P" Or litera = "A") And sygn = 0 Then
                    txtUwagi.Text = " Karta Sygnifikatora Partnera została wybrana. Wybierz Sygnifikator Własny"
                    Exit Sub
                End If
            End If

            txtUwagi.Text = " Karta Sygnifikatora Partnera została wybrana"
            If txtPytanie.Text = vbNullString Then txtUwagi.Text = txtUwagi.Text & " - zadaj pytanie, na które oczekujesz odpowiedzi"
        End If

    End Sub

    ''' <summary>
    ''' Unchecking, or ticking for a layout that needs no own significator, clears the picture,
    ''' disables the box and releases sygn through BadajZmianę. Otherwise the hint asks for the
    ''' partner significator or for the question.
    ''' </summary>
    Private Sub chkSygnifikator_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSygnifikator.CheckedChanged
        Dim i As Short
        Dim ImgTasuj() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57, imgTasuj58, imgTasuj59, imgtasuj60, imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67, imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}

        If chkSygnifikator.Checked = False Then
            imgSygnifikator.Image = Nothing
            chkSygnifikator.Enabled = False
            ' Guarded so BadajZmianę runs only when an own significator was actually set; the
            ' partner handler calls it even when sygp is already 0.
            If sygn <> 0 Then
                'robię miejsce na wstawienie sygnifikatora
                sygold = sygn
                sygn = 0
                zmsyg = "własny"
                BadajZmianę(sygn, sygold)
            End If
            txtUwagi.Text = " Karta Sygnifikatora została umieszczona w talii kart"

        Else

            ' And binds tighter than Or, so this reads (tarot with letter K or B) or (prjekttarot
            ' with letter U or R). litera is not recomputed here; it is the form-level value as
            ' last set, for instance by chkPartner_CheckedChanged.
            If horoskop = "tarot" And (litera = "K" Or litera = "B") _
                Or horoskop = "prjekttarot" And (litera = "U" Or litera = "R") Then
                Beep()
                txtUwagi.Text = " Układ nie wymaga wyboru Sygnifikatora Własnego"
                imgSygnifikator.Image = Nothing
                chkSygnifikator.Enabled = False
                If sygn <> 0 Then
                    'robię miejsce na wstawienie sygnifikatora
                    sygold = sygn
                    sygn = 0
                    zmsyg = "własny"
                    BadajZmianę(sygn, sygold)
                End If
            Else
                ' A partner is still missing when sygp is 0 and either lj is below 17 with letter
                ' P, or lj is exactly 17 with letter A. Letter A with lj above 17 gets the plain
                ' confirmation.
                If (lj < 17 And litera = "P" Or lj = 17 And litera = "A") And sygp = 0 Then
                    txtUwagi.Text = " Karta Sygnifikatora Własnego została wybrana. Wybierz Sygnifikator Partnera"
                Else
                    txtUwagi.Text = " Karta Sygnifikatora została wybrana"
                    If txtPytanie.Text = vbNullString Then txtUwagi.Text = txtUwagi.Text & " - zadaj pytanie, na które oczekujesz odpowiedzi"
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Unchecking makes every card upright. Significators stored negative get their positive number
    ''' and picture back, every tar entry is made positive, lo is cleared and both shuffle buttons
    ''' are disabled. Checking only re-enables those buttons.
    ''' </summary>
    Private Sub chkWspak_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWspak.CheckedChanged
        'zmiana kierunku wyświetlania sygnifikatora / dodatkowej karty
        Dim i As Short
        If chkWspak.Checked = False Then
            ' A negative significator number marks a reversed card. The picture index is the
            ' number minus 1. With the P deck the file name is Arkan plus the last two characters
            ' of Str(n - 1), e.g. sygn = -13 gives Arkan12.jpg, and Str keeps a leading space for
            ' one-digit values. Other decks use bitmapR(n - 1).
            If sygn < 0 Then
                sygn = Math.Abs(sygn)
                If taliaTarota = "P" Then
                    Me.imgSygnifikator.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Tarot/" & "Arkan" & VB.Right(Str(sygn - 1), 2) + ".jpg")
                Else
                    Me.imgSygnifikator.Image = bitmapR(sygn - 1)
                End If

                ' If the box was unchecked, setting Checked to True raises
                ' chkSygnifikator_CheckedChanged, which reruns its layout checks with the restored
                ' sygn.
                chkSygnifikator.Enabled = True
                chkSygnifikator.Checked = True
            End If
            If sygp < 0 Then
                sygp = Math.Abs(sygp)
                If taliaTarota = "P" Then
                    Me.imgPartner.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Tarot/" & "Arkan" & VB.Right(Str(sygp - 1), 2) + ".jpg")
                Else
                    Me.imgPartner.Image = bitmapR(sygp - 1)
                End If
                chkPartner.Enabled = True
                chkPartner.Checked = True
            End If
            ' The extra card sygk has no checkbox, so only its imgUkład picture is restored.
            If sygk < 0 Then
                sygk = Math.Abs(sygk)
                If taliaTarota = "P" Then
                    Me.imgUkład.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Tarot/" & "Arkan" & VB.Right(Str(sygk - 1), 2) + ".jpg")
                Else
                    Me.imgUkład.Image = bitmapR(sygk - 1)
                End If
            End If
            cmdOdwracanie.Enabled = False
            cmdMieszaj.Enabled = False
            Dim tmp001 As Short = lt
            ' This covers all lt slots, including the significator slots at the end, so no
            ' reversal survives.
            For i = 1 To tmp001
                tar(i) = Math.Abs(tar(i))
            Next i
            ' In this file lo becomes True again only after cmdMieszaj or cmdOdwracanie.
            lo = False
            If chkTest.Checked Then UkładKart()
            txtUwagi.Text = " Karty nie będą odwracane"
        Else
            cmdOdwracanie.Enabled = True
            cmdMieszaj.Enabled = True
            txtUwagi.Text = " Uwzględnione będzie odwracanie kart"
        End If
    End Sub

    ''' <summary>
    ''' The own-layout form is closed only when wlasny is True or los is "W", and both are cleared
    ''' so a later start does not find them set. wczytajMenu runs after the forms are closed.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        frmEzo.Hide()
        Me.Close()
        frmEzo.Text = "EZOTERYK 2.0 DEMO"
        If wlasny = True Or los = "W" Then
            frmWłasny.Close()
            wlasny = False
            los = Nothing
        End If
        Call wczytajMenu()

    End Sub

    ''' <summary>
    ''' Builds a new random order for the first lt - lz cards of tar by redrawing until tarup shows
    ''' an unused number. It draws each card as a rotated back on panKarty, then puts the
    ''' significators in the remaining slots and writes the next-step hint.
    ''' </summary>
    Private Sub cmdMieszaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMieszaj.Click
        Dim generator As New Random()
        Dim Maks As Short
        Dim i As Short
        Dim j As Short
        Dim cel As Short
        ' Pictures drawn through CreateGraphics are not kept by the panel and disappear on its
        ' next repaint.
        Dim graf As Graphics = panKarty.CreateGraphics()
        Dim ImgTasuj() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57, imgTasuj58, imgTasuj59, imgtasuj60, imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67, imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}
        Dim litera As String = Nothing
        ' While frmEzo is not fully opaque the shuffle is refused, and graf is disposed on this
        ' early exit too.
        If frmEzo.Opacity < 1.0# Then graf.Dispose() : Exit Sub
        Me.Cursor = Cursors.WaitCursor
        zloz = False
        wyraz = " "
        txtUwagi.Text = vbNullString
        If chkTest.Checked Then
            txtKupki.Text = vbNullString
            txtPrzełożenia.Text = vbNullString
        End If
        Call UkryjKarty()

        'tworzy tablicę zerową
        Dim tmp008 As Short = lt - 22 * (talia = "małe")
        For j = 1 To tmp008
            tarup(j) = 0
        Next j

        ' The card number already in the last lz slots of tar is marked as taken, so the draw
        ' cannot produce it. Those slots are refilled from sygn, sygp or sygk after the loop.
        If lz = 1 Then
            tarup(Math.Abs(tar(lt))) = 1
        ElseIf lz = 2 Then
            tarup(Math.Abs(tar(lt))) = 1
            tarup(Math.Abs(tar(lt - 1))) = 1
        End If

        l1 = 20.0 * skalaX
        Dim tmp009 As Short = lt - lz
        For i = 1 To tmp009
            Randomize(CDbl(Date.Now.Millisecond))
            'do póki nie wylosuje karty której wylosowano dotychczas
            Do

                zet = Rnd()


                ' lk gets the deck size: 22 for duże, 56 for małe, 78 for cała, 38 for dwór or a
                ' single suit, 42 for obóz and 34 otherwise.
                If talia = "duże" Then
                    lk = 22
                ElseIf talia = "małe" Then
                    lk = 56
                ElseIf talia = "cała" Then
                    lk = 78
                ElseIf talia = "dwór" Or talia = "puchary" Or talia = "miecze" Or talia = "monety" Then
                    lk = 38
                ElseIf talia = "obóz" Then
                    lk = 42
                Else
                    lk = 34
                End If

                ' The drawn number ranges over 1..lt rather than lk and is shifted by 22 for the
                ' small deck; e.g. lt = 56 gives 23..78.
                l = (Int(lt * Rnd()) + 1)
                l = l - 22 * (talia = "małe")
                ' Deklar.i is a random angle of 0 to 359 degrees, used when this card is drawn.
                Deklar.i = Int(360 * Rnd())
                ' Rnd() - 0.5 lies in [-0.5, 0.5), and Int floors it to -1 or 0. The next line
                ' turns 0 into 1 because (k = 0) is -1 when True. So k is -1 or 1 with about equal
                ' odds, and a negative product means a reversed card.
                k = Math.Sign(Int(Rnd() - 0.5))
                k = k - (k = 0)
            Loop While tarup(Math.Abs(l * k)) = 1
            tar(i) = l * k
            tarup(Math.Abs(l * k)) = 1
            wyraz = wyraz & Str(tar(i)) & " "

            ImgTasuj(i - 1).Left = CInt(l1)
            ' RotateTransform multiplies onto the current transform and graf is never reset, so
            ' each card is drawn under the sum of all angles so far.
            graf.RotateTransform(Deklar.i)
            If tar(i) > 0 Then
                ' Upright cards, and reversed ones for decks other than P, show the common back
                ' bitmapT at the scaled card width. Only the P deck loads Rewerso.jpg, at a width
                ' of 100 before scaling.
                graf.DrawImage(bitmapT, CInt(l1), 0, CInt(szerokosckart * skalaY), CInt(175 * skalaY))
            Else
                If taliaTarota = "P" Then
                    graf.DrawImage(New System.Drawing.Bitmap(Application.StartupPath & "/Tarot/Rewerso.jpg"), CInt(l1), 0, CInt(100 * skalaY), CInt(175 * skalaY))
                Else
                    graf.DrawImage(bitmapT, CInt(l1), 0, CInt(szerokosckart * skalaY), CInt(175 * skalaY))
                End If
            End If
            ' Cards start 20 scaled units in and step 2 scaled units apart, so the pile overlaps
            ' heavily.
            l1 = l1 + 2.0 * skalaX
        Next i

        If lj < 17 Then
            litera = UCase(VB.Mid(VB.Right(ku(lj, li), 2), 1, 1))
        Else
            litera = sygnifik
        End If

        ' With one free slot the last card is the own significator if set, else the partner, else
        ' sygk. With two slots, tar(lt - 1) gets sygp and tar(lt) gets sygn, even when either is
        ' 0.
        If lz = 1 And sygn <> 0 Then
            tar(lt) = sygn
            wyraz = wyraz & Str(tar(lt))
        ElseIf lz = 1 And sygp <> 0 Then
            tar(lt) = sygp
            wyraz = wyraz & Str(tar(lt))
        ElseIf lz = 1 And sygk <> 0 Then
            tar(lt) = sygk
            wyraz = wyraz & Str(tar(lt))
        ElseIf lz = 2 Then
            tar(lt) = sygn
            tar(lt - 1) = sygp
            wyraz = wyraz & Str(tar(lt - 1)) & Str(tar(lt))
        End If

        If chkTest.Checked Then txtTalia.Text = " Układ kart od góry: " & wyraz
        lo = True
        txtUwagi.Text = " Karty zostały przemieszane"
        ' Hints follow a fixed priority: spread, then layout, then own significator for letters S
        ' or Y, then partner for P or A, then the question when lj is above 0. Only the first
        ' missing step is shown.
        If Trim(cboRozkład.Text) = vbNullString Then
            txtUwagi.Text = txtUwagi.Text & " - wybierz jeden z tematycznych rozkładów kart Tarota"
        ElseIf Trim(cboUkład.Text) = vbNullString Then
            txtUwagi.Text = txtUwagi.Text & " - wybierz jeden z układów kart Tarota"
        ElseIf (litera = "S" Or litera = "Y") And sygn = 0 Then
            txtUwagi.Text = txtUwagi.Text & " - wybierz kartę Sygnifikatora"
        ElseIf (litera = "P" Or litera = "A") And sygp = 0 Then
            txtUwagi.Text = txtUwagi.Text & " - wybierz Sygnifikator Partnera"
        ElseIf lj > 0 And txtPytanie.Text = vbNullString Then
            txtUwagi.Text = txtUwagi.Text & " - zadaj pytanie, na które oczekujesz odpowiedzi"
        End If
        graf.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdMieszaj_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMieszaj.GotFocus
        txtUwagi.Text = " Pomieszaj karty - odpowiada to ich przetasowaniu z jednoczesnym losowym odwracaniem"
    End Sub

    ''' <summary>
    ''' Simulates one cut with a turn. A random position k is chosen, every card from k to lt - lz
    ''' changes sign, and the deck is redrawn with a gap at k.
    ''' </summary>
    Private Sub cmdOdwracanie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOdwracanie.Click
        'Tworzy miejsce na odwrócone karty
        'w tym celu przesuwa część kart o 5 co daje miejsce na 1 rewers
        Dim i As Short
        Dim j As Short
        Dim graf As Graphics = panKarty.CreateGraphics()
        Dim ImgTasuj() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57, imgTasuj58, imgTasuj59, imgtasuj60, imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67, imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}
        Dim generator As New Random()
        If frmEzo.Opacity < 1.0# Then graf.Dispose() : Exit Sub
        Me.Cursor = Cursors.WaitCursor
        zloz = False

        Call UkryjKarty()

        Dim tj As Integer = Math.Sign(tar(lt - lz))
        Randomize(CDbl(Date.Now.Millisecond))
        ' losowe odwrócenie 1 karty
        k = Int((lt - lz) * (0.2 + 0.6 * Rnd())) + 1
        For j = k To lt - lz
            tar(j) = -tar(j)
        Next j
        ' tas(1) keeps the cut position for the test display and for both drawing loops.
        tas(1) = k
        If chkTest.Checked Then
            txtKupki.Text = " Odwróceń: 1"
            txtPrzełożenia.Text = " Miejsce odwrócenia i przełożenia: " & Str(tas(1)) & " karta"
        End If
        ' Przesunięcie do karty odwróconej i rysowanie do niej
        l1 = 0
        ' Cards 1 to k - 1 are laid out from x = 0 in steps of 5 scaled units; ImgTasuj(i) stands
        ' for card i + 1.
        For i = 0 To tas(1) - 2
            ImgTasuj(i).Left = l1

            If tar(i + 1) > 0 Then
                graf.DrawImage(bitmapT, CInt(l1), 0, CInt(szerokosckart * skalaY), CInt(175 * skalaY))
            Else
                If taliaTarota = "P" Then
                    graf.DrawImage(New System.Drawing.Bitmap(Application.StartupPath & "/Tarot/Rewerso.jpg"), CInt(l1), 0, CInt(100 * skalaY), CInt(175 * skalaY))
                Else
                    graf.DrawImage(bitmapT, CInt(l1), 0, CInt(szerokosckart * skalaY), CInt(175 * skalaY))
                End If
            End If
            l1 = l1 + 5.0 * skalaX
        Next i
        ' An extra 55 units, not multiplied by skalaX, open the gap that marks the cut before
        ' cards k to lt - lz are laid out.
        l1 = l1 + 55
        ' Przesunięcie od karty odwróconej i rysowanie do niej
        For i = tas(1) - 1 To lt - lz - 1
            ImgTasuj(i).Left = l1
            If tar(i + 1) > 0 Then
                graf.DrawImage(bitmapT, CInt(l1), 0, CInt(szerokosckart * skalaY), CInt(175 * skalaY))
            Else
                If taliaTarota = "P" Then
                    graf.DrawImage(New System.Drawing.Bitmap(Application.StartupPath & "/Tarot/Rewerso.jpg"), CInt(l1), 0, CInt(100 * skalaY), CInt(175 * skalaY))
                Else
                    graf.DrawImage(bitmapT, CInt(l1), 0, CInt(szerokosckart * skalaY), CInt(175 * skalaY))
                End If
            End If
            l1 = l1 + 5.0 * skalaX
        Next i

        Dim tmp027 As Short = lt - lz
        ' tarup receives the signed card numbers of the shuffled part instead of 0/1 flags;
        ' cmdMieszaj clears it again before its next draw.
        For i = 1 To tmp027
            tarup(i) = tar(i)
        Next i

        If chkTest.Checked Then UkładKart()
        lo = True
        txtUwagi.Text = " Karty zostały odwrócone"
        graf.Dispose()
        Me.Cursor = Cursors.Default
    End Sub
End Class
