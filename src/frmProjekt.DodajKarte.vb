' Drives the form where the user designs a custom spread of classic cards, tarot cards or runes,
' placing one preview picture box per position and recording its meaning. The Yes and No buttons
' decide whether the spread starts with a significator. The card button then either opens a picker
' form for a whole layout, places the sample significator and the optional partner significator,
' or adds the next ordinary card. All steps share state through Deklar: wybierz picks the branch
' of the card button, tas maps each position to a card number, tarwla marks cards already used,
' toolcik holds each position's meaning, and index is the position being edited. The name box must
' be filled before any step, and on leaving it the name is checked against the saved names of the
' matching deck.
Partial Public Class frmProjekt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles each press of the add-card button, and its result depends on Deklar.wybierz and the
    ''' checkboxes. After the significator steps have set wybierz back to False, every press fills
    ''' the next empty position with the next unused card number and a default size and location.
    ''' </summary>
    Private Sub cmdKarta_Click(sender As Object, e As EventArgs) Handles cmdKarta.Click
        ' Element k is the picture box for spread position k+1, so Deklar.index, which is
        ' zero-based, selects the box directly.
        Dim imgKarta As PictureBox() = New PictureBox() {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18, imgKarta19, imgKarta20, imgKarta21, imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, imgKarta29, imgKarta30, imgKarta31, imgKarta32, imgKarta33, imgKarta34, imgKarta35, imgKarta36, imgKarta37, imgKarta38, imgKarta39, imgKarta40, imgKarta41, imgKarta42, imgKarta43, imgKarta44, imgKarta45, imgKarta46, imgKarta47, imgKarta48, imgKarta49, imgKarta50, imgKarta51, imgKarta52, imgKarta53, imgKarta54, imgKarta55, imgKarta56, imgKarta57, imgKarta58, imgKarta59, imgKarta60, imgKarta61, imgKarta62, imgKarta63, imgKarta64, imgKarta65, imgKarta66, imgKarta67, imgKarta68, imgKarta69, imgKarta70, imgKarta71, imgKarta72, imgKarta73, imgKarta74, imgKarta75, imgKarta76, imgKarta77}

        ' Every action needs a spread name first; this guard is repeated in cmdTak and cmdNie.
        If txtNazwa.Text = vbNullString Then
            MsgBox("Nie nadano nazwy projektowanemu rozkładowi", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu")
            txtNazwa.Focus()
            Exit Sub
        End If
        Dim i As Byte
        Dim j As Byte
        ' wybierz is True after the Yes button, and stays True after the significator step only
        ' when a partner significator was also requested.
        If Deklar.wybierz = True Then
            If chkUkład.Checked = True Then
                ' The picker form is chosen by deck size and talia; 24 cards with talia "24" opens
                ' a different form than 24 with an empty talia.
                If (Deklar.lt = 24) And (Deklar.talia = "24") Then
                    frmKarty2.Show()
                ElseIf Deklar.lt = 32 Then
                    frmKarty0.Show()
                ElseIf (Deklar.lt = 22) Then
                    frmSygni0a.Show()
                ElseIf (Deklar.lt = 24) And (Deklar.talia = vbNullString) Then
                    frmRuny0.Show()
                End If
                chkSygnif.Visible = False
                chkSygnif.Enabled = False
                chkPartner.Visible = False
                chkPartner.Enabled = False
                chkUkład.Visible = False
                chkUkład.Enabled = False
                cmdKarta.Enabled = True
                ' Disabling the whole form blocks input here while the picker form is shown.
                Me.Enabled = False
            ElseIf (chkSygnif.Checked = True) And (numKarta.Value = 1) Then
                lblSygnifikator.Text = "Posługując się suwakami lub także myszą zmień rozmiar przykładowej karty Sygnifikatora i umieść ją we właściwym miejscu układu, poczym wprowadź kartę 2."
                Deklar.sygnifik = "Y"
                Deklar.syg = 0
                imgKarta0.Visible = True
                ' The significator always goes in the first picture box at 18,18, with meaning
                ' index 1.
                If Deklar.horoskop = "projektkarty" Then
                    imgKarta0.Image = New Bitmap(System.Windows.Forms.Application.StartupPath & "/Karty/Cassino_ 5.bmp")
                    ' tas(1) stores the card number for position 1, which is later marked as used
                    ' in tarwla.
                    Deklar.tas(1) = 6          '// karta przykładowy Sygnifikator
                    ' 36x56 is what the classic-card formula (9 and 14 times vscRozmiar) gives at
                    ' a slider value of 4.
                    imgKarta0.Width = 36
                    imgKarta0.Height = 56
                    txtWidth.Text = "36"
                    txtHeight.Text = "56"
                ElseIf Deklar.horoskop = "projekttarot" Then
                    If Deklar.taliaTarota = "P" Then
                        imgKarta0.Image = New Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Arkan 4.jpg")
                    Else
                        imgKarta0.Image = Deklar.bitmapR(4)
                    End If
                    Deklar.tas(1) = 5      '// karta przykładowy Sygnifikator
                    ' A True comparison counts as -1 in VB, so width is 32 for deck P, 33 for L
                    ' and 39 for Z. These match 8, 8.24 and 9.76 times a slider value of 4, after
                    ' rounding.
                    imgKarta0.Width = 32 - (Deklar.taliaTarota = "L") - 7 * (Deklar.taliaTarota = "Z")
                    imgKarta0.Height = 56
                    txtWidth.Text = imgKarta0.Width
                    txtHeight.Text = "56"
                End If
                ' Moving numKarta to 2 makes position 2 the next one; setting numZnaczenie to 1
                ' shows the significator's meaning through its ValueChanged handler.
                numKarta.Value = 2
                numZnaczenie.Value = 1
                ' Marking the card in tarwla keeps the free-card search in the ordinary branch
                ' from handing out this card number again.
                Deklar.tarwla(Deklar.tas(1)) = True                                '// karta przykładowy Sygnifikator
                Deklar.toolcik(1) = "Sygnifikator Własny"                          '// karta przykładowy Sygnifikator
                txtZnaczenie.Text = "Sygnifikator Własny"
                txtIndex.Text = "1"
                imgKarta0.Left = 18
                imgKarta0.Top = 18
                txtX.Text = "18"
                txtY.Text = "18"
                ' When a partner was requested, wybierz stays True and chkSygnif stays checked,
                ' with numKarta now 2. The next press then goes to the partner branch; otherwise
                ' it goes to the ordinary branch.
                Deklar.wybierz = chkPartner.Checked
                chkSygnif.Visible = False
                chkSygnif.Checked = chkPartner.Checked
                chkPartner.Visible = False
                chkUkład.Visible = False
                chkUkład.Checked = False
                cmdKarta.Enabled = True
            ElseIf (chkPartner.Checked = True) And (numKarta.Value = 2) Then
                lblSygnifikator.Text = "Posługując się suwakami lub także myszą zmień rozmiar karty Sygnifikatora Partnera i umieść ją we właściwym miejscu układu, poczym wprowadź kartę 3."
                Deklar.sygnifik = "A"
                Deklar.syg = 0
                chkSygnif.Checked = False
                chkPartner.Checked = False
                ' Clearing wybierz and both checkboxes sends every later press to the ordinary
                ' branch.
                Deklar.wybierz = False
                imgKarta1.Visible = True
                If Deklar.taliaTarota = "P" Then
                    imgKarta1.Image = New Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Arkan 3.jpg")
                Else
                    imgKarta1.Image = Deklar.bitmapR(3)
                End If
                Deklar.tas(2) = 4
                Deklar.tarwla(Deklar.tas(2)) = True                                '// karta przykładowy Sygnifikator Partnera
                imgKarta1.Left = 18
                imgKarta1.Top = 18
                txtX.Text = "18"
                txtY.Text = "18"
                ' Width follows the tarot deck's proportions and height is always 14 times the
                ' slider. For example, a slider value of 5 gives 40x70 for deck P.
                If Deklar.taliaTarota = "P" Then
                    imgKarta1.Width = 8 * vscRozmiar.Value
                ElseIf Deklar.taliaTarota = "L" Then
                    imgKarta1.Width = 8.24 * vscRozmiar.Value
                ElseIf Deklar.taliaTarota = "Z" Then
                    imgKarta1.Width = 9.76 * vscRozmiar.Value
                End If
                imgKarta1.Height = 14 * vscRozmiar.Value
                txtWidth.Text = imgKarta1.Width
                txtHeight.Text = imgKarta1.Height
                numKarta.Value = 3
                numZnaczenie.Value = 2
                Deklar.toolcik(2) = "Sygnifikator Partnera"                        '// karta przykładowy Sygnifikator Partnera
                txtZnaczenie.Text = "Sygnifikator Partnera"
                txtIndex.Text = "2"
                cmdKarta.Enabled = True
            End If
        Else
            ' Finds the first position whose tas entry is still 0. If every position is filled,
            ' the loop ends with i equal to Deklar.lt.
            For i = 0 To Deklar.lt - 1
                If Deklar.tas(i + 1) = 0 Then
                    Exit For
                End If
            Next
            Deklar.index = i
            ' Finds the lowest card number not yet marked in tarwla. Because tarwla is 1-based,
            ' card number j+1 is the one taken.
            For j = 0 To Deklar.lt - 1
                If Deklar.tarwla(j + 1) = False Then
                    Exit For
                End If
            Next
            ' This links the position to the card and reserves the card, so repeated presses fill
            ' positions 1, 2, 3 and so on with distinct cards.
            Deklar.tas(Deklar.index + 1) = j + 1
            Deklar.tarwla(j + 1) = True
            ' The preview picture is chosen by j. For classic cards and tarot deck P it is a file
            ' under the startup folder, for other tarot decks it is Deklar.bitmapR(j), and for
            ' runes the file uses j+1.
            If Deklar.horoskop = "projektkarty" Then
                If Deklar.index < 10 Then
                    imgKarta(Deklar.index).Image = New Bitmap(System.Windows.Forms.Application.StartupPath & "/Karty/Cassino_ " & j.ToString & ".bmp")
                Else
                    imgKarta(Deklar.index).Image = New Bitmap(System.Windows.Forms.Application.StartupPath & "/Karty/Cassino_" & j.ToString & ".bmp")
                End If
            ElseIf Deklar.horoskop = "projekttarot" Then
                If Deklar.index < 10 Then
                    If Deklar.taliaTarota = "P" Then
                        imgKarta(Deklar.index).Image = New Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Arkan " & j.ToString & ".jpg")
                    Else
                        imgKarta(Deklar.index).Image = Deklar.bitmapR(j)
                    End If
                Else
                    If Deklar.taliaTarota = "P" Then
                        imgKarta(Deklar.index).Image = New Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Arkan" & j.ToString & ".jpg")
                    Else
                        imgKarta(Deklar.index).Image = Deklar.bitmapR(j)
                    End If
                End If
            ElseIf Deklar.horoskop = "projektruny" Then
                If Deklar.index < 9 Then
                    imgKarta(Deklar.index).Image = New Bitmap(System.Windows.Forms.Application.StartupPath & "/Runy/Runa " & (j + 1).ToString & ".jpg")
                Else
                    imgKarta(Deklar.index).Image = New Bitmap(System.Windows.Forms.Application.StartupPath & "/Runy/Runa" & (j + 1).ToString & ".jpg")
                End If
            End If
            If Deklar.horoskop = "projektruny" Then
                ' Runes get a flat single border, while cards get a 3D border.
                imgKarta(Deklar.index).BorderStyle = BorderStyle.FixedSingle
            Else
                imgKarta(Deklar.index).BorderStyle = BorderStyle.Fixed3D
            End If
            imgKarta(Deklar.index).Visible = True
            ' numKarta always shows the number of the next position to add, one past the position
            ' just filled. Setting numZnaczenie to the new position loads its meaning, or clears
            ' the text box when toolcik holds nothing for it yet.
            numKarta.Value = Deklar.index + 2
            txtIndex.Text = (Deklar.index + 1)
            numZnaczenie.Value = Deklar.index + 1
            ' The scrollbars are reset so they start from the new card's default location of
            ' 18,18.
            hscPoziom.Value = 0
            vscPion.Value = 0
            imgKarta(Deklar.index).Left = 18
            imgKarta(Deklar.index).Top = 18
            txtX.Text = imgKarta(Deklar.index).Left
            txtY.Text = imgKarta(Deklar.index).Top
            ' Sizes scale with vscRozmiar. At a value of 4, a rune is 45x54 and a classic card is
            ' 36x56.
            If Deklar.horoskop = "projektruny" Then
                imgKarta(Deklar.index).Width = 11.25 * vscRozmiar.Value
                imgKarta(Deklar.index).Height = 13.5 * vscRozmiar.Value
            ElseIf Deklar.horoskop = "projekttarot" Then
                If Deklar.taliaTarota = "P" Then
                    imgKarta(Deklar.index).Width = 8 * vscRozmiar.Value
                ElseIf Deklar.taliaTarota = "L" Then
                    imgKarta(Deklar.index).Width = 8.24 * vscRozmiar.Value
                ElseIf Deklar.taliaTarota = "Z" Then
                    imgKarta(Deklar.index).Width = 9.76 * vscRozmiar.Value
                End If
                imgKarta(Deklar.index).Height = 14 * vscRozmiar.Value
            Else
                imgKarta(Deklar.index).Width = 9 * vscRozmiar.Value
                imgKarta(Deklar.index).Height = 14 * vscRozmiar.Value
            End If
            txtWidth.Text = imgKarta(Deklar.index).Width
            txtHeight.Text = imgKarta(Deklar.index).Height
            ' Focus moves to the meaning box so the user can type the meaning for the position
            ' just added.
            If Deklar.horoskop = "projektruny" Then
                lblSygnifikator.Text = "Wprowadzono runę " & (Deklar.index + 1).ToString & vbNewLine & "Wybierany obraz kolejnej runy jest poglądowy i nie ma znaczenia dla projektowanego układu. Wpisz znaczenie runy w układzie."
                txtZnaczenie.Focus()
            Else
                lblSygnifikator.Text = "Wprowadzono kartę " & (Deklar.index + 1).ToString & vbNewLine & "Wybierany obraz kolejnej karty jest poglądowy i nie ma znaczenia dla projektowanego układu. Wpisz znaczenie karty w układzie."
                txtZnaczenie.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs every time the form is activated, so position, size and the loaded project are
    ''' reapplied on each return to it.
    ''' </summary>
    Private Sub frmProjekt_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Top = 0
        Me.Left = 0
        Deklar.forma = "Projekt"

        ' In read mode (trybOdczyt) the card-entry panel is hidden.
        panKarty.Visible = Not Deklar.trybOdczyt

        If frmEzo.WindowState = FormWindowState.Maximized And Deklar.trybOdczyt = True Then
            Me.Width = frmEzo.Width - 20
            Me.Height = frmEzo.Height - 70
        Else
            ' A True trybOdczyt counts as -1, so read mode shrinks the width by 80 plus twice
            ' szerokosckart and the height by 27. For example, with szerokosckart 50, the width is
            ' 1270 - 180 = 1090.
            Me.Width = 1270 + ((80 + 2 * Deklar.szerokosckart) * Deklar.trybOdczyt)
            Me.Height = 636 + (27 * Deklar.trybOdczyt)
        End If

        Call wczytajProjektLocal()

    End Sub

    ''' <summary>
    ''' Handles the choice of a spread without a significator. It sets sygnifik to "R" and clears
    ''' wybierz, so the card button goes straight to the ordinary branch.
    ''' </summary>
    Private Sub cmdNie_Click(sender As Object, e As EventArgs) Handles cmdNie.Click
        If txtNazwa.Text = vbNullString Then
            MsgBox("Nie nadano nazwy projektowanemu rozkładowi", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart")
            txtNazwa.Focus()
            Exit Sub
        End If
        cmdTak.Visible = False
        cmdNie.Visible = False
        lblSygnifikator.Text = "Wybierz kartę projektowanego układu, klikając przycisk wprowadzenia karty i wpisz jej znaczenie w układzie."
        cmdKarta.Enabled = True
        Deklar.sygnifik = "R"
        Deklar.wybierz = False
    End Sub

    ''' <summary>
    ''' Handles the choice of a spread with a significator. It sets wybierz so the next card-button
    ''' press reads the checkboxes shown here.
    ''' </summary>
    Private Sub cmdTak_Click(sender As Object, e As EventArgs) Handles cmdTak.Click
        If txtNazwa.Text = vbNullString Then
            MsgBox("Nie nadano nazwy projektowanemu rozkładowi", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart")
            txtNazwa.Focus()
            Exit Sub
        End If
        Deklar.wybierz = True
        lblSygnifikator.Text = "Wybierz kartę Sygnifikatora Układu"
        cmdTak.Visible = False
        cmdNie.Visible = False
        chkSygnif.Visible = True
        ' Only tarot projects offer a partner significator.
        chkPartner.Visible = (Deklar.horoskop = "projekttarot")
        chkUkład.Visible = True
        ' A True comparison counts as -1, so the layout checkbox sits at 121 for tarot, below the
        ' partner box, and at 101 otherwise.
        chkUkład.Top = 101 - (20 * (Deklar.horoskop = "projekttarot"))
    End Sub

    ''' <summary>
    ''' Warns when the current position reaches the maximum for the project type. For tarot and
    ''' classic cards, it also moves numKarta back to the cap.
    ''' </summary>
    Private Sub numKarta_ValueChanged(sender As Object, e As EventArgs) Handles numKarta.ValueChanged
        If Deklar.horoskop = "projektruny" And Deklar.index = 13 Then
            MsgBox("Projekty rozkładów run dopuszczają maksymalnie 12 run", vbInformation, "Projektowanie własnego rozkładu run")
        ElseIf Deklar.horoskop = "projekttarot" And Deklar.index = 46 Then
            MsgBox("Projekty rozkładów kart tarota dopuszczają maksymalnie 45 kart", MsgBoxStyle.Information, "Projektowanie własnego rozkładu kart tarota")
            numKarta.Value = 45
        ElseIf Deklar.horoskop = "projektkarty" And Deklar.index = 33 Then
            MsgBox("Projekty rozkładów kart klasycznych dopuszczają maksymalnie 32 karty", vbInformation, "Projektowanie własnego rozkładu kart klasycznych")
            numKarta.Value = 32
        End If
    End Sub

    ''' <summary>
    ''' Lets the user browse meanings of positions already entered. Only values below numKarta show
    ''' a stored toolcik entry.
    ''' </summary>
    Private Sub numZnaczenie_ValueChanged(sender As Object, e As EventArgs) Handles numZnaczenie.ValueChanged
        If numZnaczenie.Value < numKarta.Value Then
            If Deklar.toolcik(numZnaczenie.Value) <> vbNullString Then
                txtZnaczenie.Text = Deklar.toolcik(numZnaczenie.Value)
            Else
                txtZnaczenie.Text = vbNullString
            End If
        Else
            ' A value at or past numKarta is pulled back to the last entered position. For
            ' example, with numKarta 5, the value becomes 4.
            If numKarta.Value > 1 Then
                numZnaczenie.Value = numKarta.Value - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Meanings that begin with "Sygnifikator" are the fixed labels set by the significator steps,
    ''' so the box is made read-only for them.
    ''' </summary>
    Private Sub txtZnaczenie_GotFocus1(sender As Object, e As EventArgs) Handles txtZnaczenie.GotFocus
        txtZnaczenie.ReadOnly = (Mid$(txtZnaczenie.Text, 1, 12) = "Sygnifikator")
    End Sub

    ''' <summary>
    ''' On leaving the name box, checks the trimmed name against the saved project names for the
    ''' current type and deck. Each list is searched from 1 to its max count.
    ''' </summary>
    Private Sub txtNazwa_Leave(sender As Object, e As EventArgs) Handles txtNazwa.Leave
        Dim px As Byte
        ' An empty or blank name skips the check; the name-required guards in the button handlers
        ' catch it instead.
        If Deklar.horoskop = "projektruny" And Trim(txtNazwa.Text) <> vbNullString Then
            For px = 1 To Deklar.projektRmax
                If Deklar.projektR(px) = Trim(txtNazwa.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu run już istnieje", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu run")
                    ' Clearing the name and returning focus forces the user to pick another name
                    ' before any button accepts the input.
                    txtNazwa.Text = vbNullString
                    txtNazwa.Focus()
                    Exit Sub
                End If
            Next
        ElseIf Deklar.horoskop = "projektkarty" And Deklar.talia = "24" And Trim(txtNazwa.Text) <> vbNullString Then
            For px = 1 To Deklar.projektK24max
                If Deklar.projektK24(px) = Trim(txtNazwa.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu kart już istnieje", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart klasycznych")
                    txtNazwa.Text = vbNullString
                    txtNazwa.Focus()
                    Exit Sub
                End If
            Next
        ElseIf Deklar.horoskop = "projektkarty" And Deklar.talia = "32" And Trim(txtNazwa.Text) <> vbNullString Then
            For px = 1 To Deklar.projektK32max
                If Deklar.projektK32(px) = Trim(txtNazwa.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu kart już istnieje", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart klasycznych")
                    txtNazwa.Text = vbNullString
                    txtNazwa.Focus()
                    Exit Sub
                End If
            Next
        ElseIf Deklar.horoskop = "projektkarty" And Deklar.talia = "52" And Trim(txtNazwa.Text) <> vbNullString Then
            For px = 1 To Deklar.projektK52max
                If Deklar.projektK52(px) = Trim(txtNazwa.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu kart już istnieje", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart klasycznych")
                    txtNazwa.Text = vbNullString
                    txtNazwa.Focus()
                    Exit Sub
                End If
            Next
        ElseIf Deklar.horoskop = "projekttarot" And Deklar.talia = "duże" And Trim(txtNazwa.Text) <> vbNullString Then
            For px = 1 To Deklar.projektTDmax
                If Deklar.projektTD(px) = Trim(txtNazwa.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu kart już istnieje", vbExclamation, "Projektowanie własnego rozkładu kart Tarota")
                    txtNazwa.Text = vbNullString
                    txtNazwa.Focus()
                    Exit Sub
                End If
            Next
        ElseIf Deklar.horoskop = "projekttarot" And Deklar.talia = "małe" And Trim(txtNazwa.Text) <> vbNullString Then
            For px = 1 To Deklar.projektTMmax
                If Deklar.projektTM(px) = Trim(txtNazwa.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu kart już istnieje", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart Tarota")
                    txtNazwa.Text = vbNullString
                    txtNazwa.Focus()
                    Exit Sub
                End If
            Next
        ElseIf Deklar.horoskop = "projekttarot" And Deklar.talia = "cała" And Trim(txtNazwa.Text) <> vbNullString Then
            For px = 1 To Deklar.projektTTmax
                If Deklar.projektTT(px) = Trim(txtNazwa.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu kart już istnieje", vbExclamation, "Projektowanie własnego rozkładu kart Tarota")
                    txtNazwa.Text = vbNullString
                    txtNazwa.Focus()
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the typed name into the spread's title label as it is typed.
    ''' </summary>
    Private Sub txtNazwa_TextChanged(sender As Object, e As EventArgs) Handles txtNazwa.TextChanged
        lblUklad.Text = txtNazwa.Text
    End Sub


End Class
