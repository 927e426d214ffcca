' Two menu handlers of the main form: one steps back from a chart or an auxiliary window to the
' reading behind it, the other appends the current reading to a fixed-record archive file. Both
' branch on the shared horoskop string (icing, runy, tarot, karty, their projekt variants, numer),
' and the step back also on forma and on which child is visible. Going back hides frm1 and this
' form, shows this form again before its child, rebuilds the spread and resets menu items. Saving
' fills shared fixed-width fields, asks for confirmation and writes one record after the last.
Imports System.IO
Imports Microsoft.VisualBasic.ControlChars
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

#Region "MENU WIZUALNE"

    ''' <summary>
    ''' Three cases, checked in order: frm1 on screen, else forma "Program", else the analysis
    ''' frmIcing on screen; when none holds, only the position reset and Show at the end run.
    ''' </summary>
    Private Sub mnuPowrot_Click(sender As Object, e As EventArgs) Handles mnuPowrot.Click
        If frm1.Visible = True Then
            ' frm1 is hidden before frmEzo: hidden while frmEzo is hidden it stays on screen under
            ' Mono.
            frm1.Hide()
            Me.Hide()
            aktywna = False : wyrazik = Nothing
            menuDrukHide()
            If horoskop = "icing" Then
                menuIcing()
                ' The throws or the analysis are shown after this form: Mono leaves hidden a child
                ' shown while its parent is hidden.
                Me.Show()
                If forma = "Iching" Then
                    frmIching.Show()
                    ' Analiza is offered unless aw is "ze"; Po and Przed only when aw is "zg", and
                    ' przemiana picks which one, so at most one of the two is visible.
                    mnuAnaliza.Visible = (aw <> "ze")
                    mnuAnaliza.Enabled = (aw <> "ze")
                    mnuPo.Visible = (Not przemiana And aw = "zg")
                    mnuPo.Enabled = (Not przemiana And aw = "zg")
                    mnuPrzed.Visible = (przemiana And aw = "zg")
                    mnuPrzed.Enabled = (przemiana And aw = "zg")
                ElseIf forma = "Icing" Then
                    ' Mono raises no Activated for the analysis, which stayed the active child behind
                    ' the chart, so its handler, which gives it its menu (Powrót), is called here.
                    frmIcing.Show() : frmIcing.frmIcing_Activated(Nothing, Nothing)
                End If
                mnuInterpretuj.Visible = opisicing
                mnuInterpretuj.Enabled = (aw <> "ze")
                ' Arch is shown when Zapisz is visible yet disabled, or when archiwum is set.
                mnuArch.Visible = (mnuZapisz.Visible And Not mnuZapisz.Enabled) Or archiwum
            ElseIf horoskop = "runy" Or horoskop = "projektruny" Then
                ' The layout is shown after this form, as in OdtworzTarot.
                Me.Show() : OdtwórzRuny() : menuShow() : menuRuny()
                ' In project mode a pending powWyk becomes powKar once; clearing powWyk keeps a
                ' second return from repeating it.
                If horoskop = "projektruny" And powWyk = True Then
                    powWyk = False
                    powKar = True
                End If
                mnuPowrot.Visible = False
                mnuArch.Visible = True
            ElseIf horoskop = "numer" Then
                odkryj = "powrót"
                menuHide()
                ' l0 of 8 returns to the name list, any other value to frmNumer; 5 also calls
                ' ObliczLiczby and ObliczŻywioł before the numbers are seen.
                If l0 = 8 Then
                    ' Shown after frmEzo, as in mnuSpisImion_Click.
                    Me.Show() : frmSpisImion.Show()
                Else
                    ' Shown after frmEzo, as the name list above.
                    Me.Show() : frmNumer.Show()
                    If l0 = 5 Then frmNumer.ObliczLiczby() : frmNumer.ObliczŻywioł()
                End If
            ElseIf horoskop = "tarot" Or horoskop = "projekttarot" Then
                ' A reading from the archive had its spread closed by Wykreśl: frmCiagnij's timer
                ' lays it again and gives the menu at its end, as after Odtwórz (given here, Wykreśl
                ' drew the spread half laid and the chart was left without Powrót).
                OdtworzTarot() : If Not (archiwum And horoskop = "tarot") Then menuShow()
                If horoskop = "projekttarot" And powWyk = True Then
                    powWyk = False
                    powKar = True
                End If
                mnuPowrot.Visible = False
                ' For a tarot reading opened from the archive, Arch stays hidden and menuShow was
                ' skipped above; project spreads always get both.
                mnuArch.Visible = Not (archiwum And horoskop = "tarot")
                mnuObraz.Visible = True
                imgDruk.Visible = True
                imgPDF.Visible = True
            ElseIf horoskop = "karty" Or horoskop = "projektkarty" Then
                ' The menu after frmCiagnijKarty's timer has laid a spread from the archive again,
                ' as for the tarot above.
                OdtworzKarty() : If Not (archiwum And horoskop = "karty") Then menuShow()
                If horoskop = "projektkarty" And powWyk = True Then
                    powWyk = False
                    powKar = True
                End If
                mnuPowrot.Visible = False
                mnuArch.Visible = Not (archiwum And horoskop = "karty")
                mnuObraz.Visible = True
                imgDruk.Visible = True
                imgPDF.Visible = True
            End If
        ElseIf forma = "Program" Then
            ' progzyc is reset and frmProgram closed, not hidden, before frmNumer is shown again.
            progzyc = 0 : Me.Hide()
            odkryj = "powrót"
            menuHide()
            frmProgram.Close()
            ' Shown after frmEzo: Mono leaves hidden a child shown again while its parent is hidden.
            Me.Show() : frmNumer.Show()
        ElseIf frmIcing.Visible = True Then
            Me.Hide()
            ' Shown after this form, and frmIcing hidden then, as in mnuAnalizuj_Click: Mono leaves
            ' a child as it was when shown or hidden while its parent is hidden.
            Me.Show() : frmIching.Show()
            frmIcing.Hide()
            ' The menu follows the same aw and przemiana rules as a return to the throws from a
            ' chart.
            mnuAnaliza.Visible = (aw <> "ze")
            mnuAnaliza.Enabled = (aw <> "ze")
            mnuPo.Visible = (Not przemiana And aw = "zg")
            mnuPo.Enabled = (Not przemiana And aw = "zg")
            mnuPrzed.Visible = (przemiana And aw = "zg")
            mnuPrzed.Enabled = (przemiana And aw = "zg")
            mnuInterpretuj.Visible = opisicing
            mnuInterpretuj.Enabled = (aw <> "ze")
        End If
        ' With centruj set, the form goes back to the saved MeX, MeY before the final Show, which
        ' every path reaches.
        If centruj Then Me.Left = MeX : Me.Top = MeY
        Me.Show()
    End Sub

