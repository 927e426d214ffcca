' Lays out a saved card, tarot or rune spread on this form. It reads one record of a random-access
' .dat file, chosen by horoskop and talia and indexed by lj (cards, runes) or li (tarot), into
' form-level fields. It then sizes, places and shows one picture box per position and builds each
' position's tooltip in toolcik. For archived spreads, and for rune spreads where wlasny is False,
' it also loads each face from tas. For live card or tarot spreads with a significator, it
' overrides the first one or two boxes from tar. Callers must set horoskop, talia, the record
' numbers, tas/tar, taliaTarota and the preloaded bitmap arrays before calling.
Partial Public Class frmProjekt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in three passes over shared form state: loading the record, a per-position loop
    ''' filling boxes and tooltips, and a significator override followed by the label and menu
    ''' updates.
    ''' </summary>
    Private Sub rozkładProjektowany()
        ' Position n is shown in ctrlArray(n - 1), so the loop below needs ilekart from the record
        ' to be at most 78, the number of boxes listed here.
        Dim ctrlArray() As PictureBox = New PictureBox() {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18, imgKarta19, imgKarta20, imgKarta21, imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, imgKarta29, imgKarta30, imgKarta31, imgKarta32, imgKarta33, imgKarta34, imgKarta35, imgKarta36, imgKarta37, imgKarta38, imgKarta39, imgKarta40, imgKarta41, imgKarta42, imgKarta43, imgKarta44, imgKarta45, imgKarta46, imgKarta47, imgKarta48, imgKarta49, imgKarta50, imgKarta51, imgKarta52, imgKarta53, imgKarta54, imgKarta55, imgKarta56, imgKarta57, imgKarta58, imgKarta59, imgKarta60, imgKarta61, imgKarta62, imgKarta63, imgKarta64, imgKarta65, imgKarta66, imgKarta67, imgKarta68, imgKarta69, imgKarta70, imgKarta71, imgKarta72, imgKarta73, imgKarta74, imgKarta75, imgKarta76, imgKarta77}
        ' Closes any handle still open under this number before it is reused. FreeFile
        ' then hands out the next unused file number.
        If kartynum > 0 Then FileClose(kartynum)
        kartynum = FreeFile()

        ' Each branch opens its file with the record length of its own structure, so FileGet reads
        ' exactly one stored layout, then copies the count, layout name, size string, position
        ' string, meaning text and significator flag into form fields.
        If horoskop = "projektkarty" And talia = "32" Then
            FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektKarty32.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty32))
            FileGet(kartynum, objPK32, lj)
            ProjektKarty32 = objPK32

            ilekart = ProjektKarty32.ilekartInfo
            układ = Trim(ProjektKarty32.ukladkartInfo)
            rozmiarkart = ProjektKarty32.rozmiarkartInfo
            kolejnekarty = ProjektKarty32.kolejnekartyInfo
            znaczeniekart = ProjektKarty32.znaczeniekartInfo
            sygnifik = ProjektKarty32.sygnifikInfo

            ' A True comparison is -1 in VB, so subtracting it adds 1; with sygnifikInfo "Y" this
            ' is 0 - (-1) - 0 = 1, and any value other than "Y" or "U" gives 0.
            lz = 0 - (sygnifik = "Y") - (sygnifik = "U")
            sygnifi = ProjektKarty32.sygnifiInfo
            ' lt holds the deck size and is later used as the index into tar where the
            ' significator is read.
            lt = talia

        ElseIf horoskop = "projektkarty" And talia = "24" Then

            FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektKarty24.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty24))
            FileGet(kartynum, objPK24, lj)
            ProjektKarty24 = objPK24

            ilekart = ProjektKarty24.ilekartInfo
            układ = Trim(ProjektKarty24.ukladkartInfo)
            rozmiarkart = ProjektKarty24.rozmiarkartInfo
            kolejnekarty = ProjektKarty24.kolejnekartyInfo
            znaczeniekart = ProjektKarty24.znaczeniekartInfo
            sygnifik = ProjektKarty24.sygnifikInfo
            ' Or on two Booleans yields True (-1) or False (0), so lz again comes out as 1 or 0.
            lz = 0 - (sygnifik = "Y" Or sygnifik = "U")
            sygnifi = ProjektKarty24.sygnifiInfo
            lt = talia
        ElseIf horoskop = "projektkarty" And talia = "52" Then
            FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektKarty52.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty52))
            FileGet(kartynum, objPK52, lj)
            ProjektKarty52 = objPK52

            ilekart = ProjektKarty52.ilekartInfo
            układ = Trim(ProjektKarty52.ukladkartInfo)
            rozmiarkart = ProjektKarty52.rozmiarkartInfo
            kolejnekarty = ProjektKarty52.kolejnekartyInfo
            znaczeniekart = ProjektKarty52.znaczeniekartInfo
            sygnifik = ProjektKarty52.sygnifikInfo
            lz = 0 - (sygnifik = "Y" Or sygnifik = "U")
            sygnifi = ProjektKarty52.sygnifiInfo
            lt = talia
        ElseIf horoskop = "projekttarot" And talia = "duże" Then
            FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektTarotD.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotD))
            FileGet(kartynum, objPTD, li)
            ProjektTarotD = objPTD

            ilekart = ProjektTarotD.ilekartInfo
            układ = Trim(ProjektTarotD.ukladkartInfo)
            rozmiarkart = ProjektTarotD.rozmiarkartInfo
            kolejnekarty = ProjektTarotD.kolejnekartyInfo
            znaczeniekart = ProjektTarotD.znaczeniekartInfo
            sygnifik = ProjektTarotD.sygnifikInfo
            ' Tarot records may also hold "A", weighted by 2, giving two significators: "A" yields
            ' 0 - 0 - 2*(-1) - 0 = 2, "Y" or "U" yields 1, anything else 0.
            lz = 0 - (ProjektTarotD.sygnifikInfo = "Y") - 2 * (ProjektTarotD.sygnifikInfo = "A") - (ProjektTarotD.sygnifikInfo = "U")

        ElseIf horoskop = "projekttarot" And talia = "małe" Then
            FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektTarotM.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotM))
            FileGet(kartynum, objPTM, li)
            ProjektTarotM = objPTM

            ilekart = ProjektTarotM.ilekartInfo
            układ = Trim(ProjektTarotM.ukladkartInfo)
            rozmiarkart = ProjektTarotM.rozmiarkartInfo
            kolejnekarty = ProjektTarotM.kolejnekartyInfo
            znaczeniekart = ProjektTarotM.znaczeniekartInfo
            sygnifik = ProjektTarotM.sygnifikInfo
            lz = 0 - (ProjektTarotM.sygnifikInfo = "Y") - 2 * (ProjektTarotM.sygnifikInfo = "A") - (ProjektTarotM.sygnifikInfo = "U")

        ElseIf horoskop = "projekttarot" And talia = "cała" Then
            FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektTarotT.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotT))
            FileGet(kartynum, objPTT, li)
            ProjektTarotT = objPTT

            ilekart = ProjektTarotT.ilekartInfo
            układ = Trim(ProjektTarotT.ukladkartInfo)
            rozmiarkart = ProjektTarotT.rozmiarkartInfo
            kolejnekarty = ProjektTarotT.kolejnekartyInfo
            znaczeniekart = ProjektTarotT.znaczeniekartInfo
            sygnifik = ProjektTarotT.sygnifikInfo
            lz = 0 - (ProjektTarotT.sygnifikInfo = "Y") - 2 * (ProjektTarotT.sygnifikInfo = "A") - (ProjektTarotT.sygnifikInfo = "U")
        ElseIf horoskop = "projektruny" Then
            ' Rune layouts carry no significator, so lz is fixed at 0 and lt at 24.
            FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektRuny.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektRuny))
            FileGet(kartynum, objPR, lj)
            ProjektRuny = objPR

            ilekart = ProjektRuny.ilekartInfo
            układ = Trim(ProjektRuny.ukladkartInfo)
            rozmiarkart = ProjektRuny.rozmiarkartInfo
            kolejnekarty = ProjektRuny.kolejnekartyInfo
            znaczeniekart = ProjektRuny.znaczeniekartInfo
            lz = 0
            lt = 24
        End If
        ' Only one record is needed, so the file is closed at once, and kartynum is reset to 0 so
        ' the check at the top of the next call skips FileClose.
        FileClose(kartynum)
        kartynum = 0
        ' rozmiarkart packs width then height as two 3-character numbers, e.g. "120180" gives
        ' rozmiarX "120" and rozmiarY "180".
        rozmiarY = Microsoft.VisualBasic.Right(rozmiarkart, 3)
        rozmiarX = Microsoft.VisualBasic.Left(rozmiarkart, 3)
        lp = ilekart : ikk = lp : k1 = lz
        Dim n As Int16
        For n = 1 To lp 'TO WYŚWIETLA KARTY
            ' The 3-character substrings are converted implicitly to integers for Width and
            ' Height, so a non-numeric slot would fail here.
            ctrlArray(n - 1).Width = Mid(CStr(rozmiarkart), 1, 3)
            ctrlArray(n - 1).Height = Mid(CStr(rozmiarkart), 4, 3)
            ' kolejnekarty holds 6 characters per position, left then top; for n = 2 the left is
            ' characters 7-9 and the top characters 10-12.
            ctrlArray(n - 1).Left = Mid(CStr(kolejnekarty), 6 * n - 5, 3)
            ctrlArray(n - 1).Top = Mid(CStr(kolejnekarty), 6 * n - 2, 3)
            ctrlArray(n - 1).Visible = True
            ' Rune boxes get a thin border when wlasny is set and none otherwise; card and tarot
            ' boxes always get a 3D border.
            If horoskop = "projektruny" And wlasny Then
                ctrlArray(n - 1).BorderStyle = BorderStyle.FixedSingle
            ElseIf horoskop = "projektruny" And wlasny = False Then
                ctrlArray(n - 1).BorderStyle = BorderStyle.None
            Else
                ctrlArray(n - 1).BorderStyle = BorderStyle.Fixed3D
            End If
            ' xObr and yObr are 1-based copies of each box's position, indexed like toolcik and
            ' sciezkaTarot.
            xObr(n) = ctrlArray(n - 1).Left
            yObr(n) = ctrlArray(n - 1).Top
            ' Meaning text uses fixed 64-character slots; for n = 3 that is characters 129-192,
            ' trimmed of padding.
            toolcik(n) = Trim(Mid(CStr(znaczeniekart), 64 * n - 63, 64))

            ' Faces are loaded only for archived spreads or rune spreads where wlasny is False;
            ' otherwise the boxes keep their current images and card or tarot tooltips keep only
            ' the meaning text.
            If archiwum Or (horoskop = "projektruny" And wlasny = False) Then
                If horoskop = "projektkarty" Then
                    ' The sign of tas(n) selects the upright file or the "o" file, and Abs(tas(n))
                    ' - 1 is the face index; Str adds a leading sign space, so tas(n) = -13 gives
                    ' Str(12) = " 12" and "Cassino_12o.bmp", while single digits keep the space.
                    If tas(n) > 0 Then
                        ctrlArray(n - 1).Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(n)) - 1), 2) & ".bmp")
                        sciezkaTarot(n) = Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(n)) - 1), 2) & ".bmp"
                    Else
                        ctrlArray(n - 1).Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(n)) - 1), 2) & "o.bmp")
                        sciezkaTarot(n) = Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(n)) - 1), 2) & "o.bmp"
                    End If
                    ' With one significator, box 1 is labelled [S] or [K] and the other positions
                    ' are numbered from 1 by subtracting lz, so with lz = 1 box 3 is labelled [2].
                    If lz = 1 And n = 1 Then
                        If sygnifik = "Y" Then
                            toolcik(1) = kar(Math.Abs(tas(n)) - 1) & " [S] - Sygnifikator Własny"
                        ElseIf sygnifik = "U" Then
                            toolcik(1) = kar(Math.Abs(tas(n)) - 1) & " [K] - Sygnifikator Układu"
                        End If
                    Else
                        toolcik(n) = kar(Math.Abs(tas(n)) - 1) & " [" & CStr(n - lz) & "] - " & toolcik(n)
                    End If

                    ' The draw method code in Karty.losInfo maps to a word in losik, and any
                    ' unknown code falls to "własne"; this runs again for every card.
                    los = Karty.losInfo
                    If los = "C" Then
                        losik = "ciągnięte"
                    ElseIf los = "L" Then
                        losik = "losowane"
                    ElseIf los = "K" Then
                        losik = "kolejne"
                    Else
                        losik = "własne"
                    End If
                ElseIf horoskop = "projekttarot" Then
                    If tas(n) > 0 Then
                        ' With taliaTarota "P" the face is loaded from a file and its path is
                        ' stored; otherwise a preloaded bitmap is used and sciezkaTarot stores
                        ' only the index, with "o" for reversed.
                        If taliaTarota = "P" Then
                            ctrlArray(n - 1).Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(n)) - 1), 2) & ".jpg")
                            sciezkaTarot(n) = Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(n)) - 1), 2) & ".jpg"
                        Else
                            ' tas(n) is positive here, so it matches the Abs form used in the
                            ' reversed branch.
                            ctrlArray(n - 1).Image = bitmapR(tas(n) - 1)
                            sciezkaTarot(n) = CStr(Math.Abs(tas(n)) - 1)
                        End If
                    Else
                        If taliaTarota = "P" Then
                            ctrlArray(n - 1).Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(n)) - 1), 2) & "o.jpg")
                            sciezkaTarot(n) = Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(n)) - 1), 2) & "o.jpg"
                        Else
                            ctrlArray(n - 1).Image = bitmapRo(Math.Abs(tas(n)) - 1)
                            sciezkaTarot(n) = CStr(Math.Abs(tas(n)) - 1) & "o"
                        End If
                    End If
                    ' With two significators, boxes 1 and 2 become [S1] and [S2], and the
                    ' remaining boxes are numbered from n - 2.
                    If lz = 1 And n = 1 Then
                        If sygnifik = "Y" Then
                            toolcik(1) = ark(Math.Abs(tas(n)) - 1) & " [S] - Sygnifikator Własny"
                        ElseIf sygnifik = "U" Then
                            toolcik(1) = ark(Math.Abs(tas(n)) - 1) & " [K] - Sygnifikator Uładu"
                        End If
                    ElseIf lz = 2 And n = 1 Then
                        toolcik(n) = ark(Math.Abs(tas(n)) - 1) & " [S1] - Sygnifikator Własny"
                    ElseIf lz = 2 And n = 2 Then
                        toolcik(n) = ark(Math.Abs(tas(n)) - 1) & " [S2] - Sygnifikator Partnera"
                    Else
                        toolcik(n) = ark(Math.Abs(tas(n)) - 1) & " [" & CStr(n - lz) & "] - " & toolcik(n)
                    End If

                ElseIf horoskop = "projektruny" Then
                    If tas(n) > 0 Then
                        ' Rune files use Abs(tas(n)) without subtracting 1, so tas(n) = 5 gives "
                        ' 5" and "Runa 5.jpg".
                        ctrlArray(n - 1).Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(n))), 2) & ".jpg")
                        sciezkaTarot(n) = Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(n))), 2) & ".jpg"
                    Else
                        ctrlArray(n - 1).Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(n))), 2) & "o.jpg")
                        sciezkaTarot(n) = Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(n))), 2) & "o.jpg"
                    End If
                    toolcik(n) = n.ToString & " - " & toolcik(n)
                End If


            ElseIf horoskop = "projektruny" And wlasny Then
                ' Rune spreads where wlasny is set get only numbered tooltips; their boxes get no
                ' image in this method.
                toolcik(n) = n.ToString & " - " & toolcik(n)

            End If
        Next n

        ' For live spreads the significator is not in tas; box 1 is refilled from tar(lt) after
        ' the loop, replacing the tooltip and image the loop may have set.
        If lz = 1 And archiwum = False Then
            xObr(1) = ctrlArray(0).Left : yObr(1) = ctrlArray(0).Top
            rozmiarY = ctrlArray(0).Height
            If horoskop = "projektkarty" Then
                If sygnifik = "Y" Then
                    toolcik(1) = kar(Math.Abs(tar(lt)) - 1) & " [S] - Sygnifikator Własny"
                ElseIf sygnifik = "U" Then
                    toolcik(1) = kar(Math.Abs(tar(lt)) - 1) & " [K] - Sygnifikator Układu"
                End If

                ' The playing-card significator is always loaded from the file without "o",
                ' whatever the sign of tar(lt).
                ctrlArray(0).Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt)) - 1), 2) & ".bmp")
                sciezkaTarot(1) = Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt)) - 1), 2) & ".bmp"
            ElseIf horoskop = "projekttarot" Then
                If sygnifik = "Y" Then
                    toolcik(1) = ark(Math.Abs(tar(lt)) - 1) & " [S] - Sygnifikator Własny"
                ElseIf sygnifik = "U" Then
                    toolcik(1) = ark(Math.Abs(tar(lt)) - 1) & " [K] - Sygnifikator Układu"
                End If

                ' The same upright/reversed and file-or-preloaded choices as in the loop apply,
                ' using tar(lt) in place of tas(n).
                If tar(lt) > 0 Then
                    If taliaTarota = "P" Then
                        ctrlArray(0).Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt)) - 1), 2) & ".jpg")
                    Else
                        ctrlArray(0).Image = bitmapR(tar(lt) - 1)
                    End If
                    If taliaTarota = "P" Then
                        sciezkaTarot(1) = Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt)) - 1), 2) & ".jpg"
                    Else
                        sciezkaTarot(1) = CStr(Math.Abs(tar(lt)) - 1)
                    End If
                Else
                    If taliaTarota = "P" Then
                        ctrlArray(0).Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt)) - 1), 2) & "o.jpg")
                    Else
                        ctrlArray(0).Image = bitmapRo(Math.Abs(tar(lt)) - 1)
                    End If
                    If taliaTarota = "P" Then
                        sciezkaTarot(1) = Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt)) - 1), 2) & "o.jpg"
                    Else
                        sciezkaTarot(1) = CStr(Math.Abs(tar(lt)) - 1) & "o"
                    End If
                End If
            End If
        ElseIf lz = 2 And archiwum = False Then
            ' lz = 2 only comes from tarot records flagged "A": tar(lt) is the own significator
            ' and tar(lt - 1) the partner's; a zero entry leaves that box's tooltip and image
            ' unchanged.
            If tar(lt) > 0 Then
                toolcik(1) = ark(Math.Abs(tar(lt)) - 1) & " [S1] - Sygnifikator Własny"
            ElseIf tar(lt) < 0 Then
                toolcik(1) = ark(Math.Abs(tar(lt)) - 1) & " (odwr.) [S1] - Sygnifikator Własny"
            End If
            If tar(lt - 1) > 0 Then
                toolcik(2) = ark(Math.Abs(tar(lt - 1)) - 1) & " [S2] - Sygnifikator Partnera"
            ElseIf tar(lt - 1) < 0 Then
                toolcik(2) = ark(Math.Abs(tar(lt - 1)) - 1) & " (odwr.) [S2] - Sygnifikator Partnera"
            End If

            xObr(1) = ctrlArray(0).Left : yObr(1) = ctrlArray(0).Top
            xObr(2) = ctrlArray(1).Left : yObr(2) = ctrlArray(1).Top
            rozmiarY = ctrlArray(0).Height
            ' Builds kartki from sygn and sygp, each right-aligned in 3 characters; sygn = 5 and
            ' sygp = 17 give "  5 17".
            kartki = Space(3 - Len(sygn.ToString)) & sygn.ToString & Space(3 - Len(sygp.ToString)) & sygp.ToString
            If tar(lt) > 0 Then
                If taliaTarota = "P" Then
                    ctrlArray(0).Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt)) - 1), 2) & ".jpg")
                    sciezkaTarot(1) = Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt)) - 1), 2) & ".jpg"
                Else
                    ctrlArray(0).Image = bitmapR(tar(lt) - 1)
                    sciezkaTarot(1) = CStr(Math.Abs(tar(lt)) - 1)
                End If
            ElseIf tar(lt) < 0 Then
                If taliaTarota = "P" Then
                    ctrlArray(0).Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt)) - 1), 2) & "o.jpg")
                    sciezkaTarot(1) = Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt)) - 1), 2) & "o.jpg"
                Else
                    ctrlArray(0).Image = bitmapRo(Math.Abs(tar(lt)) - 1)
                    sciezkaTarot(1) = CStr(Math.Abs(tar(lt)) - 1) & "o"
                End If
            End If
            If tar(lt - 1) > 0 Then
                If taliaTarota = "P" Then
                    ctrlArray(1).Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt - 1)) - 1), 2) & ".jpg")
                    sciezkaTarot(2) = Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt - 1)) - 1), 2) & ".jpg"
                Else
                    ctrlArray(1).Image = bitmapR(tar(lt - 1) - 1)
                    sciezkaTarot(2) = CStr(Math.Abs(tar(lt - 1)) - 1)
                End If
            ElseIf tar(lt - 1) < 0 Then
                If taliaTarota = "P" Then
                    ctrlArray(1).Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt - 1)) - 1), 2) & "o.jpg")
                    sciezkaTarot(2) = Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(lt - 1)) - 1), 2) & "o.jpg"
                Else
                    ctrlArray(1).Image = bitmapRo(Math.Abs(tar(lt - 1)) - 1)
                    sciezkaTarot(2) = CStr(Math.Abs(tar(lt - 1)) - 1) & "o"
                End If
            End If
        End If
        ' Archived spreads enable browsing, so the four menu items on frmEzo are shown and
        ' enabled.
        If archiwum Then
            frmEzo.mnuWykresl.Visible = True : frmEzo.mnuNastepny.Visible = True : frmEzo.mnuArch.Visible = True : frmEzo.mnuMenu.Visible = True
            frmEzo.mnuWykresl.Enabled = True : frmEzo.mnuNastepny.Enabled = True : frmEzo.mnuArch.Enabled = True : frmEzo.mnuMenu.Enabled = True
        Else
            n = 1
        End If

        ' Keeps the first 16 characters of the current date and time in the culture's default text
        ' format.
        lblData.Text = "Data: " & Microsoft.VisualBasic.Left(Date.Now.ToString, 16)
        lblPytanie.Text = "Pytanie: " & pytanko
        ' Rune spreads show the layout name read from the file; other spreads show układTarota,
        ' which this method does not set.
        If horoskop = "projektruny" Then
            lblUklad.Text = UCase(układ)
        Else
            lblUklad.Text = UCase(układTarota)
        End If

    End Sub

End Class
