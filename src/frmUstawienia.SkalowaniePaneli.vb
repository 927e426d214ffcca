' Lays out the settings form's panels for the current display scale: each panel's Resize handler
' moves and sizes its controls by multiplying fixed design coordinates by skalaX across and skalaY
' down. It also rebuilds each control's font at a design point size times skalaY, keeping the
' face, style and unit. The handlers share only those two scale fields and read them when the
' panel's size changes, so the factors must hold their new values before the panels are resized.
' Another pair of handlers shows and hides a definitions panel. cmdDefinicje_Click fills that
' panel's grid with five rows of numerology terms, and the grid's own Resize handler rescales its
' cell fonts and column widths unless blokuj is set.
Partial Public Class frmUstawienia
    Inherits System.Windows.Forms.Form

#Region "Tarot"

    ''' <summary>
    ''' Design coordinates are pixels at a scale factor of 1. Each product is a Double that VB
    ''' converts to the Integer property by rounding to nearest, ties to even. So with skalaX = 1.5,
    ''' the Left of 17 becomes 25.5 and then 26.
    ''' </summary>
    Private Sub panTarot_Resize(sender As System.Object, e As System.EventArgs) Handles panTarot.Resize
        Me.fraTaliaWybrana.Left = 17 * skalaX
        Me.fraTaliaWybrana.Top = 12 * skalaY
        Me.fraTaliaWybrana.Width = 282 * skalaX
        Me.fraTaliaWybrana.Height = 100 * skalaY
        ' Font size follows skalaY only, so with skalaY = 1.2 the 11.25-point base becomes 13.5
        ' points whatever skalaX is. A new Font is built each time because a Font's size cannot be
        ' changed in place.
        Me.fraTaliaWybrana.Font = New Font(Me.fraTaliaWybrana.Font.Name, 11.25 * skalaY,
            Me.fraTaliaWybrana.Font.Style, Me.fraTaliaWybrana.Font.Unit)

        Me.optPolski.Left = 24 * skalaX
        Me.optPolski.Top = 19 * skalaY
        Me.optPolski.Width = 180 * skalaX
        Me.optPolski.Height = 21 * skalaY
        ' optPolski, optZłoty and optLich copy optST's face, style and unit, so they match the
        ' tempo options. optST's font is replaced further down, but only its size changes, so the
        ' order of these steps does not alter the result.
        Me.optPolski.Font = New Font(Me.optST.Font.Name, 11.25 * skalaY,
             Me.optST.Font.Style, Me.optST.Font.Unit)
        Me.optZłoty.Left = 24 * skalaX
        Me.optZłoty.Top = 37 * skalaY
        Me.optZłoty.Width = 224 * skalaX
        Me.optZłoty.Height = 41 * skalaY
        Me.optZłoty.Font = New Font(Me.optST.Font.Name, 11.25 * skalaY,
             Me.optST.Font.Style, Me.optST.Font.Unit)
        Me.optLich.Left = 24 * skalaX
        Me.optLich.Top = 75 * skalaY
        Me.optLich.Width = 224 * skalaX
        Me.optLich.Height = 21 * skalaY
        Me.optLich.Font = New Font(Me.optST.Font.Name, 11.25 * skalaY,
             Me.optST.Font.Style, Me.optST.Font.Unit)

        ' The tempo and deck frames share one row with Top 150 and Height 98. This frame ends at
        ' 12 + 131 = 143, before fraTaliaTarot starts at 155.
        Me.fraTempoTarot.Left = 12 * skalaX
        Me.fraTempoTarot.Top = 150 * skalaY
        Me.fraTempoTarot.Width = 131 * skalaX
        Me.fraTempoTarot.Height = 98 * skalaY
        Me.fraTempoTarot.Font = New Font(Me.fraTempoTarot.Font.Name, 11.25 * skalaY, _
            Me.fraTempoTarot.Font.Style, Me.fraTempoTarot.Font.Unit)
        Me.optST.Left = 12 * skalaX
        Me.optST.Top = 19 * skalaY
        Me.optST.Width = 77 * skalaX
        Me.optST.Height = 21 * skalaY
        Me.optST.Font = New Font(Me.optST.Font.Name, 11.25 * skalaY, _
             Me.optST.Font.Style, Me.optST.Font.Unit)
        Me.optNT.Left = 12 * skalaX
        Me.optNT.Top = 42 * skalaY
        Me.optNT.Width = 89 * skalaX
        Me.optNT.Height = 21 * skalaY
        Me.optNT.Font = New Font(Me.optNT.Font.Name, 11.25 * skalaY, _
             Me.optNT.Font.Style, Me.optNT.Font.Unit)
        Me.optWT.Left = 12 * skalaX
        Me.optWT.Top = 65 * skalaY
        Me.optWT.Width = 68 * skalaX
        Me.optWT.Height = 21 * skalaY
        Me.optWT.Font = New Font(Me.optWT.Font.Name, 11.25 * skalaY, _
             Me.optWT.Font.Style, Me.optWT.Font.Unit)
        ' The button fills the gap between the upper frame's bottom edge (12 + 100 = 112) and the
        ' row of frames at 150, spanning 119 to 146.
        Me.cmdTarotKolor.Left = 12 * skalaX
        Me.cmdTarotKolor.Top = 119 * skalaY
        Me.cmdTarotKolor.Width = 289 * skalaX
        Me.cmdTarotKolor.Height = 27 * skalaY
        Me.cmdTarotKolor.Font = New Font(Me.cmdTarotKolor.Font.Name, 11.25 * skalaY, _
             Me.cmdTarotKolor.Font.Style, Me.cmdTarotKolor.Font.Unit)

        Me.fraTaliaTarot.Left = 155 * skalaX
        Me.fraTaliaTarot.Top = 150 * skalaY
        Me.fraTaliaTarot.Width = 146 * skalaX
        Me.fraTaliaTarot.Height = 98 * skalaY
        Me.fraTaliaTarot.Font = New Font(Me.fraTaliaTarot.Font.Name, 11.25 * skalaY, _
            Me.fraTaliaTarot.Font.Style, Me.fraTaliaTarot.Font.Unit)
        Me.optAD.Left = 12 * skalaX
        Me.optAD.Top = 19 * skalaY
        Me.optAD.Width = 110 * skalaX
        Me.optAD.Height = 21 * skalaY
        Me.optAD.Font = New Font(Me.optAD.Font.Name, 11.25 * skalaY, _
             Me.optAD.Font.Style, Me.optAD.Font.Unit)
        Me.optAM.Left = 12 * skalaX
        Me.optAM.Top = 42 * skalaY
        Me.optAM.Width = 105 * skalaX
        Me.optAM.Height = 21 * skalaY
        Me.optAM.Font = New Font(Me.optAM.Font.Name, 11.25 * skalaY, _
             Me.optAM.Font.Style, Me.optAM.Font.Unit)
        Me.optTT.Left = 12 * skalaX
        Me.optTT.Top = 65 * skalaY
        Me.optTT.Width = 133 * skalaX
        Me.optTT.Height = 21 * skalaY
        Me.optTT.Font = New Font(Me.optTT.Font.Name, 11.25 * skalaY, _
             Me.optTT.Font.Style, Me.optTT.Font.Unit)
    End Sub

#End Region

#Region "Numerologia"

    ''' <summary>
    ''' Controls stack downward, each Top a few units below the previous control's bottom. For
    ''' example, cboDŻ ends at 78 + 25 = 103 and lblDiament begins at 108, so changing one Height
    ''' means shifting the Tops below it.
    ''' </summary>
    Private Sub panNumer_Resize(sender As System.Object, e As System.EventArgs) Handles panNumer.Resize
        Me.cmdAlfabet.Left = 14 * skalaX
        Me.cmdAlfabet.Top = 5 * skalaY
        Me.cmdAlfabet.Width = 282 * skalaX
        Me.cmdAlfabet.Height = 27 * skalaY
        Me.cmdAlfabet.Font = New Font(Me.cmdAlfabet.Font.Name, 11.25 * skalaY, Me.cmdAlfabet.Font.Style, Me.cmdAlfabet.Font.Unit)
        Me.chkY.Left = 14 * skalaX
        Me.chkY.Top = 35 * skalaY
        Me.chkY.Width = 206 * skalaX
        Me.chkY.Height = 21 * skalaY
        Me.chkY.Font = New Font(Me.chkY.Font.Name, 11.25 * skalaY, Me.chkY.Font.Style, Me.chkY.Font.Unit)

        Me.lblDŻ.Left = 14 * skalaX
        Me.lblDŻ.Top = 58 * skalaY
        Me.lblDŻ.Width = 154 * skalaX
        Me.lblDŻ.Height = 17 * skalaY
        Me.lblDŻ.Font = New Font(Me.lblDŻ.Font.Name, 11.25 * skalaY, Me.lblDŻ.Font.Style, Me.lblDŻ.Font.Unit)
        Me.cboDŻ.Left = 14 * skalaX
        Me.cboDŻ.Top = 78 * skalaY
        Me.cboDŻ.Width = 180 * skalaX
        Me.cboDŻ.Height = 25 * skalaY
        Me.cboDŻ.Font = New Font(Me.cboDŻ.Font.Name, 11.25 * skalaY, Me.cboDŻ.Font.Style, Me.cboDŻ.Font.Unit)
        ' chkPodliczby stands to the right of cboDŻ (14 + 180 = 194, less than 206). It takes
        ' cboDŻ's face, style and unit rather than its own.
        Me.chkPodliczby.Left = 206 * skalaX
        Me.chkPodliczby.Top = 60 * skalaY
        Me.chkPodliczby.Width = 98 * skalaX
        Me.chkPodliczby.Height = 63 * skalaY
        Me.chkPodliczby.Font = New Font(Me.cboDŻ.Font.Name, 11.25 * skalaY, Me.cboDŻ.Font.Style, Me.cboDŻ.Font.Unit)
        Me.lblDiament.Left = 14 * skalaX
        Me.lblDiament.Top = 108 * skalaY
        Me.lblDiament.Width = 101 * skalaX
        Me.lblDiament.Height = 17 * skalaY
        Me.lblDiament.Font = New Font(Me.lblDiament.Font.Name, 11.25 * skalaY, Me.lblDiament.Font.Style, Me.lblDiament.Font.Unit)
        Me.cboDiament.Left = 14 * skalaX
        Me.cboDiament.Top = 128 * skalaY
        Me.cboDiament.Width = 282 * skalaX
        Me.cboDiament.Height = 25 * skalaY
        Me.cboDiament.Font = New Font(Me.cboDiament.Font.Name, 11.25 * skalaY, Me.cboDiament.Font.Style, Me.cboDiament.Font.Unit)

        Me.optKwadrat.Left = 14 * skalaX
        Me.optKwadrat.Top = 161 * skalaY
        Me.optKwadrat.Width = 155 * skalaX
        Me.optKwadrat.Height = 21 * skalaY
        Me.optKwadrat.Font = New Font(Me.optKwadrat.Font.Name, 11.25 * skalaY, Me.optKwadrat.Font.Style, Me.optKwadrat.Font.Unit)
        Me.optDiagram.Left = 167 * skalaX
        Me.optDiagram.Top = 161 * skalaY
        Me.optDiagram.Width = 134 * skalaX
        Me.optDiagram.Height = 21 * skalaY
        Me.optDiagram.Font = New Font(Me.optDiagram.Font.Name, 11.25 * skalaY, Me.optDiagram.Font.Style, Me.optDiagram.Font.Unit)

        Me.chkLiczby.Left = 14 * skalaX
        Me.chkLiczby.Top = 184 * skalaY
        Me.chkLiczby.Width = 300 * skalaX
        Me.chkLiczby.Height = 34 * skalaY
        ' This checkbox and cmdDefinicje use a 9-point base instead of 11.25 and take their style
        ' from chkY. With skalaY = 1.2 they get 10.8 points.
        Me.chkLiczby.Font = New Font(Me.chkLiczby.Font.Name, 9 * skalaY, Me.chkY.Font.Style, Me.chkLiczby.Font.Unit)

        Me.cmdDefinicje.Left = 14 * skalaX
        Me.cmdDefinicje.Top = 222 * skalaY
        Me.cmdDefinicje.Width = 282 * skalaX
        Me.cmdDefinicje.Height = 27 * skalaY
        Me.cmdDefinicje.Font = New Font(Me.chkLiczby.Font.Name, 9 * skalaY, Me.chkY.Font.Style, Me.chkLiczby.Font.Unit)
    End Sub

