' Handles the button that lays out the tarot spread. The shuffle array, signifier fields, layout
' indices and the other state it reads are shared with the rest of the form and the program. The
' handler first checks, in a fixed order, the topic, layout, demo limits, shuffle and reversal
' flags, question and signifiers, and each failure shows a message and focuses the control to fix.
' Some layouts instead cut the deck to a 43-card pool or hand off to WybierzKolor. Once the checks
' pass, or straight away for archive and empty-layout cases, it records the date, derives the card
' count and signifier code, hides the forms and opens the matching layout window.
Partial Public Class frmTarot

    Inherits System.Windows.Forms.Form

    
    ''' <summary>
    ''' Does nothing at all while frmEzo.Opacity is below 1. Every early Exit Sub leaves the forms
    ''' as they were, so the user can correct the input and click again.
    ''' </summary>
    Private Sub cmdRozkład_Click(sender As Object, e As EventArgs) Handles cmdRozkład.Click

        ' Maps a zero-based index to the 78 shuffle picture boxes, so that card position i is
        ' shown by imgTasuj(i - 1) when the deck is drawn below.
        Dim imgTasuj() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5,
            imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14,
            imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23,
            imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32,
            imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41,
            imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50,
            imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57, imgTasuj58, imgTasuj59,
            imgtasuj60, imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67, imgTasuj68,
            imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}

        Dim znak As String = Nothing

        ' Only a fully opaque main form lets the spread start.
        If Not frmEzo.Opacity < 1 Then

            archiwum = False : horoskop = "tarot" : zapis = False

            ' For topographic layouts, the second-to-last character of the ku(lj, li) code,
            ' upper-cased, picks the signifier rule: S/Y needs one's own card, K/U a layout card,
            ' P/A both one's own and a partner card, and B/R none. Projected layouts reuse the
            ' code saved in sygnifik.
            If lj < 17 Then 'układy topograficzne
                znak = UCase(Mid(Strings.Right(ku(lj, li), 2), 1, 1))
            Else 'układy projektowane
                znak = sygnifik
            End If

            ' Opening from the archive closes the archive window and skips every check below.
            If odkryj = "archiwum" Then
                frmArch_Tarot.Close()
                GoTo 111
            End If

            If Trim(cboRozkład.Text) = Nothing Then
                wlasny = False
                MsgBox("Nie wybrano tematycznego rozkładu kart", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                cboRozkład.Focus()
                Exit Sub
            ElseIf Trim(cboUkład.Text) = Nothing Then
                wlasny = False
                MsgBox("Nie wybrano układu kart", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                cboUkład.Focus()
                Exit Sub
            ElseIf Mid(cboUkład.Text, 1, 11) <> "Duże Arkana" And Mid(cboUkład.Text, 1, 12) <> "Cztery karty" And
                Mid(cboUkład.Text, 1, 29) <> "Tajemnica Najwyższej Kapłanki" And Mid(cboUkład.Text, 1, 6) <> "Miłość" And
                Mid(cboUkład.Text, 1, 21) <> "Wróżba z jednej karty" And cboUkład.Text <> Nothing Then
                ' The layout text is accepted only if it begins with one of the five listed
                ' prefixes. Any other choice resets both combo boxes to the major-arcana deck.
                MsgBox("W wersji Demo można wyświetlić Duże Arkana (Talia Tarota) i wykonać tylko cztery przykładowe rozkłady: " &
                       "Cztery karty (Rozkłady ogólne), Tajemnica Najwyższej Kapłanki (Dowolny problem), " &
                       "Miłość (Uczucia) i Wróżba z jednej karty (Wrózby)", MsgBoxStyle.Information, "Rozkładanie kart Tarota")
                cboRozkład.Text = "Talia Tarota [ 0]"
                cboUkład.Text = "Duże Arkana [ 2]"
                Exit Sub
            ElseIf ((lj = 0) And (lz = 0)) Then
                ' With lj = 0 and lz = 0, the layout is drawn straight away, without the shuffle,
                ' reversal, question or signifier checks.
                GoTo 111
            ElseIf (lj <> 0) And (Not olo) And (Not wlasny) Then
                wlasny = False
                MsgBox("Nie potasowano kart", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                cmdTasuj.Focus()
                Exit Sub
            ElseIf (lj <> 0) And (chkWspak.Checked) And (Not lo) And (Not wlasny) Then
                wlasny = False
                MsgBox("Nie odwrócono kart", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                cmdOdwracanie.Focus()
                Exit Sub
            ElseIf Trim(txtPytanie.Text) = Nothing Then
                wlasny = False
                MsgBox("Nie zadano pytania, na które oczekuje się odpowiedzi", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                txtPytanie.Focus()
                Exit Sub
            ElseIf zloz = False And Not wlasny Then
                wlasny = False
                MsgBox("Najpierw złóż tasowane karty", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                cmdZłóż.Focus()
                Exit Sub
            ElseIf (((lj = 0) And (lz > 0)) Or ((lj = 1) And (li = 26))) And (sygn <> 0 Or sygp <> 0 Or sygk <> 0) Then
                ' Layouts lj = 0 with lz > 0, and lj = 1 with li = 26, take no signifier. Any
                ' chosen one is cleared, and BadajZmianę gets the new zero value with the old one
                ' in sygold. zmsyg tells it which slot changed.
                If sygn <> 0 Then
                    'jeśli tasowanie ma miejsce bez sygnifikatora własnego
                    'a wcześniej wybrany sygnifikator własny, usuwamy go
                    imgSygnifikator.Image = Nothing
                    chkSygnifikator.Checked = False
                    chkSygnifikator.Enabled = False
                    sygold = sygn
                    sygn = 0
                    zmsyg = "własny"
                    BadajZmianę(sygn, sygold)
                End If
                If sygp <> 0 Then
                    'usuwamy wybrany wcześniej sygnifikator Partnera
                    imgPartner.Image = Nothing
                    chkPartner.Checked = False
                    chkPartner.Enabled = False
                    sygold = sygp
                    sygp = 0
                    zmsyg = "partner"
                    BadajZmianę(sygp, sygold)
                End If
                If sygk <> 0 Then
                    'usuwamy wybrany wcześniej sygnifikator Układu
                    imgUkład.Image = Nothing
                    sygold = sygk
                    sygk = 0
                    zmsyg = "układ"
                    BadajZmianę(sygk, sygold)
                End If
                wlasny = False
                MsgBox("Ten układ nie wymaga wyboru sygnifikatora" & vbNewLine &
                       "Zaleca sie potasować karty powtórnie", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                Exit Sub
            ElseIf (sygn = 0 And (znak = "S" Or znak = "Y")) Then
                wlasny = False
                MsgBox("Nie wybrano karty Sygnifikatora", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                cmdWybór0.Focus()
                Exit Sub
            ElseIf (sygk = 0 And (znak = "K" Or znak = "U")) Then
                wlasny = False
                MsgBox("Brak Sygnifikatora Układu - dokonaj powtórnie wyboru układu", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                cboUkład.Focus()
                Exit Sub
            ElseIf ((znak = "P" Or znak = "A") And ((sygn = 0) Or (sygp = 0))) Then
                If sygn = 0 And sygp = 0 Then
                    wlasny = False
                    MsgBox("Nie wybrano karty Sygnifikatora własnego i partnera", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                    cmdWybór0.Focus()
                    Exit Sub
                ElseIf sygn = 0 Then
                    wlasny = False
                    MsgBox("Nie wybrano karty Sygnifikatora", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                    cmdWybór0.Focus()
                    Exit Sub
                ElseIf sygp = 0 Then
                    wlasny = False
                    MsgBox("Nie wybrano karty Sygnifikatora Partnera", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                    optPartner.Checked = True
                    Exit Sub
                End If
            ElseIf (znak <> "B" And znak <> "R") And (sygn = 0 And sygp = 0 And sygk = 0) Then
                wlasny = False
                MsgBox("Nie wybrano karty Sygnifikatora", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                cmdWybór0.Focus()
                Exit Sub
            ElseIf lj = 14 And li = 23 And lo = True Then
                'Układ Marsylski nie przewiduje odwrócenia kart
                wlasny = False
                ' Reversed cards are refused for this layout: the reversal option and flag are
                ' reset and the user must shuffle again.
                MsgBox("Układ Marsylski nie dopuszcza odwróceń kart," & vbNewLine &
                       "ponownie potasuj karty", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                chkWspak.Checked = False
                lo = False
                Exit Sub
            ElseIf lj = 1 And li = 17 Then 'dołączenie karty sygnifikatora do puli 42 kart
                If lt <> 43 Then
                    For i As Int16 = 1 To 43
                        tarup(i) = 0
                    Next i
                    tarup(43) = sygn
                    'usunięcie wcześniejszych sygnifikatorów partnera i układu aby się nie powtórzyły
                    If sygp <> 0 Then
                        'usuwamy wybrany wcześniej sygnifikator Partnera
                        imgPartner.Image = Nothing
                        chkPartner.Checked = False
                        chkPartner.Enabled = False
                        sygold = sygp
                        sygp = 0
                        zmsyg = "partner"
                        BadajZmianę(sygp, sygold)
                    End If
                    If sygk <> 0 Then
                        'usuwamy wybrany wcześniej sygnifikator Układu
                        imgUkład.Image = Nothing
                        sygold = sygk
                        sygk = 0
                        zmsyg = "układ"
                        BadajZmianę(sygk, sygold)
                    End If
                    ' The counters restart with the signifier as card 1. lp counts cards whose
                    ' absolute value is below 23, and lm counts the others, capped at 21.
                    lz = 1 : lt = 78 : lp = 0 : lm = 0
                    If Math.Abs(sygn) < 23 Then lp = 1 Else lm = 1
                    tarup(1) = sygn
                    ' Scans the shuffled deck and appends qualifying cards after the signifier.
                    ' When lp + lm reaches 43, tar is rewritten as 42 cards followed by the
                    ' signifier in slot 43. Example: with sygn = 5 (lp = 1), the pool fills once
                    ' 21 more low cards and 21 high cards have been taken.
                    For i As Int16 = 1 To lt - lz
                        If (lp + lm) = 43 Then
                            lt = 43
                            tar(43) = tarup(1)
                            For j As Int16 = 1 To lt - 1
                                tar(j) = tarup(j + 1)
                            Next j
                            Exit For
                        ElseIf Math.Abs(tar(i)) < 23 Then
                            lp += 1
                            tarup(lp + lm) = tar(i)
                        Else
                            ' High cards beyond the 21st are skipped, so the pool can only fill
                            ' through low cards.
                            If lm < 21 Then
                                lm += 1
                                tarup(lp + lm) = tar(i)
                            End If
                        End If
                    Next i
                    ' After all cards are hidden, the first lt - lz pictures (42 once the pool is
                    ' cut) are stacked at the top-left corner, ready for a fresh shuffle.
                    UkryjKart78()
                    For i As Int16 = 1 To lt - lz
                        imgTasuj(i - 1).Left = 0
                        imgTasuj(i - 1).Top = 0
                        imgTasuj(i - 1).Visible = True
                    Next i
                    txtUwagi.Text = "Wybrano sygnifikator i 42 karty, wskazane ponowne przetasowanie"
                    talia = "obóz"
                    ' In test mode, UkładKart is called on the reduced pool.
                    If chkTest.Checked = True Then UkładKart()
                    cmdRozkład.Text = "Rozłóż karty"
                Else
                    GoTo 111
                End If
                ' The pool has just been rebuilt, so the user is sent back to shuffle instead of
                ' the spread being drawn.
                cmdTasuj.Focus()
                Exit Sub
            ElseIf (lj = 3) And (li = 25) And (Not ciagnij) Then
                ' These layouts first need a suit or court choice, which is stored in talia and
                ' handled by WybierzKolor. The ciagnij flag lets the next click get past this
                ' step.
                talia = "puchary"
                WybierzKolor()
                Exit Sub
            ElseIf lj = 4 And li = 9 And (Not ciagnij) Then
                talia = "monety"
                WybierzKolor()
                Exit Sub
            ElseIf lj = 12 And (li = 1 Or li = 2) And (Not ciagnij) Then
                talia = "miecze"
                WybierzKolor()
                Exit Sub
            ElseIf (Not ciagnij) And (lj = 6 And (li = 6 Or li = 9 Or li = 18) _
                Or lj = 8 And (li = 18 Or li = 19) _
                Or lj = 12 And (li = 6 Or li = 7)) Then
                talia = "dwór"
                WybierzKolor()
                Exit Sub
            End If
            ' Reached only when every check has passed. The flag is cleared so that the next
            ' spread asks for the suit again.
            ciagnij = False
            '---------------------------------------
111:        datadew = Mid(ng, 2 * Now.Day + 1, 2) & "." & Mid(ng, 2 * Now.Month + 1, 2) & "." & Trim((Now.Year).ToString) &
                "  " & Mid(ng, 2 * Now.Hour + 1, 2) & ":" & Mid(ng, 2 * Now.Minute + 1, 2)
            ' For topographic layouts, the last digit of the ku code gives the layout window
            ' number lp. ls becomes 1 when the signifier character is lowercase (code above 96)
            ' and 0 otherwise, because True negated is 1.
            If lj < 17 Then
                'prepare to load Układ
                lp = CType(Strings.Right(ku(lj, li), 1), Int16)
                ls = -(Asc(Mid(Strings.Right(ku(lj, li), 2), 1, 1)) > 96)
            Else
                lp = ilekart
            End If

            pytanko = Trim(txtPytanie.Text)

            ' Drops the five-character count suffix, for example "Duże Arkana [ 2]" (16
            ' characters) gives "Duże Arkana".
            układTarota = Mid(cboUkład.Text, 1, Len(cboUkład.Text) - 5)

            ' frmTarot is hidden before frmEzo: hidden while frmEzo is hidden it stays on screen
            ' under Mono.
            Me.Hide()
            frmEzo.Hide()

            Call wpiszTytuł()

            kartki = Nothing

            ' B (topographic) or R (projected) means no signifier. Each nonzero signifier below
            ' overrides it, so the layout card wins over the partner card, and the partner card
            ' over one's own.
            If lj < 17 Then
                sygnifik = "B"
            Else
                sygnifik = "R"
            End If
            If sygn <> 0 Then
                ' Each signifier is right-aligned in three characters, so 5 becomes "  5" and -12
                ' becomes "-12".
                kartki = kartki & Space(3 - Len(sygn.ToString)) & sygn.ToString
                If lj < 17 Then
                    sygnifik = "S"
                Else
                    sygnifik = "Y"
                End If
                ' Copies the shuffled card in the last slot into tas. The partner card uses the
                ' slot before it, lt - 1.
                tas(lt) = tar(lt)
            End If
            If sygp <> 0 Then
                kartki = kartki & Space(3 - Len(sygp.ToString)) & sygp.ToString
                If lj < 17 Then
                    sygnifik = "P"
                Else
                    sygnifik = "A"
                End If
                tas(lt - 1) = tar(lt - 1)
            End If
            If sygk <> 0 Then
                kartki = kartki & Space(3 - Len(sygk.ToString)) & sygk.ToString
                If lj < 17 Then
                    sygnifik = "K"
                Else
                    sygnifik = "U"
                End If
                tas(lt) = tar(lt)
            End If

            ' Only window numbers 1 to 4 open a layout form. Any other digit shows no layout
            ' window.
            If lj < 17 Then
                If lp = 1 Then
                    FrmUklad1.Show()
                ElseIf lp = 2 Then
                    FrmUklad2.Show()
                ElseIf lp = 3 Then
                    FrmUklad3.Show()
                ElseIf lp = 4 Then
                    FrmUklad4.Show()
                End If
            Else
                horoskop = "projekttarot" : trybOdczyt = True
                frmProjekt.Show()
                ' In this branch lj is at least 17, so (lj > 9) is True, that is -1, and the title
                ' drops the last five characters, the same cut as układTarota.
                frmEzo.Text = "EZOTERYK 2.0 DEMO      ROZKŁAD PROJEKTOWANY   " &
                    UCase(Mid(cboUkład.Text, 1, CType(Len(cboUkład.Text) - 4 + (lj > 9), Int16)))
            End If

            frmEzo.Show()

            ' A spread marked as the user's own is tagged W. In the projected branch, horoskop is
            ' "projekttarot", so the editor opens there whatever trybOdczyt holds.
            If wlasny Then
                los = "W"

                If (Not trybOdczyt) Or horoskop = "projekttarot" Then
                    'twórca rozkładu - wpisanie pytania, komentarzy
                    frmWłasny.Show()

                End If

            End If
        End If

    End Sub

#Region " Windows Form Designer generated code "

#End Region

End Class
