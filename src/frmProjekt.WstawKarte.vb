' Lets the user build a spread of cards, tarot arcana or runes by hand, one slot at a time, on a
' form with 78 picture-box slots. wczytajProjektLocal saves the starting bounds and label font
' sizes once. wstawKarte runs for the slot at index and fills it from the picker form (frmWłasny,
' or frmWłasnyRuny when horoskop is "projektruny"), or empties it when it already has an image.
' The form-level arrays tas (1-based, sign marks a reversed item), tarup (0-based per slot),
' tarwla (numbers in use), the counter ile, sciezkaTarot, toolcik and wyrObr must stay in step
' between the two branches. When ile plus lz reaches ilekart, the spread is written into kartki
' and the frmEzo menus switch.
Option Strict Off
Option Explicit On
Partial Public Class frmProjekt
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Fills kartaL, kartaT, kartaW and kartaH at positions 0 to 81 in the order of kontrolki, and
    ''' fills kartaF for the four labels only. Clearing blokuj means later calls change nothing
    ''' until blokuj is set to True again.
    ''' </summary>
    Private Sub wczytajProjektLocal()
        Dim kontrolki() As Control = {lblPytanie, lblUklad, lblData, lblCartamundi, imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18, imgKarta19, imgKarta20, imgKarta21, imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, imgKarta29, imgKarta30, imgKarta31, imgKarta32, imgKarta33, imgKarta34, imgKarta35, imgKarta36, imgKarta37, imgKarta38, imgKarta39, imgKarta40, imgKarta41, imgKarta42, imgKarta43, imgKarta44, imgKarta45, imgKarta46, imgKarta47, imgKarta48, imgKarta49, imgKarta50, imgKarta51, imgKarta52, imgKarta53, imgKarta54, imgKarta55, imgKarta56, imgKarta57, imgKarta58, imgKarta59, imgKarta60, imgKarta61, imgKarta62, imgKarta63, imgKarta64, imgKarta65, imgKarta66, imgKarta67, imgKarta68, imgKarta69, imgKarta70, imgKarta71, imgKarta72, imgKarta73, imgKarta74, imgKarta75, imgKarta76, imgKarta77}
        If blokuj Then
            ' The upper bound must equal the length of kontrolki minus one (4 labels plus 78 slots
            ' gives 82). A shorter array would make this loop throw IndexOutOfRangeException.
            For i As Short = 0 To 81
                kartaL(i) = kontrolki(i).Left : kartaT(i) = kontrolki(i).Top
                kartaW(i) = kontrolki(i).Width : kartaH(i) = kontrolki(i).Height
                If i < 4 Then kartaF(i) = kontrolki(i).Font.Size
            Next
            blokuj = False
        End If
    End Sub
    ''' <summary>
    ''' Acts on the slot Karty(index). The matching 1-based position index+1 is used for tas,
    ''' toolcik, xObr and yObr.
    ''' </summary>
    Private Sub wstawKarte()
        Dim Karty() As PictureBox = {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18, imgKarta19, imgKarta20, imgKarta21, imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, imgKarta29, imgKarta30, imgKarta31, imgKarta32, imgKarta33, imgKarta34, imgKarta35, imgKarta36, imgKarta37, imgKarta38, imgKarta39, imgKarta40, imgKarta41, imgKarta42, imgKarta43, imgKarta44, imgKarta45, imgKarta46, imgKarta47, imgKarta48, imgKarta49, imgKarta50, imgKarta51, imgKarta52, imgKarta53, imgKarta54, imgKarta55, imgKarta56, imgKarta57, imgKarta58, imgKarta59, imgKarta60, imgKarta61, imgKarta62, imgKarta63, imgKarta64, imgKarta65, imgKarta66, imgKarta67, imgKarta68, imgKarta69, imgKarta70, imgKarta71, imgKarta72, imgKarta73, imgKarta74, imgKarta75, imgKarta76, imgKarta77}
        ' Position number shown in brackets in the slot's text and, together with lz, the index
        ' into sciezkaTarot. It stays 0 when the loop below finds no matching k.
        Dim wk As Short
        If wlasny Then
            ' An empty slot is filled from the picker. A filled slot is emptied instead (the Else
            ' branch).
            If Karty(index).Image Is Nothing Then
                If horoskop = "projektruny" Then
                    If frmWłasnyRuny.imgRuna.Image Is Nothing Then
                        ' With nothing in the picker preview, the click only beeps. This happens
                        ' once every number is used, because the preview is then cleared.
                        Beep() : Exit Sub
                    Else
                        ' New Bitmap makes a separate copy, so clearing the preview later does not
                        ' blank the slot.
                        Karty(index).Image = New Bitmap(frmWłasnyRuny.imgRuna.Image)
                        tarup(index) = Math.Abs(frmWłasnyRuny.vscTalia.Value)
                        ' Only k = index+1 matches, so if index+1 exceeds ilekart, tas is left
                        ' unchanged and wk stays 0.
                        For k As Short = 1 To ilekart
                            If k - 1 = index Then
                                tas(k) = Math.Abs(frmWłasnyRuny.vscTalia.Value)
                                ' Marks the number as used so the free-number scan further down
                                ' skips it.
                                tarwla(tas(k)) = True
                                If frmWłasnyRuny.chkOdwrót.Checked Then
                                    ' For rune numbers 7, 9 to 13, 16, 22 and 23, when
                                    ' nieodwracalne is off, a request to reverse shows a warning
                                    ' and reloads the upright image. tas stays positive in that
                                    ' case.
                                    If Not nieodwracalne And (Math.Abs(tas(k)) = 7 Or (Math.Abs(tas(k)) > 8 And Math.Abs(tas(k)) < 14) Or Math.Abs(tas(k)) = 16 Or Math.Abs(tas(k)) = 22 Or Math.Abs(tas(k)) = 23) Then
                                        MsgBox("Zostało wybrane nieodwracanie run nieodwracalnych. Runa zostanie wstawiona w pozycji nieodwróconej", vbExclamation, "Projektowanie rozkładu run")
                                        Karty(index).Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(tas(k)), 2) & ".jpg")
                                    Else
                                        tas(k) = -tas(k)
                                    End If
                                End If
                                tar(k) = tas(k)
                                ' For runes wk is the slot number k itself. The card and tarot
                                ' path uses k - lz instead.
                                wk = k
                                Exit For
                            End If
                        Next k
                    End If
                Else
                    If frmWłasny.imgKarta.Image Is Nothing Then
                        Beep() : Exit Sub
                    Else
                        Karty(index).Image = New Bitmap(frmWłasny.imgKarta.Image)
                        If horoskop = "projektkarty" Then
                            ' kar and ark are indexed by number minus one, so scrollbar value 1
                            ' reads entry 0.
                            ToolTip1.SetToolTip(Karty(index), kar(Math.Abs(frmWłasny.vscTalia.Value) - 1))
                        ElseIf horoskop = "projekttarot" Then
                            ToolTip1.SetToolTip(Karty(index), ark(Math.Abs(frmWłasny.vscTalia.Value) - 1))
                        End If
                        tarup(index) = Math.Abs(frmWłasny.vscTalia.Value)
                        For k As Short = 1 To ilekart
                            If k - 1 = index Then
                                tas(k) = Math.Abs(frmWłasny.vscTalia.Value)
                                tarwla(tas(k)) = True
                                If frmWłasny.chkOdwrót.Checked Then
                                    ' For classic cards with rozrozniaj off, numbers 3, 5 to 20,
                                    ' 23 and 25 to 28 are kept upright even when reversal is
                                    ' checked.
                                    If horoskop = "projektkarty" And Not rozrozniaj And Math.Abs(tas(k)) > 2 And Math.Abs(tas(k)) <> 4 And Math.Abs(tas(k)) <> 21 And Math.Abs(tas(k)) <> 22 And Math.Abs(tas(k)) <> 24 And Math.Abs(tas(k)) < 29 Then
                                        MsgBox("Zostało wybrane nierozróżnianie kart identycznych po odwróceniu. Karta zostanie wstawiona w pozycji nieodwróconej", vbExclamation, "Projektowanie rozkładu kart klasycznych")
                                        ' The file number is the card number minus one, padded by
                                        ' Str: number 10 gives Str(9) = " 9", Right 2 keeps " 9",
                                        ' so the name is "Cassino_ 9.bmp".
                                        Karty(index).Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(tas(k) - 1), 2) & ".bmp")
                                    Else
                                        tas(k) = -tas(k)
                                    End If
                                End If
                                wk = CShort(k - lz)
                                Exit For
                            End If
                        Next k
                    End If
                End If
                ' The sign of tas(index+1) set above decides the reversed or upright text and
                ' image path. A forced-upright item lands in the Else branch.
                If tas(index + 1) < 0 Then
                    If horoskop = "projektkarty" Then
                        ' Str adds a leading space to non-negative values, so wk = 3 shows as "[ 3
                        ' ]". The slot's stored toolcik text follows after " - ".
                        wyrObr(index) = kar(Math.Abs(tarup(index)) - 1) & " (odwr.) [" & Str(wk) & " ] - " & toolcik(index + 1)
                        sciezkaTarot(CShort(wk + lz)) = Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(tarup(index)) - 1), 2) & "o.bmp"
                    ElseIf horoskop = "projekttarot" Then
                        wyrObr(index) = ark(Math.Abs(tarup(index)) - 1) & " (odwr.) [" & Str(wk) & " ] - " & toolcik(index + 1)
                        If taliaTarota = "P" Then
                            sciezkaTarot(CShort(wk + lz)) = Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tarup(index)) - 1), 2) & "o.jpg"
                        Else
                            ' For a tarot deck other than "P", sciezkaTarot holds only the
                            ' zero-based number with an "o" suffix, for example "4o" for arcanum
                            ' 5, and not a file path.
                            sciezkaTarot(CShort(wk + lz)) = (Math.Abs(tarup(index)) - 1).ToString & "o"
                        End If
                    ElseIf horoskop = "projektruny" Then
                        ' Rune files use the rune number itself, not number minus one as for cards
                        ' and tarot.
                        sciezkaTarot(CShort(wk + lz)) = Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(tarup(index))), 2) & "o.jpg"
                    End If
                    ' tarup now carries the same sign as tas(index+1). The removal branch relies
                    ' on the two being equal to find the entry.
                    tarup(index) = -tarup(index)
                Else
                    If horoskop = "projektkarty" Then
                        wyrObr(index) = kar(Math.Abs(tarup(index)) - 1) & " [" & Str(wk) & " ] - " & toolcik(index + 1)
                        sciezkaTarot(CShort(wk + lz)) = Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(tarup(index)) - 1), 2) & ".bmp"
                    ElseIf horoskop = "projekttarot" Then
                        wyrObr(index) = ark(Math.Abs(tarup(index)) - 1) & " [" & Str(wk) & " ] - " & toolcik(index + 1)
                        If taliaTarota = "P" Then
                            sciezkaTarot(CShort(wk + lz)) = Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tarup(index)) - 1), 2) & ".jpg"
                        Else
                            sciezkaTarot(CShort(wk + lz)) = (Math.Abs(tarup(index)) - 1).ToString
                        End If
                    ElseIf horoskop = "projektruny" Then
                        sciezkaTarot(CShort(wk + lz)) = Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(tarup(index))), 2) & ".jpg"
                    End If
                End If
                ' When the toolcik entry was empty, the text ends in " - ". That ending is cut off
                ' here.
                If Microsoft.VisualBasic.Right(wyrObr(index), 3) = " - " Then wyrObr(index) = Microsoft.VisualBasic.Left(wyrObr(index), Len(wyrObr(index)) - 3)
                If horoskop <> "projektruny" Then ToolTip1.SetToolTip(Karty(index), wyrObr(index))
                ' Saves the slot's position in xObr and yObr at index+1, and the slot size in
                ' rozmiarX and rozmiarY, which every slot overwrites.
                If wlasny Then
                    xObr(index + 1) = Karty(index).Left : yObr(index + 1) = Karty(index).Top
                    rozmiarX = Karty(index).Width : rozmiarY = Karty(index).Height
                End If
                ToolTip1.SetToolTip(Karty(index), wyrObr(index))
                ' For cards and tarot, wk + lz equals index+1, so this replaces the same toolcik
                ' entry that was read as the suffix above.
                If horoskop <> "projektruny" Then toolcik(CShort(wk + lz)) = wyrObr(index)
                ' ile counts filled slots. The completion test at the end compares ile plus lz
                ' with ilekart.
                ile = CShort(ile + 1)
                ok = False
                ' Moves the picker to the lowest unused number from 1 to lt. For example, with 1
                ' and 2 taken, the scrollbar goes to 3.
                For j As Short = 1 To CShort(lt)
                    If Not tarwla(j) Then
                        ok = True
                        If horoskop = "projektruny" Then
                            frmWłasnyRuny.vscTalia.Value = j
                        Else
                            frmWłasny.vscTalia.Value = j
                        End If
                        Exit For
                    End If
                Next j
                ' When every number is in use, the preview is cleared, so the next click on an
                ' empty slot only beeps.
                If Not ok Then
                    If horoskop = "projektruny" Then
                        frmWłasnyRuny.imgRuna.Image = Nothing
                        frmWłasnyRuny.lblRuna.Text = Nothing
                    Else
                        frmWłasny.imgKarta.Image = Nothing
                        frmWłasny.lblKarta.Text = Nothing
                    End If
                End If
            Else
                ' Runs before ile is decremented, so it fires only if the spread was full. With
                ' ilekart 10 and lz 2, it removes the last 24 characters, eight entries of three
                ' characters each.
                If ile + lz = ilekart And Len(kartki) >= 3 * (ilekart - lz) Then kartki = Microsoft.VisualBasic.Left(kartki, Len(kartki) - 3 * (ilekart - lz))
                If horoskop = "projektruny" Then
                    For i As Short = 1 + lz To ilekart
                        ' Matches on the signed value, so a reversed entry is found through its
                        ' negative tarup. Setting tarup(index) to 0 inside the loop stops any
                        ' later i from matching, so at most one entry is removed per click.
                        If tas(i) = tarup(index) And tas(i) <> 0 Then
                            Karty(index).Image = Nothing
                            ToolTip1.SetToolTip(Karty(index), "Wstaw wybraną w prawym panelu runę klikając" & vbNewLine & "pustą runę Układu, powtórne kliknięcie usunie runę")
                            ' The removed rune goes back into the preview only when the preview is
                            ' empty. Otherwise the current selection stays as it is.
                            If frmWłasnyRuny.imgRuna.Image Is Nothing Then
                                ' The orientation checkbox is set from the sign of the removed
                                ' entry.
                                If tas(i) > 0 Then
                                    frmWłasnyRuny.imgRuna.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(i))), 2) & ".jpg")
                                    frmWłasnyRuny.chkOdwrót.Checked = False
                                Else
                                    frmWłasnyRuny.imgRuna.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(i))), 2) & "o.jpg")
                                    frmWłasnyRuny.chkOdwrót.Checked = True
                                End If
                                ' The rune label uses the kar names, indexed by rune number minus
                                ' one.
                                frmWłasnyRuny.lblRuna.Text = Str(Math.Abs(tas(i))) & "  " & kar(Math.Abs(tas(i)) - 1)
                                liczbaPaska = Math.Abs(tas(i))
                                frmWłasnyRuny.vscTalia.Value = liczbaPaska
                            End If
                            tarup(index) = 0
                            ' Freeing the number lets the free-number scan offer it again. tas(i)
                            ' = 0 also keeps this entry out of later matches and out of the
                            ' completion string.
                            tarwla(Math.Abs(tas(i))) = False
                            tas(i) = 0
                            wyrObr(index) = Nothing
                            ile = CShort(ile - 1)
                        End If
                    Next i
                Else
                    For i As Short = 1 + lz To ilekart
                        If tas(i) = tarup(index) And tas(i) <> 0 Then
                            Karty(index).Image = Nothing
                            ToolTip1.SetToolTip(Karty(index), "Wstaw wybraną w prawym panelu kartę klasyczną klikając" & vbNewLine & "pustą kartę Układu, powtórne kliknięcie usunie kartę")
                            ' Mirrors the rune branch: the removed card or arcanum is shown in the
                            ' preview only if the preview is empty.
                            If frmWłasny.imgKarta.Image Is Nothing Then
                                If tas(i) > 0 Then
                                    If horoskop = "projektkarty" Then
                                        frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(i)) - 1), 2) & ".bmp")
                                    ElseIf horoskop = "projekttarot" Then
                                        If taliaTarota = "P" Then
                                            frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(i)) - 1), 2) & ".jpg")
                                        Else
                                            ' A non-"P" tarot deck takes its images from bitmapR
                                            ' and bitmapRo, indexed by number minus one.
                                            frmWłasny.imgKarta.Image = bitmapR(tas(i) - 1)
                                        End If
                                    End If
                                    frmWłasny.chkOdwrót.Checked = False
                                Else
                                    If horoskop = "projektkarty" Then
                                        frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(i)) - 1), 2) & "o.bmp")
                                    ElseIf horoskop = "projekttarot" Then
                                        If taliaTarota = "P" Then
                                            frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(i)) - 1), 2) & "o.jpg")
                                        Else
                                            frmWłasny.imgKarta.Image = bitmapRo(Math.Abs(tas(i)) - 1)
                                        End If
                                    End If
                                    frmWłasny.chkOdwrót.Checked = True
                                End If
                                ' The label shows the number, two spaces and the name, taken from
                                ' ark for tarot and from kar for classic cards.
                                frmWłasny.lblKarta.Text = Str(Math.Abs(tas(i))) & "  " & If(horoskop = "projekttarot", ark(Math.Abs(tas(i)) - 1), kar(Math.Abs(tas(i)) - 1))
                                liczbaPaska = Math.Abs(tas(i))
                                frmWłasny.vscTalia.Value = liczbaPaska
                            End If
                            tarup(index) = 0
                            tarwla(Math.Abs(tas(i))) = False
                            tas(i) = 0
                            wyrObr(index) = Nothing
                            ile = CShort(ile - 1)
                        End If
                    Next i
                End If
            End If
            ' Evaluated after both inserting and removing, so the menu state always follows the
            ' current fill count.
            If ile + lz = ilekart Then
                For i As Short = 1 + lz To ilekart
                    ' Each number is right-aligned in 3 characters, so 5 and -12 give "  5-12". A
                    ' value longer than 3 characters would make Space throw. kartki is only
                    ' appended to here; clicking a filled slot of a full spread takes these
                    ' entries off again.
                    kartki = kartki & Space(3 - Len(tas(i).ToString)) & tas(i).ToString
                Next i
                ' A full spread hides the draw menu items of frmEzo and shows and enables
                ' plotting, next and save, together with the main menu.
                frmEzo.mnuKolejne.Visible = False : frmEzo.mnuLosuj.Visible = False : frmEzo.mnuCiagnij.Visible = False
                frmEzo.mnuWykresl.Visible = True : frmEzo.mnuNastepny.Visible = True : frmEzo.mnuZapisz.Visible = True
                frmEzo.mnuWykresl.Enabled = True : frmEzo.mnuNastepny.Enabled = True : frmEzo.mnuZapisz.Enabled = True
                frmEzo.mnuMenu.Visible = True : frmEzo.mnuMenu.Enabled = True
            Else
                ' Until the spread is full, plotting, next and save stay disabled. Their
                ' visibility is left as it was.
                frmEzo.mnuWykresl.Enabled = False : frmEzo.mnuNastepny.Enabled = False : frmEzo.mnuZapisz.Enabled = False
            End If
        End If
    End Sub

End Class
