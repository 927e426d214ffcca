' Drives keyboard entry on the data form: the name and surname boxes accept only letters (Polish
' ones included), digits, space, hyphen, ampersand and full stop, and the sex box accepts only k
' or m. Enter, a full field or leaving a filled field moves focus along a fixed chain. It runs
' from the first name through the second and third names and the surnames with their change-date
' pickers to the signature, and l0 picks shortcuts such as skipping the third name when it equals
' 7. Each GotFocus handler writes a prompt into txtInfo, and most text and date changes call
' WyświetlNumer again so it sees current input. The method radio buttons and the first-name combo
' decide whether ZnajdźDrugieImię and ObliczŻywioł or DobierzImie fill the result boxes, or
' whether those boxes are cleared.
Partial Public Class frmNumer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filters keys for the second first name. Accepted are Backspace (8), Enter (13), space (32),
    ''' &amp; (38), hyphen (45) and full stop (46), digits 48–57, A–Z 65–90, a–z 97–122, and the
    ''' listed Polish letters; comparing after UCase lets both cases of each Polish letter through.
    ''' Any other key shows a warning and is swallowed through e.Handled, and Exit Sub keeps it away
    ''' from the focus step below. The same filter is repeated in every first-name and surname
    ''' KeyPress handler.
    ''' </summary>
    Private Sub txtImię2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImię2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If Not (KeyAscii = 8 Or KeyAscii = 13 Or KeyAscii = 32 Or KeyAscii = 38 Or KeyAscii = 45 Or KeyAscii = 46 Or
        KeyAscii > 47 And KeyAscii < 58 Or KeyAscii > 64 And KeyAscii < 91 Or KeyAscii > 96 And KeyAscii < 123 Or
        UCase(Chr(KeyAscii)) = "Ą" Or UCase(Chr(KeyAscii)) = "Ć" Or UCase(Chr(KeyAscii)) = "Ę" Or
        UCase(Chr(KeyAscii)) = "Ł" Or UCase(Chr(KeyAscii)) = "Ń" Or UCase(Chr(KeyAscii)) = "Ó" Or
        UCase(Chr(KeyAscii)) = "Ś" Or UCase(Chr(KeyAscii)) = "Ź" Or UCase(Chr(KeyAscii)) = "Ż") Then

            MsgBox("Użyte zostać mogą jedynie litery, cyfry, myślnik, znak &, kropka i spacja",
                MsgBoxStyle.Exclamation, "Wprowadzanie imienia do formularza danych")
            KeyAscii = 0
            e.Handled = True
            Exit Sub

        End If

        ' Since And binds tighter than Or, this reads as Enter, or any key but Backspace once the
        ' field already holds 25 characters; Backspace is left out so a full field can still be
        ' shortened. When l0 equals 7 the third first name is skipped and focus goes straight to
        ' the surname.
        If KeyAscii = 13 Or Len(txtImię2.Text) = 25 And KeyAscii <> 8 Then
            KeyAscii = 0
            If l0 = 7 Then
                txtNazwisko.Focus()
            Else
                txtImię3.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Leaving a filled box keeps the entry order: WyświetlNumer runs first, then focus is pushed
    ''' to the same next box the KeyPress handler picks. VB compares a string with Nothing as with
    ''' an empty string, so an empty box lets the user leave freely, while a box holding only spaces
    ''' counts as filled.
    ''' </summary>
    Private Sub txtImię2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię2.LostFocus
        WyświetlNumer()
        If txtImię2.Text <> Nothing Then
            If l0 = 7 Then
                txtNazwisko.Focus()
            Else
                txtImię3.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs WyświetlNumer on each edit, so it sees the text as it is typed rather than only on
    ''' leaving.
    ''' </summary>
    Private Sub txtImię2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię2.TextChanged
        WyświetlNumer()
    End Sub

    ''' <summary>
    ''' Prompt text is followed by whatever wyrnum(l0) returns; the name, surname, sex, signature,
    ''' birth-date and combo prompts are built the same way, while the two change-date pickers show
    ''' prompts with no suffix.
    ''' </summary>
    Private Sub txtImię3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię3.GotFocus
        txtInfo.Text = "Wpisz trzecie imię" + wyrnum(l0)
    End Sub

    Private Sub txtImię3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImię3.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If Not (KeyAscii = 8 Or KeyAscii = 13 Or KeyAscii = 32 Or KeyAscii = 38 Or KeyAscii = 45 Or KeyAscii = 46 Or
        KeyAscii > 47 And KeyAscii < 58 Or KeyAscii > 64 And KeyAscii < 91 Or KeyAscii > 96 And KeyAscii < 123 Or
        UCase(Chr(KeyAscii)) = "Ą" Or UCase(Chr(KeyAscii)) = "Ć" Or UCase(Chr(KeyAscii)) = "Ę" Or
        UCase(Chr(KeyAscii)) = "Ł" Or UCase(Chr(KeyAscii)) = "Ń" Or UCase(Chr(KeyAscii)) = "Ó" Or
        UCase(Chr(KeyAscii)) = "Ś" Or UCase(Chr(KeyAscii)) = "Ź" Or UCase(Chr(KeyAscii)) = "Ż") Then

            MsgBox("Użyte zostać mogą jedynie litery, cyfry, myślnik, znak &, kropka i spacja",
                MsgBoxStyle.Exclamation, "Wprowadzanie imienia do formularza danych")
            KeyAscii = 0
            e.Handled = True
            Exit Sub

        End If

        ' The third first name always leads to the surname, whatever l0 holds.
        If KeyAscii = 13 Or Len(txtImię3.Text) = 25 And KeyAscii <> 8 Then
            KeyAscii = 0
            txtNazwisko.Focus()

        End If
    End Sub

    Private Sub txtImię3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię3.LostFocus
        WyświetlNumer()
        If txtImię3.Text <> Nothing Then
            txtNazwisko.Focus()
        End If
    End Sub

    Private Sub txtImię3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię3.TextChanged
        WyświetlNumer()
    End Sub

    Private Sub txtNazwisko_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwisko.GotFocus
        txtInfo.Text = "Wpisz nazwisko" + wyrnum(l0)
    End Sub

    Private Sub txtNazwisko_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNazwisko.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If Not (KeyAscii = 8 Or KeyAscii = 13 Or KeyAscii = 32 Or KeyAscii = 38 Or KeyAscii = 45 Or KeyAscii = 46 Or
        KeyAscii > 47 And KeyAscii < 58 Or KeyAscii > 64 And KeyAscii < 91 Or KeyAscii > 96 And KeyAscii < 123 Or
        UCase(Chr(KeyAscii)) = "Ą" Or UCase(Chr(KeyAscii)) = "Ć" Or UCase(Chr(KeyAscii)) = "Ę" Or
        UCase(Chr(KeyAscii)) = "Ł" Or UCase(Chr(KeyAscii)) = "Ń" Or UCase(Chr(KeyAscii)) = "Ó" Or
        UCase(Chr(KeyAscii)) = "Ś" Or UCase(Chr(KeyAscii)) = "Ź" Or UCase(Chr(KeyAscii)) = "Ż") Then

            MsgBox("Użyte zostać mogą jedynie litery, cyfry, myślnik, znak &, kropka i spacja",
                MsgBoxStyle.Exclamation, "Wprowadzanie nazwiska do formularza danych")
            KeyAscii = 0
            e.Handled = True
            Exit Sub

        End If

        ' From the surname, Enter or a full field moves on to the second surname.
        If KeyAscii = 13 Or Len(txtNazwisko.Text) = 25 And KeyAscii <> 8 Then
            KeyAscii = 0
            txtNazwisko2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the first-name boxes, the test runs on the trimmed text, so a surname of only spaces
    ''' does not force focus onward.
    ''' </summary>
    Private Sub txtNazwisko_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwisko.LostFocus
        WyświetlNumer()
        If Trim(txtNazwisko.Text) <> Nothing Then
            txtNazwisko2.Focus()
        End If
    End Sub

    Private Sub txtNazwisko_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwisko.TextChanged
        WyświetlNumer()
    End Sub

    Private Sub txtNazwisko2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwisko2.GotFocus
        txtInfo.Text = "Wpisz drugie nazwisko (pseudonim)" + wyrnum(l0)
    End Sub

    Private Sub txtNazwisko2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNazwisko2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If Not (KeyAscii = 8 Or KeyAscii = 13 Or KeyAscii = 32 Or KeyAscii = 38 Or KeyAscii = 45 Or KeyAscii = 46 Or
        KeyAscii > 47 And KeyAscii < 58 Or KeyAscii > 64 And KeyAscii < 91 Or KeyAscii > 96 And KeyAscii < 123 Or
        UCase(Chr(KeyAscii)) = "Ą" Or UCase(Chr(KeyAscii)) = "Ć" Or UCase(Chr(KeyAscii)) = "Ę" Or
        UCase(Chr(KeyAscii)) = "Ł" Or UCase(Chr(KeyAscii)) = "Ń" Or UCase(Chr(KeyAscii)) = "Ó" Or
        UCase(Chr(KeyAscii)) = "Ś" Or UCase(Chr(KeyAscii)) = "Ź" Or UCase(Chr(KeyAscii)) = "Ż") Then

            MsgBox("Użyte zostać mogą jedynie litery, cyfry, myślnik, znak &, kropka i spacja",
                MsgBoxStyle.Exclamation, "Wprowadzanie nazwiska lub pseudonimu do formularza danych")
            KeyAscii = 0
            e.Handled = True
            Exit Sub

        End If

        ' Reaching the end of the second surname reveals its change-date label and picker.
        ' chkNazw1 is shown only when l0 equals 4: the right-hand side is a comparison, and its
        ' Boolean result is assigned to Visible.
        If KeyAscii = 13 Or Len(txtNazwisko2.Text) = 25 And KeyAscii <> 8 Then
            KeyAscii = 0
            lblDataZm1.Visible = True
            chkNazw1.Visible = l0 = 4

            DataZm1.Visible = True
            DataZm1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A trimmed non-empty second surname repeats the reveal from KeyPress and moves into DataZm1.
    ''' An empty one hides the label, picker and check box again without moving focus. WyświetlNumer
    ''' is called only in the filled branch, since TextChanged already calls it on every edit.
    ''' </summary>
    Private Sub txtNazwisko2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwisko2.LostFocus
        If Trim(txtNazwisko2.Text) <> Nothing Then
            lblDataZm1.Visible = True
            chkNazw1.Visible = l0 = 4
            DataZm1.Visible = True
            WyświetlNumer()
            DataZm1.Focus()
        Else
            lblDataZm1.Visible = False
            DataZm1.Visible = False
            chkNazw1.Visible = False
        End If
    End Sub

    Private Sub txtNazwisko2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwisko2.TextChanged
        WyświetlNumer()
    End Sub

    Private Sub txtNazwisko3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwisko3.GotFocus
        txtInfo.Text = "Wpisz trzecie nazwisko (drugi pseudonim)" + wyrnum(l0)
    End Sub

    Private Sub txtNazwisko3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNazwisko3.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If Not (KeyAscii = 8 Or KeyAscii = 13 Or KeyAscii = 32 Or KeyAscii = 38 Or KeyAscii = 45 Or KeyAscii = 46 Or
        KeyAscii > 47 And KeyAscii < 58 Or KeyAscii > 64 And KeyAscii < 91 Or KeyAscii > 96 And KeyAscii < 123 Or
        UCase(Chr(KeyAscii)) = "Ą" Or UCase(Chr(KeyAscii)) = "Ć" Or UCase(Chr(KeyAscii)) = "Ę" Or
        UCase(Chr(KeyAscii)) = "Ł" Or UCase(Chr(KeyAscii)) = "Ń" Or UCase(Chr(KeyAscii)) = "Ó" Or
        UCase(Chr(KeyAscii)) = "Ś" Or UCase(Chr(KeyAscii)) = "Ź" Or UCase(Chr(KeyAscii)) = "Ż") Then

            MsgBox("Użyte zostać mogą jedynie litery, cyfry, myślnik, znak &, kropka i spacja",
                MsgBoxStyle.Exclamation, "Wprowadzanie nazwiska lub pseudonimu do formularza danych")
            KeyAscii = 0
            e.Handled = True
            Exit Sub

        End If

        ' Mirrors the second-surname reveal for the third surname, using lblDataZm2, DataZm2 and
        ' chkNazw2, and again shows the check box only when l0 equals 4.
        If KeyAscii = 13 Or Len(txtNazwisko3.Text) = 25 And KeyAscii <> 8 Then
            KeyAscii = 0
            lblDataZm2.Visible = True
            chkNazw2.Visible = l0 = 4

            DataZm2.Visible = True
            DataZm2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the second surname, an empty third surname also sends focus on to the signature, past
    ''' the hidden DataZm2.
    ''' </summary>
    Private Sub txtNazwisko3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwisko3.LostFocus
        If Trim(txtNazwisko3.Text) <> Nothing Then
            lblDataZm2.Visible = True
            chkNazw2.Visible = l0 = 4

            DataZm2.Visible = True
            WyświetlNumer()
            DataZm2.Focus()
        Else
            lblDataZm2.Visible = False
            DataZm2.Visible = False
            chkNazw2.Visible = False
            txtPodpis.Focus()
        End If
    End Sub

    Private Sub txtNazwisko3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwisko3.TextChanged
        WyświetlNumer()
    End Sub

    Private Sub txtPłeć_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPłeć.GotFocus
        txtInfo.Text = "Określ płeć (k/m)" + wyrnum(l0)
    End Sub

    ''' <summary>
    ''' Accepts m or k in either case (LCase folds them), Enter and Backspace; m, k and Enter also
    ''' move focus to the birth date, and the key is not marked handled. Any other key warns, is
    ''' turned into character 0 through e.KeyChar and is marked handled, so nothing is inserted. For
    ''' example, typing M keeps M in the box and moves focus on; the Leave handler later lowers it
    ''' to m.
    ''' </summary>
    Private Sub txtPłeć_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPłeć.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If LCase(Chr(KeyAscii)) = "m" Or LCase(Chr(KeyAscii)) = "k" Or KeyAscii = 13 Then
            Data.Focus()
        ElseIf KeyAscii <> 8 Then
            MsgBox("W polu tekstowym płci mogą zostać użyte jedynie litery: k, m",
                MsgBoxStyle.Exclamation, "Użycie znaków w formularzu wprowadzania danych")
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Stores the sex letter in lower case, so an M typed with Shift ends up as m.
    ''' </summary>
    Private Sub txtPłeć_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPłeć.Leave
        txtPłeć.Text = LCase(txtPłeć.Text)
    End Sub

    Private Sub txtPodpis_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPodpis.GotFocus
        txtInfo.Text = "Wpisz obecny podpis" + wyrnum(l0)
    End Sub

    ''' <summary>
    ''' Signature checks run at Enter, or once the box already holds 41 characters and the key is
    ''' not Backspace. Then a key outside the name character set shows the character warning, any
    ''' other key except Enter shows the length limit, and in every case the key is swallowed and
    ''' focus moves to cmdWykreślKartęNum. For example, with 41 characters in the box, x shows the
    ''' limit message, ! shows the character message, and Enter shows nothing but still moves on.
    ''' </summary>
    Private Sub txtPodpis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPodpis.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii = 13 Or Len(txtPodpis.Text) = 41 And KeyAscii <> 8 Then
            If Not (KeyAscii = 8 Or KeyAscii = 13 Or KeyAscii = 32 Or KeyAscii = 38 Or KeyAscii = 45 Or KeyAscii = 46 Or
            KeyAscii > 47 And KeyAscii < 58 Or KeyAscii > 64 And KeyAscii < 91 Or KeyAscii > 96 And KeyAscii < 123 Or
            UCase(Chr(KeyAscii)) = "Ą" Or UCase(Chr(KeyAscii)) = "Ć" Or UCase(Chr(KeyAscii)) = "Ę" Or
            UCase(Chr(KeyAscii)) = "Ł" Or UCase(Chr(KeyAscii)) = "Ń" Or UCase(Chr(KeyAscii)) = "Ó" Or
            UCase(Chr(KeyAscii)) = "Ś" Or UCase(Chr(KeyAscii)) = "Ź" Or UCase(Chr(KeyAscii)) = "Ż") Then

                MsgBox("Użyte zostać mogą jedynie litery, cyfry, myślnik, kropka i spacja", MsgBoxStyle.Exclamation,
                    "Wprowadzanie podpisu do formularza danych")

            ElseIf KeyAscii <> 13 Then
                MsgBox("Podpis nie może składać się z więcej jak 41 liter.", MsgBoxStyle.Exclamation,
                    "Wprowadzanie podpisu do formularza danych")
            End If
            KeyAscii = 0
            e.Handled = True
            cmdWykreślKartęNum.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Leaving the signature always moves focus on: to DataUniwersalna when l0 equals 3, otherwise
    ''' to cmdWykreślKartęNum.
    ''' </summary>
    Private Sub txtPodpis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPodpis.LostFocus
        WyświetlNumer()
        If l0 = 3 Then
            DataUniwersalna.Focus()
        Else
            cmdWykreślKartęNum.Focus()
        End If
    End Sub

    ''' <summary>
    ''' An emptied signature clears txtObecnyPodpis directly instead of calling WyświetlNumer.
    ''' </summary>
    Private Sub txtPodpis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPodpis.TextChanged
        If txtPodpis.Text <> Nothing Then WyświetlNumer() Else txtObecnyPodpis.Text = Nothing
    End Sub

    Private Sub txtMU_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMU.TextChanged
        du()
    End Sub

    ''' <summary>
    ''' Each of these three boxes re-runs its dependent routines on every edit: txtRO calls mo then
    ''' dzo, txtRU calls mu then du, and txtMU calls du alone, so du runs after changes to either
    ''' txtMU or txtRU.
    ''' </summary>
    Private Sub txtRO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRO.TextChanged
        mo()
        dzo()
    End Sub

    Private Sub txtRU_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRU.TextChanged
        mu()
        du()
    End Sub

    ''' <summary>
    ''' If a switch also raises CheckedChanged on the button being cleared, the Checked test keeps
    ''' that button from running its method. The chosen button takes the default colours, the other
    ''' is highlighted navy on white, and then Metoda1 runs.
    ''' </summary>
    Private Sub optMetoda1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMetoda1.CheckedChanged

        If optMetoda1.Checked Then
            optMetoda1.BackColor = System.Windows.Forms.Control.DefaultBackColor
            optMetoda1.ForeColor = System.Windows.Forms.Control.DefaultForeColor
            optMetoda2.BackColor = Color.Navy
            optMetoda2.ForeColor = Color.White

            Metoda1()
        End If
    End Sub

    Private Sub optMetoda2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMetoda2.CheckedChanged

        ' Mirror of optMetoda1: default colours here, navy highlight on optMetoda1, then Metoda2.
        If optMetoda2.Checked Then
            optMetoda2.BackColor = System.Windows.Forms.Control.DefaultBackColor
            optMetoda2.ForeColor = System.Windows.Forms.Control.DefaultForeColor
            optMetoda1.BackColor = Color.Navy
            optMetoda1.ForeColor = Color.White

            Metoda2()
        End If

    End Sub

    ''' <summary>
    ''' Runs with no Checked test, so it acts on unchecking as well as checking; each run recolours
    ''' both buttons and calls DobierzImie again.
    ''' </summary>
    Private Sub optEwentualnie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEwentualnie.CheckedChanged

        optEwentualnie.BackColor = System.Windows.Forms.Control.DefaultBackColor
        optEwentualnie.ForeColor = System.Windows.Forms.Control.DefaultForeColor
        optDoskonale.BackColor = Color.Navy
        optDoskonale.ForeColor = Color.White
        DobierzImie()

    End Sub

    Private Sub optDoskonale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDoskonale.CheckedChanged

        optDoskonale.BackColor = System.Windows.Forms.Control.DefaultBackColor
        optDoskonale.ForeColor = System.Windows.Forms.Control.DefaultForeColor
        optEwentualnie.BackColor = Color.Navy
        optEwentualnie.ForeColor = Color.White
        DobierzImie()

    End Sub

    Private Sub cboImię1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboImię1.GotFocus
        txtInfo.Text = "Dobierz pierwszę imię dziecka" + wyrnum(l0)
    End Sub

    Private Sub cboImię1_MouseEnter(sender As Object, e As EventArgs) Handles cboImię1.MouseEnter

    End Sub

    Private Sub cboImię1_MouseLeave(sender As Object, e As EventArgs) Handles cboImię1.MouseLeave

    End Sub

    Private Sub cboImię1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboImię1.MouseMove

    End Sub

    ''' <summary>
    ''' A selection with empty text clears txtImię1 and only the result boxes of the active method:
    ''' txtDusza, txtRealizacja and txtCele when optMetoda1 is checked, otherwise txtLiczbaDnia,
    ''' txtLiteraImienia, txtLiczbaImienia and txtŻywioł. A real name runs ZnajdźDrugieImię then
    ''' ObliczŻywioł under optMetoda1, or DobierzImie then WyświetlNumer under optMetoda2; with
    ''' neither button checked nothing is computed.
    ''' </summary>
    Private Sub cboImię1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboImię1.SelectedIndexChanged
        If cboImię1.Text = Nothing Then
            txtImię1.Text = Nothing

            If optMetoda1.Checked = True Then
                txtDusza.Text = Nothing
                txtRealizacja.Text = Nothing
                txtCele.Text = Nothing
            Else
                txtLiczbaDnia.Text = Nothing
                txtLiteraImienia.Text = Nothing
                txtLiczbaImienia.Text = Nothing
                txtŻywioł.Text = Nothing
            End If
        Else
            If optMetoda1.Checked Then
                ZnajdźDrugieImię()
                ObliczŻywioł()
            ElseIf optMetoda2.Checked Then
                DobierzImie()
                WyświetlNumer()
            End If
        End If
    End Sub

    Private Sub cboImię2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboImię2.GotFocus
        txtInfo.Text = "Dobierz drugie imię dziecka" + wyrnum(l0)
    End Sub

    Private Sub txtImię1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię1.GotFocus
        txtInfo.Text = "Wpisz pierwsze imię" + wyrnum(l0)
    End Sub

    Private Sub txtImię1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImię1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If Not (KeyAscii = 8 Or KeyAscii = 13 Or KeyAscii = 32 Or KeyAscii = 38 Or KeyAscii = 45 Or KeyAscii = 46 Or
        KeyAscii > 47 And KeyAscii < 58 Or KeyAscii > 64 And KeyAscii < 91 Or KeyAscii > 96 And KeyAscii < 123 Or
        UCase(Chr(KeyAscii)) = "Ą" Or UCase(Chr(KeyAscii)) = "Ć" Or UCase(Chr(KeyAscii)) = "Ę" Or
        UCase(Chr(KeyAscii)) = "Ł" Or UCase(Chr(KeyAscii)) = "Ń" Or UCase(Chr(KeyAscii)) = "Ó" Or
        UCase(Chr(KeyAscii)) = "Ś" Or UCase(Chr(KeyAscii)) = "Ź" Or UCase(Chr(KeyAscii)) = "Ż") Then

            MsgBox("Użyte zostać mogą jedynie litery, cyfry, myślnik, znak &, kropka i spacja",
                MsgBoxStyle.Exclamation, "Wprowadzanie imienia do formularza danych")
            KeyAscii = 0
            e.Handled = True
            Exit Sub

        End If

        ' Enter, or a key typed when the field already holds 25 characters, moves focus on to the
        ' second first name.
        If KeyAscii = 13 Or Len(txtImię1.Text) = 25 And KeyAscii <> 8 Then
            KeyAscii = 0
            txtImię2.Focus()
        End If
    End Sub

    Private Sub txtImię1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię1.LostFocus
        WyświetlNumer()
        If txtImię1.Text <> Nothing Then
            txtImię2.Focus()
        End If
    End Sub

    Private Sub txtImię1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię1.TextChanged
        WyświetlNumer()
    End Sub

    Private Sub txtImię2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię2.GotFocus
        txtInfo.Text = "Wpisz drugie imię" + wyrnum(l0)
    End Sub

    Private Sub Data_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Data.GotFocus
        txtInfo.Text = "Wpisz datę urodzenia" + wyrnum(l0)
    End Sub

    Private Sub Data_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Data.LostFocus
        ' After the birth date comes the first name, unless only the date is used.
        If txtImię1.Text = Nothing And Not ksymena Then txtImię1.Focus()
    End Sub

    Private Sub Data_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Data.ValueChanged
        ' DzienTygodnia shows the weekday of the birth date, except on the partner card by dates only,
        ' where it holds the second person's birth date.
        If Not (ksymena And l0 = 2) Then DzienTygodnia.Value = Data.Value
        WyświetlNumer()
        ' When l0 equals 3, ro also runs after WyświetlNumer on each birth-date change.
        If l0 = 3 Then ro()
    End Sub

    Private Sub DzienTygodnia_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DzienTygodnia.GotFocus
        ' When ksymena is set and l0 equals 2 this picker takes the second person's date, so that
        ' prompt has no wyrnum suffix.
        If ksymena And l0 = 2 Then
            txtInfo.Text = "Wpisz datę urodzenia drugiej osoby"
        Else
            txtInfo.Text = "Wybierz z kalendarza datę urodzenia" + wyrnum(l0)
        End If
    End Sub

    Private Sub DzienTygodnia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DzienTygodnia.LostFocus
        ' Same rule as Data_LostFocus, so leaving either calendar leads to an empty first-name
        ' box.
        If txtImię1.Text = Nothing And Not ksymena Then txtImię1.Focus()
    End Sub

    Private Sub DzienTygodnia_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DzienTygodnia.ValueChanged
        ' A date picked from the weekday calendar becomes the birth date.
        If Not (ksymena And l0 = 2) Then Data.Value = DzienTygodnia.Value
    End Sub

    Private Sub DataZm1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataZm1.GotFocus
        txtInfo.Text = "Wpisz datę zmiany nazwiska na drugie nazwisko (pseudonim)"
    End Sub

    Private Sub DataZm1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataZm1.LostFocus
        ' After the first change date, focus always continues to the third surname, whatever date
        ' was chosen.
        txtNazwisko3.Focus()
    End Sub

    Private Sub DataZm1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataZm1.ValueChanged
        ' Change dates feed WyświetlNumer too, so moving either picker re-runs it.
        WyświetlNumer()
    End Sub

    Private Sub DataZm2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataZm2.GotFocus
        txtInfo.Text = "Wpisz datę zmiany nazwiska na trzecie nazwisko (drugi pseudonim)"
    End Sub

    Private Sub DataZm2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataZm2.LostFocus
        ' After the second change date the chain ends at the signature.
        txtPodpis.Focus()
    End Sub

    Private Sub DataZm2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataZm2.ValueChanged
        WyświetlNumer()
    End Sub

End Class
