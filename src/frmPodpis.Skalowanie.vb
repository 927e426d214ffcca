' Handles the signature and pseudonym panels of the form. Mouse-up handlers clear a red highlight
' from pseudonym letter labels, and a mouse-move handler clears `zn` once the left button is
' released. The accept button joins the signature labels into `Podpis` and the pseudonym labels
' into `Pseudonim`. It turns each into a number through `ObliczNumerBis`, `numereczek` and the
' shared `n0`/`n1` fields, checks the vowel fields, and then passes control to `frmPseudonim`. The
' resize handlers place every control from the stored `karta*` geometry tables, scaled by
' `skalaX`/`skalaY`, which the form-level resize sets before the panel handlers use them.
Partial Public Class frmPodpis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A mouse-up only restores a label that is currently red, back to the `wybraneMiasta` colour
    ''' pair. Labels in any other colour keep it.
    ''' </summary>
    Private Sub lblPseudoB14_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudoB14.MouseUp
        If lblPseudoB14.BackColor = Color.Red Then
            lblPseudoB14.BackColor = wybraneMiasta
            lblPseudoB14.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB15_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudoB15.MouseUp
        If lblPseudoB15.BackColor = Color.Red Then
            lblPseudoB15.BackColor = wybraneMiasta
            lblPseudoB15.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the B14 and B15 handlers, for this one label.
    ''' </summary>
    Private Sub lblPseudoB16_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudoB16.MouseUp
        If lblPseudoB16.BackColor = Color.Red Then
            lblPseudoB16.BackColor = wybraneMiasta
            lblPseudoB16.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB17_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudoB17.MouseUp
        If lblPseudoB17.BackColor = Color.Red Then
            lblPseudoB17.BackColor = wybraneMiasta
            lblPseudoB17.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB18_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudoB18.MouseUp
        If lblPseudoB18.BackColor = Color.Red Then
            lblPseudoB18.BackColor = wybraneMiasta
            lblPseudoB18.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB19_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudoB19.MouseUp
        If lblPseudoB19.BackColor = Color.Red Then
            lblPseudoB19.BackColor = wybraneMiasta
            lblPseudoB19.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub fraPseudonim_MouseMove(sender As Object, e As MouseEventArgs) Handles fraPseudonim.MouseMove
        ' Any move over the panel without the left button held drops `zn`, so a later mouse-up
        ' elsewhere has nothing carried over.
        If Control.MouseButtons <> MouseButtons.Left Then zn = Nothing
    End Sub

    Private Sub cmdAkceptuj_Click(sender As Object, e As EventArgs) Handles cmdAkceptuj.Click
        ' The 24 signature cells are kept in display order, so the joined text reads left to
        ' right.
        Dim podpisy() As Label = {lblPodpis0, lblPodpis1, lblPodpis2, lblPodpis3, lblPodpis4, lblPodpis5, lblPodpis6,
            lblPodpis7, lblPodpis8, lblPodpis9, lblPodpis10, lblPodpis11, lblPodpis12, lblPodpis13,
            lblPodpis14, lblPodpis15, lblPodpis16, lblPodpis17, lblPodpis18, lblPodpis19, lblPodpis20,
            lblPodpis21, lblPodpis22, lblPodpis23}

        ' `wyraz` starts as Nothing. Concatenating Nothing with a string yields that string, so
        ' the first cell is not preceded by anything.
        wyraz = Nothing
        For i As Byte = 0 To 23 Step 1
            wyraz = wyraz + podpisy(i).Text
        Next
        Podpis = wyraz

        ' `n1` accumulates one `n0` per character position of `Podpis`, using `ObliczNumerBis(i)`
        ' for position i. An empty signature skips the loop and leaves `n1` at 0.
        n1 = 0
        For i As Byte = 1 To Len(Podpis) Step 1
            ObliczNumerBis(i)
            n1 += n0
        Next
        ' `numereczek` works on the shared `n1`. Its result becomes `ObecnyPodpis`.
        numereczek()
        ObecnyPodpis = n1

        'znak życia
        numereczek()
        ' `numereczek` runs a second time on the value already stored in `ObecnyPodpis`, and that
        ' result is kept as `podpisik`.
        podpisik = n1

        ' `DrogaŻycia` goes through the same `n1` routine. This must happen before the next step,
        ' which adds `DrogaŻ` and `podpisik`.
        n1 = DrogaŻycia
        numereczek()
        DrogaŻ = n1

        n1 = DrogaŻ + podpisik
        numereczek()
        Przeznaczenie = n1
        '----------------------------
        jakosc = txtJakość.Text
        ' The text boxes are compared as exact strings. Any difference, even in spaces, stops the
        ' pseudonym step and shows the message instead.
        If txtObecna.Text = txtOczekiwana.Text Then
            'uzupełnianie pseudonimu do 24 liter
            wyraz = Nothing
            ' `lblPseudo` is indexed from 0 to 23, matching the 24 pseudonym cells.
            For i As Byte = 0 To 23 Step 1
                wyraz = wyraz + lblPseudo(i).Text
            Next
            ' `Trim` drops leading and trailing spaces, so blank cells at either end add nothing
            ' to `Len(Pseudonim)` in the loop below.
            Pseudonim = Trim(wyraz)

            'tworzenie celów Ekspresji
            n1 = 0
            For i As Byte = 1 To Len(Pseudonim) Step 1
                ObliczNumerBis(i)
                n1 += n0
            Next
            numereczek()
            CeleEkspresji = n1

            'wszystko jest okej więc tworzenie Twej istoty idzie dalej za pomocą Alchemii (Psyche)
            frmEzo.Hide()
            Me.Hide()
            frmPseudonim.Show()
            frmEzo.Show()
        Else
            MsgBox("Oczekiwana wibracja samogłosek jest różna od obecnej", vbExclamation, "Tworzenie pseudonimu")
        End If
    End Sub

    ''' <summary>
    ''' Holds 86 controls. Index i takes its stored geometry from entry i + 292 of the `karta*`
    ''' tables, covering entries 292 to 377.
    ''' </summary>
    Private Sub fraPodpis_Resize(sender As Object, e As EventArgs) Handles fraPodpis.Resize
        Dim domysl() As Control = {lblPodpis0, lblPodpis1, lblPodpis2, lblPodpis3, lblPodpis4, lblPodpis5, lblPodpis6,
            lblPodpis7, lblPodpis8, lblPodpis9, lblPodpis10, lblPodpis11, lblPodpis12, lblPodpis13,
            lblPodpis14, lblPodpis15, lblPodpis16, lblPodpis17, lblPodpis18, lblPodpis19, lblPodpis20,
            lblPodpis21, lblPodpis22, lblPodpis23, lblPodpisik, lblInfo, lblPodpisA0, lblPodpisA1,
            lblPodpisA2, lblPodpisA3, lblPodpisA4, lblPodpisA5, lblPodpisA6, lblPodpisA7, lblPodpisA8,
            lblPodpisA9, lblPodpisB0, lblPodpisB1, lblPodpisB2, lblPodpisB3, lblPodpisB4, lblPodpisB5,
            lblPodpisB6, lblPodpisB7, lblPodpisB8, lblPodpisB9, lblPodpisC0, lblPodpisC1, lblPodpisC2,
            lblPodpisC3, lblPodpisC4, lblPodpisC5, lblPodpisC6, lblPodpisC7, lblPodpisC8, lblPodpisC9,
            lblPodpisD0, lblPodpisD1, lblPodpisD2, lblPodpisD3, lblPodpisD4, lblPodpisD5, lblPodpisD6,
            lblPodpisD7, lblPodpisD8, lblPodpisE0, lblPodpisE2, lblPodpisE4, lblPodpisE5, lblPodpisE7,
            lblPodpisF0, lblPodpisF2, lblPodpisF4, lblPodpisF7, lblData, Data, lblPrzeznaczenie, txtDrogaŻycia,
            txtObecnyPodpis, txtPrzyszłość, lblJakość, txtJakość, cmdZeruj, cmdAnuluj1, cmdAkceptuj1, cmdAkceptuj}

        ' While `blokuj` is set, the panel keeps its controls where they are.
        If Not blokuj Then
            For i As Int16 = 0 To 85 Step 1
                ' Each stored value is multiplied by the current scale and rounded. For example, a
                ' stored left of 100 with `skalaX` 1.5 gives 150.
                domysl(i).Left = Math.Round(kartaL(i + 292) * skalaX)
                domysl(i).Top = Math.Round(kartaT(i + 292) * skalaY)
                domysl(i).Width = Math.Round(kartaW(i + 292) * skalaX)
                domysl(i).Height = Math.Round(kartaH(i + 292) * skalaY)
                ' A new `Font` is built with the same name, style and unit, sized by `skalaY`
                ' only. A stored size of 10 with `skalaY` 2 gives 20.
                domysl(i).Font = New Font(domysl(i).Font.Name,
                                          kartaF(i + 292) * skalaY,
                                          domysl(i).Font.Style,
                                          domysl(i).Font.Unit)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Holds 131 controls, mapped to table entries 378 to 508. This keeps them directly after the
    ''' signature panel's range.
    ''' </summary>
    Private Sub fraPseudonim_Resize(sender As Object, e As EventArgs) Handles fraPseudonim.Resize
        Dim domysl() As Control = {lblPseudo0, lblPseudo1, lblPseudo2, lblPseudo3, lblPseudo4, lblPseudo5,
            lblPseudo6, lblPseudo7, lblPseudo8, lblPseudo9, lblPseudo10, lblPseudo11, lblPseudo12,
            lblPseudo13, lblPseudo14, lblPseudo15, lblPseudo16, lblPseudo17, lblPseudo18, lblPseudo19,
            lblPseudo20, lblPseudo21, lblPseudo22, lblPseudo23, lblPseudonim, lblInfo1, lblPseudoA0,
            lblPseudoA1, lblPseudoA2, lblPseudoA3, lblPseudoA4, lblPseudoA5, lblPseudoA6, lblPseudoA7,
            lblPseudoA8, lblPseudoA9, lblPseudoA10, lblPseudoA11, lblPseudoA12, lblPseudoA13, lblPseudoA14,
            lblPseudoA15, lblPseudoA16, lblPseudoA17, lblPseudoA18, lblPseudoA19, lblPseudoA20, lblPseudoA21,
            lblPseudoA22, lblPseudoA23, lblPseudoB0, lblPseudoB1, lblPseudoB2, lblPseudoB3, lblPseudoB4,
            lblPseudoB5, lblPseudoB6, lblPseudoB7, lblPseudoB8, lblPseudoB9, lblPseudoB10, lblPseudoB11,
            lblPseudoB12, lblPseudoB13, lblPseudoB14, lblPseudoB15, lblPseudoB16, lblPseudoB17, lblPseudoB18,
            lblPseudoB19, lblPseudoB20, lblPseudoB21, lblPseudoB22, lblPseudoB23, lblPseudoC0, lblPseudoC1,
            lblPseudoC2, lblPseudoC3, lblPseudoC4, lblPseudoC5, lblPseudoC6, lblPseudoC7, lblPseudoC8,
            lblPseudoC9, lblPseudoC10, lblPseudoC11, lblPseudoC12, lblPseudoC13, lblPseudoC14, lblPseudoC15,
            lblPseudoC16, lblPseudoC17, lblPseudoC18, lblPseudoC19, lblPseudoC20, lblPseudoC21, lblPseudoC22,
            lblPseudoC23, lblPseudoD0, lblPseudoD1, lblPseudoD2, lblPseudoD3, lblPseudoD4, lblPseudoD5,
            lblPseudoD6, lblPseudoD7, lblPseudoD8, lblPseudoD9, lblPseudoD10, lblPseudoD11, lblPseudoD12,
            lblPseudoD13, lblPseudoD14, lblPseudoD15, lblPseudoD16, lblPseudoD17, lblPseudoD18, lblPseudoD19,
            lblPseudoD20, lblPseudoD21, lblPseudoD22, lblPseudoD23, lblSamogłoski1, txtObecna, lblSamogłoski2,
            txtOczekiwana, lblSamogłoski, cboSamogłoski, cmdZeruj1, cmdAnuluj2, cmdAkceptuj2}

        If Not blokuj Then
            For i As Int16 = 0 To 130 Step 1
                domysl(i).Left = Math.Round(kartaL(i + 378) * skalaX)
                domysl(i).Top = Math.Round(kartaT(i + 378) * skalaY)
                domysl(i).Width = Math.Round(kartaW(i + 378) * skalaX)
                domysl(i).Height = Math.Round(kartaH(i + 378) * skalaY)
                domysl(i).Font = New Font(domysl(i).Font.Name,
                                          kartaF(i + 378) * skalaY,
                                          domysl(i).Font.Style,
                                          domysl(i).Font.Unit)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The two panels use entries 290 and 291, just before the ranges used by their own controls.
    ''' </summary>
    Private Sub frmPodpis_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim domysl() As Control = {fraPodpis, fraPseudonim}

        ' Scaling happens only while `forma` is "Podpis".
        If forma = "Podpis" Then
            ' With `lupka` set, the scale is the form size over a 990 by 636 base. For example, a
            ' width of 1485 gives `skalaX` 1.5. Otherwise the stored layout is used unscaled.
            If lupka = True Then
                skalaX = Me.Width / 990
                skalaY = Me.Height / 636
            Else
                skalaX = 1
                skalaY = 1
            End If

            ' A zero scale would make every control zero-sized and give `Font` a size of 0, which
            ' its constructor rejects.
            If skalaX = 0 Or skalaY = 0 Then Exit Sub

            Me.BackgroundImage = Nothing

            If Not blokuj Then
                For i As Int16 = 0 To 1 Step 1
                    domysl(i).Left = Math.Round(kartaL(i + 290) * skalaX)
                    domysl(i).Top = Math.Round(kartaT(i + 290) * skalaY)
                    domysl(i).Width = Math.Round(kartaW(i + 290) * skalaX)
                    domysl(i).Height = Math.Round(kartaH(i + 290) * skalaY)
                    domysl(i).Font = New Font(domysl(i).Font.Name,
                                              kartaF(i + 290) * skalaY,
                                              domysl(i).Font.Style,
                                              domysl(i).Font.Unit)
                Next
            End If
            ' After the panels are placed, the form is sized from `frmEzo`: 20 narrower and 43
            ' shorter.
            Me.Width = frmEzo.Width - 20
            Me.Height = frmEzo.Height - 43
        End If
    End Sub

End Class
