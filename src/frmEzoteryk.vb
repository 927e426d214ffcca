' Two menu handlers manage the numerology bases, which are kept as .dat files in the Osoby folder
' beside the executable. Starting a new base sets spis2 to a fixed label and empties the base
' picker on frmArch_Numer so a name can be typed. Deleting removes the picked base's .dat and .old
' files after confirmation, then rebuilds spistemat, spistem and the picker from the folder. If
' the deleted base was the default held in spistemat(0), the first remaining base becomes the
' default and is written to Spisy.txt.
Option Strict Off
Option Explicit On
Imports System.IO
Imports VB = Microsoft.VisualBasic
Partial Public Class frmEzo
	Inherits System.Windows.Forms.Form
	
	
	Private Sub mnuNowaBaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNowaBaza.Click
		
		spis2 = "Nowa baza"
		frmArch_Numer.cboBaza.Text = Nothing
		frmArch_Numer.cboBaza.Focus()
		
	End Sub

    Private Sub mnuUsunBaze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUsunBaze.Click
        Dim pliki() As String
        Dim plik As String
        Dim licz As Byte
        Dim usunieta As Boolean

        spis2 = Trim(frmArch_Numer.cboBaza.Text)

        ' Case is ignored and spaces were trimmed, so " Zbiorczy" is refused too.
        If LCase(spis2) = "zbiorczy" Then
            MsgBox("Spis zbiorczy nie może być usunięty", MsgBoxStyle.Exclamation, "Usuwanie bazy numerologicznej")
            Exit Sub
        End If

        If MsgBox("Czy na pewno chcesz usunąć bazę " & spis2 & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Usuwanie bazy numerologicznej") = MsgBoxResult.Yes Then

            'usuniecie pliku
            If File.Exists(Application.StartupPath & "\Osoby\" & spis2 & ".dat") Then usunieta = True : FileClose(numerNum) : numerNum = 0 : Kill(Application.StartupPath & "\Osoby\" & spis2 & ".dat")
            If File.Exists(Application.StartupPath & "\Osoby\" & spis2 & ".old") Then Kill(Application.StartupPath & "\Osoby\" & spis2 & ".old")

            'likwidacja starego spisu baz
            frmArch_Numer.cboBaza.Items.Clear()

            pliki = System.IO.Directory.GetFiles(Application.StartupPath & "\Osoby")
            ' Sorted as at the program's start, so the first list that becomes the default is the
            ' same one Main would choose.
            Array.Sort(pliki)

            'schowanie rekordu z danymi
            frmArch_Numer.schowajRecord()

            If usunieta Then MsgBox("Baza numerologiczna " & spis2 & " została usunięta", MsgBoxStyle.Information, "Usuwanie bazy numerologicznej")

            For Each plik In pliki
                ' A .dat file counts as a base only if its size is a whole multiple of 238: 476
                ' bytes gives zet = 2 and is listed, while 500 bytes gives about 2.1 and is
                ' skipped.
                zet = FileLen(Application.StartupPath & "\Osoby\" & Path.GetFileName(plik)) / 238
                If LCase(Path.GetExtension(plik)) = ".dat" And zet = Int(zet) Then
                    ' Bases fill spistemat from index 1, leaving index 0 for the default.
                    licz = licz + 1

                    'ukrycie rozszerzenia pliku i przeniesienie do tablicy SPISTEMAT()
                    spistemat(licz) = Path.GetFileNameWithoutExtension(plik)

                    'przeniesienie spistemat() do comboboxa
                    frmArch_Numer.cboBaza.Items.Add(spistemat(licz))
                End If
            Next plik

            spistem = licz

            'ZABEZPIECZENIE PRZED USUNIECIEM BAZY: PRZESUNIECIE W SPISY.TXT
            If LCase(spis2) = LCase(spistemat(0)) Then
                spistemat(0) = spistemat(1)
                'pliki spisy.txt
                If FileNum > 0 Then FileClose(FileNum) Else FileNum = FreeFile()
                FileOpen(FileNum, Application.StartupPath & "\Osoby\Spisy.txt", OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
                Print(FileNum, spistemat(0))
                FileClose(FileNum)
            End If

            'przywrocenie pierwszej bazy
            frmArch_Numer.cboBaza.Text = spistemat(0)
            spis2 = Nothing
        End If
    End Sub
End Class
