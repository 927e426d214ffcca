' Event handlers on the main MDI form that turn a finished or archived reading into a chart, open
' the I Ching archive, and restore a saved reading from one of the archive forms. They share no
' local state; instead they read and write shared fields such as forma, horoskop, archiwum,
' wlasny, sygnifik and the card arrays tas and tar. mnuOdtwórz_Click fills that state from the
' selected archive record and hands off to a restore routine or reading form. mnuWykresl_Click
' later reads the same state to hide or close whichever reading, custom-spread and archive forms
' are open before showing frm1 as an MDI child. When this form is shown relative to its children
' matters under Mono, as the inline comments explain.
Imports System.Runtime.InteropServices.ComTypes

Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles Wykreśl. The I Ching readings (forma "Icing" and "Iching") return early with their
    ''' own show order. Every other reading falls through to hiding its form by forma and horoskop,
    ''' closing custom-spread and archive forms, and finally showing frm1.
    ''' </summary>
    Private Sub mnuWykresl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWykresl.Click
        wloz = True
        Me.Hide()
        MenuForm.Hide()

        ' The before and after menu items are hidden for I Ching charts in both branches.
        If forma = "Icing" Then
            mnuPo.Visible = False
            mnuPrzed.Visible = False
            ' frm1 is sized from this form plus a margin of lupka on each side, e.g. Width 1000
            ' with lupka 5 gives 1000 - 20 + 10 = 990.
            frm1.Width = Me.Width - 20 + 2 * lupka
            frm1.Height = Me.Height - 70 + 2 * lupka
            ' An MDI child before it is shown (as in mnuZegar_Click): made one in its Load, under
            ' Mono the closed form still gets its old window's messages. Shown after this form:
            ' Mono leaves hidden a child shown again while its parent is hidden (a second Wykreśl),
            ' and shown a child hidden then: the analysis is hidden after this form is shown.
            frm1.MdiParent = Me
            Me.Show()
            frmIcing.Hide()
            frm1.Show()
            aktywna = True
            Exit Sub
        End If

        If forma = "Iching" Then
            mnuPo.Visible = False
            mnuPrzed.Visible = False
            ' Zapisz is enabled only for an unsaved reading; mnuOdtwórz_Click sets zapis to True,
            ' so a restored reading cannot be saved again.
            mnuZapisz.Enabled = Not zapis
            frm1.Width = Me.Width - 20 + 2 * lupka
            frm1.Height = Me.Height - 70 + 2 * lupka
            frm1.MdiParent = Me
            Me.Show()
            frmIching.Hide()
            frm1.Show()
            aktywna = True
            Exit Sub
        End If

        ' Shown before the reading's form is hidden: Mono leaves on screen a child hidden while this
        ' form is hidden (a second Wykreśl showed the reading over the chart).
        Me.Show()
        ' In archive mode, runes, tarot and cards go through their powrot routine instead of
        ' hiding a spread form, because the restored reading was not built in one of those forms.
        If forma = "Numer" Then
            frmNumer.Hide()
        ElseIf horoskop = "runy" Then
            If archiwum Then
                powrotRuny()
            ElseIf forma = "Runy0" Then
                frmRuny0.Hide()
            ElseIf forma = "Runy1" Then
                frmRuny1.Hide()
            ElseIf forma = "Runy2" Then
                frmRuny2.Hide()
            ElseIf forma = "Runy3" Then
                frmRuny3.Hide()
            End If

        ElseIf horoskop = "tarot" Then
            If archiwum Then
                powrotTarot()
            ElseIf forma = "Uklad1" Then
                FrmUklad1.Hide()
            ElseIf forma = "Uklad2" Then
                FrmUklad2.Hide()
            ElseIf forma = "Uklad3" Then
                FrmUklad3.Hide()
            ElseIf forma = "Uklad4" Then
                FrmUklad4.Hide()
            End If

        ElseIf horoskop = "karty" Then
            If archiwum Then
                powrotKarty()
            ElseIf forma = "Karty0" Then
                frmKarty0.Hide()
            ElseIf forma = "Karty1" Then
                frmKarty1.Hide()
            ElseIf forma = "Karty3" Then
                frmKarty3.Hide()
                ' The card size depends on the spread form: Karty3 uses 113 by 175 and Karty4 uses
                ' 84 by 130.
                rozmiarX = 113
                rozmiarY = 175

            ElseIf forma = "Karty4" Then
                frmKarty4.Hide()

                rozmiarX = 84
                rozmiarY = 130
            End If

        ElseIf Strings.Left(horoskop, 7) = "projekt" Then
            frmProjekt.Hide()

        End If

        ' A custom spread marks los as "W", which is the value mnuOdtwórz_Click reads back as
        ' "Rozkład własny". Runes use their own custom form, and every other type uses frmWłasny.
        If wlasny Then
            powWyk = True
            los = "W"

            If horoskop = "runy" Or horoskop = "projektruny" Then
                frmWłasnyRuny.Close()
            Else
                frmWłasny.Close()
            End If
        End If

        mnuArch.Visible = False

        ' The archive form matching horoskop is closed; for tarot, wpiszTytuł is also called.
        If archiwum Then
            odkryj = Nothing
            If horoskop = "icing" Then
                frmArch_YiJing.Close()
            ElseIf horoskop = "runy" Then
                frmArch_Runy.Close()
            ElseIf horoskop = "tarot" Then
                frmArch_Tarot.Close()

                wpiszTytuł()
            ElseIf horoskop = "karty" Or horoskop = "projektkarty" Then
                frmArch_Karty.Close()

            ElseIf horoskop = "projektruny" Then
                frmArch_Runy.Close()

                ' For restored rune projects, the parsed values in tas are copied over tar for
                ' slots 1 to 24.
                If archiwum Then
                    For a As Byte = 1 To 24
                        tar(a) = tas(a)
                    Next a
                End If
            End If
        End If

        ' This uses the same sizing as the I Ching branches, with 20 and 70 taken off the form's
        ' width and height.
        frm1.Width = Me.Width - 20 + 2 * lupka
        frm1.Height = Me.Height - 70 + 2 * lupka
        ' An MDI child before it is shown, and shown after this form, as in the I Ching branches
        ' above (a second Wykreśl left it hidden).
        frm1.MdiParent = Me
        frm1.Show()
        aktywna = True
    End Sub


    '         === Archiwum ===

    Private Sub mnuArch_Icing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArch_Icing.Click
        ' Opens the I Ching archive with the grey archive menu. Wykreśl and Zapisz are hidden
        ' because no reading is loaded yet.
        wyrazik = "menu"
        ' An empty archive is told of before the form is shown, and frmEzo keeps its menu: a child
        ' window closed in its own Load throws under Mono.
        If PustaBaza("icing") Then Exit Sub
        MenuEzo1.Hide()
        Me.Hide()
        frmIcing.Hide()

        ' The grey background marks archive browsing; restoring a reading sets MenuForm back to
        ' white.
        MenuForm.BackColor = Color.FromArgb(209, 211, 212)
        MenuForm.Visible = True

        menuIcing()
        mnuWykresl.Visible = False
        mnuZapisz.Visible = False

        ' An MDI child before it is shown: made one in its Load, under Mono the closed form
        ' still gets its old window's messages.
        frmArch_YiJing.MdiParent = Me
        frmArch_YiJing.Show()

        Me.Show()

    End Sub

    ''' <summary>
    ''' Restores the record selected in the archive form named by forma. It copies the record's
    ''' fields into shared state, sets horoskop, closes the archive form, then shows the reading
    ''' form or calls the type's restore routine.
    ''' </summary>
    Private Sub mnuOdtwórz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOdtwórz.Click
        Me.Hide()

        menuHide()

        ' Setting archiwum makes mnuWykresl_Click take its archive paths later, and setting zapis
        ' keeps Zapisz disabled for a reading that is already stored.
        archiwum = True
        zapis = True
        mnuExcel.Visible = False
        wyrazik = "archiwum"

        ' The YiJing fields supply the question (trimmed), the date, the reading type and the
        ' hexagram numbers before and after the change, converted to Byte.
        If forma = "Arch_YiJing" Then
            pytanko = Trim(YiJing.pytanieInfo)
            datadew = YiJing.datanewInfo
            aw = YiJing.typdewInfo
            hex = CByte(YiJing.hex_przedInfo)
            hexp = CByte(YiJing.hex_poInfo)
            horoskop = "icing"

            frmArch_YiJing.Close()

            ' Type "zg" is shown in frmIching; every other type is shown in frmIcing.
            If aw = "zg" Then
                ' Made an MDI child before Load, which would set it after activating the form.
                frmIching.MdiParent = Me
                frmIching.Show()
            Else
                ' Shown after this form: Mono leaves hidden a child shown again while its parent is
                ' hidden.
                Me.Show() : frmIcing.Show()
            End If

        ElseIf forma = "Arch_Numer" Then
            ' Its chart is a numerology one (frm1's menu and Powrót follow horoskop), as from
            ' Analiza numerologiczna.
            horoskop = "numer"
            ' frmNumer is closed and shown again so it starts afresh. odkryj is set before Show so
            ' the new instance sees "archiwum", and its combo box and numerWczyt are then reset.
            spis2 = ""
            MenuForm.Hide()
            mnuNowaBaza.Visible = False
            mnuUsunBaze.Visible = False

            frmArch_Numer.Close()
            frmNumer.Close()

            odkryj = "archiwum"
            frmNumer.Show()

            frmNumer.cboNumer.Items.Clear()

            frmNumer.cboNumer.Text = Nothing
            numerWczyt = 0

            Me.Show()

        ElseIf forma = "Arch_Runy" Then
            MenuForm.BackColor = Color.White

            ' The rune layout number goes to lj, and los "W" marks a custom spread.
            pytanko = Trim(Runy.pytanieInfo)
            datadew = Runy.datanewInfo
            lj = CByte(Runy.ukladInfo)

            los = Runy.losInfo

            If los = "W" Then
                losik = "Rozkład własny"
            Else
                losik = Nothing
            End If

            sygnifik = Runy.sygnifikInfo

            ' Significator "E" is a plain rune reading using layout lj. Any other value is a
            ' project, with j fixed to 20 and li to 1.
            If sygnifik = "E" Then

                horoskop = "runy"
                j = lj
                li = 0
            Else
                horoskop = "projektruny"
                j = 20
                li = 1
            End If

            układ = układRun

            ' With an unknown layout, a message is shown, the archive menu and form are restored,
            ' and the method exits before its final Me.Show.
            If układ = Nothing Then
                MsgBox("Niezidentyfikowany rozkład run", 48, "Runy")
                MenuForm.Visible = True
                MenuForm.BackColor = Color.FromArgb(209, 211, 212)
                mnuOdtwórz.Visible = True
                mnuUsunDew.Visible = True
                mnuMenu.Visible = True

                frmArch_Runy.Show()
                Me.Show()

                Exit Sub
            End If

            syg = 0
            ' runkiInfo holds one three-character signed field per rune. Field a spans characters
            ' 3a-2 to 3a, and parsing stops at the first blank field. k ends as the number of
            ' parsed runes.
            For a As Short = 1 To Len(Runy.runkiInfo) / 3

                If Mid(Runy.runkiInfo, 3 * a - 2, 3) = "   " Then Exit For

                ' A positive field uses its last two characters, so " 07" gives Runa07.jpg. A
                ' field from -9 to 0 gives an "o" image named by its last character with a space,
                ' so "-07" gives "Runa 7o.jpg". Lower values such as "-12" give Runa12o.jpg.
                If Val(Mid(Runy.runkiInfo, 3 * a - 2, 3)) > 0 Then
                    runka(a - 1) = Application.StartupPath & "/Runy" & "/Runa" & Mid(Runy.runkiInfo, 3 * a - 1, 2) & ".jpg"
                ElseIf Math.Abs(CShort(Mid(Runy.runkiInfo, 3 * a - 2, 3))) < 10 Then
                    runka(a - 1) = Application.StartupPath & "/Runy" & "/Runa " & Mid(Runy.runkiInfo, 3 * a, 1) & "o.jpg"
                Else
                    runka(a - 1) = Application.StartupPath & "/Runy" & "/Runa" & Mid(Runy.runkiInfo, 3 * a - 1, 2) & "o.jpg"
                End If

                ' Each signed value is kept in both tas and tar.
                tas(a) = CShort(Mid(Runy.runkiInfo, 3 * a - 2, 3))
                tar(a) = tas(a)
                k = a
            Next a

            frmArch_Runy.Close()

            OdtwórzRuny()

        ElseIf forma = "Arch_Tarot" Then
            MenuForm.BackColor = Color.White

            pytanko = Trim(Tarot.pytanieInfo)
            datadew = Tarot.datanewInfo
            ' lj is the spread and li the arrangement within it; the deck letter C, D or M selects
            ' the talia name.
            lj = CByte(Tarot.rozkladInfo)
            li = CByte(Tarot.ukladInfo)

            taliakart = Tarot.taliakartInfo

            If taliakart = "C" Then talia = "cała"
            If taliakart = "D" Then talia = "duże"
            If taliakart = "M" Then talia = "male"

            sygnifik = Tarot.sygnifikInfo


            '       walidacja ułożeń

            If lj < 17 Then
                ' Spreads below 17 come from a layout table loaded for the chosen deck. Their card
                ' count is the leading digits of ku(lj, li).
                If taliakart = "C" Then
                    WczytajUkłady()
                ElseIf taliakart = "D" Then
                    WczytajUkłady1()
                ElseIf taliakart = "M" Then
                    WczytajUkłady1a()
                End If

                k = CByte(Strings.Left(ku(lj, li), 2 + ls))
            Else
                ' Otherwise the count is the trimmed text length divided by 3 and rounded up, so a
                ' field shortened by Trim still counts. For example, a length of 29 gives
                ' Int(9.67) + 1 = 10 cards.
                k = Len(Trim(Tarot.kartkiInfo))
                If k / 3 <> Int(k / 3) Then
                    k = Int(k / 3) + 1
                Else
                    k = k / 3
                End If

            End If


            los = Tarot.losInfo

            If los = "W" Then
                losik = "Rozkład własny"
            Else
                losik = Nothing
            End If

            taliaLPZ = Tarot.taliaLPZInfo

            ' Any deck style other than P, L or Z falls back to P.
            If taliaLPZ <> "P" And taliaLPZ <> "L" And taliaLPZ <> "Z" Then taliaLPZ = "P"

            taliaTarota = taliaLPZ

            ' In VB, True converts to -1, so the width is 100 for P, 100 + 3 = 103 for L and 100 +
            ' 22 = 122 for Z.
            szerokosckart = 100 - (3 * (taliaTarota = "L")) - (22 * (taliaTarota = "Z"))

            If taliaTarota <> "P" Then wczytajBitmapyR()

            WczytajArkana1()

            For a As Short = 1 To k
                tas(a) = CShort(Mid(Tarot.kartkiInfo, 3 * a - 2, 3))
            Next a

            ' Significators come first in the card list. They are copied to the top slots of tar
            ' (tar(lt), and tar(lt - 1) for a pair), and lz counts how many to skip.
            If UCase(Tarot.sygnifikInfo) = "S" Then

                sygn = tas(1)
                syg = sygn
                tar(lt) = sygn

                lz = 1
            ElseIf UCase(Tarot.sygnifikInfo) = "P" Then

                sygn = tas(1)
                sygp = tas(2)

                syg = sygp
                tar(lt) = sygn
                tar(lt - 1) = sygp

                lz = 2
            ElseIf UCase(Tarot.sygnifikInfo) = "K" Then

                sygk = tas(1)
                syg = sygk
                tar(lt) = sygk

                lz = 1
            Else
                syg = 0

                lz = 0
            End If
            ' The True-as--1 terms subtract the significator count, so the remaining cards shift
            ' down by lz. For example, k = 10 with "P" loops 1 to 8, setting tar(1) = tas(3)
            ' through tar(8) = tas(10).
            For a As Short = 1 To k + ((Tarot.sygnifikInfo = "S") Or (Tarot.sygnifikInfo = "K")) + (2 * (Tarot.sygnifikInfo = "P"))
                tar(a) = tas(a + lz)
            Next a

            ' Significators A, Y, U and R mark a tarot project; every other value is an ordinary
            ' reading.
            If sygnifik = "A" Or sygnifik = "Y" Or sygnifik = "U" Or sygnifik = "R" Then
                horoskop = "projekttarot"
            Else
                horoskop = "tarot"
            End If


            frmArch_Tarot.Close()

            taliaTarota = taliaLPZ


            szerokosckart = 100 - (3 * (taliaTarota = "L")) - (22 * (taliaTarota = "Z"))

            MenuForm.BackColor = Color.White

            OdtworzTarot()

        ElseIf forma = "Arch_Karty" Then

            pytanko = Trim(Karty.pytanieInfo)
            datadew = Karty.datanewInfo
            lj = CByte(Karty.ukladInfo)
            taliakart = Karty.taliakartInfo

            If taliakart = "3" Then talia = "32"
            If taliakart = "5" Then talia = "52"
            If taliakart = "2" Then talia = "24"

            ' lt becomes the deck size, 32, 52 or 24, so tar(lt) is the deck's last slot, where
            ' the significator is stored.
            lt = CShort(talia)

            los = Karty.losInfo

            If los = "W" Then
                losik = "Rozkład własny"
            Else
                losik = Nothing
            End If

            sygnifik = Karty.sygnifikInfo

            ' Significators S, K and B take their card count from the layout table with li = 0.
            ' Every other value counts three-character fields in the trimmed text, rounded up,
            ' with li = 1.
            If UCase(sygnifik) = "S" Or UCase(sygnifik) = "K" Or UCase(sygnifik) = "B" Then

                WczytajUkładyKart()
                k = CByte(Strings.Left(kau(lj), 2 + ls))
                li = 0

            Else
                k = Len(Trim(Karty.kartkiInfo))

                If k / 3 <> Int(k / 3) Then
                    k = Int(k / 3) + 1
                Else
                    k = k / 3
                End If

                li = 1
            End If

            For a As Short = 1 To k
                tas(a) = CShort(Mid(Karty.kartkiInfo, 3 * a - 2, 3))
            Next a

            ' A single significator at tas(1) goes to tar(lt), and lz = 1 shifts the remaining
            ' cards down by one.
            If UCase(sygnifik) = "S" Or UCase(sygnifik) = "Y" Then
                syg = tas(1)

                tar(lt) = syg
                lz = 1
            ElseIf UCase(sygnifik) = "K" Or UCase(sygnifik) = "U" Then
                syg = tas(1)
                tar(lt) = syg

                lz = 1
            Else
                syg = 0

                lz = 0
            End If

            ' With S, K, Y or U, the Or of these comparisons is -1, so the loop runs k - 1 times,
            ' matching lz = 1.
            For a As Short = 1 To k + ((sygnifik = "S") Or (sygnifik = "K") Or (sygnifik = "Y") Or (sygnifik = "U"))
                tar(a) = tas(a + lz)
            Next a

            ' Significators Y, U and R mark a card project; every other value is an ordinary card
            ' reading.
            If sygnifik = "Y" Or sygnifik = "U" Or sygnifik = "R" Then
                horoskop = "projektkarty"
            Else
                horoskop = "karty"
            End If

            frmArch_Karty.Close()

            MenuForm.BackColor = Color.White

            OdtworzKarty()

        End If

        ' This form is shown again after every branch except the unknown rune layout path, which
        ' already showed it before exiting.
        Me.Show()
    End Sub

End Class
