' Lists, previews and deletes the screen copies and image files the program keeps under its
' start-up folder, as a child form inside frmEzo. wczytajListe fills dgvTabela from one of four
' sources chosen by the option buttons: the session's copies held in Deklar, or the files of the
' "Kopie ekranowe", "Obrazy" or "Obrazy_Pdf" folders. A double-click loads the chosen bitmap into
' picObraz, and cmdUsun deletes the chosen file and reloads the list. Layout is captured once on
' Load and rescaled on every Resize from the 990 x 636 design size, with the bitmap field shared
' by preview, resize and delete.
Imports System.IO

Public Class frmKopie

    ''' <summary>
    ''' Stays True until wczytajKopieLocal has stored the design layout, so Resize does not rescale
    ''' controls from empty arrays.
    ''' </summary>
    Dim blokuj As Boolean = True
    Dim wypełnij As Boolean
    Dim skalaFormy As Boolean
    Dim wejscie As Boolean = False

    ''' <summary>
    ''' Design-time left, width, top, height and font size of the nine controls in ctrlTabela, by
    ''' the same index order used in wczytajKopieLocal and frmKopie_Resize; the two arrays must list
    ''' the controls identically.
    ''' </summary>
    Dim kartaL(8) As Integer
    Dim kartaW(8) As Integer
    Dim kartaT(8) As Integer
    Dim kartaH(8) As Integer
    Dim kartaF(8) As Single
    ''' <summary>
    ''' Number of rows in the last list filled, which dgvTabela_Resize uses to reset row heights.
    ''' </summary>
    Dim lp As Integer
    ''' <summary>
    ''' The bitmap shown in picObraz, kept so resizing can recompute the preview size and deleting
    ''' can release its file.
    ''' </summary>
    Dim bitmapa As Bitmap
    Dim img As Image

    ''' <summary>
    ''' Records each control's position, size and font size once, while blokuj is still set; every
    ''' later scaling starts from these values, so scaling does not compound.
    ''' </summary>
    Private Sub wczytajKopieLocal()

        Dim ctrlTabela() As Control = {dgvTabela, optLista, optKopie, optPng, optPdf, lblCopy, cmdUsun, cmdOdswiez, cmdMenu}

        If blokuj Then
            For p As Int16 = 0 To 8
                kartaL(p) = ctrlTabela(p).Left
                kartaT(p) = ctrlTabela(p).Top
                kartaW(p) = ctrlTabela(p).Width
                kartaH(p) = ctrlTabela(p).Height
                kartaF(p) = ctrlTabela(p).Font.Size
            Next
            blokuj = False
        End If
    End Sub


    ''' <summary>
    ''' The row texts come from the option button that is checked, and lp is left at the row count.
    ''' Any runtime error jumps to label B and leaves wypełnij False.
    ''' </summary>
    Private Sub wczytajListe()

        On Error GoTo B

        '--------------------------------------------------------------------
        Dim data As String = Nothing
        Dim tekst As String
        Dim pomoc As String = Nothing
        Dim pomocL As Integer = 0
        Dim file() As String
        '--------------------------------------------------------------------

        wypełnij = False

        ' Cleared while wypełnij is False, so dgvTabela_Resize does not touch row heights of a
        ' half-built list.
        dgvTabela.Rows.Clear()

        If optLista.Checked Then

            ' With no session copies, the grid stays empty and lp keeps its previous value.
            If Deklar.kopia = 0 Then
                MsgBox("Nie sporządzono żadnej kopii ekranowej", vbExclamation,
                        "Lista kopii ekranowych")
                Exit Sub
            End If

            colLp.HeaderText = "kopia"
            colKopia.HeaderText = "kopie kart numerologicznych i formularzy"
            ' Deklar.kopia counts the session copies, indexed from 1; a copy whose kopiaDruk flag
            ' is set shows its saved type, taken from the last three characters of its path.
            For k As Int16 = 1 To Deklar.kopia
                If Deklar.kopiaDruk(k) Then
                    If Microsoft.VisualBasic.Right(Deklar.kopiaHor(k), 3) = "pdf" Then
                        data = "pdf"
                    ElseIf Microsoft.VisualBasic.Right(Deklar.kopiaHor(k), 3) = "png" Then
                        data = "png"
                    ElseIf Microsoft.VisualBasic.Right(Deklar.kopiaHor(k), 3) = "bmp" Then
                        data = "bmp"
                    End If
                Else
                    data = "   "
                End If
                ' Right-aligns the number to width 3: True is -1 in VB, so k = 5 gives 2 spaces ("
                ' 5"), k = 42 gives 1 and k = 150 gives none.
                tekst = Space(
                    -(k < 10) - (k < 100)) + CStr(k)
                pomoc = Nothing
                ' Finds where "/Kopie ekranowe/" (16 characters) starts at position n. The text
                ' after it is Len - n - 15 characters long, which leaves just the file name.
                For n As Int16 = 1 To Len(Deklar.kopiaHor(k))
                    If Mid(Deklar.kopiaHor(k), n, 16) = "/Kopie ekranowe/" Then
                        pomoc = Microsoft.VisualBasic.Right(Deklar.kopiaHor(k), Len(Deklar.kopiaHor(k)) - n - 15)
                        Exit For
                    End If
                Next

                ' Unsaved copies keep their full name with a blank type, while saved ones drop
                ' four characters, such as ".png", from the name.
                If Trim(data) = vbNullString Then
                    dgvTabela.Rows.Add(tekst, pomoc, Nothing, " ")
                Else
                    dgvTabela.Rows.Add(tekst, Microsoft.VisualBasic.Left(pomoc, Len(pomoc) - 4), Nothing, data)
                End If
                dgvTabela.Rows(k - 1).Height = 24 * Deklar.skalaY
            Next

            ' In list mode the row count equals the number of session copies.
            lp = Deklar.kopia

        ElseIf optKopie.Checked Then
            colLp.HeaderText = "lp"
            colKopia.HeaderText = "kopie kart numerologicznych i formularzy"
            ' The file list is sorted by full path, so rows follow file-name order within the
            ' folder.
            file = Directory.GetFiles(Application.StartupPath & "\Kopie ekranowe")
            Array.Sort(file)
            For Each line As String In file
                ' Skips names ending in ".db" and any file whose whole name is four characters
                ' long, since the fifth character from the end is then the path separator.
                If (Microsoft.VisualBasic.Right(line, 3) <> ".db") And
                    (Mid(line, Len(line) - 4, 1) <> "\") Then
                    pomocL = pomocL + 1
                    ' The shared Deklar.sciezka is overwritten with each file's path and holds the
                    ' last listed file afterwards.
                    Deklar.sciezka = Application.StartupPath & "\Kopie ekranowe\" & Path.GetFileName(line)
                    ' The date column shows FileDateTime's timestamp of the file as yyyy-MM-dd.
                    data = Format(FileDateTime(Deklar.sciezka), "yyyy-MM-dd")
                    tekst = Space(
                        -(pomocL < 10) - (pomocL < 100)) + CStr(pomocL)
                    ' The type column holds the last three characters of the extension: ".png"
                    ' gives "png" and ".jpeg" gives "peg".
                    dgvTabela.Rows.Add(tekst, Path.GetFileNameWithoutExtension(line), data,
                        Microsoft.VisualBasic.Right(Path.GetExtension(line), 3))
                    dgvTabela.Rows(pomocL - 1).Height = 24 * Deklar.skalaY
                End If
            Next
            lp = pomocL

        ElseIf optPng.Checked Then
            colLp.HeaderText = "lp"
            colKopia.HeaderText = "karta numerologiczna lub formularz"
            file = Directory.GetFiles(Application.StartupPath & "\Obrazy")
            Array.Sort(file)
            For Each line As String In file
                If (Microsoft.VisualBasic.Right(line, 3) <> ".db") And
                    (Mid(line, Len(line) - 4, 1) <> "\") Then
                    pomocL = pomocL + 1
                    Deklar.sciezka = Application.StartupPath & "\Obrazy\" & Path.GetFileName(line)
                    data = Format(FileDateTime(Deklar.sciezka), "yyyy-MM-dd")
                    tekst = Space(
                        -(pomocL < 10) - (pomocL < 100)) + CStr(pomocL)
                    dgvTabela.Rows.Add(tekst, Path.GetFileNameWithoutExtension(line), data,
                        Microsoft.VisualBasic.Right(Path.GetExtension(line), 3))
                    dgvTabela.Rows(pomocL - 1).Height = 24 * Deklar.skalaY
                End If
            Next
            lp = pomocL

        ElseIf optPdf.Checked Then
            colLp.HeaderText = "lp"
            colKopia.HeaderText = "karta numerologiczna lub formularz"
            file = Directory.GetFiles(Application.StartupPath & "\Obrazy_Pdf")
            Array.Sort(file)
            For Each line As String In file
                If (Microsoft.VisualBasic.Right(line, 3) <> ".db") And
                    (Mid(line, Len(line) - 4, 1) <> "\") Then
                    pomocL = pomocL + 1
                    Deklar.sciezka = Application.StartupPath & "\Obrazy_Pdf\" & Path.GetFileName(line)
                    data = Format(FileDateTime(Deklar.sciezka), "yyyy-MM-dd")
                    tekst = Space(
                        -(pomocL < 10) - (pomocL < 100)) + CStr(pomocL)
                    dgvTabela.Rows.Add(tekst, Path.GetFileNameWithoutExtension(line), data,
                        Microsoft.VisualBasic.Right(Path.GetExtension(line), 3))
                    dgvTabela.Rows(pomocL - 1).Height = 24 * Deklar.skalaY
                End If
            Next
            lp = pomocL

        End If

        ' Deleting is offered only for folder listings, never for the session list.
        cmdUsun.Enabled = (Not optLista.Checked)

        ' Set only after every row exists, so dgvTabela_Resize may then index rows 0 to lp - 1.
        wypełnij = True

        Exit Sub

' Reached by On Error; the message shows VB's error number and description.
B:
        MsgBox("Błąd nr " & Err.Number & "   " & Err.Description, vbExclamation, _
            "Błąd wyczytywania listy")
    End Sub

    ''' <summary>
    ''' Places the form in the parent's corner and fits it inside frmEzo, which is forced to 1000 x
    ''' 669 unless lupka is set.
    ''' </summary>
    Private Sub frmKopie_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Left = 0
        Me.Top = 0
        forma = "Kopie"

        If lupka = False Then
            frmEzo.Width = 1000
            frmEzo.Height = 669
        End If
        Me.Width = frmEzo.Width - 20
        Me.Height = frmEzo.Height - 43
        ' With frmEzo at 1000 x 669, the form is 980 x 626, giving skalaX ≈ 0.990 and skalaY ≈
        ' 0.984.
        skalaX = CSng(Me.Width / 990)
        skalaY = CSng(Me.Height / 636)

        ' Picks the smaller factor for skalaF, so a scaled picture fits both ways.
        If skalaX > skalaY Then
            skalaF = skalaY
        Else
            skalaF = skalaX
        End If

    End Sub

    ''' <summary>
    ''' On leaving the form, skalaFormy records the current lupka state.
    ''' </summary>
    Private Sub frmKopie_Deactivate(sender As Object, e As EventArgs) _
        Handles Me.Deactivate
        skalaFormy = lupka
    End Sub

    ''' <summary>
    ''' Child of frmEzo; wczytajKopieLocal runs here to capture the design layout before any scaled
    ''' resize can move controls.
    ''' </summary>
    Private Sub frmKopie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = frmEzo
        forma = "Kopie"
        skalaFormy = lupka

        ' The dark grey theme drops the background image; any other theme gets a dark blue back
        ' colour instead.
        If wybraneTlo = Color.FromArgb(64, 64, 64) Then
            Me.BackgroundImage = Nothing
        Else
            Me.BackColor = Color.FromArgb(16, 16, 32)
        End If

        wczytajKopieLocal()
    End Sub

    ''' <summary>
    ''' Closes the form, hides frmEzo and hands control back to the menu through wczytajMenu.
    ''' </summary>
    Private Sub cmdMenu_Click(sender As Object, e As EventArgs) Handles cmdMenu.Click
        Me.Close()
        ' The picture shown holds its file open; it is released with the list.
        If bitmapa IsNot Nothing Then bitmapa.Dispose()
        frmEzo.Hide()
        Call wczytajMenu()
    End Sub

    ''' <summary>
    ''' Rescales all nine controls from the stored design values: position and size by skalaX and
    ''' skalaY, and font size by skalaY.
    ''' </summary>
    Private Sub frmKopie_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim ctrlTabela() As Control = {dgvTabela, optLista, optKopie, optPng, optPdf, lblCopy, cmdUsun, cmdOdswiez, cmdMenu}

        forma = "Kopie"
        Me.Left = 0
        Me.Top = 0
        ' Without lupka the scale is fixed at 1, so controls return to the design layout.
        If lupka Then
            skalaX = Me.Width / 990
            skalaY = Me.Height / 636
        Else
            skalaX = 1
            skalaY = 1
        End If

        ' skalaF takes the smaller factor, as in Activated.
        If skalaX < skalaY Then
            skalaF = skalaX
        Else
            skalaF = skalaY
        End If

        ' A zero factor, as with a zero-size form, would give zero sizes and a font size of 0,
        ' which the Font constructor rejects.
        If skalaX = 0 Or skalaY = 0 Then Exit Sub

        ' Skipped until Load has captured the layout.
        If Not blokuj Then
            Me.BackgroundImage = Nothing

            ' The background image is removed during the loop and restored afterwards.
            For p As Int16 = 0 To 8
                ctrlTabela(p).Left = kartaL(p) * skalaX
                ctrlTabela(p).Top = kartaT(p) * skalaY
                ctrlTabela(p).Width = kartaW(p) * skalaX
                ctrlTabela(p).Height = kartaH(p) * skalaY
                ctrlTabela(p).Font = New Font(ctrlTabela(p).Font.Name, kartaF(p) * skalaY,
                    ctrlTabela(p).Font.Style, ctrlTabela(p).Font.Unit)
            Next

            ' The preview is half the bitmap's size scaled by skalaF, set at 12 and 56 design
            ' units from the right and bottom edges. An 800 x 600 bitmap at scale 1 becomes 400 x
            ' 300 with Left = 980 - 400 - 12 = 568.
            If bitmapa IsNot Nothing Then
                picObraz.Width = bitmapa.Width * skalaF / 2
                picObraz.Height = bitmapa.Height * skalaF / 2
                picObraz.Left = Me.Width - picObraz.Width - 12 * skalaX
                picObraz.Top = Me.Height - picObraz.Height - 56 * skalaY
            End If

            Me.BackgroundImage = My.Resources.ezo

        End If

        ' Keeps the form matched to frmEzo's size minus the same margins used in Activated.
        Me.Width = frmEzo.Width - 20
        Me.Height = frmEzo.Height - 43

    End Sub

    ''' <summary>
    ''' Clicking the preview hides it behind the grid.
    ''' </summary>
    Private Sub picObraz_Click(sender As Object, e As EventArgs) Handles picObraz.Click
        picObraz.Visible = False
        picObraz.SendToBack()
    End Sub

    ''' <summary>
    ''' Selecting the session list widens the name column and leaves the date column almost empty,
    ''' since session copies carry no date.
    ''' </summary>
    Private Sub optLista_CheckedChanged(sender As Object, e As EventArgs) Handles optLista.CheckedChanged
        frmEzo.Text = "EZOTERYK 2.0 DEMO      " _
            & "L I S T A   K O P I I   E K R A N O W Y C H   O B E C N E J   S E S J I"
        If optLista.Checked Then
            ' Column widths are set in design units times skalaX, before the list is refilled.
            colKopia.Width = 848 * skalaX
            colData.Width = 2 * skalaX
            Call wczytajListe()
        End If

    End Sub

    Private Sub optKopie_CheckedChanged(sender As Object, e As EventArgs) Handles optKopie.CheckedChanged
        If optKopie.Checked Then
            colKopia.Width = 780 * skalaX
            colData.Width = 70 * skalaX
            Call wczytajListe()
            frmEzo.Text = "EZOTERYK 2.0 DEMO      " _
                & "L I S T A   P L I K Ó W   F O L D E R U   K O P I E   E K R A N O W E"
            Call wczytajListe()
        End If
    End Sub

    Private Sub optPng_CheckedChanged(sender As Object, e As EventArgs) Handles optPng.CheckedChanged
        If optPng.Checked Then
            colKopia.Width = 780 * skalaX
            colData.Width = 70 * skalaX
            frmEzo.Text = "EZOTERYK 2.0 DEMO      " _
                & "L I S T A   P L I K Ó W   F O L D E R U   O B R A Z Y"
            Call wczytajListe()
        End If
    End Sub

    Private Sub optPdf_CheckedChanged(sender As Object, e As EventArgs) Handles optPdf.CheckedChanged
        If optPdf.Checked Then
            colKopia.Width = 780 * skalaX
            colData.Width = 70 * skalaX
            frmEzo.Text = "EZOTERYK 2.0 DEMO      " _
                & "L I S T A   P L I K Ó W   F O L D E R U   O B R A Z Y _ P D F"
            Call wczytajListe()
        End If
    End Sub

    ''' <summary>
    ''' Shows the double-clicked row's file in picObraz when its type is png, bmp, jpg or gif.
    ''' </summary>
    Private Sub dgvTabela_DoubleClick(sender As Object, e As EventArgs) Handles dgvTabela.DoubleClick

        Dim wiersz As Integer
        On Error GoTo B
        Dim ktora As Integer
        Dim typ As String
        Dim folder As String

        ' The row's shown number in the colLp column.
        ktora = CByte(dgvTabela.CurrentRow.Cells.Item("colLp").Value)
        typ = dgvTabela.Rows(ktora - 1).Cells(3).Value.ToString
        folder = vbNullString

        ' Session copies live in "Kopie ekranowe", so list mode and that folder share a path.
        If optLista.Checked Or optKopie.Checked Then
            folder = "/Kopie ekranowe/"
        ElseIf optPng.Checked Then
            folder = "/Obrazy/"
        ElseIf optPdf.Checked Then
            folder = "/Obrazy_Pdf/"
        End If

        ' Finds the row whose trimmed number cell matches, so the right row is found even after
        ' re-sorting.
        For i As Integer = 1 To dgvTabela.Rows.Count
            If (Trim(dgvTabela.Rows(i - 1).Cells(0).Value.ToString)) = (ktora).ToString Then
                wiersz = i
                Exit For
            End If
        Next

        typ = dgvTabela.Rows(wiersz - 1).Cells(3).Value.ToString

        ' Session copies not saved to disk have a blank type, so the last three characters of the
        ' name are used instead.
        If Trim(typ) = vbNullString Then
            typ = Microsoft.VisualBasic.Right(dgvTabela.Rows(wiersz - 1).Cells(1).Value.ToString, 3)
        End If

        ' The path is built from the start-up folder, the folder chosen above, the name cell and
        ' the type.
        If typ = "png" Or typ = "bmp" Or typ = "jpg" Or typ = "gif" Then
            typ = Application.StartupPath + folder + dgvTabela.Rows(wiersz - 1).Cells(1).Value.ToString + "." + typ
            ' A Bitmap created from a file keeps that file open until the Bitmap is disposed, so the
            ' one shown before is released first, as Usuń releases it.
            picObraz.Image = Nothing
            If bitmapa IsNot Nothing Then
                bitmapa.Dispose()
                bitmapa = Nothing
            End If
            bitmapa = New Bitmap(typ)
            picObraz.Image = bitmapa
            picObraz.Width = bitmapa.Width * skalaF / 2
            picObraz.Height = bitmapa.Height * skalaF / 2
            picObraz.Left = Me.Width - picObraz.Width - 12 * skalaX
            picObraz.Top = Me.Height - picObraz.Height - 56 * skalaY
            picObraz.Visible = True
            picObraz.BringToFront()

        ElseIf Trim(typ) = vbNullString Then

            ' A blank type in list mode means the copy was never saved, so any previous preview is
            ' hidden before the message.
            If optLista.Checked Then
                If picObraz.Visible Then
                    picObraz.Visible = False
                    picObraz.SendToBack()
                End If
                MsgBox("Kopia nie została zapisana w folderze dyskowym i dlatego nie można jej wyświetlić." & vbCrLf &
                       "Zapisane pliki maja podany format zapisu", vbInformation, _
                    "Wyświetlanie pliku bitmapowego")
            Else
                MsgBox("Wybrany plik nie plikiem dyskowym", vbExclamation, _
                    "Wyświetlanie pliku bitmapowego")
            End If
            Exit Sub

        Else
            MsgBox("Wybrany plik nie jest bitmapą", vbExclamation, "Wyświetlanie pliku bitmapowego")
        End If

        Exit Sub

B:
        MsgBox("Błąd nr " & Err.Number & "   " & Err.Description, vbExclamation, _
            "Błąd wyświetlenia pliku")

    End Sub

    ''' <summary>
    ''' Refits the header font, column widths, preview and row heights to the current scale factors.
    ''' </summary>
    Private Sub dgvTabela_Resize(sender As Object, e As EventArgs) Handles dgvTabela.Resize
        dgvTabela.ColumnHeadersDefaultCellStyle.Font = New Font(dgvTabela.ColumnHeadersDefaultCellStyle.Font.Name, 9.75 * skalaY,
            dgvTabela.ColumnHeadersDefaultCellStyle.Font.Style, dgvTabela.ColumnHeadersDefaultCellStyle.Font.Unit)
        dgvTabela.ColumnHeadersHeight = 24 * skalaY

        colLp.Width = 40 * skalaX
        colLp.DefaultCellStyle.Font = New Font("Arial", 9.75 * skalaY)
        ' CShort(True) is -1, so the name column is 778 + 70 = 848 design units for the session
        ' list or the "Kopie ekranowe" listing, and 778 otherwise.
        colKopia.Width = (778 - 70 * CShort(optLista.Checked Or optKopie.Checked)) * skalaX
        colKopia.DefaultCellStyle.Font = New Font("Arial", 9.75 * skalaY)
        ' Likewise the date column is 70 - 68 = 2 units for those two modes and 70 for the image
        ' folders.
        colData.Width = (70 + 68 * CShort(optLista.Checked Or optKopie.Checked)) * skalaX
        colData.DefaultCellStyle.Font = New Font("Arial", 9.75 * skalaY)
        ' At skalaX = 1 this gives 60; at 1.5 it gives 90 + 9 = 99.
        colFolder.Width = 60 * skalaX + 18 * (skalaX - 1)
        colFolder.DefaultCellStyle.Font = New Font("Arial", 9.75 * skalaY)

        If bitmapa IsNot Nothing Then
            picObraz.Width = bitmapa.Width * skalaF / 2
            picObraz.Height = bitmapa.Height * skalaF / 2
            picObraz.Left = Me.Width - picObraz.Width - 12 * skalaX
            picObraz.Top = Me.Height - picObraz.Height - 56 * skalaY
        End If

        ' Row heights are touched only after a completed fill, using lp as the row count.
        If wypełnij Then
            For k As Integer = 1 To lp
                dgvTabela.Rows(k - 1).Height = 24 * skalaY
            Next
        End If

    End Sub

    ''' <summary>
    ''' Reloads the current list and hides the preview, whose file may no longer be listed.
    ''' </summary>
    Private Sub cmdOdswiez_Click(sender As Object, e As EventArgs) Handles cmdOdswiez.Click

        Call wczytajListe()
        picObraz.Visible = False
        picObraz.SendToBack()

    End Sub

    ''' <summary>
    ''' Deletes the chosen file from the folder that matches the checked option, after a yes/no
    ''' prompt, and then reloads the list.
    ''' </summary>
    Private Sub cmdUsun_Click(sender As Object, e As EventArgs) Handles cmdUsun.Click
        On Error GoTo B
        Dim ktora As Integer = 0
        Dim nazwa As String = vbNullString
        Dim nazwaL As String = vbNullString

        ' The list-mode case maps to "Kopie ekranowe", though the button is enabled only for
        ' folder listings.
        If (optLista.Checked Or optKopie.Checked) Then
            nazwaL = "\Kopie ekranowe\"
        ElseIf optPng.Checked Then
            nazwaL = "\Obrazy\"
        ElseIf optPdf.Checked Then
            nazwaL = "\Obrazy_Pdf\"
        End If

        ' An empty list leaves no row to delete.
        If lp = 0 Then
            MsgBox("Lista plików jest pusta", vbInformation, _
                "Usuwanie karty numerologicznej lub formularza")
            Exit Sub
        End If

        ktora = CByte(dgvTabela.CurrentRow.Cells.Item("colLp").Value)
        ' The chosen row itself: rows can be re-sorted by clicking a header, so its shown number
        ' is not its position.
        nazwa = dgvTabela.CurrentRow.Cells(3).Value.ToString

        ' Before an image is deleted, the preview and its bitmap are released, since the shown
        ' file may be the one being deleted.
        If (nazwa = "png") Or (nazwa = "bmp") Or (nazwa = "jpg") _
            Or (nazwa = "gif") Then
            nazwa = Application.StartupPath + nazwaL + dgvTabela.CurrentRow.Cells(1).Value.ToString + "." + nazwa
            If MsgBox("Czy na pewno chcesz usunąć plik " + nazwa + " ?",
                 vbYesNo + vbQuestion, "Usuwanie karty nuerologicznej lub formularza") = vbYes Then
                picObraz.Image = Nothing
                picObraz.SendToBack()
                picObraz.Visible = False
                If bitmapa IsNot Nothing Then
                    bitmapa.Dispose()
                    bitmapa = Nothing
                End If
                ' The session copy saved in this file, if any (kopiaHor keeps its path with "/").
                For k As Int16 = 1 To Deklar.kopia
                    If Replace(Deklar.kopiaHor(k), "\", "/") = Replace(nazwa, "\", "/") Then kopiaDruk(k) = False
                Next
                ' Kill raises an error if the file is missing or locked, which goes to label B and
                ' skips the reload.
                Kill(nazwa)
                Call wczytajListe()
                MsgBox("Usunieto plik " + nazwa, vbInformation, "Usuwanie karty nuerologicznej lub formularza")
            End If
        ElseIf (nazwa = "pdf") Then
            ' PDF files are never previewed, so no bitmap needs releasing; only the session flags
            ' are cleared before deleting.
            nazwa = Application.StartupPath + nazwaL + dgvTabela.CurrentRow.Cells(1).Value.ToString + "." + nazwa
            If MsgBox("Czy na pewno chcesz usunąć plik " + nazwa + " ?",
                 vbYesNo + vbQuestion, "Usuwanie karty nuerologicznej lub formularza") = vbYes Then
                For k As Int16 = 1 To Deklar.kopia
                    If Replace(Deklar.kopiaHor(k), "\", "/") = Replace(nazwa, "\", "/") Then kopiaDruk(k) = False
                Next
                Kill(nazwa)
                Call wczytajListe()
                MsgBox("Usunieto plik " + nazwa, vbInformation, "Usuwanie karty nuerologicznej lub formularza")
            End If
        ElseIf (nazwa = ".db") And (dgvTabela.CurrentRow.Cells(1).Value.ToString = "Thumbs") Then
            nazwa = Application.StartupPath + nazwaL + dgvTabela.CurrentRow.Cells(1).Value.ToString + nazwa
            Kill(nazwa)
            Call wczytajListe()
        ElseIf Trim(nazwa) = vbNullString Then
            MsgBox("Plik nie jest zapisany na dysku lub ma błedny format" + nazwa, vbInformation,
                    "Usuwanie karty nuerologicznej lub formularza")
            Exit Sub
        Else
            MsgBox("Plik nie jest bitmapą", vbInformation, "Usuwanie karty nuerologicznej lub formularza")
        End If

        Exit Sub

' Reached by On Error from the lookup or the delete; the message shows VB's error number and
' description.
B:
        MsgBox("Błąd nr " & Err.Number & "   " & Err.Description, vbExclamation, _
            "Błąd usuwania pliku")
    End Sub
End Class
