' Drives the pseudonym form, using values kept in shared variables rather than passed as
' arguments. On each activation it fits itself inside frmEzo. When odkryj is "numer" it reduces
' the shared numbers and fills the combo boxes. Otherwise, when Akcept is set, it records the
' accepted signature in the parallel arrays podpisy, pis, dropodprze and ocena, which ij counts,
' and files its index under a row of pisy whose length ilepis holds. Selecting in cboPrzeznaczenie
' reads those rows, Czyść empties them, and the accept and correct buttons hand results to
' frmNumer or frmPodpis.
Imports VB = Microsoft.VisualBasic
Partial Public Class frmPseudonim
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Runs every time the form regains focus, not only once, so each branch below must tolerate
    ''' being repeated.
    ''' </summary>
    Private Sub frmPseudonim_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Left = 0
        Me.Top = 0
        forma = "Pseudonim"
        ' Size is taken from the parent frmEzo with fixed margins, so resizing the parent changes
        ' this form on its next activation.
        Me.Height = frmEzo.Height - 43
        Me.Width = frmEzo.Width - 20
        ' Shared state is loaded first because both branches below read it.
        wczytajPseudonimLocal()

        Dim i As Short
        Dim j As Short
        ' The "numer" branch rebuilds everything from the shared numbers. cmdAkceptuj sets odkryj
        ' to "powrót", so later activations skip this branch.
        If odkryj = "numer" Then
            txtPłeć.Text = Plec
            If cboPseudonim.Text <> "" Then lblPseudonim.Text = "Obecny Pseudonim"
            ' numereczek is fed and read through the shared n1. Values of 9 or less skip it and
            ' leave DrogaŻ as it was.
            If DrogaŻycia > 9 Then
                n1 = DrogaŻycia
                numereczek()
                DrogaŻ = n1
            End If
            ' For two digits this adds the first and last digit of the decimal text, e.g. 47 gives
            ' 4 + 7 = 11. For three digits the middle one is ignored: 123 gives 1 + 3 = 4.
            If ObecnyPodpis > 9 Then
                podpisik = CByte(VB.Left(ObecnyPodpis.ToString, 1)) + CByte(VB.Right(ObecnyPodpis.ToString, 1))
            Else
                podpisik = ObecnyPodpis
            End If
            ' Przeznaczenie combines the reduced DrogaŻ and podpisik, passing their sum through
            ' numereczek again.
            n1 = DrogaŻ + podpisik
            numereczek()
            Przeznaczenie = n1
            ' These check boxes are disabled in Load, so they only display the shared flags.
            chkUży1.Checked = Uzy1
            chkUży2.Checked = Uzy2
            chkUży3.Checked = Uzy3
            chkUży4.Checked = Uzy4
            chkUży5.Checked = Uzy5
            chkUży6.Checked = Uzy6
            chkAkt1.Checked = Akt1
            chkAkt2.Checked = Akt2
            chkAkt3.Checked = Akt3
            chkAkt4.Checked = Akt4
            chkAkt5.Checked = Akt5
            chkAkt6.Checked = Akt6
            txtDrogaŻycia.Text = DrogaŻycia.ToString
            ' LiczbaDuszy and LiczbaRealizacji are reduced separately into n3 and n4. Their sum is
            ' then reduced again and left in n1.
            n1 = LiczbaDuszy
            numereczek()
            n3 = n1
            n1 = LiczbaRealizacji
            numereczek()
            n4 = n1
            n1 = n3 + n4
            numereczek()
            ' VB.Str puts a leading space before a non-negative number, so the first field starts
            ' with a space. Other code compares against strings built the same way.
            cboCele.Text = VB.Str(n3) & Space(4) & n4.ToString & Space(4) & n1.ToString

            SprawdźLiczby()

            ' The signature fields are filled only when Podpis holds something other than blanks.
            If Trim(Podpis) <> vbNullString Then
                cboPodpis.Text = Podpis
                SprawdźPodpis(DrogaŻ, podpisik)

                ' Clearing the items leaves only the composed text in the box, so no list entry
                ' matches it until the list is refilled.
                cboPrzeznaczenie.Items.Clear()

                cboPrzeznaczenie.Text = VB.Str(DrogaŻ) & Space(4) & podpisik.ToString & Space(4) & Przeznaczenie.ToString
            End If

            ObliczBazę()

            ' The pseudonym content check is skipped while the pseudonym box is blank.
            If Trim(cboPseudonim.Text) <> vbNullString Then
                SprawdźZawartośćPseudo()
            End If
        ElseIf Akcept = True Then
            ' Accept branch. The entry matching the current DrogaŻ, ObecnyPodpis and Przeznaczenie
            ' text selects the signature row to show.
            If Podpis <> vbNullString Then 'obliczmy podpis
                ' i runs from 1 and the item is read at i - 1, so i doubles as a 1-based row index
                ' into pisy and ilepis.
                For i = 1 To cboPrzeznaczenie.Items.Count
                    If CStr(cboPrzeznaczenie.Items(i - 1)) = (VB.Str(DrogaŻ) & Space(4) & ObecnyPodpis.ToString & Space(4) & Przeznaczenie.ToString) Then
                        wyraz = Podpis
                        If jakosc <> "zły" Then
                            ' Linear duplicate scan over the ij stored signatures. When ij is 0
                            ' the body never runs.
                            For j = 0 To ij - 1
                                If wyraz = podpisy(j) Then Exit For
                            Next
                            ' A For loop that finishes without Exit For leaves j equal to ij, so
                            ' this is true only when Podpis was not found.
                            If j = ij Then
                                podpisy(ij) = wyraz
                                pis(ij) = "korekta"
                                dropodprze(ij) = VB.Str(DrogaŻ) & Space(4) & Trim(podpisik.ToString) & Space(4) & Trim(Przeznaczenie.ToString)
                                ' The second digit of the JakośćPodpisu entry picks the row. A
                                ' value of 24, for example, gives the text "24" and row 4, whose
                                ' count is raised before the new index is placed at that position.
                                ik1 = CShort(Mid(JakośćPodpisu(DrogaŻ, podpisik).ToString, 2, 1))
                                ilepis(ik1) = ilepis(ik1) + 1
                                pisy(ik1, ilepis(ik1)) = ij
                                ij = ij + 1
                            End If
                        End If
                        ' Set so a following cboPrzeznaczenie selection rebuilds the signature
                        ' list.
                        klik = True

                        cboPodpis.Items.Clear()
                        ' The list is refilled from row i, the matched item's position, not from
                        ' the row ik1 that was just updated.
                        For j = 1 To ilepis(i)
                            cboPodpis.Items.Add(podpisy(pisy(i, j)))
                        Next
                        cboPrzeznaczenie.Text = VB.Str(DrogaŻ) & Space(4) & ObecnyPodpis.ToString & Space(4) & Przeznaczenie.ToString
                        cboPodpis.Text = Podpis
                        ' The quality text shown is always that of the row's first signature.
                        txtJakość.Text = ocena(pisy(i, 1))
                    End If
                Next
            End If
            ' Adds the accepted pseudonym to the list and selects it.
            If Pseudonim <> vbNullString Then
                cboPseudonim.Items.Add(Pseudonim)
                cboPseudonim.Text = Pseudonim
            End If

        End If
    End Sub
    ''' <summary>
    ''' One-time setup: makes the form an MDI child of frmEzo and fills the lookup strings and the
    ''' JakośćPodpisu grid that the other handlers read.
    ''' </summary>
    Private Sub frmPseudonim_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This array exists only to attach the tooltips below.
        Dim LNumer(8) As Label

        LNumer(0) = lblCyfra0
        LNumer(1) = lblCyfra1
        LNumer(2) = lblCyfra2
        LNumer(3) = lblCyfra3
        LNumer(4) = lblCyfra4
        LNumer(5) = lblCyfra5
        LNumer(6) = lblCyfra6
        LNumer(7) = lblCyfra7
        LNumer(8) = lblCyfra8

        Me.MdiParent = frmEzo
        ' Fixed digit strings stored in shared fields for use by the key and goal routines. celuj
        ' is reset so goal selection starts from zero.
        klucze = "446434455"
        cele = "091507120809131005"
        celeDos = "070404040502040304"
        celeEwe = "021103080307090701"
        celuj = 0
        ' The usage and activity boxes are display-only. Activated sets their state from the
        ' shared flags.
        chkUży1.Enabled = False
        chkUży2.Enabled = False
        chkUży3.Enabled = False
        chkUży4.Enabled = False
        chkUży5.Enabled = False
        chkUży6.Enabled = False
        chkAkt1.Enabled = False
        chkAkt2.Enabled = False
        chkAkt3.Enabled = False
        chkAkt4.Enabled = False
        chkAkt5.Enabled = False
        chkAkt6.Enabled = False
        ' Each dureacel entry has a Dos/Ewe pair under the same index 1 to 9. The strings are
        ' concatenated groups of digits.
        dureacel(1) = "731832437797718729819483898"
        dureacel(2) = "191911123134371382922393933314977178988189999"
        dureacel(3) = "731832729819663887898"
        dureacel(4) = "191123134639911922393933314189369999"
        dureacel(5) = "731437797718729832898819"
        dureacel(6) = "191123911922134988189369999"
        dureacel(7) = "191123933134371911922393314977178189999"
        dureacel(8) = "191134189922123314178369919999"
        dureacel(9) = "731832718729819"
        dureacelDos(1) = "437718729731797819832"
        dureacelEwe(1) = "483898"
        dureacelDos(2) = "123134191911"
        dureacelEwe(2) = "178189314371382393922933977988999"
        dureacelDos(3) = "729731819832"
        dureacelEwe(3) = "663887898"
        dureacelDos(4) = "123134191639"
        dureacelEwe(4) = "189314369393911922933999"
        dureacelDos(5) = "437718729731797"
        dureacelEwe(5) = "819832898"
        dureacelDos(6) = "123191"
        dureacelEwe(6) = "134189369911922988999"
        dureacelDos(7) = "123134191933"
        dureacelEwe(7) = "178189314371393911922977999"
        dureacelDos(8) = "134189191"
        dureacelEwe(8) = "123178314369919922999"
        dureacelDos(9) = "718729731832"
        dureacelEwe(9) = "819"

        ' Each digit label shows the letter group assigned to it.
        ToolTip1.SetToolTip(LNumer(0), "A J S Ą")
        ToolTip1.SetToolTip(LNumer(1), "B K T Ć")
        ToolTip1.SetToolTip(LNumer(2), "C L U Ę")
        ToolTip1.SetToolTip(LNumer(3), "D M V Ł")
        ToolTip1.SetToolTip(LNumer(4), "E N W Ń")
        ToolTip1.SetToolTip(LNumer(5), "F O X Ó")
        ToolTip1.SetToolTip(LNumer(6), "G P Y Ś")
        ToolTip1.SetToolTip(LNumer(7), "H Q Z Ź Ż")
        ToolTip1.SetToolTip(LNumer(8), "I R")
        ' 9 by 9 grid indexed from 1. Zero entries mark pairs with no quality value. The Akcept
        ' branch reads the second digit of the nonzero entries as a row number.
        JakośćPodpisu(1, 1) = 0
        JakośćPodpisu(1, 2) = 31
        JakośćPodpisu(1, 3) = 24
        JakośćPodpisu(1, 4) = 0
        JakośćPodpisu(1, 5) = 0
        JakośćPodpisu(1, 6) = 0
        JakośćPodpisu(1, 7) = 0
        JakośćPodpisu(1, 8) = 32
        JakośćPodpisu(1, 9) = 33
        JakośćPodpisu(2, 1) = 31
        JakośćPodpisu(2, 2) = 0
        JakośćPodpisu(2, 3) = 0
        JakośćPodpisu(2, 4) = 0
        JakośćPodpisu(2, 5) = 0
        JakośćPodpisu(2, 6) = 0
        JakośćPodpisu(2, 7) = 23
        JakośćPodpisu(2, 8) = 24
        JakośćPodpisu(2, 9) = 32
        JakośćPodpisu(3, 1) = 23
        JakośćPodpisu(3, 2) = 0
        JakośćPodpisu(3, 3) = 0
        JakośćPodpisu(3, 4) = 24
        JakośćPodpisu(3, 5) = 0
        JakośćPodpisu(3, 6) = 16
        JakośćPodpisu(3, 7) = 31
        JakośćPodpisu(3, 8) = 32
        JakośćPodpisu(3, 9) = 25
        JakośćPodpisu(4, 1) = 0
        JakośćPodpisu(4, 2) = 0
        JakośćPodpisu(4, 3) = 31
        JakośćPodpisu(4, 4) = 0
        JakośćPodpisu(4, 5) = 0
        JakośćPodpisu(4, 6) = 22
        JakośćPodpisu(4, 7) = 0
        JakośćPodpisu(4, 8) = 23
        JakośćPodpisu(4, 9) = 24
        JakośćPodpisu(5, 1) = 0
        JakośćPodpisu(5, 2) = 23
        JakośćPodpisu(5, 3) = 0
        JakośćPodpisu(5, 4) = 31
        JakośćPodpisu(5, 5) = 0
        JakośćPodpisu(5, 6) = 0
        JakośćPodpisu(5, 7) = 32
        JakośćPodpisu(5, 8) = 0
        JakośćPodpisu(5, 9) = 0
        JakośćPodpisu(6, 1) = 22
        JakośćPodpisu(6, 2) = 0
        JakośćPodpisu(6, 3) = 14
        JakośćPodpisu(6, 4) = 31
        JakośćPodpisu(6, 5) = 0
        JakośćPodpisu(6, 6) = 23
        JakośćPodpisu(6, 7) = 0
        JakośćPodpisu(6, 8) = 0
        JakośćPodpisu(6, 9) = 0
        JakośćPodpisu(7, 1) = 23
        JakośćPodpisu(7, 2) = 31
        JakośćPodpisu(7, 3) = 32
        JakośćPodpisu(7, 4) = 0
        JakośćPodpisu(7, 5) = 0
        JakośćPodpisu(7, 6) = 0
        JakośćPodpisu(7, 7) = 0
        JakośćPodpisu(7, 8) = 0
        JakośćPodpisu(7, 9) = 14
        JakośćPodpisu(8, 1) = 31
        JakośćPodpisu(8, 2) = 32
        JakośćPodpisu(8, 3) = 33
        JakośćPodpisu(8, 4) = 14
        JakośćPodpisu(8, 5) = 0
        JakośćPodpisu(8, 6) = 0
        JakośćPodpisu(8, 7) = 0
        JakośćPodpisu(8, 8) = 0
        JakośćPodpisu(8, 9) = 15
        JakośćPodpisu(9, 1) = 31
        JakośćPodpisu(9, 2) = 32
        JakośćPodpisu(9, 3) = 33
        JakośćPodpisu(9, 4) = 0
        JakośćPodpisu(9, 5) = 0
        JakośćPodpisu(9, 6) = 0
        JakośćPodpisu(9, 7) = 24
        JakośćPodpisu(9, 8) = 0
        JakośćPodpisu(9, 9) = 25
    End Sub

    ''' <summary>
    ''' Choosing a goal discards the current pseudonym and its digit counts before WybierzKlucz
    ''' runs.
    ''' </summary>
    Private Sub cboCele_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCele.SelectedIndexChanged

        Dim eTexti(8) As System.Windows.Forms.TextBox
        Dim eTexto(8) As System.Windows.Forms.TextBox
        Dim z As Short
        eTexti(0) = txtZawPseudo0
        eTexti(1) = txtZawPseudo1
        eTexti(2) = txtZawPseudo2
        eTexti(3) = txtZawPseudo3
        eTexti(4) = txtZawPseudo4
        eTexti(5) = txtZawPseudo5
        eTexti(6) = txtZawPseudo6
        eTexti(7) = txtZawPseudo7
        eTexti(8) = txtZawPseudo8

        eTexto(0) = txtZawCałko0
        eTexto(1) = txtZawCałko1
        eTexto(2) = txtZawCałko2
        eTexto(3) = txtZawCałko3
        eTexto(4) = txtZawCałko4
        eTexto(5) = txtZawCałko5
        eTexto(6) = txtZawCałko6
        eTexto(7) = txtZawCałko7
        eTexto(8) = txtZawCałko8

        ' Each control is repainted immediately so the cleared state shows while WybierzKlucz
        ' works.
        cboCele.Refresh()
        cboPseudonim.Text = vbNullString
        cboPseudonim.Refresh()
        txtLiczby.Text = vbNullString
        txtLiczby.Refresh()
        For z = 0 To 8
            eTexti(z).Text = vbNullString
            eTexti(z).Refresh()
            eTexto(z).Text = vbNullString
            eTexto(z).Refresh()
        Next
        WybierzKlucz()
    End Sub

    Private Sub cboPodpis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPodpis.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Marks that the user opened the list, which allows the next selection change to rebuild the
    ''' signatures.
    ''' </summary>
    Private Sub cboPrzeznaczenie_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrzeznaczenie.DropDown
        klik = True
    End Sub
    ''' <summary>
    ''' klik guards the rebuild so that changes not preceded by DropDown or the Akcept branch do
    ''' nothing. It is reset at the end.
    ''' </summary>
    Private Sub cboPrzeznaczenie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPrzeznaczenie.SelectedIndexChanged
        Dim i As Short
        Dim j As Short
        If klik = True Then
            cboPodpis.Items.Clear()
            ' ik becomes the last row whose first signature's dropodprze text equals the
            ' selection. With no match ik keeps its earlier value.
            For i = 1 To cboPrzeznaczenie.Items.Count 'ustalenie indexu
                If dropodprze(pisy(i, 1)) = cboPrzeznaczenie.Text Then
                    ik = i
                End If
            Next
            ' Lists every signature index stored in row ik, in the order added.
            For j = 1 To ilepis(ik)
                cboPodpis.Items.Add(podpisy(pisy(ik, j)))
            Next
            ' An empty row shows "brak podpisu" and disables correction, so cmdKorygujPodpis only
            ' opens for a listed signature.
            If cboPodpis.Items.Count > 0 Then
                cboPodpis.Text = cboPodpis.Items(0)
                txtJakość.Text = ocena(pisy(ik, 1))
                cmdKorygujPodpis.Enabled = True
            Else
                cboPodpis.Text = "brak podpisu"
                txtJakość.Text = vbNullString
                cmdKorygujPodpis.Enabled = False
            End If

            klik = False
        End If
    End Sub
    
    ''' <summary>
    ''' Every keystroke is refused: it is replaced with Chr(0) and marked handled, so the text
    ''' changes only by selection or code.
    ''' </summary>
    Private Sub cboPseudonim_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboPseudonim.KeyPress
        Dim znak As Short
        znak = Asc(e.KeyChar)
        MsgBox("W tym miejscu nie koryguje się pseudonimu", MsgBoxStyle.Exclamation, "Korygowanie pseudonimu")
        znak = 0
        e.KeyChar = Chr(znak)
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Selecting a pseudonym enables the edit and create buttons and re-checks its content.
    ''' </summary>
    Private Sub cboPseudonim_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPseudonim.SelectedIndexChanged

        Dim LTexti(8) As System.Windows.Forms.TextBox
        Dim LTexto(8) As System.Windows.Forms.TextBox
        Dim LTexte(8) As System.Windows.Forms.TextBox
        Dim l As Short
        LTexti(0) = txtWibra0
        LTexti(1) = txtWibra1
        LTexti(2) = txtWibra2
        LTexti(3) = txtWibra3
        LTexti(4) = txtWibra4
        LTexti(5) = txtWibra5
        LTexti(6) = txtWibra6
        LTexti(7) = txtWibra7
        LTexti(8) = txtWibra8

        LTexte(0) = txtZawPseudo0
        LTexte(1) = txtZawPseudo1
        LTexte(2) = txtZawPseudo2
        LTexte(3) = txtZawPseudo3
        LTexte(4) = txtZawPseudo4
        LTexte(5) = txtZawPseudo5
        LTexte(6) = txtZawPseudo6
        LTexte(7) = txtZawPseudo7
        LTexte(8) = txtZawPseudo8

        LTexto(0) = txtZawCałko0
        LTexto(1) = txtZawCałko1
        LTexto(2) = txtZawCałko2
        LTexto(3) = txtZawCałko3
        LTexto(4) = txtZawCałko4
        LTexto(5) = txtZawCałko5
        LTexto(6) = txtZawCałko6
        LTexto(7) = txtZawCałko7
        LTexto(8) = txtZawCałko8

        ' The "brak pseudonimu" entry resets the goals and counts: each pseudonym count becomes
        ' "0" and each total copies the matching txtWibra value.
        If cboPseudonim.Text = "brak pseudonimu" Then
            cboCele.Items.Clear()
            txtLiczby.Text = vbNullString
            For l = 0 To 8
                LTexte(l).Text = "0"
                LTexto(l).Text = LTexti(l).Text
            Next
        End If
        cmdKorygujPseudo.Enabled = True
        cmdTwórzPseudoEwe.Enabled = True
        SprawdźZawartośćPseudo()
    End Sub


    ''' <summary>
    ''' Writes the chosen signature and a reformatted pseudonym into frmNumer, then switches to that
    ''' form.
    ''' </summary>
    Private Sub cmdAkceptuj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAkceptuj.Click
        ' The signature is copied before any check, so it is kept even when the digit prompt later
        ' cancels.
        If cboPodpis.Text <> vbNullString Then frmNumer.txtPodpis.Text = cboPodpis.Text
        Dim i As Short
        ' j and k are shared fields here. j marks that the previous character was a space, and k
        ' marks that a digit was seen.
        j = 0
        k = 0
        If Trim(cboPseudonim.Text) <> vbNullString Then

            wyraz = Trim(cboPseudonim.Text)
            ' ObliczNumerBis(i) leaves the character to process in zn.
            For i = 1 To Len(wyraz)
                ObliczNumerBis(i)
                If zn <> vbNullString Then
                    ' Codes 49 to 57 are the digits 1 to 9. They set the flag and are not added to
                    ' wyraz1, while a 0 is treated as a letter.
                    If Asc(zn) > 48 And Asc(zn) < 58 Then
                        k = 1
                    Else
                        ' The first character and any character after a space keep their case, and
                        ' all others are lowercased. If zn yields "ANNA MARIA", wyraz1 becomes
                        ' "Anna Maria".
                        If i = 1 Then
                            wyraz1 = zn
                        ElseIf j = 1 Then
                            wyraz1 = wyraz1 & zn
                            j = 0
                        ElseIf zn = " " Then
                            wyraz1 = wyraz1 & zn
                            j = 1
                        Else
                            zn = LCase(zn)
                            wyraz1 = wyraz1 & zn

                        End If
                    End If
                End If
            Next
            ' With digits present, "Yes" keeps the pseudonym exactly as typed. Any other answer
            ' jumps past all writing and form switching.
            If k = 1 Then
                If MsgBox("Pseudonim zawiera cyfry, pozostawić w takiej postaci?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "TWORZENIE PSEUDONIMU") <> MsgBoxResult.Yes Then
                    GoTo 11
                Else
                    wyraz1 = wyraz
                End If
            End If
            ' This case applies when the first slot is on, the current-pseudonym mode is shown and
            ' a local third surname exists. The local text then moves into the first slot, an
            ' unchecked second slot's text is appended to the surname, and the new pseudonym goes
            ' into the second slot.
            If frmNumer.chkPseudo1.Checked = True And chkUży6.Text = "Obecny pseudonim" And txtNazwisko3.Text <> vbNullString Then
                frmNumer.txtNazwisko2.Text = txtNazwisko3.Text
                If frmNumer.chkPseudo2.Checked = False And frmNumer.txtNazwisko3.Text <> vbNullString Then
                    frmNumer.txtNazwisko.Text = frmNumer.txtNazwisko.Text & " " & frmNumer.txtNazwisko3.Text
                End If
                frmNumer.chkPseudo2.Checked = True
                frmNumer.txtNazwisko3.Text = wyraz1
            ElseIf frmNumer.chkPseudo1.Checked = True Then
                frmNumer.txtNazwisko2.Text = wyraz1
                If frmNumer.chkPseudo2.Checked = True Then
                    frmNumer.txtNazwisko3.Text = vbNullString
                    frmNumer.DataZm2.Text = vbNullString
                End If
                frmNumer.chkPseudo2.Checked = False
            ElseIf frmNumer.chkPseudo1.Checked = False And frmNumer.txtNazwisko2.Text = vbNullString Then
                frmNumer.chkPseudo1.Checked = True
                If frmNumer.chkPseudo2.Checked = True Then
                    frmNumer.chkPseudo2.Checked = False
                    frmNumer.txtNazwisko3.Text = vbNullString
                    frmNumer.DataZm2.Text = vbNullString
                End If
                frmNumer.txtNazwisko2.Text = wyraz1
                frmNumer.DataZm1.Text = vbNullString
            ElseIf frmNumer.chkPseudo1.Checked = False And frmNumer.txtNazwisko2.Text <> vbNullString Then
                If frmNumer.chkPseudo2.Checked = False And frmNumer.txtNazwisko3.Text <> vbNullString Then
                    frmNumer.txtNazwisko2.Text = frmNumer.txtNazwisko2.Text & " " & frmNumer.txtNazwisko3.Text
                    frmNumer.chkPseudo2.Checked = True
                    frmNumer.txtNazwisko3.Text = wyraz1
                Else
                    frmNumer.chkPseudo2.Checked = True
                    If chkUży6.Text = "Obecny pseudonim" And txtNazwisko3.Text <> vbNullString Then
                        frmNumer.txtNazwisko3.Text = txtNazwisko3.Text & " " & wyraz1
                    Else
                        frmNumer.txtNazwisko3.Text = wyraz1
                    End If
                End If
            End If
        End If
        ' From here on the shared state is reset and the user moves to frmNumer.
        celuj = 0
        frmEzo.Hide()

        Me.Hide()
        ' Stops the next activation of this form from rebuilding from numbers.
        odkryj = "powrót"
        frmNumer.Show()
        frmNumer.optKartaIndywidualna.Checked = True
        frmNumer.WyświetlNumer()
        frmEzo.Show()
11:
    End Sub

    ''' <summary>
    ''' Empties the lists and every signature array so the next accept starts counting again from
    ''' index 0.
    ''' </summary>
    Private Sub cmdCzyść_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCzyść.Click
        Dim j As Byte
        Dim i As Short
        Dim l As Short

        Dim LTextie(8) As System.Windows.Forms.TextBox
        Dim LTexto(8) As System.Windows.Forms.TextBox
        LTextie(0) = txtZawPseudo0
        LTextie(1) = txtZawPseudo1
        LTextie(2) = txtZawPseudo2
        LTextie(3) = txtZawPseudo3
        LTextie(4) = txtZawPseudo4
        LTextie(5) = txtZawPseudo5
        LTextie(6) = txtZawPseudo6
        LTextie(7) = txtZawPseudo7
        LTextie(8) = txtZawPseudo8

        LTexto(0) = txtZawCałko0
        LTexto(1) = txtZawCałko1
        LTexto(2) = txtZawCałko2
        LTexto(3) = txtZawCałko3
        LTexto(4) = txtZawCałko4
        LTexto(5) = txtZawCałko5
        LTexto(6) = txtZawCałko6
        LTexto(7) = txtZawCałko7
        LTexto(8) = txtZawCałko8
        cboPseudonim.Items.Clear()
        cboPodpis.Items.Clear()
        txtJakość.Text = vbNullString
        cmdTwórzPseudoEwe.Enabled = True
        For l = 0 To 8
            LTextie(l).Text = vbNullString
            LTexto(l).Text = vbNullString
        Next
        ' Resetting ij and ilepis together keeps the row counts consistent with the empty
        ' signature list.
        ij = 0
        Array.Clear(ilepis, 0, ilepis.Length)
        ' The loop bounds require the arrays to hold index 51 and pisy to hold columns 1 to 6.
        For i = 0 To 51
            podpisy(i) = vbNullString
            pis(i) = vbNullString
            For j = 1 To 6
                pisy(i, j) = 0
            Next
            ocena(i) = vbNullString
            ocenka(i) = 0
            dropodprze(i) = vbNullString
        Next

    End Sub
    ''' <summary>
    ''' Passes the selected signature to frmPodpis for correction through the shared Podpis and
    ''' ilePodpisów.
    ''' </summary>
    Private Sub cmdKorygujPodpis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKorygujPodpis.Click
        Podpis = cboPodpis.Text
        ' The length limit is checked before emptiness. An empty text passes the first check and
        ' is rejected by the second.
        If Len(Podpis) > 24 Then
            MsgBox("Korygowanie podpisu może być przeprowadzone conajwyżej dla 24 znaków", MsgBoxStyle.Information, "Korygowanie podpisu")
            Exit Sub
        End If
        If Podpis = vbNullString Then
            MsgBox("Nie został wybrany żaden podpis do korekcji", MsgBoxStyle.Exclamation, "Korygowanie podpisu")
            Exit Sub
        End If

        frmEzo.Text = "EZOTERYK 2.0 DEMO      N U M E R O L O G I A      TWORZENIE PODPISU NUMEROLOGICZNEGO"
        ' frmPodpis receives the number of stored signatures through this shared field.
        ilePodpisów = ij
        frmEzo.Hide()

        Me.Hide()
        frmPodpis.Show()
        frmEzo.Show()
    End Sub
End Class