#End Region

#Region "Alfabet"

    ''' <summary>
    ''' lbl1 holds the letter labels and lbl2 the matching text boxes, paired by index. Both arrays
    ''' must list the same 36 controls in the same order, and the loop bounds of 35 must change if
    ''' either array changes length.
    ''' </summary>
    Private Sub panAlfabet_Resize(sender As System.Object, e As System.EventArgs) Handles panAlfabet.Resize

        Dim lbl1 As Control()
        Dim lbl2 As Control()

        lbl1 = New Control() {lblA, lblB, lblC, lblD, lblE, lblF, lblG, lblH, lblI, lblJ, lblK, lblL, lblM,
            lblN, lblO, lblP, lblQ, lblR, lblS, lblT, lblU, lblV, lblW, lblX, lblY, lblZ, lblAnd, lblA1, lblC1,
            lblE1, lblL1, lblN1, lblO1, lblS1, lblZ1, lblZ2}
        lbl2 = New Control() {txtA, txtB, txtC, txtD, txtE, txtF, txtG, txtH, txtI, txtJ, txtK, txtL, txtM,
            txtN, txtO, txtP, txtQ, txtR, txtS, txtT, txtU, txtV, txtW, txtX, txtY, txtZ, txtAnd, txtA1, txtC1,
            txtE1, txtL1, txtN1, txtO1, txtS1, txtZ1, txtZ2}

        Dim i As Short

        For i = 0 To 35
            ' i Mod 9 picks the column and Int(i / 9) the row, giving four rows of nine cells, 32
            ' units apart across and 60 down. For i = 10 that is column 1, row 1, so the label
            ' goes to Left 52, Top 70.
            lbl1(i).Left = (20 + 32 * (i Mod 9)) * skalaX
            lbl1(i).Top = (10 + 60 * Int(i / 9)) * skalaY
            lbl1(i).Width = 23 * skalaX
            lbl1(i).Height = 22 * skalaY
            lbl1(i).Font = New Font(lbl1(i).Font.Name, 11.25 * skalaY, lbl1(i).Font.Style, lbl1(i).Font.Unit)
        Next
        For i = 0 To 35
            ' Each text box sits 4 units left of its label and starts 4 units below the label's
            ' bottom edge (10 + 22 + 4 = 36). So i = 10 places it at Left 48, Top 96.
            lbl2(i).Left = (16 + 32 * (i Mod 9)) * skalaX
            lbl2(i).Top = (36 + 60 * Int(i / 9)) * skalaY
            lbl2(i).Width = 26 * skalaX
            lbl2(i).Height = 29 * skalaY
            lbl2(i).Font = New Font(lbl2(i).Font.Name, 11.25 * skalaY, lbl2(i).Font.Style, lbl2(i).Font.Unit)
        Next
        Me.cmdExit.Left = 290 * skalaX
        ' Top stays 0 at any scale, keeping the close button on the panel's top edge; this
        ' button's font is not rescaled.
        Me.cmdExit.Top = 0
        Me.cmdExit.Width = 24 * skalaX
        Me.cmdExit.Height = 24 * skalaY

    End Sub

#End Region

#Region "Forma"

    ''' <summary>
    ''' The frames stack vertically, with the two checkboxes between the first and second.
    ''' fraOrientacja ends at 12 + 45 = 57, the checkboxes cover 63 to 104, fraDruk spans 110 to 190
    ''' and fraOffice starts at 195.
    ''' </summary>
    Private Sub panForma_Resize(sender As System.Object, e As System.EventArgs) Handles panForma.Resize
        Me.fraOrientacja.Left = 17 * skalaX
        Me.fraOrientacja.Top = 12 * skalaY
        Me.fraOrientacja.Width = 267 * skalaX
        Me.fraOrientacja.Height = 45 * skalaY
        Me.fraOrientacja.Font = New Font(Me.fraOrientacja.Font.Name, 11.25 * skalaY,
                Me.fraOrientacja.Font.Style, Me.fraOrientacja.Font.Unit)
        Me.optPion.Left = 24 * skalaX
        Me.optPion.Top = 22 * skalaY
        Me.optPion.Width = 82 * skalaX
        Me.optPion.Height = 21 * skalaY
        Me.optPion.Font = New Font(Me.optPion.Font.Name, 11.25 * skalaY,
             Me.optPion.Font.Style, Me.optPion.Font.Unit)
        Me.optPoziom.Left = 137 * skalaX
        Me.optPoziom.Top = 22 * skalaY
        Me.optPoziom.Width = 84 * skalaX
        Me.optPoziom.Height = 21 * skalaY
        Me.optPoziom.Font = New Font(Me.optPoziom.Font.Name, 11.25 * skalaY,
             Me.optPoziom.Font.Style, Me.optPoziom.Font.Unit)
        Me.chkCentruj.Left = 41 * skalaX
        Me.chkCentruj.Top = 63 * skalaY
        Me.chkCentruj.Width = 219 * skalaX
        Me.chkCentruj.Height = 21 * skalaY
        Me.chkCentruj.Font = New Font(Me.chkCentruj.Font.Name, 11.25 * skalaY,
             Me.chkCentruj.Font.Style, Me.chkCentruj.Font.Unit)
        Me.chkStylXP.Left = 41 * skalaX
        Me.chkStylXP.Top = 83 * skalaY
        Me.chkStylXP.Width = 134 * skalaX
        Me.chkStylXP.Height = 21 * skalaY
        Me.chkStylXP.Font = New Font(Me.chkCentruj.Font.Name, 11.25 * skalaY,
             Me.chkCentruj.Font.Style, Me.chkCentruj.Font.Unit)
        Me.fraDruk.Left = 17 * skalaX
        Me.fraDruk.Top = 110 * skalaY
        Me.fraDruk.Width = 267 * skalaX
        Me.fraDruk.Height = 80 * skalaY
        Me.fraDruk.Font = New Font(Me.fraDruk.Font.Name, 11.25 * skalaY,
                Me.fraDruk.Font.Style, Me.fraDruk.Font.Unit)
        Me.optKolor.Left = 24 * skalaX
        Me.optKolor.Top = 22 * skalaY
        Me.optKolor.Width = 137 * skalaX
        Me.optKolor.Height = 21 * skalaY
        Me.optKolor.Font = New Font(Me.optKolor.Font.Name, 11.25 * skalaY,
             Me.optKolor.Font.Style, Me.optKolor.Font.Unit)
        Me.optMono.Left = 24 * skalaX
        Me.optMono.Top = 42 * skalaY
        Me.optMono.Width = 159 * skalaX
        Me.optMono.Height = 21 * skalaY
        Me.optMono.Font = New Font(Me.optMono.Font.Name, 11.25 * skalaY,
             Me.optMono.Font.Style, Me.optMono.Font.Unit)
        Me.chkPDF.Left = 24 * skalaX
        Me.chkPDF.Top = 62 * skalaY
        Me.chkPDF.Width = 251 * skalaX
        Me.chkPDF.Height = 21 * skalaY
        ' chkPDF borrows the face, style and unit of chkY from the numerology panel instead of
        ' using its own.
        Me.chkPDF.Font = New Font(Me.chkY.Font.Name, 11.25 * skalaY,
             Me.chkY.Font.Style, Me.chkY.Font.Unit)

        Me.fraOffice.Left = 17 * skalaX
        Me.fraOffice.Top = 195 * skalaY
        Me.fraOffice.Width = 267 * skalaX
        Me.fraOffice.Height = 55 * skalaY
        ' fraOffice copies fraDruk's font, and the two office options copy optMono's, so they
        ' follow those source controls' face and style.
        Me.fraOffice.Font = New Font(Me.fraDruk.Font.Name, 11.25 * skalaY,
                Me.fraDruk.Font.Style, Me.fraDruk.Font.Unit)
        Me.optWord.Left = 24 * skalaX
        Me.optWord.Top = 16 * skalaY
        Me.optWord.Width = 96 * skalaX
        Me.optWord.Height = 42 * skalaY
        Me.optWord.Font = New Font(Me.optMono.Font.Name, 11.25 * skalaY,
             Me.optMono.Font.Style, Me.optMono.Font.Unit)
        Me.optOpen.Left = 129 * skalaX
        Me.optOpen.Top = 16 * skalaY
        Me.optOpen.Width = 132 * skalaX
        Me.optOpen.Height = 42 * skalaY
        Me.optOpen.Font = New Font(Me.optMono.Font.Name, 11.25 * skalaY,
             Me.optMono.Font.Style, Me.optMono.Font.Unit)
    End Sub