#End Region

#Region "MENU ARCHIWUM"

    ''' <summary>
    ''' Works in three steps: per-kind fields and the next record number, a Yes/No question, then a
    ''' write to that kind's .dat file in the Archiwum folder under the start folder.
    ''' </summary>
    Private Sub mnuZapisz_Click(sender As Object, e As EventArgs) Handles mnuZapisz.Click
        Dim odp As Integer
        Dim zak, ksygnik, uklad As String
        'zapis dywinacji
        If horoskop = "icing" Then
            ' The record count is the file length over the fixed record size (91 here, 125 runes,
            ' 228 tarot, 186 cards): a 273-byte Iching.dat holds 3 records, so the new one goes to
            ' record 4. A missing file counts as empty.
            If Not File.Exists(Application.StartupPath & "\Archiwum\Iching.dat") Then
                LastRecord = 0
            Else : LastRecord = FileLen(Application.StartupPath & "\Archiwum\Iching.dat") / 91
            End If
            typdew = aw
            ' Hexagram numbers are right-aligned in two characters: 7 becomes " 7", 42 stays "42";
            ' hex_przed comes from (tg, td), hex_po from (tgz, tdz).
            hex_przed = Space(2 - Len(Trim(heks(tg, td).ToString))) & Trim(heks(tg, td).ToString)
            hex_po = Space(2 - Len(Trim(heks(tgz, tdz).ToString))) & Trim(heks(tgz, tdz).ToString)
        ElseIf horoskop = "runy" Or horoskop = "projektruny" Then
            If Not File.Exists(Application.StartupPath & "\Archiwum\Runy.dat") Then
                LastRecord = 0
            Else : LastRecord = FileLen(Application.StartupPath & "\Archiwum\Runy.dat") / 125
            End If
            ' Str puts a space before a non-negative number, so Right(…, 2) gives a two-character
            ' field: lj 5 gives " 5", lj 12 gives "12".
            ksygnik = Strings.Right(Str(lj), 2)
            ' One-letter flags: los is W when wlasny is set, else L; sygnifik is E when li is 0,
            ' else P.
            If wlasny Then los = "W" Else los = "L"
            If li = 0 Then sygnifik = "E" Else sygnifik = "P"
            ' The rune layout is padded with spaces to fill its 36-character field.
            uklad = runkiarch & Space(36 - Len(runkiarch))
        ElseIf horoskop = "tarot" Or horoskop = "projekttarot" Then
            If Not File.Exists(Application.StartupPath & "\Archiwum\Tarot.dat") Then
                LastRecord = 0
            Else : LastRecord = FileLen(Application.StartupPath & "\Archiwum\Tarot.dat") / 228
            End If
            zak = Strings.Right(Str(lj), 2)
            ksygnik = Strings.Right(Str(li), 2)
            taliakart = UCase(Strings.Left(talia, 1))
            ' Only a plain tarot reading takes sygnifik from ku(lj, li), as the first of its last
            ' two characters; in project mode the value already in sygnifik is written.
            If horoskop = "tarot" Then sygnifik = Mid(Strings.Right(ku(lj, li), 2), 1, 1)
        ElseIf horoskop = "karty" Or horoskop = "projektkarty" Then
            If Not File.Exists(Application.StartupPath & "\Archiwum\Karty.dat") Then
                LastRecord = 0
            Else : LastRecord = FileLen(Application.StartupPath & "\Archiwum\Karty.dat") / 186
            End If
            ' Unlike the tarot branch, the deck letter keeps its case.
            taliakart = Strings.Left(talia, 1)
            ksygnik = Strings.Right(Str(lj), 2)
            ' As for tarot, only a plain card reading takes sygnifik, here from kau(lj).
            If horoskop = "karty" Then sygnifik = Mid(Strings.Right(kau(lj), 2), 1, 1)
        End If
        If horoskop = "icing" Then
            odp = MsgBox("Czy na pewno chcesz zapisać dywinację do archiwum ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Zapis dywinacji do archiwum")
        ElseIf horoskop = "runy" Or horoskop = "projektruny" Then
            odp = MsgBox("Czy na pewno chcesz zapisać rozkład run do archiwum ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Zapis rozkładu run do archiwum")
        Else : odp = MsgBox("Czy na pewno chcesz zapisać rozkład kart do archiwum ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Zapis rozkładu kart do archiwum")
        End If
        ' 7 is the MsgBox result for No; any other answer saves.
        If odp <> 7 Then
            ' The id is the new record number right-aligned in four characters, so 4 becomes "
            ' 4"; the question is trimmed and padded to 64.
            id = Space(4 - CShort(Len(Trim((LastRecord + 1).ToString)))) & Trim((LastRecord + 1).ToString)
            pytanie = Trim(pytanko) & Space(64 - Len(Trim(pytanko)))
            Dim teraz As Date = Now
            ' Day, month, hour and minute each take the two characters of ng starting at position
            ' 2n+1 (day 5 takes characters 11 and 12); the year is written in full, giving
            ' day.month.year, two spaces, hour:minute.
            datadew = Mid(ng, (2 * teraz.Day) + 1, 2) & "." & Mid(ng, (2 * teraz.Month) + 1, 2) & "." & Trim(teraz.Year.ToString) & "  " &
                                       Mid(ng, (2 * teraz.Hour) + 1, 2) & ":" & Mid(ng, (2 * teraz.Minute) + 1, 2)
            ' A file number is taken once with FreeFile and kept in file_num; when one is already
            ' held, FileClose with no argument closes every file opened with FileOpen so that
            ' number can be opened again.
            If file_num = 0 Then file_num = FreeFile() Else : FileClose()
            If horoskop = "icing" Then
                ' Random mode with the structure's length as record length; FilePut at LastRecord
                ' + 1 writes after the last whole record.
                FileOpen(file_num, Application.StartupPath & "\Archiwum\Iching.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(YiJing))
                FilePut(file_num, New YiJingInfo(id, pytanie, datadew, typdew, hex_przed, hex_po), LastRecord + 1)
                MsgBox("Dywinacja została zapisana w archiwum", MsgBoxStyle.Information, "Archiwum dywinacji")
            ElseIf horoskop = "tarot" Or horoskop = "projekttarot" Then
                FileOpen(file_num, Application.StartupPath & "\Archiwum\Tarot.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
                FilePut(file_num, New TarotInfo(id, pytanie, datadew, zak, ksygnik, taliakart, los, sygnifik, kartki, taliaTarota), LastRecord + 1)
                MsgBox("Rozkład Tarota został zapisany w archiwum", MsgBoxStyle.Information, "Archiwum dywinacji")
            ElseIf horoskop = "runy" Or horoskop = "projektruny" Then
                FileOpen(file_num, Application.StartupPath & "\Archiwum\Runy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Runy))
                FilePut(file_num, New RunyInfo(id, pytanie, datadew, ksygnik, los, sygnifik, uklad), LastRecord + 1)
                MsgBox("Układ Run został zapisany w archiwum", MsgBoxStyle.Information, "Archiwum dywinacji")
            ElseIf horoskop = "karty" Or horoskop = "projektkarty" Then
                FileOpen(file_num, Application.StartupPath & "\Archiwum\Karty.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
                FilePut(file_num, New KartyInfo(id, pytanie, datadew, ksygnik, taliakart, los, sygnifik, kartki), LastRecord + 1)
                MsgBox("Rozkład Kart tradycyjnych został zapisany w archiwum", MsgBoxStyle.Information, "Archiwum dywinacji")
            End If
            ' After the write zapis is set and Zapisz is hidden and disabled, with Archiwum
            ' offered in its place.
            FileClose(file_num)
            zapis = True
            mnuZapisz.Visible = False : mnuZapisz.Enabled = False
            mnuArchiwum.Visible = True : mnuArchiwum.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Setting horoskop to "edytor" makes the branches on horoskop in this file match none of the
    ''' reading kinds.
    ''' </summary>
    Private Sub mnuInterpretacje_Click(sender As Object, e As EventArgs) Handles mnuInterpretacje.Click
        horoskop = "edytor"
        frmEdytor.Show()
    End Sub

#End Region

End Class
