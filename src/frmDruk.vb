''' <summary>
''' Prints one page per PrintPage call for the screen named by the shared forma string. Card, rune
''' and tarot layouts are copied from their visible PictureBoxes, enlarged 1.16 times and divided by
''' the screen scales skalaX and skalaY. The program table and the archive grids are drawn as ruled
''' tables, and drukujLogo adds the small logo heading to every kind of page. BeginPrint runs first
''' in each job: it zeroes the page counter and starting row and picks the orientation and skala.
''' Tables that overflow keep their place in wierszPocz and nrStrony and request another call
''' through HasMorePages.
''' </summary>
Public Class frmDruk

    ''' <summary>
    ''' Counts table pages finished so far in the current job. BeginPrint zeroes it, and it rises
    ''' only when a table page is completed. A table that fits on one page therefore still has 0
    ''' here at the end and prints no page number.
    ''' </summary>
    Dim nrStrony As Integer = 0
    ''' <summary>
    ''' Loop index of the row that fills the header slot of the current table page. The row that
    ''' triggered a page break is stored here. The next page starts its header at that index, so its
    ''' first data row continues with the next grid row and no row is printed twice.
    ''' </summary>
    Dim wierszPocz As Short = 0
    ''' <summary>
    ''' True when the current table page ended with a break. The code after each row loop reads it
    ''' to skip the closing page number and copy line, which belong only on the last page.
    ''' </summary>
    Dim wydruk As Boolean = False

    ''' <summary>
    ''' Factor applied to archive column widths, the archive row height and the archive page-number
    ''' position. BeginPrint sets it to 1 for portrait archives and to a larger value for landscape
    ''' jobs. Among the archives, only the numerology grid prints in landscape.
    ''' </summary>
    Dim skala As Single
    ''' <summary>
    ''' PrintPage declares a local with the same name that hides this field, so the ratio computed
    ''' there for frm1 never reaches this field.
    ''' </summary>
    Dim skalaD As Double

    ''' <summary>
    ''' Draws the logo block anchored at (xB, yB): the shared bitmapa as a 24-unit square, with a
    ''' short caption beneath it written one character at a time. bitmapa must already hold an
    ''' image. PrintPage reloads it at the start of every page call, before any branch calls this
    ''' method.
    ''' </summary>
    Private Sub drukujLogo(xB As Integer, yB As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Both DrawImage size arguments use this value, so the image is scaled to a 24-unit square
        ' whatever its source size.
        Dim sBitmapa As Integer = 24
        ' A 5 pt italic narrow face keeps each glyph small enough to be placed on its own at
        ' fractional offsets.
        Dim fDruk7 As New Font("Arial Narrow", 5, FontStyle.Italic)
        ' The image spans x from xB + 8 to xB + 32 and y from yB - 28 to yB - 4. The caption,
        ' which starts at yB - 14, overlaps the lower band of the image.
        e.Graphics.DrawImage(bitmapa, xB + 8, yB - 28, sBitmapa, sBitmapa)
        ' Each glyph is placed by hand so the caption follows a curve. x steps right from xB + 2
        ' to xB + 30.35. The extra y offset grows from 0 to a peak of 5.125 near the middle, then
        ' falls back, so the text bends downward under the image. A change of font or size means
        ' retuning every offset below.
        e.Graphics.DrawString("E", fDruk7, New SolidBrush(Color.Black), New PointF(xB + 2, yB - 14))
        e.Graphics.DrawString("z", fDruk7, New SolidBrush(Color.Black), New PointF(xB + 5.5, yB - 15 + 2.5125))
        e.Graphics.DrawString("o", fDruk7, New SolidBrush(Color.Black), New PointF(xB + 8.475, yB - 15 + 4.025))
        e.Graphics.DrawString("t", fDruk7, New SolidBrush(Color.Black), New PointF(xB + 12.15, yB - 15 + 4.4375))
        e.Graphics.DrawString("e", fDruk7, New SolidBrush(Color.Black), New PointF(xB + 14.25, yB - 15 + 4.9875))
        e.Graphics.DrawString("r", fDruk7, New SolidBrush(Color.Black), New PointF(xB + 17.75, yB - 15 + 5.125))
        e.Graphics.DrawString("y", fDruk7, New SolidBrush(Color.Black), New PointF(xB + 20.2, yB - 15 + 4.575))
        e.Graphics.DrawString("k", fDruk7, New SolidBrush(Color.Black), New PointF(xB + 23.35, yB - 15 + 4.3))
        e.Graphics.DrawString("1", fDruk7, New SolidBrush(Color.Black), New PointF(xB + 26.5, yB - 15 + 3.475))
        e.Graphics.DrawString(".", fDruk7, New SolidBrush(Color.Black), New PointF(xB + 29.65, yB - 15 + 2.375))
        ' The last glyph rises back to an offset of 1 at xB + 30.35, which closes the curve near
        ' the right edge of the image.
        e.Graphics.DrawString("2", fDruk7, New SolidBrush(Color.Black), New PointF(xB + 30.35, yB - 15 + 1))
    End Sub

    ''' <summary>
    ''' Resizes the preview form each time it is activated: 790 by 940 while frm1 is visible,
    ''' otherwise 990 by 640. The size depends only on frm1.Visible at that moment, so it changes if
    ''' frm1 is shown or hidden between activations.
    ''' </summary>
    Private Sub frmDruk_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
        If frm1.Visible Then
            Me.Width = 790
            Me.Height = 940
        Else
            Me.Width = 990
            Me.Height = 640
        End If
    End Sub

    ''' <summary>
    ''' Runs once at the start of each print or preview job, before the first PrintPage call. It
    ''' resets the paging state that PrintPage carries between pages. A second preview, or a real
    ''' print after a preview, therefore starts again at the first row and page 1.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Both values must be zero before the first page. PrintPage treats slot 0 as the header
        ' row, and it uses nrStrony > 0 to decide whether the last page gets a number.
        wierszPocz = 0
        nrStrony = 0
        ' A new PageSettings object starts from default values, so any orientation left by the
        ' previous job is dropped before the orientation is chosen below.
        Dim settings As New System.Drawing.Printing.PageSettings()
        PrintDocument1.DefaultPageSettings = settings
        ' Archive grids other than the numerology one print in portrait with skala 1. The
        ' numerology archive, the program table and every card, rune and tarot layout print in
        ' landscape. Example: forma = "Arch_Tarot" gives portrait, while "Arch_Numer" or "Uklad2"
        ' gives landscape.
        If Microsoft.VisualBasic.Left(forma, 4) = "Arch" And forma <> "Arch_Numer" Then
            PrintDocument1.DefaultPageSettings.Landscape = False
            skala = 1.0!
        Else
            PrintDocument1.DefaultPageSettings.Landscape = True
            ' Only the archive branch of PrintPage reads skala. There it widens the numerology
            ' grid: a 40-unit column becomes 48 and a 20-unit row becomes 24 after conversion to
            ' Integer.
            skala = 1.1936508
        End If
    End Sub

    ''' <summary>
    ''' Draws one page. After the shared setup, one of three paths runs. The first exits early and
    ''' only rescales and refreshes frm1. The second copies pictures for the layout named by forma
    ''' and adds a frame and header. The third prints a paged table for "Program" and for forma
    ''' values starting with "Arch". Only the table paths set HasMorePages to True, so every other
    ''' path produces a single page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim pKolory(28) As Drawing.Brush
        Dim skalaD As Double
        Dim i_kolor As Short
        Dim nazwaKataloguObrazow As String = Nothing
        ' The logo is reloaded from the application folder on every page call, so drukujLogo finds
        ' bitmapa set in every branch. A missing file makes the Bitmap constructor throw before
        ' anything is drawn.
        bitmapa = New Bitmap(Application.StartupPath & "/Ezoteryk.ico")
        Dim tloZapas As Byte

        ' In monochrome mode tlo and kolor are cleared for the whole page. They are put back by the
        ' block at the end of this handler, or before frm1 is refreshed when it is shown, so
        ' tloZapas must keep the original until then.
        If wydruk_mono Then
            ' tloZapas is local to this call, so each page call saves and restores the colour
            ' state on its own.
            tloZapas = tlo
            tlo = 0
            kolor = 0
        End If

        'za maly rozmiar wydruku???
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
        ' The pdf flag only chooses which folder path becomes the document name below. Nothing
        ' else in this handler reads nazwaKataloguObrazow.
        If pdf Then
            nazwaKataloguObrazow = Application.StartupPath & "\Obrazy_Pdf"
        Else
            nazwaKataloguObrazow = Application.StartupPath & "\Obrazy"
        End If
        ' The print job's document name is set to the chosen folder path, and it is set again on
        ' every page call.
        PrintDocument1.DocumentName = nazwaKataloguObrazow

        Dim kolorPiora As Color

        ' The drawing code below uses the 6, 7, 8, 9, 10, 12 and 16 point fonts. All of them are
        ' rebuilt on every page call.
        Dim fDruk6 = New Font("Arial", 6, FontStyle.Regular)
        Dim fDruk7 = New Font("Arial", 7, FontStyle.Regular)
        Dim fDruk8 = New Font("Arial", 8, FontStyle.Regular)
        Dim fDruk9 = New Font("Arial", 9, FontStyle.Regular)
        Dim fDruk10 = New Font("Arial", 10, FontStyle.Regular)
        Dim fDruk11 = New Font("Arial", 11, FontStyle.Regular)
        Dim fDruk12 = New Font("Arial", 12, FontStyle.Regular)
        Dim fDruk14 = New Font("Arial", 14, FontStyle.Regular)
        Dim fDruk16 = New Font("Arial", 16, FontStyle.Regular)
        Dim fDruk18 = New Font("Arial", 18, FontStyle.Regular)
        Dim linia As String = Nothing
        ' Page origin for the layout branches: images, labels and the frame are offset by xlewo =
        ' 10 and ylewo = 60. The archive branch later moves xlewo to 20 but keeps ylewo as the top
        ' of its table.
        Dim xlewo, ylewo As Integer
        xlewo = 10
        ylewo = 60
        ' Running baseline for the wrapped description in the single-card layouts. It starts at
        ' ylewo on each page call and moves down 22 units per printed line.
        Dim yopis As Integer = ylewo
        ' Frame drawn around layout pages, covering x from 10 to 1158 and y from 60 to 763. The
        ' header text sits above it at y 35 and the copy line just below it at y 765.
        Dim ramka As New Rectangle(xlewo, ylewo, 1148, 703)

        ' When frm1 is shown, this handler only rescales the screen layout, puts back tlo and
        ' kolor, and refreshes frm1. It draws nothing on the page, and HasMorePages stays False,
        ' so the job ends after this call.
        If frm1.Visible Then
            wloz = True
            ' The screen scale factors are replaced only in landscape. The ratio skalaX / skalaY
            ' is kept in the local skalaD, skalaX is set to a fixed value, and skalaY is
            ' recomputed so the ratio is preserved. Example: skalaX = 1.2 and skalaY = 1.0 give a
            ' ratio of 1.2, then skalaX = 0.92472 and skalaY = 0.92472 / 1.2 = 0.77060.
            If PrintDocument1.DefaultPageSettings.Landscape Then
                skalaD = skalaX / skalaY
                skalaX = 0.9247226624405706
                skalaY = skalaX / skalaD
            End If

            If wydruk_mono Then
                tlo = tloZapas
                ' VB converts True to -1, so negating the comparison gives kolor = 1 when tlo is
                ' positive and 0 when it is zero or negative.
                kolor = -(tlo > 0)
            End If
            frm1.Refresh()
            Exit Sub
        End If

        ' Picture step for layout screens. Each Case collects one form's PictureBoxes into a local
        ' array in index order and copies every visible one onto the page. forma values with no
        ' Case here, such as "Program" and the archive names, draw no pictures and go on to the
        ' table or frame code below.
        Select Case forma
            Case "Projekt"
                ' The project screen uses the same imgKarta controls for three kinds of spread.
                ' horoskop only decides how many of them are examined: 52, 24 or 78. Any other
                ' horoskop value copies no pictures.
                Select Case horoskop
                    Case "projektkarty"
                        'Projekcja 1 
                        Dim imgKarta(51) As PictureBox
                        imgKarta(0) = frmProjekt.imgKarta0
                        imgKarta(1) = frmProjekt.imgKarta1
                        imgKarta(2) = frmProjekt.imgKarta2
                        imgKarta(3) = frmProjekt.imgKarta3
                        imgKarta(4) = frmProjekt.imgKarta4
                        imgKarta(5) = frmProjekt.imgKarta5
                        imgKarta(6) = frmProjekt.imgKarta6
                        imgKarta(7) = frmProjekt.imgKarta7
                        imgKarta(8) = frmProjekt.imgKarta8
                        imgKarta(9) = frmProjekt.imgKarta9
                        imgKarta(10) = frmProjekt.imgKarta10
                        imgKarta(11) = frmProjekt.imgKarta11
                        imgKarta(12) = frmProjekt.imgKarta12
                        imgKarta(13) = frmProjekt.imgKarta13
                        imgKarta(14) = frmProjekt.imgKarta14
                        imgKarta(15) = frmProjekt.imgKarta15
                        imgKarta(16) = frmProjekt.imgKarta16
                        imgKarta(17) = frmProjekt.imgKarta17
                        imgKarta(18) = frmProjekt.imgKarta18
                        imgKarta(19) = frmProjekt.imgKarta19
                        imgKarta(20) = frmProjekt.imgKarta20
                        imgKarta(21) = frmProjekt.imgKarta21
                        imgKarta(22) = frmProjekt.imgKarta22
                        imgKarta(23) = frmProjekt.imgKarta23
                        imgKarta(24) = frmProjekt.imgKarta24
                        imgKarta(25) = frmProjekt.imgKarta25
                        imgKarta(26) = frmProjekt.imgKarta26
                        imgKarta(27) = frmProjekt.imgKarta27
                        imgKarta(28) = frmProjekt.imgKarta28
                        imgKarta(29) = frmProjekt.imgKarta29
                        imgKarta(30) = frmProjekt.imgKarta30
                        imgKarta(31) = frmProjekt.imgKarta31
                        imgKarta(32) = frmProjekt.imgKarta32
                        imgKarta(33) = frmProjekt.imgKarta33
                        imgKarta(34) = frmProjekt.imgKarta34
                        imgKarta(35) = frmProjekt.imgKarta35
                        imgKarta(36) = frmProjekt.imgKarta36
                        imgKarta(37) = frmProjekt.imgKarta37
                        imgKarta(38) = frmProjekt.imgKarta38
                        imgKarta(39) = frmProjekt.imgKarta39
                        imgKarta(40) = frmProjekt.imgKarta40
                        imgKarta(41) = frmProjekt.imgKarta41
                        imgKarta(42) = frmProjekt.imgKarta42
                        imgKarta(43) = frmProjekt.imgKarta43
                        imgKarta(44) = frmProjekt.imgKarta44
                        imgKarta(45) = frmProjekt.imgKarta45
                        imgKarta(46) = frmProjekt.imgKarta46
                        imgKarta(47) = frmProjekt.imgKarta47
                        imgKarta(48) = frmProjekt.imgKarta48
                        imgKarta(49) = frmProjekt.imgKarta49
                        imgKarta(50) = frmProjekt.imgKarta50
                        imgKarta(51) = frmProjekt.imgKarta51

                        ' Invisible boxes are skipped, so only the cards actually laid out appear.
                        ' A visible box whose Image is Nothing makes DrawImage throw
                        ' ArgumentNullException.
                        For ik As Short = 0 To 51
                            If imgKarta(ik).Visible Then
                                ' Screen position is divided by the screen scale and enlarged by
                                ' 1.16. Width and height are both divided by skalaY, so each image
                                ' keeps its on-screen proportions even when skalaX and skalaY
                                ' differ. Example with both scales 1: a box at Left 200, Top 100,
                                ' size 70 by 110 prints at (242, 176) with size 81 by 128.
                                e.Graphics.DrawImage(imgKarta(ik).Image, xlewo + CInt(1.16 * imgKarta(ik).Left / skalaX), ylewo + CInt(1.16 * imgKarta(ik).Top / skalaY), CInt(1.16 * imgKarta(ik).Width / skalaY), CInt(1.16 * imgKarta(ik).Height / skalaY))
                            End If

                        Next
                    ' Rune projects read the first 24 of the same imgKarta boxes and draw them
                    ' with the same transform as the cards.
                    Case "projektruny"
                        Dim imgRuny(23) As PictureBox
                        imgRuny(0) = frmProjekt.imgKarta0
                        imgRuny(1) = frmProjekt.imgKarta1
                        imgRuny(2) = frmProjekt.imgKarta2
                        imgRuny(3) = frmProjekt.imgKarta3
                        imgRuny(4) = frmProjekt.imgKarta4
                        imgRuny(5) = frmProjekt.imgKarta5
                        imgRuny(6) = frmProjekt.imgKarta6
                        imgRuny(7) = frmProjekt.imgKarta7
                        imgRuny(8) = frmProjekt.imgKarta8
                        imgRuny(9) = frmProjekt.imgKarta9
                        imgRuny(10) = frmProjekt.imgKarta10
                        imgRuny(11) = frmProjekt.imgKarta11
                        imgRuny(12) = frmProjekt.imgKarta12
                        imgRuny(13) = frmProjekt.imgKarta13
                        imgRuny(14) = frmProjekt.imgKarta14
                        imgRuny(15) = frmProjekt.imgKarta15
                        imgRuny(16) = frmProjekt.imgKarta16
                        imgRuny(17) = frmProjekt.imgKarta17
                        imgRuny(18) = frmProjekt.imgKarta18
                        imgRuny(19) = frmProjekt.imgKarta19
                        imgRuny(20) = frmProjekt.imgKarta20
                        imgRuny(21) = frmProjekt.imgKarta21
                        imgRuny(22) = frmProjekt.imgKarta22
                        imgRuny(23) = frmProjekt.imgKarta23

                        For ir As Short = 0 To 23
                            If imgRuny(ir).Visible Then
                                e.Graphics.DrawImage(imgRuny(ir).Image, xlewo + CInt(1.16 * imgRuny(ir).Left / skalaX), ylewo + CInt(1.16 * imgRuny(ir).Top / skalaY), CInt(1.16 * imgRuny(ir).Width / skalaY), CInt(1.16 * imgRuny(ir).Height / skalaY))
                            End If

                        Next
                    ' Tarot projects examine all 78 boxes in index order, so where boxes overlap,
                    ' later ones paint over earlier ones.
                    Case "projekttarot"
                        Dim imgTarot(77) As PictureBox
                        imgTarot(0) = frmProjekt.imgKarta0
                        imgTarot(1) = frmProjekt.imgKarta1
                        imgTarot(2) = frmProjekt.imgKarta2
                        imgTarot(3) = frmProjekt.imgKarta3
                        imgTarot(4) = frmProjekt.imgKarta4
                        imgTarot(5) = frmProjekt.imgKarta5
                        imgTarot(6) = frmProjekt.imgKarta6
                        imgTarot(7) = frmProjekt.imgKarta7
                        imgTarot(8) = frmProjekt.imgKarta8
                        imgTarot(9) = frmProjekt.imgKarta9
                        imgTarot(10) = frmProjekt.imgKarta10
                        imgTarot(11) = frmProjekt.imgKarta11
                        imgTarot(12) = frmProjekt.imgKarta12
                        imgTarot(13) = frmProjekt.imgKarta13
                        imgTarot(14) = frmProjekt.imgKarta14
                        imgTarot(15) = frmProjekt.imgKarta15
                        imgTarot(16) = frmProjekt.imgKarta16
                        imgTarot(17) = frmProjekt.imgKarta17
                        imgTarot(18) = frmProjekt.imgKarta18
                        imgTarot(19) = frmProjekt.imgKarta19
                        imgTarot(20) = frmProjekt.imgKarta20
                        imgTarot(21) = frmProjekt.imgKarta21
                        imgTarot(22) = frmProjekt.imgKarta22
                        imgTarot(23) = frmProjekt.imgKarta23
                        imgTarot(24) = frmProjekt.imgKarta24
                        imgTarot(25) = frmProjekt.imgKarta25
                        imgTarot(26) = frmProjekt.imgKarta26
                        imgTarot(27) = frmProjekt.imgKarta27
                        imgTarot(28) = frmProjekt.imgKarta28
                        imgTarot(29) = frmProjekt.imgKarta29
                        imgTarot(30) = frmProjekt.imgKarta30
                        imgTarot(31) = frmProjekt.imgKarta31
                        imgTarot(32) = frmProjekt.imgKarta32
                        imgTarot(33) = frmProjekt.imgKarta33
                        imgTarot(34) = frmProjekt.imgKarta34
                        imgTarot(35) = frmProjekt.imgKarta35
                        imgTarot(36) = frmProjekt.imgKarta36
                        imgTarot(37) = frmProjekt.imgKarta37
                        imgTarot(38) = frmProjekt.imgKarta38
                        imgTarot(39) = frmProjekt.imgKarta39
                        imgTarot(40) = frmProjekt.imgKarta40
                        imgTarot(41) = frmProjekt.imgKarta41
                        imgTarot(42) = frmProjekt.imgKarta42
                        imgTarot(43) = frmProjekt.imgKarta43
                        imgTarot(44) = frmProjekt.imgKarta44
                        imgTarot(45) = frmProjekt.imgKarta45
                        imgTarot(46) = frmProjekt.imgKarta46
                        imgTarot(47) = frmProjekt.imgKarta47
                        imgTarot(48) = frmProjekt.imgKarta48
                        imgTarot(49) = frmProjekt.imgKarta49
                        imgTarot(50) = frmProjekt.imgKarta50
                        imgTarot(51) = frmProjekt.imgKarta51
                        imgTarot(52) = frmProjekt.imgKarta52
                        imgTarot(53) = frmProjekt.imgKarta53
                        imgTarot(54) = frmProjekt.imgKarta54
                        imgTarot(55) = frmProjekt.imgKarta55
                        imgTarot(56) = frmProjekt.imgKarta56
                        imgTarot(57) = frmProjekt.imgKarta57
                        imgTarot(58) = frmProjekt.imgKarta58
                        imgTarot(59) = frmProjekt.imgKarta59
                        imgTarot(60) = frmProjekt.imgKarta60
                        imgTarot(61) = frmProjekt.imgKarta61
                        imgTarot(62) = frmProjekt.imgKarta62
                        imgTarot(63) = frmProjekt.imgKarta63
                        imgTarot(64) = frmProjekt.imgKarta64
                        imgTarot(65) = frmProjekt.imgKarta65
                        imgTarot(66) = frmProjekt.imgKarta66
                        imgTarot(67) = frmProjekt.imgKarta67
                        imgTarot(68) = frmProjekt.imgKarta68
                        imgTarot(69) = frmProjekt.imgKarta69
                        imgTarot(70) = frmProjekt.imgKarta70
                        imgTarot(71) = frmProjekt.imgKarta71
                        imgTarot(72) = frmProjekt.imgKarta72
                        imgTarot(73) = frmProjekt.imgKarta73
                        imgTarot(74) = frmProjekt.imgKarta74
                        imgTarot(75) = frmProjekt.imgKarta75
                        imgTarot(76) = frmProjekt.imgKarta76
                        imgTarot(77) = frmProjekt.imgKarta77

                        For ik As Short = 0 To 77
                            If imgTarot(ik).Visible Then
                                e.Graphics.DrawImage(imgTarot(ik).Image, xlewo + CInt(1.16 * imgTarot(ik).Left / skalaX), ylewo + CInt(1.16 * imgTarot(ik).Top / skalaY), CInt(1.16 * imgTarot(ik).Width / skalaY), CInt(1.16 * imgTarot(ik).Height / skalaY))
                            End If
                        Next
                End Select

            ' The same copy loop runs over the 32 boxes of frmKarty0, and higher indices land on
            ' top where boxes overlap.
            Case "Karty0"

                Dim imgKarta(31) As PictureBox
                imgKarta(0) = frmKarty0.imgKarta0
                imgKarta(1) = frmKarty0.imgKarta1
                imgKarta(2) = frmKarty0.imgKarta2
                imgKarta(3) = frmKarty0.imgKarta3
                imgKarta(4) = frmKarty0.imgKarta4
                imgKarta(5) = frmKarty0.imgKarta5
                imgKarta(6) = frmKarty0.imgKarta6
                imgKarta(7) = frmKarty0.imgKarta7
                imgKarta(8) = frmKarty0.imgKarta8
                imgKarta(9) = frmKarty0.imgKarta9
                imgKarta(10) = frmKarty0.imgKarta10
                imgKarta(11) = frmKarty0.imgKarta11
                imgKarta(12) = frmKarty0.imgKarta12
                imgKarta(13) = frmKarty0.imgKarta13
                imgKarta(14) = frmKarty0.imgKarta14
                imgKarta(15) = frmKarty0.imgKarta15
                imgKarta(16) = frmKarty0.imgKarta16
                imgKarta(17) = frmKarty0.imgKarta17
                imgKarta(18) = frmKarty0.imgKarta18
                imgKarta(19) = frmKarty0.imgKarta19
                imgKarta(20) = frmKarty0.imgKarta20
                imgKarta(21) = frmKarty0.imgKarta21
                imgKarta(22) = frmKarty0.imgKarta22
                imgKarta(23) = frmKarty0.imgKarta23
                imgKarta(24) = frmKarty0.imgKarta24
                imgKarta(25) = frmKarty0.imgKarta25
                imgKarta(26) = frmKarty0.imgKarta26
                imgKarta(27) = frmKarty0.imgKarta27
                imgKarta(28) = frmKarty0.imgKarta28
                imgKarta(29) = frmKarty0.imgKarta29
                imgKarta(30) = frmKarty0.imgKarta30
                imgKarta(31) = frmKarty0.imgKarta31

                For ik As Short = 0 To 31
                    If imgKarta(ik).Visible Then
                        e.Graphics.DrawImage(imgKarta(ik).Image, xlewo + CInt(1.16 * imgKarta(ik).Left / skalaX), ylewo + CInt(1.16 * imgKarta(ik).Top / skalaY), CInt(1.16 * imgKarta(ik).Width / skalaY), CInt(1.16 * imgKarta(ik).Height / skalaY))
                    End If
                Next

            ' Single-card screen: one picture, its caption label and its description are
            ' reproduced. The description is not copied as shown on screen; the loop below wraps
            ' it again for the page.
            Case "Karty1"
                Dim imgKarta(0) As PictureBox
                imgKarta(0) = frmKarty1.imgKarta0

                For ik As Short = 0 To 0
                    If imgKarta(ik).Visible Then
                        e.Graphics.DrawImage(imgKarta(ik).Image, xlewo + CInt(1.16 * imgKarta(ik).Left / skalaX), ylewo + CInt(1.16 * imgKarta(ik).Top / skalaY), CInt(1.16 * imgKarta(ik).Width / skalaY), CInt(1.16 * imgKarta(ik).Height / skalaY))
                    End If
                Next
                ' The label font size is multiplied by skalaX and rounded to a whole number by
                ' CInt: 14 pt at skalaX 0.92 becomes 13 pt (12.88 rounded). Its position uses the
                ' same 1.16 scaling as the pictures. For y, the rounding happens after ylewo is
                ' added.
                e.Graphics.DrawString(frmKarty1.lblKarta.Text, New Font(frmKarty1.lblKarta.Font.Name, CInt(frmKarty1.lblKarta.Font.Size * skalaX), frmKarty1.lblKarta.Font.Style, frmKarty1.lblKarta.Font.Unit), New SolidBrush(Color.Black), New PointF(xlewo + CInt(1.16 * frmKarty1.lblKarta.Left / skalaX), CInt(ylewo + 1.16 * frmKarty1.lblKarta.Top / skalaY)))


                'fragment opisu
                'fragment opisu
                i = Len(frmKarty1.txtOpis.Text)
                ' The wrapping uses three counters that are not declared in this handler. i is the
                ' text length, ik the number of characters already printed, and ij the length of
                ' the pending line. ij is also reused later as the last printed table slot.
                ij = 0
                ik = 0
                ' The loop walks one character at a time and stops early with Exit For once the
                ' remaining tail fits on one line. With an empty description, i is 0, the body
                ' never runs and no description line is printed.
                For is6 As Short = 1 To i
                    ij = ij + 1
                    ' And binds tighter than Or. A line therefore ends at a space once it is
                    ' longer than 60 characters, at the last character of the text, or at any line
                    ' feed. The space or line feed that ends a line stays at the end of that
                    ' line's text.
                    If ij > 60 And Mid(frmKarty1.txtOpis.Text, is6, 1) = " " Or ik + ij = i Or Mid(frmKarty1.txtOpis.Text, is6, 1) = vbLf Then
                        ' Mid is 1-based, so the pending line runs from character ik + 1 for ij
                        ' characters. Example: a 150-character text with spaces at positions 65
                        ' and 130 prints characters 1 to 65, then 66 to 130, then the tail 131 to
                        ' 150.
                        linia = Mid(frmKarty1.txtOpis.Text, ik + 1, ij)
                        ik = ik + ij
                        ij = 0
                        ' The description font takes its name, style and size from txtOpis, with
                        ' the size scaled by skalaX and rounded as for the label.
                        e.Graphics.DrawString(linia, New Font(frmKarty1.txtOpis.Font.Name, CInt(frmKarty1.txtOpis.Font.Size * skalaX), frmKarty1.txtOpis.Font.Style, frmKarty1.lblKarta.Font.Unit), New SolidBrush(Color.Black), New PointF(xlewo + CInt(1.16 * frmKarty1.txtOpis.Left / skalaX), CInt(yopis + 1.16 * frmKarty1.txtOpis.Top / skalaY)))
                        ' Each printed line moves the baseline 22 units down, a fixed spacing that
                        ' does not follow the font size.
                        yopis = yopis + 22
                        ' After any break, a tail of 60 characters or fewer is drawn with one
                        ' DrawString call and the loop stops, even if the tail contains line
                        ' feeds. A text of 60 characters or fewer with no line feed first breaks
                        ' at its last character. That prints the whole text, and the tail drawn
                        ' next is empty.
                        If i - ik <= 60 Then
                            linia = Mid(frmKarty1.txtOpis.Text, ik + 1, i - ik)
                            ' The tail goes on the next baseline, 22 units below the last broken
                            ' line.
                            e.Graphics.DrawString(linia, New Font(frmKarty1.txtOpis.Font.Name, CInt(frmKarty1.txtOpis.Font.Size * skalaX), frmKarty1.txtOpis.Font.Style, frmKarty1.lblKarta.Font.Unit), New SolidBrush(Color.Black), New PointF(xlewo + CInt(1.16 * frmKarty1.txtOpis.Left / skalaX), CInt(yopis + 1.16 * frmKarty1.txtOpis.Top / skalaY)))
                            Exit For
                        End If
                    End If
                Next is6

            ' Twenty-four card boxes of frmKarty2, copied with the shared transform; hidden ones
            ' are left out.
            Case "Karty2"
                Dim imgKarta(23) As PictureBox
                imgKarta(0) = frmKarty2.imgKarta0
                imgKarta(1) = frmKarty2.imgKarta1
                imgKarta(2) = frmKarty2.imgKarta2
                imgKarta(3) = frmKarty2.imgKarta3
                imgKarta(4) = frmKarty2.imgKarta4
                imgKarta(5) = frmKarty2.imgKarta5
                imgKarta(6) = frmKarty2.imgKarta6
                imgKarta(7) = frmKarty2.imgKarta7
                imgKarta(8) = frmKarty2.imgKarta8
                imgKarta(9) = frmKarty2.imgKarta9
                imgKarta(10) = frmKarty2.imgKarta10
                imgKarta(11) = frmKarty2.imgKarta11
                imgKarta(12) = frmKarty2.imgKarta12
                imgKarta(13) = frmKarty2.imgKarta13
                imgKarta(14) = frmKarty2.imgKarta14
                imgKarta(15) = frmKarty2.imgKarta15
                imgKarta(16) = frmKarty2.imgKarta16
                imgKarta(17) = frmKarty2.imgKarta17
                imgKarta(18) = frmKarty2.imgKarta18
                imgKarta(19) = frmKarty2.imgKarta19
                imgKarta(20) = frmKarty2.imgKarta20
                imgKarta(21) = frmKarty2.imgKarta21
                imgKarta(22) = frmKarty2.imgKarta22
                imgKarta(23) = frmKarty2.imgKarta23

                For ik As Short = 0 To 23
                    If imgKarta(ik).Visible Then
                        e.Graphics.DrawImage(imgKarta(ik).Image, xlewo + CInt(1.16 * imgKarta(ik).Left / skalaX), ylewo + CInt(1.16 * imgKarta(ik).Top / skalaY), CInt(1.16 * imgKarta(ik).Width / skalaY), CInt(1.16 * imgKarta(ik).Height / skalaY))
                    End If
                Next

            ' The same copy loop over the 24 boxes of frmKarty3.
            Case "Karty3"
                Dim imgKarta(23) As PictureBox
                imgKarta(0) = frmKarty3.imgKarta0
                imgKarta(1) = frmKarty3.imgKarta1
                imgKarta(2) = frmKarty3.imgKarta2
                imgKarta(3) = frmKarty3.imgKarta3
                imgKarta(4) = frmKarty3.imgKarta4
                imgKarta(5) = frmKarty3.imgKarta5
                imgKarta(6) = frmKarty3.imgKarta6
                imgKarta(7) = frmKarty3.imgKarta7
                imgKarta(8) = frmKarty3.imgKarta8
                imgKarta(9) = frmKarty3.imgKarta9
                imgKarta(10) = frmKarty3.imgKarta10
                imgKarta(11) = frmKarty3.imgKarta11
                imgKarta(12) = frmKarty3.imgKarta12
                imgKarta(13) = frmKarty3.imgKarta13
                imgKarta(14) = frmKarty3.imgKarta14
                imgKarta(15) = frmKarty3.imgKarta15
                imgKarta(16) = frmKarty3.imgKarta16
                imgKarta(17) = frmKarty3.imgKarta17
                imgKarta(18) = frmKarty3.imgKarta18
                imgKarta(19) = frmKarty3.imgKarta19
                imgKarta(20) = frmKarty3.imgKarta20
                imgKarta(21) = frmKarty3.imgKarta21
                imgKarta(22) = frmKarty3.imgKarta22
                imgKarta(23) = frmKarty3.imgKarta23

                For ik As Short = 0 To 23
                    If imgKarta(ik).Visible Then
                        e.Graphics.DrawImage(imgKarta(ik).Image, xlewo + CInt(1.16 * imgKarta(ik).Left / skalaX), ylewo + CInt(1.16 * imgKarta(ik).Top / skalaY), CInt(1.16 * imgKarta(ik).Width / skalaY), CInt(1.16 * imgKarta(ik).Height / skalaY))
                    End If
                Next

            ' Thirty-two boxes of frmKarty4, the same count as for frmKarty0.
            Case "Karty4"
                Dim imgKarta(31) As PictureBox
                imgKarta(0) = frmKarty4.imgKarta0
                imgKarta(1) = frmKarty4.imgKarta1
                imgKarta(2) = frmKarty4.imgKarta2
                imgKarta(3) = frmKarty4.imgKarta3
                imgKarta(4) = frmKarty4.imgKarta4
                imgKarta(5) = frmKarty4.imgKarta5
                imgKarta(6) = frmKarty4.imgKarta6
                imgKarta(7) = frmKarty4.imgKarta7
                imgKarta(8) = frmKarty4.imgKarta8
                imgKarta(9) = frmKarty4.imgKarta9
                imgKarta(10) = frmKarty4.imgKarta10
                imgKarta(11) = frmKarty4.imgKarta11
                imgKarta(12) = frmKarty4.imgKarta12
                imgKarta(13) = frmKarty4.imgKarta13
                imgKarta(14) = frmKarty4.imgKarta14
                imgKarta(15) = frmKarty4.imgKarta15
                imgKarta(16) = frmKarty4.imgKarta16
                imgKarta(17) = frmKarty4.imgKarta17
                imgKarta(18) = frmKarty4.imgKarta18
                imgKarta(19) = frmKarty4.imgKarta19
                imgKarta(20) = frmKarty4.imgKarta20
                imgKarta(21) = frmKarty4.imgKarta21
                imgKarta(22) = frmKarty4.imgKarta22
                imgKarta(23) = frmKarty4.imgKarta23
                imgKarta(24) = frmKarty4.imgKarta24
                imgKarta(25) = frmKarty4.imgKarta25
                imgKarta(26) = frmKarty4.imgKarta26
                imgKarta(27) = frmKarty4.imgKarta27
                imgKarta(28) = frmKarty4.imgKarta28
                imgKarta(29) = frmKarty4.imgKarta29
                imgKarta(30) = frmKarty4.imgKarta30
                imgKarta(31) = frmKarty4.imgKarta31

                For ik As Short = 0 To 31
                    If imgKarta(ik).Visible Then
                        e.Graphics.DrawImage(imgKarta(ik).Image, xlewo + CInt(1.16 * imgKarta(ik).Left / skalaX), ylewo + CInt(1.16 * imgKarta(ik).Top / skalaY), CInt(1.16 * imgKarta(ik).Width / skalaY), CInt(1.16 * imgKarta(ik).Height / skalaY))
                    End If
                Next

            ' Single-card tarot screen. Like the single-card classic case, it prints one picture,
            ' the card label and the rewrapped description.
            Case "Uklad1"
                'uklad1

                Dim imgTarot(0) As PictureBox
                imgTarot(0) = FrmUklad1.ImgTarot0

                For ik As Short = 0 To 0
                    If imgTarot(ik).Visible Then
                        e.Graphics.DrawImage(imgTarot(ik).Image, xlewo + CInt(1.16 * imgTarot(ik).Left / skalaX), ylewo + CInt(1.16 * imgTarot(ik).Top / skalaY), CInt(1.16 * imgTarot(ik).Width / skalaY), CInt(1.16 * imgTarot(ik).Height / skalaY))
                    End If
                Next
                ' The label font is scaled by skalaX and rounded by CInt, exactly as in the
                ' single-card classic case.
                e.Graphics.DrawString(FrmUklad1.lblKarta.Text, New Font(FrmUklad1.lblKarta.Font.Name, CInt(FrmUklad1.lblKarta.Font.Size * skalaX), FrmUklad1.lblKarta.Font.Style, FrmUklad1.lblKarta.Font.Unit), New SolidBrush(Color.Black), New PointF(xlewo + CInt(1.16 * FrmUklad1.lblKarta.Left / skalaX), CInt(ylewo + 1.16 * FrmUklad1.lblKarta.Top / skalaY)))

                'fragment opisu
                i = Len(FrmUklad1.txtOpis.Text)
                ' The counters are reset before wrapping. Lines break at a space after more than
                ' 60 characters, at a line feed or at the last character, and a tail of 60
                ' characters or fewer ends the loop.
                ij = 0
                ik = 0
                For is1 As Short = 1 To i
                    ij = ij + 1
                    ' The same break test as the classic description: (ij > 60 And space) Or last
                    ' character Or line feed.
                    If ij > 60 And Mid(FrmUklad1.txtOpis.Text, is1, 1) = " " Or ik + ij = i Or Mid(FrmUklad1.txtOpis.Text, is1, 1) = vbLf Then
                        linia = Mid(FrmUklad1.txtOpis.Text, ik + 1, ij)
                        ik = ik + ij
                        ij = 0
                        e.Graphics.DrawString(linia, New Font(FrmUklad1.txtOpis.Font.Name, CInt(FrmUklad1.txtOpis.Font.Size * skalaX), FrmUklad1.txtOpis.Font.Style, FrmUklad1.lblKarta.Font.Unit), New SolidBrush(Color.Black), New PointF(xlewo + CInt(1.16 * FrmUklad1.txtOpis.Left / skalaX), CInt(yopis + 1.16 * FrmUklad1.txtOpis.Top / skalaY)))
                        yopis = yopis + 22
                        ' The tail of 60 characters or fewer is drawn one baseline lower and ends
                        ' the wrapping.
                        If i - ik <= 60 Then
                            linia = Mid(FrmUklad1.txtOpis.Text, ik + 1, i - ik)
                            e.Graphics.DrawString(linia, New Font(FrmUklad1.txtOpis.Font.Name, CInt(FrmUklad1.txtOpis.Font.Size * skalaX), FrmUklad1.txtOpis.Font.Style, FrmUklad1.lblKarta.Font.Unit), New SolidBrush(Color.Black), New PointF(xlewo + CInt(1.16 * FrmUklad1.txtOpis.Left / skalaX), CInt(yopis + 1.16 * FrmUklad1.txtOpis.Top / skalaY)))

                            Exit For
                        End If
                    End If
                Next is1

            ' Ten tarot boxes of FrmUklad2, drawn in index order so that higher indices land on
            ' top.
            Case "Uklad2"
                'uklad2

                Dim imgTarot(9) As PictureBox
                imgTarot(0) = FrmUklad2.ImgTarot0
                imgTarot(1) = FrmUklad2.ImgTarot1
                imgTarot(2) = FrmUklad2.ImgTarot2
                imgTarot(3) = FrmUklad2.ImgTarot3
                imgTarot(4) = FrmUklad2.ImgTarot4
                imgTarot(5) = FrmUklad2.ImgTarot5
                imgTarot(6) = FrmUklad2.ImgTarot6
                imgTarot(7) = FrmUklad2.ImgTarot7
                imgTarot(8) = FrmUklad2.ImgTarot8
                imgTarot(9) = FrmUklad2.ImgTarot9

                For ik As Short = 0 To 9
                    If imgTarot(ik).Visible Then
                        e.Graphics.DrawImage(imgTarot(ik).Image, xlewo + CInt(1.16 * imgTarot(ik).Left / skalaX), ylewo + CInt(1.16 * imgTarot(ik).Top / skalaY), CInt(1.16 * imgTarot(ik).Width / skalaY), CInt(1.16 * imgTarot(ik).Height / skalaY))
                    End If
                Next

            ' Twenty-one tarot boxes of FrmUklad3, copied only when visible.
            Case "Uklad3"
                'uklad3

                Dim imgTarot(20) As PictureBox
                imgTarot(0) = FrmUklad3.ImgTarot0
                imgTarot(1) = FrmUklad3.ImgTarot1
                imgTarot(2) = FrmUklad3.ImgTarot2
                imgTarot(3) = FrmUklad3.ImgTarot3
                imgTarot(4) = FrmUklad3.ImgTarot4
                imgTarot(5) = FrmUklad3.ImgTarot5
                imgTarot(6) = FrmUklad3.ImgTarot6
                imgTarot(7) = FrmUklad3.ImgTarot7
                imgTarot(8) = FrmUklad3.ImgTarot8
                imgTarot(9) = FrmUklad3.ImgTarot9
                imgTarot(10) = FrmUklad3.ImgTarot10
                imgTarot(11) = FrmUklad3.ImgTarot11
                imgTarot(12) = FrmUklad3.ImgTarot12
                imgTarot(13) = FrmUklad3.ImgTarot13
                imgTarot(14) = FrmUklad3.ImgTarot14
                imgTarot(15) = FrmUklad3.ImgTarot15
                imgTarot(16) = FrmUklad3.ImgTarot16
                imgTarot(17) = FrmUklad3.ImgTarot17
                imgTarot(18) = FrmUklad3.ImgTarot18
                imgTarot(19) = FrmUklad3.ImgTarot19
                imgTarot(20) = FrmUklad3.ImgTarot20

                For ik As Short = 0 To 20
                    If imgTarot(ik).Visible Then
                        e.Graphics.DrawImage(imgTarot(ik).Image, xlewo + CInt(1.16 * imgTarot(ik).Left / skalaX), ylewo + CInt(1.16 * imgTarot(ik).Top / skalaY), CInt(1.16 * imgTarot(ik).Width / skalaY), CInt(1.16 * imgTarot(ik).Height / skalaY))
                    End If
                Next

            ' Thirty-six tarot boxes of FrmUklad4, copied only when visible.
            Case "Uklad4"
                'uklad4

                Dim imgTarot(35) As PictureBox
                imgTarot(0) = FrmUklad4.ImgTarot0
                imgTarot(1) = FrmUklad4.ImgTarot1
                imgTarot(2) = FrmUklad4.ImgTarot2
                imgTarot(3) = FrmUklad4.ImgTarot3
                imgTarot(4) = FrmUklad4.ImgTarot4
                imgTarot(5) = FrmUklad4.ImgTarot5
                imgTarot(6) = FrmUklad4.ImgTarot6
                imgTarot(7) = FrmUklad4.ImgTarot7
                imgTarot(8) = FrmUklad4.ImgTarot8
                imgTarot(9) = FrmUklad4.ImgTarot9
                imgTarot(10) = FrmUklad4.ImgTarot10
                imgTarot(11) = FrmUklad4.ImgTarot11
                imgTarot(12) = FrmUklad4.ImgTarot12
                imgTarot(13) = FrmUklad4.ImgTarot13
                imgTarot(14) = FrmUklad4.ImgTarot14
                imgTarot(15) = FrmUklad4.ImgTarot15
                imgTarot(16) = FrmUklad4.ImgTarot16
                imgTarot(17) = FrmUklad4.ImgTarot17
                imgTarot(18) = FrmUklad4.ImgTarot18
                imgTarot(19) = FrmUklad4.ImgTarot19
                imgTarot(20) = FrmUklad4.ImgTarot20
                imgTarot(21) = FrmUklad4.ImgTarot21
                imgTarot(22) = FrmUklad4.ImgTarot22
                imgTarot(23) = FrmUklad4.ImgTarot23
                imgTarot(24) = FrmUklad4.ImgTarot24
                imgTarot(25) = FrmUklad4.ImgTarot25
                imgTarot(26) = FrmUklad4.ImgTarot26
                imgTarot(27) = FrmUklad4.ImgTarot27
                imgTarot(28) = FrmUklad4.ImgTarot28
                imgTarot(29) = FrmUklad4.ImgTarot29
                imgTarot(30) = FrmUklad4.ImgTarot30
                imgTarot(31) = FrmUklad4.ImgTarot31
                imgTarot(32) = FrmUklad4.ImgTarot32
                imgTarot(33) = FrmUklad4.ImgTarot33
                imgTarot(34) = FrmUklad4.ImgTarot34
                imgTarot(35) = FrmUklad4.ImgTarot35

                For ik As Short = 0 To 35
                    If imgTarot(ik).Visible Then
                        e.Graphics.DrawImage(imgTarot(ik).Image, xlewo + CInt(1.16 * imgTarot(ik).Left / skalaX), ylewo + CInt(1.16 * imgTarot(ik).Top / skalaY), CInt(1.16 * imgTarot(ik).Width / skalaY), CInt(1.16 * imgTarot(ik).Height / skalaY))
                    End If
                Next
            ' Twenty-two boxes of frmSygni0a, copied with the same 1.16 transform.
            Case "Sygni0a"
                Dim imgTarot(21) As PictureBox
                imgTarot(0) = frmSygni0a.ImgTarot0
                imgTarot(1) = frmSygni0a.ImgTarot1
                imgTarot(2) = frmSygni0a.ImgTarot2
                imgTarot(3) = frmSygni0a.ImgTarot3
                imgTarot(4) = frmSygni0a.ImgTarot4
                imgTarot(5) = frmSygni0a.ImgTarot5
                imgTarot(6) = frmSygni0a.ImgTarot6
                imgTarot(7) = frmSygni0a.ImgTarot7
                imgTarot(8) = frmSygni0a.ImgTarot8
                imgTarot(9) = frmSygni0a.ImgTarot9
                imgTarot(10) = frmSygni0a.ImgTarot10
                imgTarot(11) = frmSygni0a.ImgTarot11
                imgTarot(12) = frmSygni0a.ImgTarot12
                imgTarot(13) = frmSygni0a.ImgTarot13
                imgTarot(14) = frmSygni0a.ImgTarot14
                imgTarot(15) = frmSygni0a.ImgTarot15
                imgTarot(16) = frmSygni0a.ImgTarot16
                imgTarot(17) = frmSygni0a.ImgTarot17
                imgTarot(18) = frmSygni0a.ImgTarot18
                imgTarot(19) = frmSygni0a.ImgTarot19
                imgTarot(20) = frmSygni0a.ImgTarot20
                imgTarot(21) = frmSygni0a.ImgTarot21
                For ik As Short = 0 To 21
                    If imgTarot(ik).Visible Then
                        e.Graphics.DrawImage(imgTarot(ik).Image, xlewo + CInt(1.16 * imgTarot(ik).Left / skalaX), ylewo + CInt(1.16 * imgTarot(ik).Top / skalaY), CInt(1.16 * imgTarot(ik).Width / skalaY), CInt(1.16 * imgTarot(ik).Height / skalaY))
                    End If
                Next

            ' Three boxes of frmSygni1, copied only when visible.
            Case "Sygni1"
                Dim imgSygn(2) As PictureBox
                imgSygn(0) = frmSygni1.imgSyg0
                imgSygn(1) = frmSygni1.imgSyg1
                imgSygn(2) = frmSygni1.imgSyg2

                For ik As Short = 0 To 2
                    If imgSygn(ik).Visible Then
                        e.Graphics.DrawImage(imgSygn(ik).Image, xlewo + CInt(1.16 * imgSygn(ik).Left / skalaX), ylewo + CInt(1.16 * imgSygn(ik).Top / skalaY), CInt(1.16 * imgSygn(ik).Width / skalaY), CInt(1.16 * imgSygn(ik).Height / skalaY))
                    End If
                Next

            ' Twenty-four rune pictures of frmRuny0, each copied only when visible.
            Case "Runy0"
                Dim imgRuny(23) As PictureBox
                imgRuny(0) = frmRuny0.imgRuna0
                imgRuny(1) = frmRuny0.imgRuna1
                imgRuny(2) = frmRuny0.imgRuna2
                imgRuny(3) = frmRuny0.imgRuna3
                imgRuny(4) = frmRuny0.imgRuna4
                imgRuny(5) = frmRuny0.imgRuna5
                imgRuny(6) = frmRuny0.imgRuna6
                imgRuny(7) = frmRuny0.imgRuna7
                imgRuny(8) = frmRuny0.imgRuna8
                imgRuny(9) = frmRuny0.imgRuna9
                imgRuny(10) = frmRuny0.imgRuna10
                imgRuny(11) = frmRuny0.imgRuna11
                imgRuny(12) = frmRuny0.imgRuna12
                imgRuny(13) = frmRuny0.imgRuna13
                imgRuny(14) = frmRuny0.imgRuna14
                imgRuny(15) = frmRuny0.imgRuna15
                imgRuny(16) = frmRuny0.imgRuna16
                imgRuny(17) = frmRuny0.imgRuna17
                imgRuny(18) = frmRuny0.imgRuna18
                imgRuny(19) = frmRuny0.imgRuna19
                imgRuny(20) = frmRuny0.imgRuna20
                imgRuny(21) = frmRuny0.imgRuna21
                imgRuny(22) = frmRuny0.imgRuna22
                imgRuny(23) = frmRuny0.imgRuna23
                Dim lblRuna(23) As Label
                lblRuna(0) = frmRuny0.lblRuna0
                lblRuna(1) = frmRuny0.lblRuna1
                lblRuna(2) = frmRuny0.lblRuna2
                lblRuna(3) = frmRuny0.lblRuna3
                lblRuna(4) = frmRuny0.lblRuna4
                lblRuna(5) = frmRuny0.lblRuna5
                lblRuna(6) = frmRuny0.lblRuna6
                lblRuna(7) = frmRuny0.lblRuna7
                lblRuna(8) = frmRuny0.lblRuna8
                lblRuna(9) = frmRuny0.lblRuna9
                lblRuna(10) = frmRuny0.lblRuna10
                lblRuna(11) = frmRuny0.lblRuna11
                lblRuna(12) = frmRuny0.lblRuna12
                lblRuna(13) = frmRuny0.lblRuna13
                lblRuna(14) = frmRuny0.lblRuna14
                lblRuna(15) = frmRuny0.lblRuna15
                lblRuna(16) = frmRuny0.lblRuna16
                lblRuna(17) = frmRuny0.lblRuna17
                lblRuna(18) = frmRuny0.lblRuna18
                lblRuna(19) = frmRuny0.lblRuna19
                lblRuna(20) = frmRuny0.lblRuna20
                lblRuna(21) = frmRuny0.lblRuna21
                lblRuna(22) = frmRuny0.lblRuna22
                lblRuna(23) = frmRuny0.lblRuna23

                For ik As Short = 0 To 23
                    If imgRuny(ik).Visible Then
                        e.Graphics.DrawImage(imgRuny(ik).Image, xlewo + CInt(1.16 * imgRuny(ik).Left / skalaX), ylewo + CInt(1.16 * imgRuny(ik).Top / skalaY), CInt(1.16 * imgRuny(ik).Width / skalaY), CInt(1.16 * imgRuny(ik).Height / skalaY))
                    End If
                Next
            ' Three rune pictures of frmRuny1.
            Case "Runy1"
                Dim imgRuny(2) As PictureBox
                imgRuny(0) = frmRuny1.imgRuna0
                imgRuny(1) = frmRuny1.imgRuna1
                imgRuny(2) = frmRuny1.imgRuna2
                Dim lblRuna(2) As Label
                lblRuna(0) = frmRuny1.lblRuna0
                lblRuna(1) = frmRuny1.lblRuna1
                lblRuna(2) = frmRuny1.lblRuna2
                For ik As Short = 0 To 2
                    If imgRuny(ik).Visible Then
                        e.Graphics.DrawImage(imgRuny(ik).Image, xlewo + CInt(1.16 * imgRuny(ik).Left / skalaX), ylewo + CInt(1.16 * imgRuny(ik).Top / skalaY), CInt(1.16 * imgRuny(ik).Width / skalaY), CInt(1.16 * imgRuny(ik).Height / skalaY))
                    End If
                Next
            ' Four rune pictures of frmRuny2.
            Case "Runy2"
                Dim imgRuny(3) As PictureBox
                imgRuny(0) = frmRuny2.imgRuna0
                imgRuny(1) = frmRuny2.imgRuna1
                imgRuny(2) = frmRuny2.imgRuna2
                imgRuny(3) = frmRuny2.imgRuna3
                For ik As Short = 0 To 3
                    If imgRuny(ik).Visible Then
                        e.Graphics.DrawImage(imgRuny(ik).Image, xlewo + CInt(1.16 * imgRuny(ik).Left / skalaX), ylewo + CInt(1.16 * imgRuny(ik).Top / skalaY), CInt(1.16 * imgRuny(ik).Width / skalaY), CInt(1.16 * imgRuny(ik).Height / skalaY))
                    End If
                Next
            ' Six rune pictures of frmRuny3.
            Case "Runy3"
                Dim imgRuny(5) As PictureBox
                imgRuny(0) = frmRuny3.imgRuna0
                imgRuny(1) = frmRuny3.imgRuna1
                imgRuny(2) = frmRuny3.imgRuna2
                imgRuny(3) = frmRuny3.imgRuna3
                imgRuny(4) = frmRuny3.imgRuna4
                imgRuny(5) = frmRuny3.imgRuna5
                Dim lblRuna(5) As Label
                lblRuna(0) = frmRuny3.lblRuna0
                lblRuna(1) = frmRuny3.lblRuna1
                lblRuna(2) = frmRuny3.lblRuna2
                lblRuna(3) = frmRuny3.lblRuna3
                lblRuna(4) = frmRuny3.lblRuna4
                lblRuna(5) = frmRuny3.lblRuna5
                For ik As Short = 0 To 5
                    If imgRuny(ik).Visible Then
                        e.Graphics.DrawImage(imgRuny(ik).Image, xlewo + CInt(1.16 * imgRuny(ik).Left / skalaX), ylewo + CInt(1.16 * imgRuny(ik).Top / skalaY), CInt(1.16 * imgRuny(ik).Width / skalaY), CInt(1.16 * imgRuny(ik).Height / skalaY))
                    End If
                Next
        End Select

        'Druk programu
        If forma = "Program" Then

            ' Program table: the eight columns of frmProgram.dgvTabela are printed as a ruled
            ' grid. The grid continues over as many pages as needed, using wierszPocz and nrStrony
            ' carried between PrintPage calls.
            Dim pedzelWiersza As Drawing.Brush = Brushes.White

            ' The centred format is used for the header and the first seven columns. The
            ' left-aligned, vertically centred format is reserved for the wide last column.
            Dim fontNaglowka As StringFormat = New StringFormat()
            Dim fontZawartosci As StringFormat = New StringFormat()
            fontNaglowka.Alignment = StringAlignment.Center
            fontNaglowka.LineAlignment = StringAlignment.Center
            fontZawartosci.Alignment = StringAlignment.Near
            fontZawartosci.LineAlignment = StringAlignment.Center

            ' Height of one data row. The header row on each page is twice this, 40 units.
            Dim szerWiersza As Integer = 20

            ' Column widths in page units. Together they span 960 units, from xK0 = 100 to x =
            ' 1060.
            Dim szerK1 As Integer = 160
            Dim szerK2 As Integer = 80
            Dim szerK3 As Integer = 80
            Dim szerK4 As Integer = 80
            Dim szerK5 As Integer = 130
            Dim szerK6 As Integer = 130
            Dim szerK7 As Integer = 80
            Dim szerK8 As Integer = 220

            Dim xK0 As Integer = 100
            ' Table top for the header row. The row loop overwrites yK0, so this starting value
            ' also places the logo and title labels drawn 24 units above it.
            Dim yK0 As Integer = 50

            ' Left edges of columns 2 to 8, as running sums of the widths: 260, 340, 420, 500,
            ' 630, 760 and 840.
            Dim xK1 As Integer = xK0 + szerK1
            Dim xK2 As Integer = xK1 + szerK2
            Dim xK3 As Integer = xK2 + szerK3
            Dim xK4 As Integer = xK3 + szerK4
            Dim xK5 As Integer = xK4 + szerK5
            Dim xK6 As Integer = xK5 + szerK6
            Dim xK7 As Integer = xK6 + szerK7

            ' The logo is anchored at (102, 50), so its image sits between y 22 and 46, level with
            ' the title labels above the table.
            drukujLogo(xK0 + 2, yK0, e)
            ' Screen labels are copied as plain text at fixed page positions. Their screen fonts
            ' and placement play no part.
            e.Graphics.DrawString(frmProgram.lblProgram.Text, fDruk12, New SolidBrush(Color.Black), New PointF(xK0 + 36, yK0 - 24))
            e.Graphics.DrawString(frmProgram.lblOsoba.Text, fDruk12, New SolidBrush(Color.Black), New PointF(480, yK0 - 24))
            e.Graphics.DrawString(frmProgram.lblGwiazdka.Text, fDruk10, New SolidBrush(Color.Black), New PointF(970, yK0 - 20))
            e.Graphics.DrawString(frmProgram.lblData.Text, fDruk10, New SolidBrush(Color.Black), New PointF(980, yK0 - 23))

            Dim kolorWiersza As Color

            Dim iWiersz As Short
            ' The loop variable counts slots on the page. Slot iWiersz - wierszPocz = 0 is the
            ' header, and every later slot prints grid row iWiersz - 1. The loop ends at 200, so
            ' at most grid rows 0 to 199 are read.
            For iWiersz = wierszPocz To 200
                ' The header slot repeats at the top of every page, because each page's loop
                ' starts at wierszPocz.
                If iWiersz - wierszPocz = 0 Then
                    yK0 = 50
                    ' Header cells start at y 50 and are two rows high, ending at y 90.
                    e.Graphics.DrawRectangle(Pens.Black, xK0, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK1, 2 * (szerWiersza))
                    e.Graphics.DrawRectangle(Pens.Black, xK1, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK2, 2 * (szerWiersza))
                    e.Graphics.DrawRectangle(Pens.Black, xK2, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK3, 2 * (szerWiersza))
                    e.Graphics.DrawRectangle(Pens.Black, xK3, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK4, 2 * (szerWiersza))
                    e.Graphics.DrawRectangle(Pens.Black, xK4, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK5, 2 * (szerWiersza))
                    e.Graphics.DrawRectangle(Pens.Black, xK5, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK6, 2 * (szerWiersza))
                    e.Graphics.DrawRectangle(Pens.Black, xK6, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK7, 2 * (szerWiersza))
                    e.Graphics.DrawRectangle(Pens.Black, xK7, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK8, 2 * (szerWiersza))


                    ' Header captions come from the grid's column headers, centred in each
                    ' 40-unit-high cell.
                    e.Graphics.DrawString(frmProgram.colOkres.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK0, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK1, 2 * szerWiersza), fontNaglowka)
                    e.Graphics.DrawString(frmProgram.colLata.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK1, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK2, 2 * szerWiersza), fontNaglowka)
                    e.Graphics.DrawString(frmProgram.colCyklM.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK2, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK3, 2 * szerWiersza), fontNaglowka)
                    e.Graphics.DrawString(frmProgram.colCyklLO.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK3, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK4, 2 * szerWiersza), fontNaglowka)
                    e.Graphics.DrawString(frmProgram.colLitery.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK4, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK5, 2 * szerWiersza), fontNaglowka)
                    e.Graphics.DrawString(frmProgram.colZawartosc.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK5, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK6, 2 * szerWiersza), fontNaglowka)
                    e.Graphics.DrawString(frmProgram.colEsencja.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK6, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK7, 2 * szerWiersza), fontNaglowka)
                    e.Graphics.DrawString(frmProgram.colWydarzenia.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK7, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK8, 2 * szerWiersza), fontNaglowka)

                    ' After the 40-unit header the base becomes 70, so slot k lands at 70 + 20k.
                    ' Slot 1 is at y 90, directly beneath the header.
                    yK0 = 70
                Else

                    ' Row colours are looked up only in colour mode. Two specific screen colours
                    ' map to brushes, and any other colour leaves the previous choice in place.
                    If Not wydruk_mono Then
                        kolorWiersza = frmProgram.dgvTabela.Rows(iWiersz - 1).DefaultCellStyle.BackColor
                        Select Case kolorWiersza
                            Case Color.FromArgb(224, 224, 224)
                                pedzelWiersza = Brushes.Gainsboro
                            Case Color.FromArgb(192, 192, 255)
                                pedzelWiersza = Brushes.AliceBlue
                        End Select
                    End If


                    ' Each cell's Value is converted with ToString directly, so a cell holding
                    ' Nothing raises an exception here and stops the page.
                    e.Graphics.DrawString(frmProgram.dgvTabela.Rows(iWiersz - 1).Cells(0).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK0, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK1, szerWiersza), fontNaglowka)
                    e.Graphics.DrawString(frmProgram.dgvTabela.Rows(iWiersz - 1).Cells(1).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK1, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK2, szerWiersza), fontNaglowka)
                    e.Graphics.DrawString(frmProgram.dgvTabela.Rows(iWiersz - 1).Cells(2).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK2, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK3, szerWiersza), fontNaglowka)
                    e.Graphics.DrawString(frmProgram.dgvTabela.Rows(iWiersz - 1).Cells(3).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK3, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK4, szerWiersza), fontNaglowka)
                    e.Graphics.DrawString(frmProgram.dgvTabela.Rows(iWiersz - 1).Cells(4).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK4, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK5, szerWiersza), fontNaglowka)
                    e.Graphics.DrawString(frmProgram.dgvTabela.Rows(iWiersz - 1).Cells(5).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK5, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK6, szerWiersza), fontNaglowka)
                    e.Graphics.DrawString(frmProgram.dgvTabela.Rows(iWiersz - 1).Cells(6).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK6, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK7, szerWiersza), fontNaglowka)
                    ' Only the last column is aligned left. DrawString keeps its text inside the
                    ' 220-by-20 cell rectangle, so a long entry is wrapped and cut off at the cell
                    ' edge.
                    e.Graphics.DrawString(frmProgram.dgvTabela.Rows(iWiersz - 1).Cells(7).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK7, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK8, szerWiersza), fontZawartosci)

                    ' Borders are drawn after the text, so the grid lines stay on top of any text
                    ' that reaches the cell edges.
                    e.Graphics.DrawRectangle(Pens.Black, xK0, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK1, szerWiersza)
                    e.Graphics.DrawRectangle(Pens.Black, xK1, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK2, szerWiersza)
                    e.Graphics.DrawRectangle(Pens.Black, xK2, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK3, szerWiersza)
                    e.Graphics.DrawRectangle(Pens.Black, xK3, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK4, szerWiersza)
                    e.Graphics.DrawRectangle(Pens.Black, xK4, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK5, szerWiersza)
                    e.Graphics.DrawRectangle(Pens.Black, xK5, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK6, szerWiersza)
                    e.Graphics.DrawRectangle(Pens.Black, xK6, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK7, szerWiersza)
                    e.Graphics.DrawRectangle(Pens.Black, xK7, yK0 + szerWiersza * (iWiersz - wierszPocz), szerK8, szerWiersza)

                End If

                ' Cleared on every slot and set again only in the break branch, so after the loop
                ' it tells whether this page ended with a break.
                wydruk = False

                ' A page is full once the slot's top passes 760. With base 70 and 20-unit rows,
                ' that happens at slot 35 (70 + 700 = 770). Each page therefore holds the header
                ' plus 35 data rows: the first page prints grid rows 0 to 34 and the second starts
                ' with row 35.
                If yK0 + szerWiersza * (iWiersz - wierszPocz) > 760 Then
                    nrStrony = nrStrony + 1
                    ' The page number goes at (1020, 12) on pages that end with a break, and on
                    ' the final page of a multi-page job below.
                    e.Graphics.DrawString("Strona " + nrStrony.ToString, fDruk7, New SolidBrush(Color.Black), New PointF(1020, 12))
                    ' The copy line sits 3 units below the bottom of the last row on the page. On
                    ' a full page that is 70 + 700 + 20 + 3 = 793.
                    e.Graphics.DrawString(copy, fDruk7, New SolidBrush(Color.Black), New PointF(xK0, yK0 + szerWiersza * (iWiersz - wierszPocz) + szerWiersza + 3))
                    e.HasMorePages = True
                    wydruk = True
                    ' The row that triggered the break, already drawn on this page, becomes the
                    ' next page's header slot. Printing resumes with grid row index iWiersz on the
                    ' next call.
                    wierszPocz = iWiersz
                    Exit For
                Else
                    e.HasMorePages = False
                    ' ij records the last slot printed, which the closing code uses to place the
                    ' copy line beneath the final row.
                    ij = iWiersz
                End If

            Next iWiersz

            ' A closing page number is printed only if earlier pages were already numbered.
            ' Example: a three-page table numbers pages 1 and 2 at their breaks and page 3 here.
            If nrStrony > 0 And wydruk = False Then
                nrStrony = nrStrony + 1
                e.Graphics.DrawString("Strona " + nrStrony.ToString, fDruk7, New SolidBrush(Color.Black), New PointF(1020, 12))
                e.Graphics.DrawString(copy, fDruk6, New SolidBrush(Color.Black), New PointF(xK0, yK0 + szerWiersza * (ij - wierszPocz) + szerWiersza + 3))
                e.HasMorePages = False
            Else
                ' Single-page table: no page number, only the 6 pt copy line beneath the last row,
                ' at 70 + 20 × (ij - wierszPocz) + 23.
                If wydruk = False Then
                    e.Graphics.DrawString(copy, fDruk6, New SolidBrush(Color.Black), New PointF(xK0, yK0 + szerWiersza * (ij - wierszPocz) + szerWiersza + 3))
                End If
            End If

        ElseIf Microsoft.VisualBasic.Left(forma, 4) <> "Arch" Then
            'ramka
            kolorPiora = Color.Black
            ' The frame pen takes its width from the shared grubosc and is stored in the shared
            ' pisak.
            pisak = New Pen(kolorPiora, grubosc)
            e.Graphics.DrawRectangle(pisak, ramka)

            'pytanko
            e.Graphics.DrawString("Pytanie: " + pytanko, fDruk12, New SolidBrush(Color.Black), New PointF(45 + xlewo, 35))

            Dim szerokoscNaglowka As Single
            ' Width of the upper-cased title in the 16 pt font. It gives the x at which that title
            ' would be centred across the 1148-unit frame.
            szerokoscNaglowka = e.Graphics.MeasureString(UCase(układTarota), fDruk16).Width
            ' Example: a title 200 units wide gives (1148 - 200) / 2 + 10 = 484.
            Dim xykreslenia As Short = CShort(1148 - szerokoscNaglowka) / 2 + xlewo

            ' The replacement text is assigned after the question line above is drawn and before
            ' its width is measured on the next line.
            If pytanko = Nothing Then pytanko = "nie zadano"

            ' From here on szerokoscNaglowka holds the width of the question line, and the title
            ' placement below uses it.
            szerokoscNaglowka = e.Graphics.MeasureString("Pytanie: " + pytanko, fDruk12).Width

            ' For rune screens, including rune projects, the title is rebuilt from układ. A suffix
            ' is added when los is "W", or when archiwum is set and losik is "własne". Other
            ' screens keep the existing układTarota.
            If Microsoft.VisualBasic.Left(forma, 4) = "Runy" Or (forma = "Projekt" And horoskop = "projektruny") Then
                If los = "W" Or (archiwum And losik = "własne") Then
                    układTarota = układ + " - RUNY WŁASNE"
                Else
                    układTarota = układ
                End If
            End If

            ' If the question line reaches past the centred title position, the title starts 10
            ' units after the end of the question. Otherwise it goes at (1148 - question width) /
            ' 2 + xlewo. Example: question width 300 and centred x 484 give 310, which does not
            ' pass 484, so the title is placed at 434.
            If szerokoscNaglowka + xlewo > xykreslenia Then
                e.Graphics.DrawString(UCase(układTarota), fDruk16, New SolidBrush(Color.Black), New PointF(szerokoscNaglowka + xlewo + 10, 35))
            Else
                e.Graphics.DrawString(UCase(układTarota), fDruk16, New SolidBrush(Color.Black), New PointF((1148 - szerokoscNaglowka) / 2 + xlewo, 35))
            End If

            'logo
            drukujLogo(xlewo + 2, 60, e)

            ' The date is the first 16 characters of the current time formatted by the current
            ' culture, so its exact content follows the regional settings.
            szerokoscNaglowka = e.Graphics.MeasureString("Data: " + Microsoft.VisualBasic.Left(Now.ToString, 16), fDruk12).Width
            ' x = 1168 - width - 10 puts the right end of the date at 1158, the right edge of the
            ' frame.
            e.Graphics.DrawString("Data: " + Microsoft.VisualBasic.Left(Now.ToString, 16), fDruk12, New SolidBrush(Color.Black), New PointF(1168 - szerokoscNaglowka - xlewo, 35))

            ' A fixed attribution line in 7 pt, inside the lower right part of the frame, whose
            ' bottom edge is at y 763.
            e.Graphics.DrawString("Użyty wzór kart jest własnością Cartamundi Polska sp. z o.o., ul. Półłanki 18, 30-740 Kraków, www.cartamundi.com/pl", fDruk7, New SolidBrush(Color.Black), New PointF(638, 751))
            ' The shared copy text sits just under the frame's bottom edge, at y 765.
            e.Graphics.DrawString(copy, fDruk7, New SolidBrush(Color.Black), New PointF(xlewo, 765))

        Else
            'Archiwum

            Dim fontNaglowka As StringFormat = New StringFormat()
            ' Archive tables: the archive grid chosen by forma is printed as a ruled grid. It is
            ' paged like the program table, but its header row is one row high and repeats on
            ' every page.
            Dim fontZawartoscWierszem As StringFormat = New StringFormat()
            Dim fontZawartoscPionowo As StringFormat = New StringFormat()
            Dim formatProstokata As StringFormat = New StringFormat()
            Dim fontZawartoscPoziomo As StringFormat = New StringFormat()
            Dim fontZawartoscPionowoPrawo As StringFormat = New StringFormat()
            ' fontNaglowka centres text both ways and is used for headers and short columns.
            ' fontZawartoscPionowo aligns text left and centres it vertically, for the longer text
            ' columns.
            fontNaglowka.Alignment = StringAlignment.Center
            fontNaglowka.LineAlignment = StringAlignment.Center
            fontZawartoscPionowo.Alignment = StringAlignment.Near
            fontZawartoscPionowo.LineAlignment = StringAlignment.Center
            fontZawartoscPoziomo.Alignment = StringAlignment.Near
            fontZawartoscPoziomo.LineAlignment = StringAlignment.Near
            formatProstokata.Alignment = StringAlignment.Far
            formatProstokata.LineAlignment = StringAlignment.Near
            fontZawartoscWierszem.Alignment = StringAlignment.Center
            fontZawartoscWierszem.LineAlignment = StringAlignment.Near
            fontZawartoscPionowoPrawo.Alignment = StringAlignment.Far
            fontZawartoscPionowoPrawo.LineAlignment = StringAlignment.Center

            Dim pedzelWiersza As Drawing.Brush = Brushes.White

            Dim iWiersz As Short

            ' Row height scales with skala and is converted to Integer: 20 in portrait, and 24 in
            ' landscape (20 × 1.19365 = 23.87, rounded).
            Dim wysWiersza As Integer = 20 * skala

            ' Archive tables start 20 units from the left instead of 10. ylewo stays 60 and marks
            ' the top of the header row.
            xlewo = 20
            ' The logo is anchored at (30, 58), so its image occupies y 30 to 54, beside the title
            ' drawn at y 36.
            drukujLogo(xlewo + 10, ylewo - 2, e)

            ' Only as many widths as the chosen archive has columns get a value; the rest stay 0.
            ' suma is the table width and is used to centre the title.
            Dim szerK1, szerK2, szerK3, szerK4, szerK5, szerK6, szerK7, szerK8, szerK9, szerK10, szerK11, szerK12, szerK13, szerK14, szerK15 As Integer
            Dim xK1, xK2, xK3, xK4, xK5, xK6, xK7, xK8, xK9, xK10, xK11, xK12, xK13, xK14 As Integer
            Dim suma As Integer

            ' Classic cards and runes share one five-column layout: 45 + 315 + 110 + 240 + 75 =
            ' 785 units at skala 1.
            If forma = "Arch_Karty" Or forma = "Arch_Runy" Then
                szerK1 = 45 * skala
                szerK2 = 315 * skala
                szerK3 = 110 * skala
                szerK4 = 240 * skala
                szerK5 = 75 * skala

                suma = szerK1 + szerK2 + szerK3 + szerK4 + szerK5

            ElseIf forma = "Arch_Tarot" Then
                ' Tarot archive: six columns totalling 785 units at skala 1.
                szerK1 = 45 * skala
                szerK2 = 225 * skala
                szerK3 = 100 * skala
                szerK4 = 180 * skala
                szerK5 = 180 * skala
                szerK6 = 55 * skala

                suma = szerK1 + szerK2 + szerK3 + szerK4 + szerK5 + szerK6
            ElseIf forma = "Arch_Numer" Then
                ' Numerology archive: fifteen columns totalling 945 units before scaling. It is
                ' the only landscape archive, so each width is multiplied by the larger skala; 160
                ' becomes 191.
                szerK1 = 40 * skala
                szerK2 = 35 * skala
                szerK3 = 95 * skala
                szerK4 = 70 * skala
                szerK5 = 70 * skala
                szerK6 = 95 * skala
                szerK7 = 65 * skala
                szerK8 = 160 * skala
                szerK9 = 45 * skala
                szerK10 = 45 * skala
                szerK11 = 45 * skala
                szerK12 = 45 * skala
                szerK13 = 45 * skala
                szerK14 = 45 * skala
                szerK15 = 45 * skala
                ' suma adds the already rounded column widths, so it matches the drawn table width
                ' exactly.
                suma = szerK1 + szerK2 + szerK3 + szerK4 + szerK5 + szerK6 + szerK7 + szerK8 + szerK9 + szerK10 + szerK11 _
                + szerK12 + szerK13 + szerK14 + szerK15

                ' The fifteen-column layout needs left edges up to xK14, so they are computed here
                ' rather than in the shared block below, which covers only five edges.
                xK1 = xlewo + szerK1
                xK2 = xK1 + szerK2
                xK3 = xK2 + szerK3
                xK4 = xK3 + szerK4
                xK5 = xK4 + szerK5
                xK6 = xK5 + szerK6
                xK7 = xK6 + szerK7
                xK8 = xK7 + szerK8
                xK9 = xK8 + szerK9
                xK10 = xK9 + szerK10
                xK11 = xK10 + szerK11
                xK12 = xK11 + szerK12
                xK13 = xK12 + szerK13
                xK14 = xK13 + szerK14
            ElseIf forma = "Arch_YiJing" Then
                ' Yi Jing archive: six columns totalling 785 units at skala 1.
                szerK1 = 45 * skala
                szerK2 = 240 * skala
                szerK3 = 100 * skala
                szerK4 = 240 * skala
                szerK5 = 80 * skala
                szerK6 = 80 * skala

                suma = szerK1 + szerK2 + szerK3 + szerK4 + szerK5 + szerK6

            ElseIf forma = "Arch_Projekt" Then
                ' Project archive: six columns, also 785 units at skala 1, with a 410-unit third
                ' column.
                szerK1 = 45 * skala
                szerK2 = 75 * skala
                szerK3 = 410 * skala
                szerK4 = 60 * skala
                szerK5 = 60 * skala
                szerK6 = 135 * skala

                suma = szerK1 + szerK2 + szerK3 + szerK4 + szerK5 + szerK6
            End If

            ' Left edges for the five- and six-column archives. With the classic card widths they
            ' are 65, 380, 490, 730 and 805, and the table ends at 805.
            If forma <> "Arch_Numer" Then
                xK1 = xlewo + szerK1
                xK2 = xK1 + szerK2
                xK3 = xK2 + szerK3
                xK4 = xK3 + szerK4
                xK5 = xK4 + szerK5
            End If

            'Tytuły
            If forma = "Arch_Karty" Then
                linia = "ARCHIWUM ROZKŁADÓW KART KLASYCZNYCH"
            ElseIf forma = "Arch_Runy" Then
                linia = "ARCHIWUM ROZKŁADÓW RUN"
            ElseIf forma = "Arch_Tarot" Then
                linia = "ARCHIWUM ROZKŁADÓW KART TAROTA"
            ElseIf forma = "Arch_YiJing" Then
                linia = "ARCHIWUM DYWINACJI YI JING"
            ElseIf forma = "Arch_Projekt" Then
                ' The project archive title also names the base selected in the combo box,
                ' upper-cased.
                linia = "ARCHIWUM ROZKŁADÓW PROJEKTOWANYCH - " & UCase(frmArch_Projekt.cboBaza.Text)
            ElseIf forma = "Arch_Numer" Then
                linia = "ARCHIWUM DANYCH NUMEROLOGICZNYCH"
            End If
            ' The title width is measured in 12 pt and centred over the table with x = (suma -
            ' skala × width) / 2 + xlewo. With skala 1, a 785-unit table and a 300-unit title this
            ' gives 242.5 + 20 = 262.5.
            Dim szerOsi As Single = e.Graphics.MeasureString(linia, fDruk12).Width
            ' The title baseline sits 24 units above the table top, at y 36.
            e.Graphics.DrawString(linia, fDruk12, New SolidBrush(Color.Black), New PointF((suma - skala * szerOsi) / 2 + xlewo, ylewo - 24))

            ' LastRecord is the last slot index to print. Data slots read grid rows up to
            ' LastRecord - 1, and with LastRecord 0 only the header appears.
            Dim nrWierszaKoncowy As Short = LastRecord

            ' The slot scheme matches the program table: slot 0 of each page is the header, and
            ' slot k prints grid row iWiersz - 1. Each archive form draws text first and borders
            ' second.
            For iWiersz = wierszPocz To nrWierszaKoncowy
                If forma = "Arch_Karty" Then
                    ' Header cells are one row high here, so slot 1 follows directly at ylewo +
                    ' wysWiersza.
                    If iWiersz - wierszPocz = 0 Then
                        e.Graphics.DrawRectangle(Pens.Black, xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza)

                        e.Graphics.DrawString(frmArch_Karty.lp.HeaderText, fDruk9, Brushes.Black, New Rectangle(xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Karty.pytanie.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Karty.data.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Karty.układkart.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Karty.wyblos.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza), fontNaglowka)
                    Else

                        ' Cells 0, 2 and 4 are centred, while cells 1 and 3 are aligned left and
                        ' centred vertically. ToString is called directly on each Value, so a
                        ' Nothing cell raises an exception.
                        e.Graphics.DrawString(frmArch_Karty.dgvArchiwum.Rows(iWiersz - 1).Cells(0).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Karty.dgvArchiwum.Rows(iWiersz - 1).Cells(1).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_Karty.dgvArchiwum.Rows(iWiersz - 1).Cells(2).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Karty.dgvArchiwum.Rows(iWiersz - 1).Cells(3).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_Karty.dgvArchiwum.Rows(iWiersz - 1).Cells(4).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza), fontNaglowka)

                        ' Borders follow the text here too, so grid lines are drawn over any text
                        ' touching the cell edges.
                        e.Graphics.DrawRectangle(Pens.Black, xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza)
                    End If
                ElseIf forma = "Arch_Runy" Then
                    ' Runes use the same column layout and alignments as classic cards; only the
                    ' header and row source differs.
                    If iWiersz - wierszPocz = 0 Then
                        e.Graphics.DrawRectangle(Pens.Black, xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza)

                        e.Graphics.DrawString(frmArch_Runy.lp.HeaderText, fDruk9, Brushes.Black, New Rectangle(xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Runy.pytanie.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Runy.data.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Runy.typ_dew.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Runy.własny.HeaderText, fDruk9, Brushes.Black, New Rectangle(xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza), fontNaglowka)
                    Else
                        e.Graphics.DrawString(frmArch_Runy.dgvArchiwum.Rows(iWiersz - 1).Cells(0).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Runy.dgvArchiwum.Rows(iWiersz - 1).Cells(1).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_Runy.dgvArchiwum.Rows(iWiersz - 1).Cells(2).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Runy.dgvArchiwum.Rows(iWiersz - 1).Cells(3).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_Runy.dgvArchiwum.Rows(iWiersz - 1).Cells(4).Value.ToString, fDruk9, Brushes.Black, New Rectangle(xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza), fontNaglowka)

                        e.Graphics.DrawRectangle(Pens.Black, xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza)
                    End If
                ElseIf forma = "Arch_Tarot" Then
                    ' Tarot, Yi Jing, project and numerology headers use 7 pt and their cells 8
                    ' pt, smaller than the 9 pt used for classic cards and runes.
                    If iWiersz - wierszPocz = 0 Then
                        e.Graphics.DrawRectangle(Pens.Black, xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza)

                        e.Graphics.DrawString(frmArch_Tarot.lp.HeaderText, fDruk7, Brushes.Black, New Rectangle(xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Tarot.pytanie.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Tarot.data.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Tarot.rozkładkart.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Tarot.układkart.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Tarot.losuj.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza), fontNaglowka)
                    Else
                        ' Tarot rows align cells 1, 3 and 4 left and centre the rest.
                        e.Graphics.DrawString(frmArch_Tarot.dgvArchiwum.Rows(iWiersz - 1).Cells(0).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Tarot.dgvArchiwum.Rows(iWiersz - 1).Cells(1).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_Tarot.dgvArchiwum.Rows(iWiersz - 1).Cells(2).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Tarot.dgvArchiwum.Rows(iWiersz - 1).Cells(3).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_Tarot.dgvArchiwum.Rows(iWiersz - 1).Cells(4).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_Tarot.dgvArchiwum.Rows(iWiersz - 1).Cells(5).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza), fontNaglowka)

                        e.Graphics.DrawRectangle(Pens.Black, xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza)
                    End If
                ElseIf forma = "Arch_YiJing" Then
                    ' Yi Jing rows also align cells 1, 3 and 4 left and centre the others.
                    If iWiersz - wierszPocz = 0 Then
                        e.Graphics.DrawRectangle(Pens.Black, xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza)

                        e.Graphics.DrawString(frmArch_YiJing.lp.HeaderText, fDruk7, Brushes.Black, New Rectangle(xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_YiJing.pytanie.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_YiJing.data.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_YiJing.typ_dew.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_YiJing.hex_przed.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_YiJing.hex_po.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza), fontNaglowka)
                    Else
                        e.Graphics.DrawString(frmArch_YiJing.dgvArchiwum.Rows(iWiersz - 1).Cells(0).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_YiJing.dgvArchiwum.Rows(iWiersz - 1).Cells(1).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_YiJing.dgvArchiwum.Rows(iWiersz - 1).Cells(2).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_YiJing.dgvArchiwum.Rows(iWiersz - 1).Cells(3).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_YiJing.dgvArchiwum.Rows(iWiersz - 1).Cells(4).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_YiJing.dgvArchiwum.Rows(iWiersz - 1).Cells(5).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza), fontNaglowka)

                        e.Graphics.DrawRectangle(Pens.Black, xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza)
                    End If
                ElseIf forma = "Arch_Projekt" Then
                    ' Project rows align only the wide third cell left; all other cells are
                    ' centred.
                    If iWiersz - wierszPocz = 0 Then
                        e.Graphics.DrawRectangle(Pens.Black, xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza)

                        e.Graphics.DrawString(frmArch_Projekt.lp.HeaderText, fDruk7, Brushes.Black, New Rectangle(xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Projekt.data.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Projekt.układ.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Projekt.ilosckart.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Projekt.rozmiar.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Projekt.sygnif.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza), fontNaglowka)
                    Else
                        e.Graphics.DrawString(frmArch_Projekt.dgvArchiwum.Rows(iWiersz - 1).Cells(0).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Projekt.dgvArchiwum.Rows(iWiersz - 1).Cells(1).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Projekt.dgvArchiwum.Rows(iWiersz - 1).Cells(2).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_Projekt.dgvArchiwum.Rows(iWiersz - 1).Cells(3).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Projekt.dgvArchiwum.Rows(iWiersz - 1).Cells(4).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Projekt.dgvArchiwum.Rows(iWiersz - 1).Cells(5).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza), fontNaglowka)

                        e.Graphics.DrawRectangle(Pens.Black, xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza)
                    End If
                ElseIf forma = "Arch_Numer" Then
                    ' Numerology header: fifteen cells across the landscape page, each labelled
                    ' from its grid column header.
                    If iWiersz - wierszPocz = 0 Then
                        e.Graphics.DrawRectangle(Pens.Black, xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK6, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK7, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK7, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK8, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK8, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK9, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK9, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK10, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK10, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK11, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK11, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK12, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK12, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK13, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK13, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK14, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK14, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK15, wysWiersza)

                        e.Graphics.DrawString(frmArch_Numer.lp.HeaderText, fDruk7, Brushes.Black, New Rectangle(xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.sex.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.nazwisko.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.imie1.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.imie2.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.pseudonim.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.data.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK6, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK7, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.podpis.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK7, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK8, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.DZ.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK8, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK9, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.LD.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK9, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK10, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.LR.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK10, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK11, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.CE.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK11, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK12, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.LM.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK12, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK13, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.OP.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK13, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK14, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.PR.HeaderText, fDruk7, Brushes.Black, New Rectangle(xK14, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK15, wysWiersza), fontNaglowka)
                    Else
                        ' Numerology rows align cells 2 to 5 and cell 7 left and centre all the
                        ' others.
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(0).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(1).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(2).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(3).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(4).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(5).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(6).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK6, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK7, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(7).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK7, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK8, wysWiersza), fontZawartoscPionowo)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(8).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK8, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK9, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(9).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK9, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK10, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(10).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK10, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK11, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(11).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK11, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK12, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(12).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK12, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK13, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(13).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK13, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK14, wysWiersza), fontNaglowka)
                        e.Graphics.DrawString(frmArch_Numer.dgvArchiwum.Rows(iWiersz - 1).Cells(14).Value.ToString, fDruk8, Brushes.Black, New Rectangle(xK14, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK15, wysWiersza), fontNaglowka)

                        e.Graphics.DrawRectangle(Pens.Black, xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK1, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK1, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK2, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK2, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK3, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK3, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK4, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK4, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK5, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK5, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK6, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK6, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK7, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK7, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK8, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK8, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK9, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK9, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK10, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK10, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK11, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK11, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK12, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK12, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK13, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK13, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK14, wysWiersza)
                        e.Graphics.DrawRectangle(Pens.Black, xK14, ylewo + wysWiersza * (iWiersz - wierszPocz), szerK15, wysWiersza)
                    End If
                End If

                ' Same role as in the program table: cleared on each slot and set only when this
                ' page breaks.
                wydruk = False

                ' The page limit depends on orientation. CShort(True) is -1, so the limit is 1100
                ' in portrait and 800 in landscape. In portrait, 60 + 20k passes 1100 at k = 53,
                ' giving 53 data rows per page. In landscape, 60 + 24k passes 800 at k = 31,
                ' giving 31 rows.
                If ylewo + wysWiersza * (iWiersz - wierszPocz) > 1100 + 300 * CShort(skala > 1) Then
                    nrStrony = nrStrony + 1
                    ' The page number's x follows skala: 780 in portrait and about 931 in
                    ' landscape.
                    e.Graphics.DrawString("Strona " + nrStrony.ToString, fDruk7, New SolidBrush(Color.Black), New PointF(780 * skala, 15))
                    ' The copy line sits 3 units below the row that ended the page, in 7 pt; the
                    ' closing page uses 6 pt instead.
                    e.Graphics.DrawString(copy, fDruk7, New SolidBrush(Color.Black), New PointF(xlewo, ylewo + wysWiersza * (iWiersz - wierszPocz) + wysWiersza + 3))
                    e.HasMorePages = True
                    wydruk = True
                    ' The next page starts its header slot at this row and continues with grid row
                    ' index iWiersz, as in the program table.
                    wierszPocz = iWiersz
                    Exit For
                Else
                    e.HasMorePages = False
                    ' ij keeps the last printed slot, which positions the closing copy line.
                    ij = iWiersz
                End If
            Next iWiersz

            ' The closing number appears only in jobs that already broke at least once, so a
            ' single-page archive carries no page number.
            If nrStrony > 0 And wydruk = False Then
                nrStrony = nrStrony + 1
                e.Graphics.DrawString("Strona " + nrStrony.ToString, fDruk7, New SolidBrush(Color.Black), New PointF(780 * skala, 15))
                e.Graphics.DrawString(copy, fDruk6, New SolidBrush(Color.Black), New PointF(xlewo, ylewo + wysWiersza * (ij - wierszPocz) + wysWiersza + 3))
                e.HasMorePages = False
            Else
                ' Single page: only the copy line, placed under the last printed row at ylewo +
                ' wysWiersza × (ij - wierszPocz) + wysWiersza + 3.
                If wydruk = False Then
                    e.Graphics.DrawString(copy, fDruk6, New SolidBrush(Color.Black), New PointF(xlewo, ylewo + wysWiersza * (ij - wierszPocz) + wysWiersza + 3))
                End If
            End If
        End If


        ' This runs at the end of each page call that draws a page, so the colour state is already
        ' back before the next page call begins. kolor again becomes 1 when the restored tlo is
        ' positive and 0 otherwise.
        If wydruk_mono Then
            tlo = tloZapas
            kolor = -(tlo > 0)
        End If
    End Sub
End Class