#End Region

#Region "Definje z podręcznika"

    ''' <summary>
    ''' Each array is declared with upper bound 5 but filled and read only at 1 to 5, so index 0
    ''' stays unused and author i lands in grid row i - 1. Inside this method, autor, LD and the
    ''' other names are these local arrays, which hide the grid column fields of the same names used
    ''' in dgvDefin_Resize.
    ''' </summary>
    Private Sub cmdDefinicje_Click(sender As System.Object, e As System.EventArgs) Handles cmdDefinicje.Click
        Dim autor(5) As String
        Dim LD(5) As String
        Dim LR(5) As String
        Dim CE(5) As String
        Dim LM(5) As String
        Dim PR(5) As String
        Dim diament(5) As String
        Dim i As Byte

        ' If this width change raises panDefin.Resize, that handler first sets the grid's width to
        ' 955 units, and the next line then leaves it at 952.
        Me.panDefin.Width = 968 * skalaX
        Me.dgvDefin.Width = 952 * skalaX

        Me.panDefin.Visible = True
        Me.panDefin.BringToFront()

        ' Clearing first means a repeated click rebuilds the five rows instead of appending
        ' another set.
        Me.dgvDefin.Rows.Clear()

        autor(1) = "Natasza Czarmińska"
        LD(1) = "Liczba Duszy"
        LR(1) = "Liczba Realizacji Intymnej"
        CE(1) = "Liczba Ekspresji"
        ' Nothing leaves the cell empty. The seven values in each row fill the columns in the
        ' order author, LD, LR, CE, LM, PR, diament, and the cell indexes below rely on that
        ' order.
        LM(1) = Nothing
        PR(1) = Nothing
        ' vbCrLf splits the text into separate lines within one cell. The row height of 60 set
        ' below is in pixels and is not multiplied by skalaY.
        diament(1) = "dekoracje" & vbCrLf & "cykl formujący, twórczy, współpracy" & vbCrLf & "wyzwania"

        autor(2) = " Małgorzata Brzoza"
        LD(2) = "Węwnętrzna liczba duszy"
        LR(2) = "Zewnętrzna liczba realizacji"
        CE(2) = "Cele życiowej ekspresji"
        LM(2) = Nothing
        PR(2) = "Przyszłość"
        diament(2) = "warunki zewnętrzne" & vbCrLf & "cykl formujący, produktywny, żniwny" & vbCrLf & "wyzwania"

        autor(3) = "Gladys Lobos"
        LD(3) = "Wnętrze"
        LR(3) = "Ekspresja zewnętrzna"
        CE(3) = "Cele życiowe"
        LM(3) = Nothing
        PR(3) = "Przeznaczenie"
        diament(3) = Nothing

        autor(4) = "Helen Hichcock"
        LD(4) = "Liczba Duszy"
        LR(4) = "Liczba Osobowości"
        CE(4) = "Liczba Przeznaczenia"
        LM(4) = "Liczba Mocy"
        PR(4) = Nothing
        diament(4) = "punkty zwrotne" & vbCrLf & "wyzwania"

        autor(5) = "Jules Silver"
        LD(5) = "Liczba imienia"
        LR(5) = "Liczba serca"
        CE(5) = "Liczba osobista"
        LM(5) = Nothing
        PR(5) = Nothing
        diament(5) = Nothing

        Me.panDefin.BringToFront()
        For i = 1 To 5
            Me.dgvDefin.Rows.Add(autor(i), LD(i), LR(i), CE(i), LM(i), PR(i), diament(i))
            Me.dgvDefin.Rows(i - 1).Height = 60
        Next i
        ' Cell indexes follow the Rows.Add order: Cells(1) is LD, Cells(4) is LM, Cells(5) is PR
        ' and Cells(6) is diament. Rows 0 to 3 are authors 1 to 4, and each listed cell gets the
        ' same light yellow separately.
        Me.dgvDefin.Rows(0).Cells(1).Style.BackColor = Color.FromArgb(255, 255, 128)
        Me.dgvDefin.Rows(0).Cells(2).Style.BackColor = Color.FromArgb(255, 255, 128)
        Me.dgvDefin.Rows(1).Cells(1).Style.BackColor = Color.FromArgb(255, 255, 128)
        Me.dgvDefin.Rows(1).Cells(2).Style.BackColor = Color.FromArgb(255, 255, 128)
        Me.dgvDefin.Rows(1).Cells(3).Style.BackColor = Color.FromArgb(255, 255, 128)
        Me.dgvDefin.Rows(1).Cells(6).Style.BackColor = Color.FromArgb(255, 255, 128)
        Me.dgvDefin.Rows(2).Cells(5).Style.BackColor = Color.FromArgb(255, 255, 128)
        Me.dgvDefin.Rows(3).Cells(1).Style.BackColor = Color.FromArgb(255, 255, 128)
        Me.dgvDefin.Rows(3).Cells(4).Style.BackColor = Color.FromArgb(255, 255, 128)
    End Sub

    ''' <summary>
    ''' Undoes the click handler by sending the panel behind the other controls and hiding it. Its
    ''' rows stay in the grid until the next click clears them.
    ''' </summary>
    Private Sub cmdWyjdź_Click(sender As System.Object, e As System.EventArgs) Handles cmdWyjdź.Click
        Me.panDefin.SendToBack()
        Me.panDefin.Visible = False
    End Sub

    ''' <summary>
    ''' The grid spans 6 to 961 and the 24-unit close button sits at 940 over its top-right corner,
    ''' both inside the 968-unit panel. lblDefin starts at 230, just below the grid's bottom edge at
    ''' 6 + 219 = 225.
    ''' </summary>
    Private Sub panDefin_Resize(sender As System.Object, e As System.EventArgs) Handles panDefin.Resize
        Me.dgvDefin.Left = 6 * skalaX
        Me.dgvDefin.Top = 6 * skalaY
        Me.dgvDefin.Width = 955 * skalaX
        Me.dgvDefin.Height = 219 * skalaY
        Me.dgvDefin.Font = New Font(Me.chkLiczby.Font.Name, 8.25 * skalaY, Me.chkY.Font.Style, Me.chkLiczby.Font.Unit)

        Me.cmdWyjdź.Left = 940 * skalaX
        Me.cmdWyjdź.Top = 1 * skalaY
        Me.cmdWyjdź.Width = 24 * skalaX
        Me.cmdWyjdź.Height = 24 * skalaY

        Me.lblDefin.Left = 9 * skalaX
        Me.lblDefin.Top = 230 * skalaY
        Me.lblDefin.Width = 393 * skalaX
        Me.lblDefin.Height = 15 * skalaY
        Me.lblDefin.Font = New Font(Me.lblDefin.Font.Name, 9 * skalaY, Me.lblDefin.Font.Style, Me.lblDefin.Font.Unit)
    End Sub

    Private Sub dgvDefin_Resize(sender As System.Object, e As System.EventArgs) Handles dgvDefin.Resize
        ' While blokuj is True, the fonts and column widths keep their current values.
        If blokuj Then Exit Sub

        ' Only the size changes, to 8.25 times skalaY; face, style and unit come from the current
        ' cell style. Alternating rows get the same size so both row kinds match.
        Me.dgvDefin.DefaultCellStyle.Font = New Font(Me.dgvDefin.DefaultCellStyle.Font.Name, 8.25 * skalaY, Me.dgvDefin.DefaultCellStyle.Font.Style, _
            Me.dgvDefin.DefaultCellStyle.Font.Unit)
        Me.dgvDefin.AlternatingRowsDefaultCellStyle.Font = New Font(Me.dgvDefin.AlternatingRowsDefaultCellStyle.Font.Name, 8.25 * skalaY, _
            Me.dgvDefin.AlternatingRowsDefaultCellStyle.Font.Style, Me.dgvDefin.AlternatingRowsDefaultCellStyle.Font.Unit)

        ' The seven widths add up to 4 × 135 + 2 × 110 + 195 = 955 design units, the grid width
        ' set in panDefin_Resize, so the columns and the grid scale together.
        Me.autor.Width = 135 * skalaX
        Me.LD.Width = 135 * skalaX
        Me.LR.Width = 135 * skalaX
        Me.CE.Width = 135 * skalaX
        Me.LM.Width = 110 * skalaX
        Me.PR.Width = 110 * skalaX
        Me.diament.Width = 195 * skalaX
    End Sub
#End Region

End Class
