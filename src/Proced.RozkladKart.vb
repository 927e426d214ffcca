' Places one drawn tarot card into the current layout. A two-letter code at the end of kau(lj)
' chooses how the card is handled, and a picture index is read from inside the same string. The
' card's image and tooltip are then shown on frmKarty1, frmKarty3 or frmKarty4, chosen by lp.
' OkreślPocz runs last, and the card is then either advanced automatically or the draw menus are
' shown.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Module Proced


#Region "Tarot"
    Public Sub rozkładKart()

        wyrazTarot = "rozkład"

        i = 1
        ikk = 0

        ' Reads the first of the last two characters of kau(lj), upper-cased. A code of "B" skips
        ' all drawing below, but OkreślPocz and the menu steps still run.
        wyraz = UCase(Mid(VB.Right(kau(lj), 2), 1, 1))

        If wyraz <> "B" Then


            Select Case wyraz
                Case Is = "S"
                    ' For an "S" slot the drawn card must equal syg. The check is skipped when
                    ' odkryj is non-empty or when replaying from the archive.
                    If tar(lt) = syg Or odkryj <> vbNullString Or archiwum Then
                    Else
                        VB.Beep()
                        frmTarot.txtUwagi.Text = "Błąd tasowania"
                    End If
            End Select

        End If

        If wyraz <> "B" Then

            ' ly and lx give the length and start of the picture index inside kau(lj); both move
            ' right by ls.
            ly = 2 + ls
            lx = CShort(ly + 1)

            If Val(VB.Left(pra(lj), 2)) Then PrzesunKartyPrawo()
            If Val(VB.Left(dol(lj), 2)) Then PrzesunKartyDol()

            nrObr = CShort(Mid(kau(lj), lx, ly))


            'Numerem podpisuj znajdujące się na kartach obrazki
            If syg > 0 Or (Math.Abs(syg) > 2 And Math.Abs(syg) <> 4 And Math.Abs(syg) <> 21 And Math.Abs(syg) <> 22 And Math.Abs(syg) <> 24 And Math.Abs(syg) < 29) Then
                tipObr = kar(Math.Abs(syg) - 1) & " [" & wyraz & "]"
            ElseIf syg < 0 Then
                tipObr = kar(Math.Abs(syg) - 1) & " (odwr.) [" & wyraz & "]"
            End If
            If wyraz = "S" Then tipObr = tipObr & " - Sygnifikator Własny"
            If syg > 0 Or (Math.Abs(syg) > 2 And Math.Abs(syg) <> 4 And Math.Abs(syg) <> 21 And Math.Abs(syg) <> 22 And Math.Abs(syg) <> 24 And Math.Abs(syg) < 29) Then
                ' Str$ of 12 is " 12", so syg 13 loads "Cassino_12.bmp"; reversed cards add "o"
                ' before the extension.
                nazwaObr = "Cassino_" & VB.Right(Str$(Math.Abs(syg) - 1), 2) & ".bmp"
            ElseIf syg < 0 Then
                nazwaObr = "Cassino_" & VB.Right(Str$(Math.Abs(syg) - 1), 2) & "o.bmp"
            End If


            wyrObr(nrObr) = tipObr
            ' The substring read here is the same one that gave nrObr, so tarup is indexed by the
            ' picture slot.
            tarup(CShort(Mid$(kau(lj), 3 + ls, 2 + ls))) = tar(lt)

            ' Only lp values 1, 3 and 4 display a card. Each array is in slot order, so nrObr must
            ' be below its length: 1, 24 or 32.
            Select Case lp
                Case Is = 1

                    With frmKarty1
                        Dim obrazki1() As PictureBox = {.imgKarta0}

                        obrazki1(nrObr).Image = New System.Drawing.Bitmap(Application.StartupPath & "/Karty/" & nazwaObr)

                        .ToolTip1.SetToolTip(obrazki1(nrObr), tipObr)

                        obrazki1(nrObr).Visible = True
                        obrazki1(nrObr).Left = kartaL(nrObr)
                        obrazki1(nrObr).Top = kartaT(nrObr)

                        ' i is always 1 here, so the placed card's position is stored in slot 1.
                        xObr(i) = obrazki1(nrObr).Left
                        yObr(i) = obrazki1(nrObr).Top

                    End With

                Case Is = 3

                    With frmKarty3
                        Dim obrazki3() As PictureBox = {.imgKarta0, .imgKarta1, .imgKarta2, .imgKarta3, .imgKarta4, .imgKarta5, .imgKarta6, .imgKarta7, .imgKarta8, .imgKarta9, .imgKarta10, .imgKarta11, .imgKarta12, .imgKarta13, .imgKarta14, .imgKarta15, .imgKarta16, .imgKarta17, .imgKarta18, .imgKarta19, .imgKarta20, .imgKarta21, .imgKarta22, .imgKarta23}

                        obrazki3(nrObr).Image = New Bitmap(Application.StartupPath & "/Karty/" & nazwaObr)

                        .ToolTip1.SetToolTip(obrazki3(nrObr), tipObr)

                        obrazki3(nrObr).Visible = True
                        obrazki3(nrObr).Left = kartaL(nrObr)
                        obrazki3(nrObr).Top = kartaT(nrObr)

                        xObr(i) = obrazki3(nrObr).Left
                        yObr(i) = obrazki3(nrObr).Top

                    End With

                Case Is = 4

                    With frmKarty4
                        Dim obrazki4() As PictureBox = {.imgKarta0, .imgKarta1, .imgKarta2, .imgKarta3, .imgKarta4, .imgKarta5, .imgKarta6, .imgKarta7, .imgKarta8, .imgKarta9, .imgKarta10, .imgKarta11, .imgKarta12, .imgKarta13, .imgKarta14, .imgKarta15, .imgKarta16, .imgKarta17, .imgKarta18, .imgKarta19, .imgKarta20, .imgKarta21, .imgKarta22, .imgKarta23, .imgKarta24, .imgKarta25, .imgKarta26, .imgKarta27, .imgKarta28, .imgKarta29, .imgKarta30, .imgKarta31}

                        obrazki4(nrObr).Image = New Bitmap(Application.StartupPath & "/Karty/" & nazwaObr)

                        .ToolTip1.SetToolTip(obrazki4(nrObr), tipObr)

                        obrazki4(nrObr).Visible = True
                        obrazki4(nrObr).Left = kartaL(nrObr)
                        obrazki4(nrObr).Top = kartaT(nrObr)

                        xObr(i) = obrazki4(nrObr).Left
                        yObr(i) = obrazki4(nrObr).Top

                    End With

            End Select

            sciezkaTarot(i) = Application.StartupPath & "/Karty/" & nazwaObr
            toolcik(i) = tipObr

            ' Drops the last three characters, for example the "[X]" code when the tooltip ends
            ' with it.
            If lj = 0 Then toolcik(i) = Mid$(toolcik(i), 1, Len(toolcik(i)) - 3)

        End If

        OkreślPocz()

        ' Archive replay and own spreads move straight on to the next card without changing any
        ' menus.
        If archiwum Or wlasny Then

            KolejneClick()

            Exit Sub

        End If

        If odkryj = vbNullString Then frmEzo.mnuKolejne.Visible = True 'w [PrzebiegCiagnij]

        ' The draw time and the menus are set only for positions after the first, in a live draw
        ' that is not a reveal.
        If lj > 0 And archiwum = False AndAlso odkryj = vbNullString Then

            datawyraz = Format(Now, "dd.MM.yyyy HH:mm")
            dywiwyraz = Nothing

            frmEzo.mnuCiagnij.Visible = True
            frmEzo.mnuLosuj.Visible = True

        End If

    End Sub


#End Region '"Tarot"

End Module
