' Code-behind for the Chi form, an MDI child of frmEzo that switches between a birth-date mode and
' a transit mode according to the shared flag tranzyty. Activated enables the controls for the
' current mode and seeds a date; each date change then goes through its ValueChanged handler,
' which keeps the year fixed and turns day or month wrap-around into real month steps before
' calling obliczChi. State is shared through module-level variables (db/mb/yb and d/m/y with their
' *old copies, wd, skalaX, skalaY, blokuj, forma). The Resize handlers scale every control from
' stored base geometry in the karta arrays.
Imports System.Math

Partial Public Class frmChi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the result in the shared wd and sets juld to True for Julian dates; callers must set
    ''' db, mb and yb first, because juld depends on the full date.
    ''' </summary>
    Private Sub verdatB()

        'zwraca liczbę dni występujących w miesiącu mb roku yb a uwzględnia rok 1582

        If yb > 1582 Or (yb = 1582 And mb > 10) Or
           (yb = 1582 And mb = 10 And db > 4) Then
            ' Any date after 4 October 1582 is treated as Gregorian, so the century rules below
            ' apply only then.
            juld = False
        Else
            juld = True
        End If

        ' CShort(True) is -1, so each product of two tests adds +1: even months from August on and
        ' odd months before August get 31, and the other months get 30. February subtracts (X+2),
        ' where X is -1 for a leap year and 0 otherwise. For 1985, X=0 gives 28; for 2024, X=-1
        ' gives 29. For 1900 (Gregorian), the /4 and /100 terms cancel, giving 28; for 2000, the
        ' /400 term makes X=-1, giving 29.
        wd = 30 + CShort(mb / 2 = Int(mb / 2)) * CShort(mb >= 8) +
                  CShort(mb = 2) * (CShort(
                  CShort(yb / 4 = Int(yb / 4)) -
                  CShort(yb / 100 = Int(yb / 100) And Not juld)) +
                  CShort(yb / 400 = Int(yb / 400) And Not juld) + 2) +
                  CShort(mb < 8) * (Not CShort(mb / 2 = Int(mb / 2)))

    End Sub
    ''' <summary>
    ''' Colours each of the nine cells txt1..txt9 by the digit it holds. Val reads only the leading
    ''' number, so empty or non-numeric text gives 0 and, like any value outside 1..9, leaves the
    ''' old BackColor in place. The digit pairs 2 and 8, 3 and 4, and 5 and 6 each share one colour.
    ''' </summary>
    Private Sub znajdzKolor()


        'Zmienia kolory zawartości textBox-ów 
        '----------------------------------------
        If Val(txt1.Text) = 1 Then
            txt1.BackColor = Color.RoyalBlue
        Else If Val(txt1.Text) = 2 Then
            txt1.BackColor = Color.Yellow
        Else If Val(txt1.Text) = 3 Then
            txt1.BackColor = Color.LimeGreen
        Else If Val(txt1.Text) = 4 Then
            txt1.BackColor = Color.LimeGreen
        Else If Val(txt1.Text) = 5 Then
            txt1.BackColor = Color.White
        Else If Val(txt1.Text) = 6 Then
            txt1.BackColor = Color.White
        Else If Val(txt1.Text) = 7 Then
            txt1.BackColor = Color.DarkGray
        Else If Val(txt1.Text) = 8 Then
            txt1.BackColor = Color.Yellow
        Else If Val(txt1.Text) = 9 Then
            txt1.BackColor = Color.Tomato
        End If

        If Val(txt2.Text) = 1 Then
            txt2.BackColor = Color.RoyalBlue
        Else If Val(txt2.Text) = 2 Then
            txt2.BackColor = Color.Yellow
        Else If Val(txt2.Text) = 3 Then
            txt2.BackColor = Color.LimeGreen
        Else If Val(txt2.Text) = 4 Then
            txt2.BackColor = Color.LimeGreen
        Else If Val(txt2.Text) = 5 Then
            txt2.BackColor = Color.White
        Else If Val(txt2.Text) = 6 Then
            txt2.BackColor = Color.White
        Else If Val(txt2.Text) = 7 Then
            txt2.BackColor = Color.DarkGray
        Else If Val(txt2.Text) = 8 Then
            txt2.BackColor = Color.Yellow
        Else If Val(txt2.Text) = 9 Then
            txt2.BackColor = Color.Tomato
        End If

        If Val(txt3.Text) = 1 Then
            txt3.BackColor = Color.RoyalBlue
        Else If Val(txt3.Text) = 2 Then
            txt3.BackColor = Color.Yellow
        Else If Val(txt3.Text) = 3 Then
            txt3.BackColor = Color.LimeGreen
        Else If Val(txt3.Text) = 4 Then
            txt3.BackColor = Color.LimeGreen
        Else If Val(txt3.Text) = 5 Then
            txt3.BackColor = Color.White
        Else If Val(txt3.Text) = 6 Then
            txt3.BackColor = Color.White
        Else If Val(txt3.Text) = 7 Then
            txt3.BackColor = Color.DarkGray
        Else If Val(txt3.Text) = 8 Then
            txt3.BackColor = Color.Yellow
        Else If Val(txt3.Text) = 9 Then
            txt3.BackColor = Color.Tomato
        End If

        If Val(txt4.Text) = 1 Then
            txt4.BackColor = Color.RoyalBlue
        Else If Val(txt4.Text) = 2 Then
            txt4.BackColor = Color.Yellow
        Else If Val(txt4.Text) = 3 Then
            txt4.BackColor = Color.LimeGreen
        Else If Val(txt4.Text) = 4 Then
            txt4.BackColor = Color.LimeGreen
        Else If Val(txt4.Text) = 5 Then
            txt4.BackColor = Color.White
        Else If Val(txt4.Text) = 6 Then
            txt4.BackColor = Color.White
        Else If Val(txt4.Text) = 7 Then
            txt4.BackColor = Color.DarkGray
        Else If Val(txt4.Text) = 8 Then
            txt4.BackColor = Color.Yellow
        Else If Val(txt4.Text) = 9 Then
            txt4.BackColor = Color.Tomato
        End If

        If Val(txt5.Text) = 1 Then
            txt5.BackColor = Color.RoyalBlue
        Else If Val(txt5.Text) = 2 Then
            txt5.BackColor = Color.Yellow
        Else If Val(txt5.Text) = 3 Then
            txt5.BackColor = Color.LimeGreen
        Else If Val(txt5.Text) = 4 Then
            txt5.BackColor = Color.LimeGreen
        Else If Val(txt5.Text) = 5 Then
            txt5.BackColor = Color.White
        Else If Val(txt5.Text) = 6 Then
            txt5.BackColor = Color.White
        Else If Val(txt5.Text) = 7 Then
            txt5.BackColor = Color.DarkGray
        Else If Val(txt5.Text) = 8 Then
            txt5.BackColor = Color.Yellow
        Else If Val(txt5.Text) = 9 Then
            txt5.BackColor = Color.Tomato
        End If

        If Val(txt6.Text) = 1 Then
            txt6.BackColor = Color.RoyalBlue
        Else If Val(txt6.Text) = 2 Then
            txt6.BackColor = Color.Yellow
        Else If Val(txt6.Text) = 3 Then
            txt6.BackColor = Color.LimeGreen
        Else If Val(txt6.Text) = 4 Then
            txt6.BackColor = Color.LimeGreen
        Else If Val(txt6.Text) = 5 Then
            txt6.BackColor = Color.White
        Else If Val(txt6.Text) = 6 Then
            txt6.BackColor = Color.White
        Else If Val(txt6.Text) = 7 Then
            txt6.BackColor = Color.DarkGray
        Else If Val(txt6.Text) = 8 Then
            txt6.BackColor = Color.Yellow
        Else If Val(txt6.Text) = 9 Then
            txt6.BackColor = Color.Tomato
        End If

        If Val(txt7.Text) = 1 Then
            txt7.BackColor = Color.RoyalBlue
        Else If Val(txt7.Text) = 2 Then
            txt7.BackColor = Color.Yellow
        Else If Val(txt7.Text) = 3 Then
            txt7.BackColor = Color.LimeGreen
        Else If Val(txt7.Text) = 4 Then
            txt7.BackColor = Color.LimeGreen
        Else If Val(txt7.Text) = 5 Then
            txt7.BackColor = Color.White
        Else If Val(txt7.Text) = 6 Then
            txt7.BackColor = Color.White
        Else If Val(txt7.Text) = 7 Then
            txt7.BackColor = Color.DarkGray
        Else If Val(txt7.Text) = 8 Then
            txt7.BackColor = Color.Yellow
        Else If Val(txt7.Text) = 9 Then
            txt7.BackColor = Color.Tomato
        End If

        If Val(txt8.Text) = 1 Then
            txt8.BackColor = Color.RoyalBlue
        Else If Val(txt8.Text) = 2 Then
            txt8.BackColor = Color.Yellow
        Else If Val(txt8.Text) = 3 Then
            txt8.BackColor = Color.LimeGreen
        Else If Val(txt8.Text) = 4 Then
            txt8.BackColor = Color.LimeGreen
        Else If Val(txt8.Text) = 5 Then
            txt8.BackColor = Color.White
        Else If Val(txt8.Text) = 6 Then
            txt8.BackColor = Color.White
        Else If Val(txt8.Text) = 7 Then
            txt8.BackColor = Color.DarkGray
        Else If Val(txt8.Text) = 8 Then
            txt8.BackColor = Color.Yellow
        Else If Val(txt8.Text) = 9 Then
            txt8.BackColor = Color.Tomato
        End If

        If Val(txt9.Text) = 1 Then
            txt9.BackColor = Color.RoyalBlue
        Else If Val(txt9.Text) = 2 Then
            txt9.BackColor = Color.Yellow
        Else If Val(txt9.Text) = 3 Then
            txt9.BackColor = Color.LimeGreen
        Else If Val(txt9.Text) = 4 Then
            txt9.BackColor = Color.LimeGreen
        Else If Val(txt9.Text) = 5 Then
            txt9.BackColor = Color.White
        Else If Val(txt9.Text) = 6 Then
            txt9.BackColor = Color.White
        Else If Val(txt9.Text) = 7 Then
            txt9.BackColor = Color.DarkGray
        Else If Val(txt9.Text) = 8 Then
            txt9.BackColor = Color.Yellow
        Else If Val(txt9.Text) = 9 Then
            txt9.BackColor = Color.Tomato
        End If

    End Sub

    ''' <summary>
    ''' Runs each time the form gains focus, so the mode-dependent enabling and the seeded date are
    ''' reapplied after every switch of tranzyty, and obliczChi is recomputed at the end.
    ''' </summary>
    Friend Sub frmChi_Activated(sender As Object, e As EventArgs) _
        Handles Me.Activated
        'dla forma = 'Chi"
        '-----------------
        Me.Left = 0
        Me.Top = 0
        ' frmChi_Resize lays out controls only while forma is "Chi".
        forma = "Chi"
        lblDataTranzytu.Enabled = tranzyty
        txtDataTranzytu.Enabled = tranzyty
        lblDataTranzytu.Enabled = tranzyty
        txtDataTranzytu.Enabled = tranzyty
        lblRT.Enabled = tranzyty
        lblMT.Enabled = tranzyty
        lblRokTranzytu.Enabled = tranzyty
        lblMiesiacTranzytu.Enabled = tranzyty
        fra5.Enabled = tranzyty
        fra6.Enabled = tranzyty
        fra7.Enabled = tranzyty
        fra8.Enabled = tranzyty

        lblDataUrodzenia.Enabled = Not tranzyty
        txtDataUrodzenia.Enabled = Not tranzyty
        lblDataUrodzenia.Enabled = Not tranzyty
        txtDataUrodzenia.Enabled = Not tranzyty
        lblRU.Enabled = Not tranzyty
        lblMU.Enabled = Not tranzyty
        lblRokUrodzenia.Enabled = Not tranzyty
        lblMiesiacUrodzenia.Enabled = Not tranzyty
        fra1.Enabled = Not tranzyty
        fra2.Enabled = Not tranzyty
        fra3.Enabled = Not tranzyty
        fra4.Enabled = Not tranzyty

        ' The main menu offers whichever mode is not currently shown.
        frmEzo.mnuTranzyty.Enabled = Not tranzyty
        frmEzo.mnuRadix.Enabled = tranzyty
        frmEzo.mnuObrazChi.Enabled = False

        ' &HC0S is a Short literal (192), which gives a dark red foreground.
        fraChi.ForeColor = Color.FromArgb((&HC0S), 0, 0)
        lblChi.ForeColor = Color.FromArgb((&HC0S), 0, 0)
        txtChiRok.ForeColor = Color.FromArgb((&HC0S), 0, 0)

        If Not tranzyty Then
            lblPodtytuł.Text = "CHI 9 GWIAZD  Trygram indywidualny"
            lblDom.Text = "Domu Urodzenia:"

            ' Birth mode always starts at 14 April 1985; the year is held at 1985 throughout, so
            ' only day and month carry meaning.
            db = 14
            mb = 4
            yb = 1985

            ' If the date changes, this assignment raises ValueChanged, which runs while dbold
            ' still holds its previous value; the *old copies are synchronised only afterwards.
            txtDataUrodzenia.Value = New DateTime(yb, mb, db)
            dbold = db
            mbold = mb
            ybold = yb
        Else
            'dla tranzytów
            '--------------
            lblPodtytuł.Text = "CHI 9 GWIAZD  Trygram tranzytowy"
            lblDom.Text = "Domu Tranzytu:"
            ' Setting Now goes through txtDataTranzytu_ValueChanged, which rewrites the value with
            ' year 2025, so the day and month read next are the corrected ones.
            txtDataTranzytu.Value = Now

            d = txtDataTranzytu.Value.Day
            m = txtDataTranzytu.Value.Month
            y = 2025
            dold = d
            mold = m
            yold = y
        End If
        obliczChi()

    End Sub
    Private Sub frmChi_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles Me.FormClosed
        ' Hides the Chi menu on the main form once this form is gone.
        frmEzo.MenuChi.Visible = False
    End Sub

    ''' <summary>
    ''' Attaches the form to frmEzo as an MDI child and seeds the transit picker before any
    ''' Activated event.
    ''' </summary>
    Private Sub frmChi_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        MdiParent = frmEzo
        frmEzo.MenuChi.BackColor = Color.FromArgb(&HD1, &HD3, &HD4)

        y = 2025
        m = Now.Month
        ' The day is clamped to the length of the month in 2025, e.g. a current date of 29
        ' February gives Min(29, 28) = 28, so New DateTime cannot throw.
        d = Min(Now.Day, DateTime.DaysInMonth(y, m))
        txtDataTranzytu.Value = New DateTime(y, m, d)
        wczytajChiLocal()

    End Sub

    ''' <summary>
    ''' Stores "meta" in the shared wyraz and starts frmEzo's timer; no Handles clause is attached
    ''' here.
    ''' </summary>
    Private Sub KoniecToolStripMenuItem_Click(sender As Object, e As EventArgs)
        wyraz = "meta"
        frmEzo.Timer1.Start()
    End Sub

    ''' <summary>
    ''' The picker wraps the day inside the same month and the month inside the same year, so this
    ''' handler compares the new value with dbold/mbold/ybold to detect a wrap. It then steps to the
    ''' neighbouring month, or beeps and refuses at the year's ends, keeping the year at 1985.
    ''' </summary>
    Private Sub txtDataUrodzenia_ValueChanged _
        (sender As Object, e As EventArgs) _
        Handles txtDataUrodzenia.ValueChanged
        'przy UpDown użyto programowej korekty daty ponieważ własność
        'UpDown.MaxDate lub UpDown.MinDate nie jest dostępna.
        '-------------------------------------------------------------

        db = txtDataUrodzenia.Value.Day
        mb = txtDataUrodzenia.Value.Month
        ' The year from the control is ignored; every branch works with 1985.
        yb = 1985

        ' Scrolling up past the month's end shows day 1. For example, from 30 April the picker
        ' shows 1 April and this branch turns it into 1 May; from 31 December it stays on 31
        ' December and beeps.
        If dbold > 27 And db = 1 Then
            If mb = 12 Then
                db = 31
                yb = 1985
                Beep()
            Else
                mb = mb + 1
            End If
            dbold = db
            mbold = mb
            ybold = yb
        Else If dbold = 1 And db > 27 Then
            ' Scrolling down from day 1 shows the month's last day. For example, from 1 May the
            ' picker shows 31 May, mb becomes 4, verdatB sets wd to 30, and the result is 30
            ' April; from 1 January it stays on 1 January.
            If mb = 1 Then
                db = 1
                yb = 1985
                Beep()
            Else
                mb = mb - 1
                verdatB()
                db = wd
            End If
            dbold = db
            mbold = mb
            ybold = yb
        Else If mbold = 12 And mb = 1 Then
            ' The month wrapped from December to January (or, in the next branch, from January to
            ' December); the old month is restored and a beep signals the limit.
            yb = 1985
            mb = mbold
            Beep()
            dbold = db
            mbold = mb
            ybold = yb
        Else If mbold = 1 And mb = 12 Then
            yb = 1985
            mb = mbold
            Beep()
            dbold = db
            mbold = mb
            ybold = yb
        Else If txtDataUrodzenia.Value.Year <> ybold And ybold > 0 Then
            ' The year was changed directly; the *old values stay untouched and the rebuild below
            ' puts the year back to 1985. The ybold > 0 test skips this before the first value is
            ' recorded.
            yb = 1985
            Beep()
        Else

            dbold = db
            mbold = mb
            ' Only an ordinary in-month change reaches here and becomes the new reference for the
            ' next comparison.
            ybold = 1985

        End If

        ' Rewriting the value re-enters this handler if the date changed. That second pass finds
        ' no wrap against the freshly stored *old values and ends in the last branch, so obliczChi
        ' runs once per pass.
        txtDataUrodzenia.Value = New DateTime(1985, mb, db)
        obliczChi()

    End Sub

    Private Sub txtPłeć_SelectedItemChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
       Handles txtPłeć.SelectedItemChanged
        obliczChi()
    End Sub

    ''' <summary>
    ''' Same wrap handling as the birth handler, but with year 2025 and d/m/y with dold/mold/yold.
    ''' At the December and January limits, the previous day dold is kept instead of 31 or 1.
    ''' </summary>
    Private Sub txtDataTranzytu_ValueChanged(sender As Object, e As EventArgs) _
        Handles txtDataTranzytu.ValueChanged
        'przy UpDown użyto programowej korekty daty ponieważ własność
        'UpDown.MaxDate lub UpDown.MinDate nie jest dostępna.
        '-------------------------------------------------------------

        d = txtDataTranzytu.Value.Day
        m = txtDataTranzytu.Value.Month
        ' Unlike the birth handler, y is read from the control so the year test below can see a
        ' direct year edit.
        y = txtDataTranzytu.Value.Year

        If dold > 27 And d = 1 Then
            If m = 12 Then
                d = dold
                y = 2025
                Beep()
            Else
                m = m + 1
            End If
            dold = d
            mold = m
            yold = y
        Else If dold = 1 And d > 27 Then
            If m = 1 Then
                d = dold
                y = 2025
                Beep()
            Else
                m = m - 1
                ' After stepping back a month, d is taken from wd as set by verdatA.
                verdatA()
                d = wd
            End If
            dold = d
            mold = m
            yold = y
        Else If mold = 12 And m = 1 Then
            m = mold
            y = 2025
            Beep()
            dold = d
            mold = m
            yold = y
        Else If mold = 1 And m = 12 Then
            m = mold
            y = 2025
            Beep()
            dold = d
            mold = m
            yold = y
        Else If txtDataTranzytu.Value.Year <> yold And yold > 0 Then
            y = 2025
            Beep()
        Else
            dold = d
            mold = m
            yold = y
        End If
        ' The day is clamped to the month length in 2025, e.g. d=31 with m=4 becomes 30, so the
        ' rebuilt date is always valid.
        txtDataTranzytu.Value = New DateTime(2025, m, Min(d, DateTime.DaysInMonth(2025, m)))
        obliczChi()
    End Sub
    ''' <summary>
    ''' Entries 0..17 of the kartaL/kartaT/kartaW/kartaH/kartaF arrays hold base left, top, width,
    ''' height and font size for the 18 controls below, in this order. Each is multiplied by the
    ''' scale factors unless blokuj is set.
    ''' </summary>
    Private Sub frmChi_Resize _
    (ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles Me.Resize
        Dim ctls(17) As Control
        Dim i As Short

        If forma = "Chi" Then
            If lupka Then
                ' With lupka on, the factors are the form size relative to a 990 x 609 base, e.g.
                ' a width of 1485 gives skalaX = 1.5; with it off, the base layout is used
                ' unchanged.
                skalaX = Me.Width / 990
                skalaY = Me.Height / 609
            Else
                skalaX = 1
                skalaY = 1
            End If

            If skalaX <> 0 And skalaY <> 0 Then
                ctls(0) = lblPodtytuł
                ctls(1) = lblDataUrodzenia
                ctls(2) = txtDataUrodzenia
                ctls(3) = lblPłeć
                ctls(4) = txtPłeć
                ctls(5) = lblDataTranzytu
                ctls(6) = txtDataTranzytu
                ctls(7) = lblDom
                ctls(8) = picChi
                ctls(9) = fraChi
                ctls(10) = lblChi
                ctls(11) = panChi
                ctls(12) = lblChiRok
                ctls(13) = txtChiRok
                ctls(14) = lblChiMiesiac
                ctls(15) = txtChiMiesiac
                ctls(16) = lblChiDom
                ctls(17) = txtChiDom

                If blokuj = False Then

                    For i = 0 To 17
                        ctls(i).Left = kartaL(i) * skalaX
                        ctls(i).Top = kartaT(i) * skalaY
                        ' picChi and fraChi take their width from skalaY, so they scale evenly in
                        ' both directions and their content stays square.
                        If i = 8 Or i = 9 Then
                            ctls(i).Width = kartaW(i) * skalaY
                        Else
                            ctls(i).Width = kartaW(i) * skalaX
                        End If

                        ctls(i).Height = kartaH(i) * skalaY
                        ctls(i).Font = New Font(ctls(i).Font.Name, kartaF(i) * skalaY, ctls(i).Font.Style, ctls(i).Font.Unit)
                    Next i
                End If
                ' Setting Width and Height raises Resize again if they change, so the layout is
                ' recomputed from the size that matches frmEzo.
                Me.Width = frmEzo.Width - 20
                Me.Height = frmEzo.Height - 67

            End If
        End If

    End Sub
    ''' <summary>
    ''' Places txt1..txt9 in a 3 x 3 grid of 37-unit cells at offset (6, 18), with column i Mod 3
    ''' and row Int(i/3), all scaled by skalaY so the cells stay square. For example, i=5 gives
    ''' column 2 and row 1, so Left = 80*skalaY and Top = 55*skalaY.
    ''' </summary>
    Private Sub fraChi_Resize _
    (ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles fraChi.Resize
        Dim txt(8) As TextBox
        Dim i As Short


        txt(0) = txt1
        txt(1) = txt2
        txt(2) = txt3
        txt(3) = txt4
        txt(4) = txt5
        txt(5) = txt6
        txt(6) = txt7
        txt(7) = txt8
        txt(8) = txt9

        If blokuj = False Then
            For i = 0 To 8
                txt(i).Left = (6 + 37 * (i Mod 3)) * skalaY
                txt(i).Top = (18 + 37 * Int(i / 3)) * skalaY
                txt(i).Width = 37 * skalaY
                txt(i).Height = 37 * skalaY
                txt(i).Font = New Font(txt(i).Font.Name, 18 * skalaY, txt(i).Font.Style, txt(i).Font.Unit)
            Next i
        End If
    End Sub

    ''' <summary>
    ''' The 16 labels and frames use karta entries 18..33, continuing after the 18 used by
    ''' frmChi_Resize; here width scales by skalaX, unlike the square grids.
    ''' </summary>
    Private Sub panChi_Resize _
        (ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles panChi.Resize

        Dim ctls(15) As Control
        Dim i As Short

        ctls(0) = lblRU
        ctls(1) = lblRokUrodzenia
        ctls(2) = lblMU
        ctls(3) = lblMiesiacUrodzenia
        ctls(4) = lblRT
        ctls(5) = lblRokTranzytu
        ctls(6) = lblMT
        ctls(7) = lblMiesiacTranzytu
        ctls(8) = fra1
        ctls(9) = fra2
        ctls(10) = fra3
        ctls(11) = fra4
        ctls(12) = fra5
        ctls(13) = fra6
        ctls(14) = fra7
        ctls(15) = fra8

        If blokuj = False Then
            For i = 0 To 15
                ctls(i).Left = kartaL(i + 18) * skalaX
                ctls(i).Top = kartaT(i + 18) * skalaY
                ctls(i).Width = kartaW(i + 18) * skalaX
                ctls(i).Height = kartaH(i + 18) * skalaY
                ctls(i).Font = New Font(ctls(i).Font.Name, kartaF(i + 18) * skalaY, ctls(i).Font.Style, ctls(i).Font.Unit)
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Same 3 x 3 square grid as fraChi_Resize, applied to txt11..txt19 inside fra1.
    ''' </summary>
    Private Sub fra1_Resize _
        (ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles fra1.Resize
        Dim txt(8) As TextBox
        Dim i As Short

        txt(0) = txt11
        txt(1) = txt12
        txt(2) = txt13
        txt(3) = txt14
        txt(4) = txt15
        txt(5) = txt16
        txt(6) = txt17
        txt(7) = txt18
        txt(8) = txt19

        If blokuj = False Then
            For i = 0 To 8
                txt(i).Left = (6 + 37 * (i Mod 3)) * skalaY
                txt(i).Top = (18 + 37 * Int(i / 3)) * skalaY
                txt(i).Width = 37 * skalaY
                txt(i).Height = 37 * skalaY
                txt(i).Font = New Font(txt(i).Font.Name, 18 * skalaY, txt(i).Font.Style, txt(i).Font.Unit)
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Same grid, for txt21..txt29 inside fra2.
    ''' </summary>
    Private Sub fra2_Resize _
    (ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles fra2.Resize
        Dim txt(8) As TextBox
        Dim i As Short

        txt(0) = txt21
        txt(1) = txt22
        txt(2) = txt23
        txt(3) = txt24
        txt(4) = txt25
        txt(5) = txt26
        txt(6) = txt27
        txt(7) = txt28
        txt(8) = txt29

        If blokuj = False Then
            For i = 0 To 8
                txt(i).Left = (6 + 37 * (i Mod 3)) * skalaY
                txt(i).Top = (18 + 37 * Int(i / 3)) * skalaY
                txt(i).Width = 37 * skalaY
                txt(i).Height = 37 * skalaY
                txt(i).Font = New Font(txt(i).Font.Name, 18 * skalaY, txt(i).Font.Style, txt(i).Font.Unit)
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Same grid, for txt31..txt39 inside fra3.
    ''' </summary>
    Private Sub fra3_Resize _
    (ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles fra3.Resize
        Dim txt(8) As TextBox
        Dim i As Short

        txt(0) = txt31
        txt(1) = txt32
        txt(2) = txt33
        txt(3) = txt34
        txt(4) = txt35
        txt(5) = txt36
        txt(6) = txt37
        txt(7) = txt38
        txt(8) = txt39

        If blokuj = False Then
            For i = 0 To 8
                txt(i).Left = (6 + 37 * (i Mod 3)) * skalaY
                txt(i).Top = (18 + 37 * Int(i / 3)) * skalaY
                txt(i).Width = 37 * skalaY
                txt(i).Height = 37 * skalaY
                txt(i).Font = New Font(txt(i).Font.Name, 18 * skalaY, txt(i).Font.Style, txt(i).Font.Unit)
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Same grid, for txt41..txt49 inside fra4.
    ''' </summary>
    Private Sub fra4_Resize _
    (ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles fra4.Resize
        Dim txt(8) As TextBox
        Dim i As Short

        txt(0) = txt41
        txt(1) = txt42
        txt(2) = txt43
        txt(3) = txt44
        txt(4) = txt45
        txt(5) = txt46
        txt(6) = txt47
        txt(7) = txt48
        txt(8) = txt49

        If blokuj = False Then
            For i = 0 To 8
                txt(i).Left = (6 + 37 * (i Mod 3)) * skalaY
                txt(i).Top = (18 + 37 * Int(i / 3)) * skalaY
                txt(i).Width = 37 * skalaY
                txt(i).Height = 37 * skalaY
                txt(i).Font = New Font(txt(i).Font.Name, 18 * skalaY, txt(i).Font.Style, txt(i).Font.Unit)
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Same grid, for txt51..txt59 inside fra5.
    ''' </summary>
    Private Sub fra5_Resize _
    (ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles fra5.Resize
        Dim txt(8) As TextBox
        Dim i As Short

        txt(0) = txt51
        txt(1) = txt52
        txt(2) = txt53
        txt(3) = txt54
        txt(4) = txt55
        txt(5) = txt56
        txt(6) = txt57
        txt(7) = txt58
        txt(8) = txt59

        If blokuj = False Then
            For i = 0 To 8
                txt(i).Left = (6 + 37 * (i Mod 3)) * skalaY
                txt(i).Top = (18 + 37 * Int(i / 3)) * skalaY
                txt(i).Width = 37 * skalaY
                txt(i).Height = 37 * skalaY
                txt(i).Font = New Font(txt(i).Font.Name, 18 * skalaY, txt(i).Font.Style, txt(i).Font.Unit)
            Next i
        End If
    End Sub

End Class
