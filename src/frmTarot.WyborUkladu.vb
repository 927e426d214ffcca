' Handles start-up and the choice of a spread for the tarot form. On load it resets the shared
' session variables, picks the card back and card width for the active deck, and lays out the
' cards. The cboRozkład combo then chooses a thematic group and cboUkład chooses a layout within
' it. Both combo handlers read a two-digit number from the bracket at the end of the item text
' into lj and li. The layout handler then uses the code string ku$(lj, li) to decide whether the
' layout needs the user's own significator, a layout significator, a partner, or none. Each
' significator change is reported to BadajZmianę with the new value, the old value and a zmsyg
' tag.
Option Explicit On
Imports System.Math
Partial Public Class frmTarot
    Inherits System.Windows.Forms.Form

    Private Sub Tarot_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resets the session state shared with the rest of the class. The three significators
        ' sygn, sygp and sygk are all set to 0, meaning no card is chosen.
        zet = 1
        li = 0
        lj = 0
        lo = False
        olo = False
        lz = False
        sygn = 0
        sygp = 0
        sygk = 0
        sygni = "n"
        sygwła = "brak"
        sygpar = "brak"
        zmsyg = ""
        zmjak = ""
        cgn = "n"
        układ = "0348453520202010202070101027232003"
        ' If taliaTarota holds none of L, Z or P, bitmapT and szerokosckart keep whatever values
        ' they had before.
        If taliaTarota = "L" Then            'zmienne dla Talii Lenormand
            bitmapT = My.Resources.RewersL   'nazwa bitmapy talii Lenormand (Rewers)
            szerokosckart = 103              'szerokość karty: rozmiar 8 cm -zwiększono 20%
        ElseIf taliaTarota = "Z" Then        'zmienne dla Talii Zodiaku
            bitmapT = My.Resources.RewersZ   'nazwa bitmapy talii Zodiaku (Rewers)
            szerokosckart = 122              'szerokość karty
        ElseIf taliaTarota = "P" Then        'zmienne dla Talii Polskiej
            bitmapT = My.Resources.REWERS    'nazwa bitmapy talii Polskiej (Rewers)
            szerokosckart = 100              'szerokość karty
        End If
        ' All three significator picture boxes take the deck's card width, so they match the
        ' laid-out cards.
        imgSygnifikator.Width = szerokosckart
        imgPartner.Width = szerokosckart
        imgUkład.Width = szerokosckart
        chkWspak.Checked = True
        ' The button captions follow the current mode, either random drawing (optLosowanie) or
        ' pulling cards.
        If optLosowanie.Checked = True Then
            cmdWybór1.Text = "Losowana karta"
            cmdWybór1a.Text = "Wybór z trzech losowanych kart"
        Else
            cmdWybór1.Text = "Ciągnięta karta"
            cmdWybór1a.Text = "Wybór z trzech ciągniętych kart"
        End If
        ' The option buttons mirror taltar. If taltar is not M, D or C, talia keeps its earlier
        ' value. The combo handlers below act only when talia is one of the three words set here.
        optMałe.Checked = (taltar = "M")
        optTalia.Checked = (taltar = "C")
        optDuże.Checked = (taltar = "D")
        If taltar = "M" Then
            talia = "małe"
        ElseIf taltar = "D" Then
            talia = "duże"
        ElseIf taltar = "C" Then
            talia = "cała"
        End If
        ' For the Polish deck ("P"), card faces are loaded from files at display time, so the
        ' bitmapR/bitmapRo arrays are filled only for the other decks.
        If taliaTarota <> "P" Then wczytajBitmapyR()
        WczytajRozkłady()
        UkryjKart78()
        UłóżKolejno()
        horoskop = "tarot"
        wyraz = "start"
        frmEzo.Opacity = 0
        frmEzo.Timer1.Start()
    End Sub

    ''' <summary>
    ''' Moving the mouse over the significator frame hides the frmArkan window.
    ''' </summary>
    Private Sub fraSygnifikator_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fraSygnifikator.MouseMove
        frmArkan.Hide()
    End Sub

    Private Sub cboRozkład_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRozkład.GotFocus
        txtUwagi.Text = " Wybierz jeden z tematycznych rozkładów kart Tarota"
    End Sub

    Private Sub cboRozkład_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRozkład.SelectedIndexChanged
        ' Refuses to proceed until a session has set talia to one of the three deck-size words,
        ' and sends focus to the new-session button.
        If Not (talia = "cała" Or talia = "duże" Or talia = "małe") Then
            txtUwagi.Text = " Rozpocznij nową sesję"    'gdy nie pobrano talii Tarota
            cmdNowaSesja.Focus()
            Exit Sub
        ElseIf cboRozkład.Text = "" Then                'gdy nie wybrano rozkładu
            txtUwagi.Text = " Wybierz rozkład kart"
            cboRozkład.Focus()
            Exit Sub
        End If
        ' Takes the two characters before the closing bracket as the group number. For example,
        ' "Talia Tarota [ 0]" gives " 0", so lj is 0.
        lj = Mid(Microsoft.VisualBasic.Right(cboRozkład.Text, 3), 1, 2)
        ' Drops the last four characters "[ 0]" and keeps the trailing space, so wyraz1 becomes
        ' "Talia Tarota ".
        wyraz1 = Microsoft.VisualBasic.Left(cboRozkład.Text, Len(cboRozkład.Text) - 4)
        ' Groups 0 and 16 use no significator. The user is warned if one was already chosen, and
        ' then all three are cleared.
        If lj = 0 Or lj = 16 Then                  'gdy Talia Tarota  lub  "Dowolna ilość kart"
            If sygn <> 0 Or sygp <> 0 Or sygk <> 0 Then
                If lj = 0 Then
                    MsgBox("Ten układ nie wymaga wyboru sygnifikatora", MsgBoxStyle.Exclamation, "Wybór układu kart Tarota")
                Else
                    MsgBox("Ten układ nie wymaga wyboru sygnifikatora" & vbCrLf & "Zaleca sie potasować karty powtórnie", MsgBoxStyle.Exclamation, "Wybór układu kart Tarota")
                End If
            End If
            lblUkład.Visible = False
            imgUkład.Visible = False
            imgSygnifikator.Image = Nothing
            chkSygnifikator.Checked = False
            chkSygnifikator.Enabled = False
            optSygnifikator.Checked = True
            imgPartner.Image = Nothing
            chkPartner.Checked = False
            chkPartner.Enabled = False
            imgUkład.Image = Nothing
            ' Each reset follows the same order: save the old card in sygold, zero the variable,
            ' set zmsyg to say which slot changed, then pass the new and old values to
            ' BadajZmianę.
            If sygk <> 0 Then
                sygold = sygk
                sygk = 0
                zmsyg = "układ"
                BadajZmianę(sygk, sygold)
            End If
            If sygn <> 0 Then
                sygold = sygn
                sygn = 0
                zmsyg = "własny"
                BadajZmianę(sygn, sygold)
            End If
            If sygp <> 0 Then
                sygold = sygp
                sygp = 0
                zmsyg = "partner"
                BadajZmianę(sygp, sygold)
            End If
            sygni = "n"
        ElseIf lj = 17 Then       'Rozkłady Użytkownika  lj = 17

            ' Group 17 is refused in the demo, and the combos are set back to the default group
            ' and layout.
            cboUkład.Text = Nothing
            MsgBox("W wersji Demo nie można projektować własnych rozkładów kart", MsgBoxStyle.Information, "Rozkłady kart Tarota Użytkownika")
            cboRozkład.Text = "Talia Tarota [ 0]"
            cboUkład.Text = "Duże Arkana [ 2]"
        Else
            txtUwagi.Text = " Wybierz układ kart"
        End If
        ' Runs after every branch above, including the refusals, so the spread lists and the card
        ' layout are rebuilt on each change of group.
        WczytajRozkłady()    'prezentacja listy rozkładów: Tarota i Użytkownika
        UkryjKart78()
        złóżKarty()    'Tu stąd dla zapisu notatnika (flaga (kropka) widoczna lub nie)
        UłóżKolejno()
    End Sub

    Private Sub cboUkład_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUkład.DropDown
        ' Only warns; the drop-down still opens.
        If cboRozkład.Text = "" Then MsgBox("Najpierw wybierz tematyczny rozkład kart", MsgBoxStyle.Exclamation, "Wybór układu kart")
    End Sub

    Private Sub cboUkład_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUkład.GotFocus
        txtUwagi.Text = "Wybierz jeden z układów kart Tarota"
    End Sub

    Private Sub cboUkład_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUkład.SelectedIndexChanged
        Dim imgTasuj() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57, imgTasuj58, imgTasuj59, imgtasuj60, imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67, imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}
        Dim w As String = Nothing
        ' Uses the same session guard as the group handler.
        If talia <> "cała" And talia <> "duże" And talia <> "małe" Then         'gdy nie pobrano talii Tarota
            MsgBox("Najpierw rozpocznij nową sesję", MsgBoxStyle.Exclamation, "Wybór układu kart")
            cmdNowaSesja.Focus()
            Exit Sub
        ElseIf cboUkład.Text = Nothing Then        'gdy nie wybrano układu
            Exit Sub
        End If
        ' li is parsed from the original selection before the overrides below change the combo
        ' text. Later checks on li therefore see the number the user picked.
        lj = Mid(Microsoft.VisualBasic.Right(cboRozkład.Text, 3), 1, 2)
        li = Mid(Microsoft.VisualBasic.Right(cboUkład.Text, 3), 1, 2)
        ' Forces the layout for some groups: groups 0, 1 and 16 use item 0, group 2 uses item 27,
        ' and group 3 with li above 0 uses item 7.
        If lj < 2 Or lj = 16 Then   'jeżeli Talia Tarota lub Talia zdefiniowana przez Użytkownika
            cboUkład.Text = cboUkład.Items(0).ToString
        ElseIf lj = 2 Then    'jeżeli Duże  Arkana gdy wybrano rozkald kart
            cboUkład.Text = cboUkład.Items(27).ToString
        ElseIf lj = 3 And li > 0 Then    'dowolna liczba kart Talii Tarota
            cboUkład.Text = cboUkład.Items(7).ToString
        End If

        ' Demo whitelist, matched by prefix length. For example, "Duże Arkana" is 11 characters
        ' and "Tajemnica Najwyższej Kapłanki" is 29. Any other non-empty layout is rejected, and
        ' both combos are reset to the defaults.
        If Mid(cboUkład.Text, 1, 11) <> "Duże Arkana" And   'gdy wybrano un układ kart nie będący w wersji Demo
           Mid(cboUkład.Text, 1, 12) <> "Cztery karty" And
           Mid(cboUkład.Text, 1, 29) <> "Tajemnica Najwyższej Kapłanki" And
           Mid(cboUkład.Text, 1, 6) <> "Miłość" And
           Mid(cboUkład.Text, 1, 21) <> "Wróżba z jednej karty" And
           cboUkład.Text <> Nothing Then
            MsgBox("W wersji Demo można wyświetlić Duże Arkana (Talia Tarota) i wykonać tylko cztery przykładowe rozkłady: Cztery karty (Rozkłady ogólne), Tajemnica Najwyższej Kapłanki (Dowolny problem), Miłość (Uczucia) i Wróżba z jednej karty (Wróżby)", MsgBoxStyle.Information, "Rozkładanie kart Tarota")
            cboRozkład.Text = "Talia Tarota [ 0]"
            cboUkład.Text = "Duże Arkana [ 2]"
            Exit Sub
        End If

        ' cmdWłasny is disabled before the user-layout exit below, so it stays disabled on that
        ' path too.
        cmdWłasny.Enabled = False

        ' For user layouts, the names are saved, the layout text is cleared and the refusal is
        ' shown. Both names are then restored, and the method exits without touching any
        ' significator.
        If lj = 17 Then  'gdy Rozkład Tarota Użytkownika 
            Dim rozkład0 As String = cboRozkład.Text     'Uchwyt dla nazwy Rozkładu użytkownika
            Dim układ0 As String = cboUkład.Text       'Uchwyt dla nazwy Układu użytkownika
            cboUkład.Text = Nothing
            MsgBox("W wersji Demo nie można projektować własnych rozkładów kart", MsgBoxStyle.Information, "Rozkłady kart Tarota Użytkownika")
            cboRozkład.Text = rozkład0
            cboUkład.Text = układ0
            Exit Sub
        End If
        ' Reads the second-to-last character of the layout code. If that character is lowercase
        ' (code above 96), the comparison yields True (-1) and the negation makes ls 1; an
        ' uppercase letter gives 0.
        ls = -(Asc(Mid$(Microsoft.VisualBasic.Right(ku$(lj, li), 2), 1, 1)) > 96)   'przemieszczenie w kodzie układu
        ' Upper-casing the same character lets each placement type be tested by its letter alone,
        ' whatever the case.
        w = UCase(Mid$(Microsoft.VisualBasic.Right(ku$(lj, li), 2), 1, 1))   'miejsce czy sygnifikujące czy pytanie
        ' S or Y means the layout needs the user's own significator, so any layout or partner
        ' significator is cleared first.
        If w = "S" Or w = "Y" Then   'gdy  w kodzie układu jest karta Sygnifikatora
            lblUkład.Visible = False
            imgUkład.Visible = False
            optSygnifikator.Checked = True    'z powodu nie wykrytej zmiany -32995
            chkPartner.Enabled = False
            If sygk <> 0 Then
                imgUkład.Image = Nothing
                sygold = sygk
                sygk = 0
                zmsyg = "układ"
                BadajZmianę(sygk, sygold)
            End If
            If sygp <> 0 Then
                imgPartner.Image = Nothing
                chkPartner.Checked = False
                chkPartner.Enabled = False
                sygold = sygp
                sygp = 0
                zmsyg = "partner"
                BadajZmianę(sygp, sygold)
            End If
            ' If no own significator is chosen yet, focus moves to the next pending step: mixing
            ' reversals (only when chkWspak is on), then shuffling, then choosing the card. The
            ' window title is updated before returning.
            If sygn = 0 Then
                If chkWspak.Checked = True And lo = False Then
                    cmdMieszaj.Focus()
                ElseIf olo = False Then
                    cmdTasuj.Focus()
                Else
                    txtUwagi.Text = " Wybierz kartę Sygnifikatora"
                    cmdWybór0.Focus()
                End If

                ' Cuts the last five characters, the space and the bracket. For example, "Duże
                ' Arkana [ 2]" (16 characters) becomes "Duże Arkana".
                układTarota = Mid(cboUkład.Text, 1, Len(cboUkład.Text) - 5)
                frmEzo.Text = "EZOTERYK 2.0 DEMO      T A R" & " O T" & "      " & UCase(układTarota)
                Exit Sub
            End If
            ' Card numbers are 1-based and signed: positive means upright and negative means
            ' reversed. The face index is Abs(n) - 1. For the Polish deck, Str adds a leading
            ' blank, so -13 gives Str(12) = " 12", and Right(…, 2) yields "Arkan12o.jpg".
            If sygn > 0 Then
                If taliaTarota = "P" Then
                    imgSygnifikator.Image = New System.Drawing.Bitmap(System.Windows.Forms.Application.StartupPath() & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Abs(sygn) - 1), 2) & ".jpg")
                    'Polska talia Tarota tu konieczne odjęcie o 1
                Else
                    imgSygnifikator.Image = bitmapR(sygn - 1)
                End If
            Else
                If taliaTarota = "P" Then     'gdy karta odwrócona (rewers)
                    imgSygnifikator.Image = New System.Drawing.Bitmap(System.Windows.Forms.Application.StartupPath() & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Abs(sygn) - 1), 2) & "o.jpg")
                    'tu konieczne odjęcie o 1 także dla wartości ujemnych bezwzględnych
                Else
                    imgSygnifikator.Image = bitmapRo(Abs(sygn) - 1)
                End If
            End If
            chkSygnifikator.Checked = True
            ' The tooltip shows the zero-based card number and its name from ark.
            ToolTip1.SetToolTip(imgSygnifikator, Str(Abs(sygn) - 1) & "  " & ark(Abs(sygn) - 1))    'powstaje tu kłopot jak zrobić podpowiedz dla karty odwróconej
        ElseIf w = "K" Or w = "U" Then   'gdy  w kodzie układu jest karta z Sygnifikatorem Układu i z Partnerem (nie będąca sygnifikatorem)
            ' When lk is 56, this layout is refused and the user is asked to pick the whole deck
            ' or the major arcana.
            If lk = 56 Then   'gdy  w kodzie układu jest karta dla 4 kard (nie można wybrać trzech partnerów - nie ma prawa)
                MsgBox("Wybierz całą Talię lub Duże Arkana", MsgBoxStyle.Exclamation, "Wybór talii Tarota")
                Exit Sub
            End If
            txtUwagi.Text = " Sygnifikatorem jest Sygnifikator Układu"
            lblUkład.Visible = True
            imgUkład.Visible = True
            imgSygnifikator.Image = Nothing
            chkSygnifikator.Checked = False
            chkSygnifikator.Enabled = False
            ' The user's own card is released only while no layout significator exists yet. If
            ' sygk is already set, sygn is left as it is.
            If sygk = 0 And sygn <> 0 Then  'odkłada kartę własnego i partnera z nowego układu
                sygold = sygn
                sygn = 0
                zmsyg = "własny"
                BadajZmianę(sygn, sygold)
            End If
            imgPartner.Image = Nothing
            chkPartner.Checked = False
            chkPartner.Enabled = False
            If sygp <> 0 Then
                sygold = sygp
                sygp = 0
                zmsyg = "partner"
                BadajZmianę(sygp, sygold)
            End If
            ' The previous layout card is kept before sygk is replaced, so BadajZmianę receives
            ' both the new and the old card.
            sygold = sygk

            If lj < 17 Then    ' zwykły dozwolony układ kart
                ' The significator number sits in the code at position 5 with length 2 when ls is
                ' 0, and at position 7 with length 3 when ls is 1.
                sygk = Mid(ku$(lj, li), 5 + 2 * ls, 2 + ls)    'numer sygnifikatora
            Else  'Rozkłady_Użytkownika
                sygk = sygnifi    'zmienna globalna z modułu
            End If
            zmsyg = "układ"

            BadajZmianę(sygk, sygold)

            ' The image is chosen by the same sign rule as for the own significator.
            If sygk > 0 Then
                If taliaTarota = "P" Then
                    imgUkład.Image = New System.Drawing.Bitmap(System.Windows.Forms.Application.StartupPath() & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Abs(sygk) - 1), 2) & ".jpg")
                Else
                    imgUkład.Image = bitmapR(sygk - 1)
                End If
            Else
                If taliaTarota = "P" Then
                    imgUkład.Image = New System.Drawing.Bitmap(System.Windows.Forms.Application.StartupPath() & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Abs(sygk) - 1), 2) & "o.jpg")
                    'tu konieczne odjęcie o 1
                Else
                    imgUkład.Image = bitmapRo(Abs(sygk) - 1)
                End If
            End If

            ToolTip1.SetToolTip(imgUkład, Str(Abs(sygk) - 1) & "  " & ark(Abs(sygk) - 1))
        ElseIf w = "P" Or w = "A" Then   'gdy  w kodzie układu jest karta z Ogólnym Partnerem (nie będąca sygnifikatorem)
            lblUkład.Visible = False
            imgUkład.Visible = False
            imgUkład.Image = Nothing
            If sygk <> 0 Then
                sygold = sygk
                sygk = 0
                zmsyg = "układ"
                BadajZmianę(sygk, sygold)
            End If
            ' If either card is missing, the matching option button is selected, the user is told
            ' which card to choose, focus goes to the choose button, and the method stops before
            ' the title is updated.
            If sygp = 0 Or sygn = 0 Then
                If sygn = 0 And sygp = 0 Then
                    optSygnifikator.Checked = True    'z powodu nie wykrytej zmiany
                    txtUwagi.Text = " Wybierz kartę Sygnifikatora własnego i partnera"
                ElseIf sygn = 0 Then
                    optSygnifikator.Checked = True
                    txtUwagi.Text = " Wybierz kartę Sygnifikatora własnego"
                ElseIf sygp = 0 Then
                    optPartner.Checked = True
                    txtUwagi.Text = " Wybierz kartę Sygnifikatora partnera"
                End If
                cmdWybór0.Focus()
                Exit Sub
            End If

            ' Both cards are present, so the partner card is shown using the same sign rule.
            If sygp > 0 Then
                If taliaTarota = "P" Then     'gdy karta
                    imgPartner.Image = New System.Drawing.Bitmap(System.Windows.Forms.Application.StartupPath() & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Abs(sygp) - 1), 2) & ".jpg")
                Else
                    'partner uzupełnia własny a nie ogólnego sygnifikatora
                    imgPartner.Image = bitmapR(sygp - 1)
                End If
            Else
                If taliaTarota = "P" Then     'gdy karta odwrócona (rewers)
                    imgPartner.Image = New System.Drawing.Bitmap(System.Windows.Forms.Application.StartupPath() & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Abs(sygp) - 1), 2) & "o.jpg")
                    'tu konieczne odjęcie o 1 także dla wartości ujemnych bezwzględnych
                Else
                    'partner uzupełnia własny a nie ogólnego sygnifikatora
                    imgPartner.Image = bitmapRo(Abs(sygp) - 1)
                End If
            End If

            ' The partner checkbox is enabled and ticked only once a partner card is actually
            ' shown.
            chkPartner.Enabled = True
            chkPartner.Checked = True
            ToolTip1.SetToolTip(imgPartner, Str(Abs(sygp) - 1) & "  " & ark(Abs(sygp) - 1))
        Else    'gdy brak karty sygnifikatora i partnera w układzie
            ' The layout code has no significator letter. The user is warned, all three slots are
            ' cleared in the same order as in the group handler, and sygni returns to "n".
            If sygn <> 0 Or sygp <> 0 Or sygk <> 0 Then
                MsgBox("Ten układ nie wymaga wyboru sygnifikatora" & vbCrLf & "Zaleca sie potasować karty powtórnie", MsgBoxStyle.Exclamation, "Wybór układu kart Tarota")
            End If
            lblUkład.Visible = False
            imgUkład.Visible = False
            imgSygnifikator.Image = Nothing
            chkSygnifikator.Checked = False
            chkSygnifikator.Enabled = False
            optSygnifikator.Checked = True
            imgPartner.Image = Nothing
            chkPartner.Checked = False
            chkPartner.Enabled = False
            imgUkład.Image = Nothing
            If sygk <> 0 Then
                sygold = sygk
                sygk = 0
                zmsyg = "układ"
                BadajZmianę(sygk, sygold)
            End If
            If sygn <> 0 Then
                sygold = sygn
                sygn = 0
                zmsyg = "własny"
                BadajZmianę(sygn, sygold)
            End If
            If sygp <> 0 Then
                sygold = sygp
                sygp = 0
                zmsyg = "partner"
                BadajZmianę(sygp, sygold)
            End If
            sygni = "n"
        End If
        ' Some layouts need a suit or the court cards before dealing. For these, talia is set to
        ' the suit name and WybierzKolor is called.
        If lj = 1 And li = 17 Then
            'nie otwieramy okna Arcana
        ElseIf lj = 3 And li = 25 Then    'dowolna liczba kart Talii Tarota
            talia = "puchary"
            WybierzKolor()
        ElseIf lj = 4 And li = 9 Then
            talia = "monety"
            WybierzKolor()
        ElseIf lj = 12 And (li = 1 Or li = 2) Then
            talia = "miecze"
            WybierzKolor()
        ElseIf lj = 6 And (li = 6 Or li = 9 Or li = 18) Or lj = 8 And li > 18 Or lj = 12 And (li = 6 Or li = 7) Then
            talia = "dwór"
            WybierzKolor()
        ElseIf txtPytanie.Text = Nothing Then
            txtUwagi.Text = " Zadaj pytanie na które oczekujesz opdpowiedzi"
        Else
            txtUwagi.Text = " Rozłóż karty"
        End If
        ' Reached after every branch except the exits above, so the window title names the active
        ' layout.
        układTarota = Mid(cboUkład.Text, 1, Len(cboUkład.Text) - 5)
        frmEzo.Text = "EZOTERYK 2.0 DEMO      T A R" & " O T" & "      " & UCase(układTarota)
    End Sub    'Zmiana Układu

End Class
