' Keeps the tarot form's layout proportional to its size, and routes picks from the search list
' and the card images into the rest of the form. frmTarot_Resize derives skalaX and skalaY from
' the form size, then re-places each top-level control from fixed design coordinates. Resizing the
' frames and the card panel raises their own Resize handlers, which read the same scale fields to
' place their children, so the scale has to be set first. Card image clicks record the clicked
' position in index and hand off to KliknijKarte. Choosing a search entry finds its layout group
' lj and label, selects them in cboRozkład and cboUkład, and clears the question box.
Option Strict Off
Option Explicit On
Partial Public Class frmTarot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of these handlers, for images 2 to 21, only stores its own position in the shared index
    ''' field and then calls KliknijKarte; since the call passes no arguments, index has to be set
    ''' before it.
    ''' </summary>
    Private Sub imgTasuj2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj2.Click
        index = 2
        KliknijKarte()
    End Sub
    Private Sub imgTasuj3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj3.Click
        index = 3
        KliknijKarte()
    End Sub
    Private Sub imgTasuj4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj4.Click
        index = 4
        KliknijKarte()
    End Sub
    Private Sub imgTasuj5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj5.Click
        index = 5
        KliknijKarte()
    End Sub
    Private Sub imgTasuj6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj6.Click
        index = 6
        KliknijKarte()
    End Sub
    Private Sub imgTasuj7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj7.Click
        index = 7
        KliknijKarte()
    End Sub
    Private Sub imgTasuj8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj8.Click
        index = 8
        KliknijKarte()
    End Sub
    Private Sub imgTasuj9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj9.Click
        index = 9
        KliknijKarte()
    End Sub
    Private Sub imgTasuj10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj10.Click
        index = 10
        KliknijKarte()
    End Sub
    Private Sub imgTasuj11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj11.Click
        index = 11
        KliknijKarte()
    End Sub
    Private Sub imgTasuj12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj12.Click
        index = 12
        KliknijKarte()
    End Sub
    Private Sub imgTasuj13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj13.Click
        index = 13
        KliknijKarte()
    End Sub
    Private Sub imgTasuj14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj14.Click
        index = 14
        KliknijKarte()
    End Sub
    Private Sub imgTasuj15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj15.Click
        index = 15
        KliknijKarte()
    End Sub
    Private Sub imgTasuj16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj16.Click
        index = 16
        KliknijKarte()
    End Sub
    Private Sub imgTasuj17_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj17.Click
        index = 17
        KliknijKarte()
    End Sub
    Private Sub imgTasuj18_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj18.Click
        index = 18
        KliknijKarte()
    End Sub
    Private Sub imgTasuj19_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj19.Click
        index = 19
        KliknijKarte()
    End Sub
    Private Sub imgTasuj20_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj20.Click
        index = 20
        KliknijKarte()
    End Sub
    Private Sub imgTasuj21_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTasuj21.Click
        index = 21
        KliknijKarte()
    End Sub

    Private Sub panKarty_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles panKarty.Resize

        ' The 78 images are gathered by position so that imgTasujN lands at index N. The literal
        ' replaces the array sized by the Dim, and its element order is what the loop below relies
        ' on.
        Dim ikarta(77) As PictureBox
        Dim i As Short

        ikarta = {imgTasuj0, imgTasuj1, _
                    imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, _
                    imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, _
                    imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57, imgTasuj58, imgTasuj59, imgtasuj60, _
                    imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67, imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}

        For i = 0 To 77
            ' Width is scaled by skalaY, like the height, so the card keeps its proportions when
            ' the form is stretched in only one direction. Example: skalaY = 1.5 gives a height of
            ' CInt(262.5) = 262, since CInt rounds halves to even.
            ikarta(i).Width = CInt(szerokosckart * skalaY)
            ikarta(i).Height = CInt(175 * skalaY)
        Next
    End Sub

    Private Sub panKarty_VisibleChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles panKarty.VisibleChanged

        Dim i As Short
        Dim ikarta(77) As PictureBox

        ' Same position-ordered list as in panKarty_Resize; both lists have to be kept in step if
        ' images are added or renamed.
        ikarta = {imgTasuj0, imgTasuj1, _
                     imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, _
                     imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, _
                     imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57, imgTasuj58, imgTasuj59, imgtasuj60, _
                     imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67, imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}

        ' Shows the first lt - lz images, 0 through lt - lz - 1; when lt - lz is 0 or less the
        ' loop does nothing. This runs on every visibility change, hiding included. Each
        ' BringToFront puts a card above the ones before it, so the highest index ends on top.
        ' Example: lt = 10, lz = 7 shows images 0, 1 and 2, with 2 on top.
        For i = 1 To (lt - lz)
            ikarta(i - 1).Visible = True
            ikarta(i - 1).BringToFront()
        Next
    End Sub

    Private Sub cboSzukaj_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSzukaj.DropDown
        ' The prefix checked here has a leading space and 18 characters, while
        ' cboSzukaj_SelectedIndexChanged compares "Alfabetyczny spis" over 17 characters without
        ' it, so the list is reloaded only while the box text still starts with the space.
        If Mid(cboSzukaj.Text, 1, 18) = " Alfabetyczny spis" Then WczytajSzukaj()
    End Sub

    Private Sub cboSzukaj_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSzukaj.SelectedIndexChanged
        ' Selection goes on only when the text begins with one of the listed titles; each Mid
        ' takes exactly the title's length, so longer entries starting with that title also pass.
        ' Otherwise a message is shown, both combos are reset to "Talia Tarota [ 0]" and "Duże
        ' Arkana [ 2]", and the handler leaves.
        If Mid(cboSzukaj.Text, 1, 11) <> "Duże Arkana" And Mid(cboSzukaj.Text, 1, 12) <> "Cztery karty" And Mid(cboSzukaj.Text, 1, 29) <> "Tajemnica Najwyższej Kapłanki" And Mid(cboSzukaj.Text, 1, 6) <> "Miłość" And Mid(cboSzukaj.Text, 1, 21) <> "Wróżba z jednej karty" And Mid(cboSzukaj.Text, 1, 17) <> "Alfabetyczny spis" Then
            MsgBox("W wersji Demo można wyświetlić Duże Arkana (Talia Tarota) i wykonać tylko cztery przykładowe rozkłady: Cztery karty (Rozkłady ogólne), Tajemnica Najwyższej Kapłanki (Dowolny problem), Miłość (Uczucia) i Wróżba z jednej karty (Wróżby)", vbInformation, "Rozkładanie kart Tarota")
            cboRozkład.Text = "Talia Tarota [ 0]"
            cboUkład.Text = "Duże Arkana [ 2]"
            Exit Sub
        End If

        Dim zakres As String
        Dim i, j As Byte
        Dim tekst As String
        ' Seventeen two-digit counts, one per group lj 0 to 16. Group lj uses characters 2*lj+1
        ' and 2*lj+2, so lj = 1 reads "48" and searches uk(1, 1) through uk(1, 48). Adding a group
        ' or an entry means changing this string alongside uk.
        Dim c As String = "0348453520202010202070101027232002"
        Dim ktora As String

        ktora = cboSzukaj.Items.Item(cboSzukaj.SelectedIndex)

        ' lj = 0 marks an ordinary entry; the scan below raises it to 17 when the text after the
        ' dash is "Rozkłady projektowane".
        lj = 0
        j = CByte(Len(ktora))
        For i = 1 To j
            If Mid(ktora, i, 1) = "-" Then
                ' The length check keeps the 21-character Mid inside the text; the title is
                ' expected two characters after the dash, past one space.
                If Len(ktora) > (i + 22) Then
                    If Mid(ktora, i + 2, 21) = "Rozkłady projektowane" Then
                        lj = 17
                    End If
                End If
                ' Keeps only the text before " -", dropping the space before the dash as well.
                ' Example: "Miłość - Uczucia" has its dash at 8, so Mid(ktora, 1, 6) leaves
                ' "Miłość". Text with no dash is kept whole.
                ktora = Mid(ktora, 1, i - 2)
                Exit For
            End If
        Next

        If lj < 17 Then
            ' lj is the loop variable itself, so on a match it stays at the matching group. With
            ' no match anywhere the loop ends with lj = 17, and tekst holds the last entry
            ' compared.
            For lj = 0 To 16
                zakres = Mid(c, 2 * lj + 1, 2)
                For li = 1 To CByte(zakres)
                    tekst = uk(lj, li)
                    If tekst = ktora Then
                        Exit For
                    End If
                Next
                ' A For loop that runs to its end leaves li one past its upper bound, so li <=
                ' zakres is true only when the inner loop left early on a match.
                If li <= CByte(zakres) Then Exit For
            Next
        Else
            ' Projected layouts are looked up only in the list that matches the current talia
            ' value: "duże", "małe" or "cała".
            If talia = "duże" Then
                j = projektTDmax
                For i = 1 To j
                    If ktora = projektTD(i) Then
                        tekst = ktora
                        Exit For
                    End If
                Next
            ElseIf talia = "małe" Then
                j = projektTMmax
                For i = 1 To j
                    If ktora = projektTM(i) Then
                        tekst = projektTM(i)
                        Exit For
                    End If
                Next
            ElseIf talia = "cała" Then
                j = projektTTmax
                For i = 1 To j
                    If ktora = projektTT(i) Then
                        tekst = projektTT(i)
                        Exit For
                    End If
                Next
            End If
        End If

        ' Item lj of cboRozkład is taken as the group chosen above, so its items have to follow
        ' the order of the groups in c, with the projected layouts at position 17. WczytajRozkłady
        ' runs before the search below, which reads cboUkład as it stands after that call.
        cboRozkład.Text = cboRozkład.Items.Item(lj)
        WczytajRozkłady()

        Dim cuk As Integer
        cuk = cboUkład.Items.Count
        ' The first cboUkład item whose start equals tekst wins, so "Duże Arkana" matches "Duże
        ' Arkana [ 2]". The loop counts from 1, hence the i - 1 index.
        For i = 1 To CByte(cuk)
            If Mid(cboUkład.Items.Item(i - 1).ToString, 1, Len(tekst)) = tekst Then
                Exit For
            End If
        Next

        cboUkład.Text = cboUkład.Items.Item(i - 1).ToString
        txtPytanie.Text = vbNullString
    End Sub

    Private Sub cmdWłasny_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWłasny.Click
        ' wlasny and archiwum are set before cmdRozkład_Click so that the call sees them. los
        ' becomes "W" only after the call returns, so during it los still holds its earlier value.
        wlasny = True
        archiwum = False

        cmdRozkład_Click(eventSender, eventArgs)

        los = "W"
    End Sub

    Private Sub cboUkład_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboUkład.TextChanged

    End Sub

    Private Sub frmTarot_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize

        ' Layout runs only while forma is "Tarot"; otherwise resizing leaves every control as it
        ' is.
        If forma = "Tarot" Then
            ' Na czas zmian parametrów podstawowego obiektu, jakim jest formularz, na kontrolkach ustawia się nowe
            ' parametry natychmiastowo, bez oczekiwania na nową pętlę zdarzeń, gdyż proporcjonalność zmiany dla kontrolki
            ' zależy od globalnego parametru formularza

            If lupka Then
                ' The design size is 990 by 636, so each scale is the current size over it.
                ' Example: Width 1485 gives skalaX = 1.5, and a control at design Left 12 moves to
                ' 18. When lupka is False the scale stays 1 at any size.
                skalaX = Width / 990
                skalaY = Height / 636
            Else
                skalaX = 1
                skalaY = 1
            End If

            ' A zero scale would give zero sizes, and a vertical scale so small that the smallest
            ' font here and in the frames' Resize handlers (12) rounds to 0 would give a font size
            ' of 0, which Font rejects.
            If skalaX = 0 Or CInt(12 * skalaY) = 0 Then Exit Sub

            ' Each control placed below is hidden first and shown again at the end of its own
            ' block once its bounds and font are set; złóżKarty is called in between.
            fraSygnifikator.Visible = False
            fraWybór.Visible = False
            fraKarty.Visible = False
            fraRozkład.Visible = False
            cmdRozkład.Visible = False
            cmdWłasny.Visible = False
            cmdExit.Visible = False
            cmdNowaSesja.Visible = False

            lblInfo.Visible = False

            txtUwagi.Visible = False

            Call złóżKarty()

            With Me.fraSygnifikator
                ' Coordinates are design-space values: horizontal ones use skalaX, while vertical
                ' ones and font sizes use skalaY. Setting this frame's size raises
                ' fraSygnifikator_Resize, which reads the scale fields just updated.
                .Left = CInt(12 * skalaX)
                .Width = CInt(801 * skalaX)
                .Height = CInt(250 * skalaY)
                .Top = CInt(4 * skalaY)
                ' Each block builds a new Font from the control's current name, style and unit, so
                ' only the size changes; for example size 16 at skalaY 0.5 becomes 8.
                .Font = New System.Drawing.Font(fraSygnifikator.Font.Name, CInt(16 * skalaY), .Font.Style, .Font.Unit)
                .Visible = True
            End With

            With Me.fraWybór
                .Left = CInt(833 * skalaX)
                .Width = CInt(134 * skalaX)
                .Top = CInt(68 * skalaY)
                .Height = CInt(186 * skalaY)
                .Font = New System.Drawing.Font(fraWybór.Font.Name, CInt(16 * skalaY), .Font.Style, .Font.Unit)
                .Visible = True
            End With

            With Me.fraKarty
                .Left = CInt(12 * skalaX)
                .Width = CInt(955 * skalaX)
                .Top = CInt(254 * skalaY)
                .Height = CInt(207 * skalaY)
                .Font = New System.Drawing.Font(fraKarty.Font.Name, CInt(16 * skalaY), .Font.Style, .Font.Unit)
                .Visible = True
            End With

            With Me.fraRozkład
                .Left = CInt(12 * skalaX)
                .Width = CInt(826 * skalaX)
                .Top = CInt(461 * skalaY)
                .Height = CInt(131 * skalaY)
                .Font = New System.Drawing.Font(fraRozkład.Font.Name, CInt(16 * skalaY), .Font.Style, .Font.Unit)
                .Visible = True
            End With

            With Me.cmdRozkład
                .Left = CInt(856 * skalaX)
                .Width = CInt(111 * skalaX)
                .Top = CInt(473 * skalaY)
                .Height = CInt(46 * skalaY)
                .Font = New System.Drawing.Font(cmdRozkład.Font.Name, CInt(14 * skalaY), .Font.Style, .Font.Unit)
                .Visible = True
            End With

            With Me.cmdWłasny
                .Left = CInt(856 * skalaX)
                .Width = CInt(111 * skalaX)
                .Top = CInt(525 * skalaY)
                .Height = CInt(46 * skalaY)
                .Font = New System.Drawing.Font(cmdWłasny.Font.Name, CInt(14 * skalaY), .Font.Style, .Font.Unit)
                .Visible = True
            End With

            With Me.cmdExit
                .Left = CInt(856 * skalaX)
                .Width = CInt(111 * skalaX)
                .Top = CInt(577 * skalaY)
                .Height = CInt(46 * skalaY)
                .Font = New System.Drawing.Font(cmdExit.Font.Name, CInt(14 * skalaY), .Font.Style, .Font.Unit)
                .Visible = True
            End With

            With Me.cmdNowaSesja
                .Left = CInt(833 * skalaX)
                .Width = CInt(134 * skalaX)
                .Top = CInt(16 * skalaY)
                .Height = CInt(46 * skalaY)
                .Font = New System.Drawing.Font(cmdNowaSesja.Font.Name, CInt(14 * skalaY), .Font.Style, .Font.Unit)
                .Visible = True
            End With

            With Me.lblInfo
                .Left = CInt(23 * skalaX)
                .Width = CInt(95 * skalaX)
                .Top = CInt(601 * skalaY)
                .Height = CInt(19 * skalaY)
                .Font = New System.Drawing.Font(lblInfo.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
                .Visible = True
            End With

            With Me.txtUwagi
                .Left = CInt(143 * skalaX)
                .Width = CInt(685 * skalaX)
                .Top = CInt(598 * skalaY)
                .Height = CInt(26 * skalaY)
                .Font = New System.Drawing.Font(txtUwagi.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
                .Visible = True
            End With

            ' Finally the form is sized from frmEzo. If that changes Width or Height, Resize is
            ' raised again and the layout above runs once more with the new size.
            Me.Width = frmEzo.Width - 20
            Me.Height = frmEzo.Height - 43
        End If

    End Sub

    ''' <summary>
    ''' Places the frame's children from the same design coordinates, reading skalaX and skalaY as
    ''' last set by frmTarot_Resize; every font here uses 12 * skalaY.
    ''' </summary>
    Private Sub fraSygnifikator_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraSygnifikator.Resize

        With Me.imgSygnifikator
            .Left = CInt(20 * skalaX)
            ' Card images take their width from szerokosckart times skalaY and their height from
            ' 175 times skalaY, matching the cards in panKarty_Resize, so they keep their
            ' proportions under uneven scaling.
            .Width = CInt(szerokosckart * skalaY)
            .Top = CInt(68 * skalaY)
            .Height = CInt(175 * skalaY)
            .Font = New System.Drawing.Font(imgSygnifikator.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
        End With

        With Me.imgPartner
            .Left = CInt(147 * skalaX)
            .Width = CInt(szerokosckart * skalaY)
            .Top = CInt(68 * skalaY)
            .Height = CInt(175 * skalaY)
            .Font = New System.Drawing.Font(imgPartner.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
        End With

        With Me.imgUkład
            .Left = CInt(274 * skalaX)
            .Width = CInt(szerokosckart * skalaY)
            .Top = CInt(68 * skalaY)
            .Height = CInt(175 * skalaY)
            .Font = New System.Drawing.Font(imgUkład.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
        End With

        With Me.fraLosowo
            .Left = CInt(410 * skalaX)
            .Width = CInt(213 * skalaX)
            .Top = CInt(64 * skalaY)
            .Height = CInt(176 * skalaY)
            .Font = New System.Drawing.Font(fraLosowo.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
        End With

        With Me.chkSygnifikator
            .Left = CInt(20 * skalaX)
            .Width = CInt(116 * skalaX)
            .Top = CInt(20 * skalaY)
            .Height = CInt(44 * skalaY)
            .Font = New System.Drawing.Font(chkSygnifikator.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
        End With

        With Me.chkPartner
            .Left = CInt(147 * skalaX)
            .Width = CInt(116 * skalaX)
            .Top = CInt(20 * skalaY)
            .Height = CInt(44 * skalaY)
            .Font = New System.Drawing.Font(chkPartner.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
        End With

        With Me.lblUkład
            .Left = CInt(274 * skalaX)
            .Width = CInt(100 * skalaX)
            .Top = CInt(20 * skalaY)
            .Height = CInt(44 * skalaY)
            .Font = New System.Drawing.Font(lblUkład.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
        End With

        With Me.optSygnifikator
            .Left = CInt(414 * skalaX)
            .Width = CInt(180 * skalaX)
            .Top = CInt(20 * skalaY)
            .Height = CInt(40 * skalaY)
            .Font = New System.Drawing.Font(optSygnifikator.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
        End With

        With Me.optPartner
            .Left = CInt(600 * skalaX)
            .Width = CInt(180 * skalaX)
            .Top = CInt(20 * skalaY)
            .Height = CInt(40 * skalaY)
            .Font = New System.Drawing.Font(optPartner.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
        End With

        ' The three choice buttons form a column at Left 653, stacked at Tops 82, 134 and 184 in
        ' design units.
        With Me.cmdWybór0
            .Left = CInt(653 * skalaX)
            .Width = CInt(128 * skalaX)
            .Top = CInt(82 * skalaY)
            .Height = CInt(46 * skalaY)
            .Font = New System.Drawing.Font(cmdWybór0.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
        End With

        With Me.cmdWybór2
            .Left = CInt(653 * skalaX)
            .Width = CInt(128 * skalaX)
            .Top = CInt(134 * skalaY)
            .Height = CInt(46 * skalaY)
            .Font = New System.Drawing.Font(cmdWybór2.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
        End With

        With Me.cmdWybór3
            .Left = CInt(653 * skalaX)
            .Width = CInt(128 * skalaX)
            .Top = CInt(184 * skalaY)
            .Height = CInt(46 * skalaY)
            .Font = New System.Drawing.Font(cmdWybór3.Font.Name, CInt(12 * skalaY), .Font.Style, .Font.Unit)
        End With

    End Sub

End Class
