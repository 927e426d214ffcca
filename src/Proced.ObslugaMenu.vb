' Sets the Visible and Enabled state of frmEzo's menu items and images from module-wide flags such
' as horoskop, forma, zapis, archiwum and lupka. It also closes the form named by forma on return,
' and places values into tarup and kartaT from layout strings. menuHide clears most items, and
' menuTarot, and menuIcing when lupka is False, call it first and then show their own subset.
' menuNie and menuTak switch Enabled in bulk. OkreślPocz and OkreślPoczątek set k1 and l, which
' record what was placed.
Imports VB = Microsoft.VisualBasic
Partial Module Proced
    ''' <summary>
    ''' mnuKopia appears only when lupka is False and forma is not "Program". For horoskop values
    ''' other than "runy" or "tarot", mnuNastepny and mnuPowrot keep their current state.
    ''' </summary>
    Public Sub menuDrukShow()
        With frmEzo
            .imgDruk.Visible = True
            .imgPDF.Visible = True
            .mnuDruk.Visible = True
            .mnuKopia.Visible = Not lupka And forma <> "Program"
            .mnuObraz.Visible = True
            If horoskop = "runy" Then
                .mnuNastepny.Visible = True
            ElseIf horoskop = "tarot" Then
                .mnuPowrot.Visible = True
            End If
            .mnuMenu.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Hides only these five items and leaves mnuMenu, mnuNastepny and mnuPowrot as they are.
    ''' </summary>
    Public Sub menuDrukHide()
        With frmEzo
            .imgDruk.Visible = False
            .imgPDF.Visible = False
            .mnuDruk.Visible = False
            .mnuKopia.Visible = False
            .mnuObraz.Visible = False
        End With
    End Sub
    Public Sub menuHide()
        With frmEzo
            .MenuForm.Visible = False
            .mnuKontynuacja.Visible = False
            .mnuInterpretuj.Visible = False
            .imgDruk.Visible = False
            .imgPDF.Visible = False
            .mnuDruk.Visible = False
            .mnuKopia.Visible = False
            .mnuObraz.Visible = False
            .mnuMenu.Visible = False
            .mnuNastepny.Visible = False
            .mnuPowrot.Visible = False
            .mnuAnaliza.Visible = False
            .mnuWykresl.Visible = False
            .mnuCiagnij.Visible = False
            .mnuKolejne.Visible = False
            .mnuLosuj.Visible = False
            .mnuPrzed.Visible = False
            .mnuPo.Visible = False
            .mnuOdtwórz.Visible = False
            .mnuUsunDew.Visible = False
        End With
    End Sub
    ''' <summary>
    ''' menuTak is the counterpart, but it never re-enables mnuPrzed or mnuPo.
    ''' </summary>
    Public Sub menuNie()
        With frmEzo
            .imgDruk.Enabled = False
            .imgPDF.Enabled = False
            .mnuDruk.Enabled = False
            .mnuKopia.Enabled = False
            .mnuObraz.Enabled = False
            .mnuKontynuacja.Enabled = False
            .mnuNastepny.Enabled = False
            .mnuPowrot.Enabled = False
            .mnuAnaliza.Enabled = False
            .mnuWykresl.Enabled = False
            .mnuZapisz.Enabled = False
            .mnuInterpretuj.Enabled = False
            .mnuMenu.Enabled = False
            .mnuPrzed.Enabled = False
            .mnuPo.Enabled = False
        End With
    End Sub
    Public Sub menuIcing()
        ' When lupka is True, the current visibility is kept and the items below are added on top
        ' of it.
        If Not lupka Then menuHide()
        With frmEzo
            .MenuForm.Visible = True
            .mnuWykresl.Visible = True
            .mnuMenu.Visible = True
            .mnuZapisz.Visible = aw <> "ze"
            .mnuZapisz.Enabled = Not zapis
            ' mnuArch shows only when saving is offered but disabled, that is, when aw is not "ze"
            ' and zapis is True.
            .mnuArch.Visible = .mnuZapisz.Visible And Not .mnuZapisz.Enabled
            ' And binds tighter than Or, so forma "Icing" always shows mnuAnaliza, while "Iching"
            ' also needs aw other than "ze".
            If forma = "Icing" Or forma = "Iching" And aw <> "ze" Then .mnuAnaliza.Visible = True
            If horoskop = "icing" And opisicing Then .mnuInterpretuj.Visible = True
        End With
    End Sub
    Public Sub menuRuny()
        frmEzo.mnuObraz.Visible = True
        frmEzo.imgDruk.Visible = True
        frmEzo.imgPDF.Visible = True
        frmEzo.mnuObraz.Enabled = True
        frmEzo.mnuDruk.Enabled = True
    End Sub
    Public Sub menuShow()
        With frmEzo
            .MenuForm.Visible = True
            .mnuWykresl.Visible = horoskop <> "numer"
            .mnuMenu.Visible = True
            ' For "numer", both mnuNastepny and mnuPowrot are visible. For the card and rune
            ' values, only mnuNastepny is. Any other horoskop gets only mnuPowrot.
            .mnuNastepny.Visible = horoskop = "runy" Or horoskop = "tarot" Or horoskop = "numer" Or horoskop = "karty" Or horoskop = "projektkarty" Or horoskop = "projekttarot" Or horoskop = "projektruny"
            .mnuPowrot.Visible = Not (horoskop = "runy" Or horoskop = "tarot" Or horoskop = "karty" Or horoskop = "projektkarty" Or horoskop = "projekttarot" Or horoskop = "projektruny")
            ' Example: horoskop "tarot" with lj = 0 hides mnuZapisz even when zapis and archiwum
            ' are both False.
            .mnuZapisz.Visible = Not (zapis Or archiwum Or horoskop = "numer" Or (lj = 0 And horoskop = "tarot"))
            .mnuZapisz.Enabled = Not (zapis Or archiwum)
            If forma = "Icing" Or forma = "Iching" Then .mnuAnaliza.Visible = True
            ' There are two alternatives: "numer" with opisnum set, ksymena False and l0 of 1, 5
            ' or 7; or "icing" with opisicing set.
            .mnuInterpretuj.Visible = horoskop = "numer" And opisnum And Not ksymena And (l0 = 1 Or l0 = 5 Or l0 = 7) Or horoskop = "icing" And opisicing
        End With
    End Sub
    Public Sub menuTak()
        ' While edytuj is True nothing changes, so items disabled by menuNie stay disabled.
        If Not edytuj Then
            With frmEzo
                .imgDruk.Enabled = True
                .imgPDF.Enabled = True
                .mnuDruk.Enabled = True
                .mnuKopia.Enabled = True
                .mnuObraz.Enabled = True
                .mnuZapisz.Enabled = Not (zapis Or archiwum)
                .mnuMenu.Enabled = True
                .mnuKontynuacja.Enabled = True
                .mnuNastepny.Enabled = True
                .mnuPowrot.Enabled = True
                .mnuAnaliza.Enabled = True
                .mnuWykresl.Enabled = True
                .mnuInterpretuj.Enabled = True
            End With
        End If

    End Sub
    Public Sub menuTarot()
        ' After menuHide, three selection items are shown enabled, while mnuObraz, imgDruk and
        ' imgPDF are shown disabled until menuRuny or menuTak enables them.
        menuHide()
        With frmEzo
            .MenuForm.Visible = True
            .MenuForm.Enabled = True
            .mnuCiagnij.Enabled = True
            .mnuKolejne.Enabled = True
            .mnuLosuj.Enabled = True
            .mnuCiagnij.Visible = True
            .mnuKolejne.Visible = True
            .mnuLosuj.Visible = True
            .mnuZapisz.Enabled = False
            .mnuObraz.Visible = True
            .mnuObraz.Enabled = False
            .imgDruk.Visible = True
            .imgDruk.Enabled = False
            .imgPDF.Visible = True
            .imgPDF.Enabled = False
        End With
    End Sub
    Public Sub OkreślPocz()
            l = 0
            ' Mid(Right(s, 2), 1, 1) takes the second-to-last character, and UCase lets "b" match
            ' as well. With "B", nothing is written to tarup.
            If UCase(Mid(Right(kau(lj), 2), 1, 1)) = "B" Then
                k1 = 0
            Else
                ' With ls = 0, the tarup index comes from characters 3–4 of kau(lj).
                tarup(CShort(Mid(kau(lj), 3 + ls, 2 + ls))) = syg
                k1 = 1
            End If
    End Sub
    Public Sub OkreślPoczątek()
        l = 0
        ' The same letter test as in OkreślPocz is applied to ku(lj, li) in the order B, K, P. Any
        ' other letter falls through to the single sygn placement at the end.
        If UCase(Mid(Right(ku(lj, li), 2), 1, 1)) = "B" Then
            k1 = 0 : Exit Sub
        End If
        If UCase(Mid(Right(ku(lj, li), 2), 1, 1)) = "K" Then
            ' With ls = 0 this reads characters 5–6, and with ls = 1 characters 7–9. On a
            ' mismatch, k1 keeps that text and l stays 0.
            k1 = (Mid(ku(lj, li), 5 + 2 * ls, 2 + ls))
            If sygk <> k1 Then
                menuHide()
                frmTarot.Show()
                MsgBox("Błędnie określony Sygnifikator Układu", MsgBoxStyle.Exclamation, "Sygnifikator Układu")
            Else
                ' Only a matching field is written, at the index taken from position 3+ls, and l =
                ' 1 marks this branch.
                tarup(CShort(Mid(ku(lj, li), 3 + ls, 2 + ls))) = k1
                k1 = 1
                l = 1
            End If
            Exit Sub
        End If
        If UCase(Mid(Right(ku(lj, li), 2), 1, 1)) = "P" Then ' dwa sygnifikatory podłużne
            ' Two tarup slots, from positions 3+ls and 5+2*ls, receive sygn and sygp, hence k1 =
            ' 2.
            tarup(CShort(Mid(ku(lj, li), 3 + ls, 2 + ls))) = sygn
            tarup(CShort(Mid(ku(lj, li), 5 + 2 * ls, 2 + ls))) = sygp
            k1 = 2
            Exit Sub
        End If
        tarup(CShort(Mid(ku(lj, li), 3 + ls, 2 + ls))) = sygn
        k1 = 1
    End Sub
    Public Sub powrotIcing()
        ' frmIcing is only hidden, while frmIching is closed. Any other forma does nothing.
        If forma = "Icing" Then
            frmIcing.Hide()
            Exit Sub
        End If
        If forma = "Iching" Then
            frmIching.Close()
            Exit Sub
        End If
    End Sub
    Public Sub powrotKarty()
        If forma = "Karty0" Then
            frmKarty0.Close()
        ElseIf forma = "Karty1" Then
            frmKarty1.Close()
        ElseIf forma = "Karty3" Then
            frmKarty3.Close()
        ElseIf forma = "Karty4" Then
            frmKarty4.Close()
        End If
            ' los and wlasny are reset even when forma matched none of the forms.
            los = Nothing
        wlasny = False
    End Sub
    Public Sub powrotRuny()

        If forma = "Runy" Then
            frmRuny.Close()
        ElseIf forma = "Runy0" Then
            frmRuny0.Close()
        ElseIf forma = "Runy1" Then
            frmRuny1.Close()
        ElseIf forma = "Runy2" Then
            frmRuny2.Close()
        ElseIf forma = "Runy3" Then
            frmRuny3.Close()
        End If
            ' This test runs before the next line clears wlasny and los, which it depends on.
            If wlasny Or los = "W" Then frmWłasnyRuny.Close()
            los = Nothing : wlasny = False
    End Sub
    Public Sub powrotTarot()
        If forma = "Uklad1" Then
            FrmUklad1.Dispose()
        ElseIf forma = "Uklad2" Then
            FrmUklad2.Dispose()
        ElseIf forma = "Uklad3" Then
            FrmUklad3.Dispose()
        ElseIf forma = "Uklad4" Then
            FrmUklad4.Dispose()
        End If
            los = Nothing : wlasny = False
                ' The tarot deck is reloaded from iDruk(21) only when archiwum is False.
                If Not archiwum Then
                    taliaTarota = iDruk(21)
                    ' True is -1 in VB, so "L" gives 100 + 3 = 103, "Z" gives 100 + 22 = 122, and
                    ' any other value gives 100.
                    szerokosckart = 100 - 3 * (taliaTarota = "L") - 22 * (taliaTarota = "Z")
                End If
    End Sub
    Public Sub PrzesunTarotDol()
        Dim pr As Integer
        If dół(lj, li) <> Nothing Then
            ' i selects a two-digit field: i = 1 reads characters 1–2 and i = 2 reads characters
            ' 3–4. A zero field or lp = 1 leaves kartaT unchanged.
            If Not (CShort(Mid(dół(lj, li), 2 * i - 1, 2)) = 0 Or lp = 1) Then
                ' pr shrinks as lp grows. An lp above 9 leaves pr at 0, so nothing is added.
                If lp = 2 Then
                    pr = 239
                ElseIf lp = 3 Then
                    pr = 196
                ElseIf lp = 4 Then
                    pr = 150
                ElseIf lp = 5 Then
                    pr = 119
                ElseIf lp = 6 Then
                    pr = 98
                ElseIf lp = 7 Then
                    pr = 82
                ElseIf lp = 8 Then
                    pr = 75
                ElseIf lp = 9 Then
                    pr = 66
                End If
                ' Example: lp = 4 and field "02" add 150 * 2 / 8 = 37.5 to the kartaT entry
                ' indexed by the lx/ly slice of ku(lj, li).
                kartaT(Mid(ku(lj, li), lx, ly)) = kartaT(Mid(ku(lj, li), lx, ly)) + pr * CInt(Mid(dół(lj, li), 2 * i - 1, 2)) / 8
            End If
        End If
    End Sub
    Public Sub PrzesunKartyDol()
        Dim pr As Integer
        If dol(lj) <> Nothing Then
            ' Besides a zero field, lp of 1, 2 or 6 is excluded here. An lp of 8 or more leaves pr
            ' at 0.
            If Not (CShort(Mid(dol(lj), 2 * i - 1, 2)) = 0 Or lp = 1 Or lp = 2 Or lp = 6) Then
                If lp = 3 Then
                    pr = 196
                ElseIf lp = 4 Then
                    pr = 150
                ElseIf lp = 5 Then
                    pr = 119
                ElseIf lp = 7 Then
                    pr = 82
                End If
                ' Example: lp = 3 and field "04" add 196 * 4 / 8 = 98 to the entry indexed by the
                ' slice of kau(lj).
                kartaT(Mid(kau(lj), lx, ly)) = kartaT(Mid(kau(lj), lx, ly)) + pr * CInt(Mid(dol(lj), 2 * i - 1, 2)) / 8
            End If
        End If
    End Sub

End Module
