' Lays out the I Ching form inside the main MDI window and draws the line pictures for a six-line
' cast. Load reads the shared mode code aw and flags such as wyrazik and archiwum, then shows one
' of three layouts: a clock-and-hexagram view run by Timer1, a question layout that can replay an
' archived hexagram, or a casting layout with a coin or stalk button panel and Timer2. The two
' Paint handlers draw red guide lines scaled by skalaX and skalaY. A change to any of txtSuma1 to
' txtSuma6 swaps that line's large picture, and a change to txtSuma6 also rebuilds the small
' before and after pictures for all six lines.
Partial Public Class frmIching
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form opens. The menu and flag setup at the top feeds the layout branches below
    ''' it. The "ze" branch returns early, so none of the later layout or Timer2 setup runs in that
    ''' mode.
    ''' </summary>
    Private Sub frmIching_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' --- ustalenia poczatkowe
        Me.MdiParent = frmEzo
        forma = "Iching"
        ' Both start hidden. Only the casting layout at the end of Load makes panWynik visible
        ' again.
        panWynik.Visible = False : txtInfo.Visible = False
        przemiana = False
        frmEzo.MenuForm.BackColor = Color.FromArgb(209, 211, 212)

        ' Outside the editor and archive paths, zapis and archiwum are reset. So the archive
        ' replay in "zg" mode can only run when wyrazik is "edytor" or "archiwum" and archiwum was
        ' already set. Both branches call menuIcing first, then call menuNie or menuTak.
        If wyrazik <> "edytor" And wyrazik <> "archiwum" Then
            menuIcing()
            menuNie()
            zapis = False : archiwum = False
            frmEzo.mnuMenu.Enabled = True
        Else
            menuIcing()
            menuTak()
        End If
        '****************************************************
        ' ***** zworzenie wykresu ****************************
        '****************************************************
        If aw = "ze" Then
            ' Clock view: the save, new and analysis menu items are hidden, and the Interpret item
            ' follows opisicing. The question box and OK button are removed, and Timer1 is started
            ' before the early Exit Sub.
            frmEzo.mnuZapisz.Visible = False : frmEzo.mnuNowy.Visible = False
            frmEzo.mnuAnaliza.Visible = False
            frmEzo.mnuObraz.Visible = True : frmEzo.mnuObraz.Enabled = True
            frmEzo.mnuWykresl.Enabled = True
            frmEzo.mnuInterpretuj.Enabled = opisicing
            frmEzo.Refresh()
            imgZegar.Left = 82 : imgZegar.Top = 90
            lblHex.Left = 570 : lblHex.Top = 15
            lblHeksagram.Left = 570 : lblHeksagram.Top = 45
            lblZm.Left = 570 : lblZm.Top = 70
            lblOpis.Top = 100
            lblData.Left = 177 : lblData.Top = 35
            lblPytanie.Visible = False : txtPytanie.Visible = False
            cmdOK.Visible = False : cmdOK.SendToBack()
            Timer1.Enabled = True
            wpiszTytuł()
            Exit Sub
        End If
        '****************************************************
        If aw = "zg" Then
            ' Question layout: the clock picture sits 10 pixels lower than in the clock view, and
            ' the date moves to 185,65. Whether an archived reading is replayed depends on
            ' archiwum.
            imgZegar.Left = 82 : imgZegar.Top = 100 : lblData.Left = 185 : lblData.Top = 65
            lblHex.Visible = False : lblHex.Left = 570 : lblHex.Top = 15
            lblHeksagram.Left = 570 : lblHeksagram.Top = 45 : lblHeksagram.Visible = True
            lblZm.Left = 570 : lblZm.Top = 70
            lblPytanie.Left = 82 : txtPytanie.Left = 82 : txtPytanie.Width = 420 : txtPytanie.Visible = True
            wpiszTytuł()
            If archiwum Then
                frmEzo.mnuOdtwórz.Visible = False : cmdOK.Visible = False : cmdOK.SendToBack()
                ' Replay: the stored question pytanko and date datadew are shown read-only. The
                ' hexagram number comes from heks(tg, td).
                lblPytanie.Text = "Zadane pytanie:" : txtPytanie.ReadOnly = True : txtPytanie.Text = pytanko
                lblData.Text = datadew : lblData.Visible = True : lblData.BringToFront()
                lblHex.Visible = True : lblHeksagram.Visible = True
                ' The number is trimmed of any padding from ToString and joined with its entry in
                ' hexa. hexapl gives the second label from the same index.
                lblHex.Text = "Heksagram " + Trim(heks(tg, td).ToString) + " " + hexa(heks(tg, td))
                lblHeksagram.Text = hexapl(heks(tg, td))
                ' hex is assigned before heksagramy() is called, and hex_tekst is read on the next
                ' line only after that call, so these steps must keep this order.
                hex = heks(tg, td) : heksagramy()
                lblOpis.Visible = True : lblOpis.Text = "Obraz:" + vbCrLf + hex_tekst
                imgZegar.Visible = True
                ' The picture name is built from the hexagram number. For example, heks(tg, td) =
                ' 12 gives "Icing/hex 12.jpg" under the start folder. A missing file makes the
                ' Bitmap constructor throw, and Load stops there.
                imgZegar.Image = New Bitmap(Application.StartupPath + "/Icing/" + "hex " & heks(tg, td) & ".jpg")
                sciezka = Application.StartupPath + "/Icing/" + "hex " & heks(tg, td) & ".jpg"
                imgZegar.BringToFront() : imgZegar.Focus()
            Else
                ' New question: the box becomes editable and OK is brought to the front for input.
                txtPytanie.ReadOnly = False
                cmdOK.Visible = True : cmdOK.BringToFront()
            End If
        Else
            ' Casting layout: the hexagram labels, clock picture and date are hidden and Timer1 is
            ' stopped. Only the question box, OK and a button panel remain.
            imgZegar.Left = 185 : lblHex.Left = 460 : lblHex.Top = 32
            lblHeksagram.Top = 32 : lblHex.Visible = False
            lblHeksagram.Visible = False : imgZegar.Visible = False : lblData.Visible = False
            Timer1.Enabled = False
            txtPytanie.Width = 400 : txtPytanie.Visible = True : txtPytanie.ReadOnly = False
            cmdOK.Visible = True : cmdOK.BringToFront()
            ' **** zależnie od wybranego sposobu liczenia włączenie stosownego panelu przyciskó
            If aw = "km" Or aw = "im" Or aw = "tm" Then
                ' Only the coin codes km, im and tm get the coin panel. Every other code,
                ' including kl, tl and il, gets the stalk panel with fraLiczenie, and
                ' panLodygi_Paint adds guide lines to that panel for those three codes.
                panLodygi.Visible = False : panMonety.Visible = True
                fraLiczenie.Visible = False
                panMonety.BringToFront()
            Else
                panMonety.Visible = False : panLodygi.Visible = True
                fraLiczenie.Visible = True
                panLodygi.BringToFront()
            End If
            ' *************************************************
            panWynik.Visible = True : panWynik.BringToFront()
            ' lczas is multiplied by 1000 because Interval is in milliseconds, so lczas = 3 gives
            ' 3000. The Windows Forms Timer throws ArgumentOutOfRangeException for an Interval
            ' below 1, so lczas must be positive here.
            Timer2.Interval = (1000 * lczas)
        End If

    End Sub

    ''' <summary>
    ''' Draws the result grid: one vertical line at x = 1 from y = 7 to 467, and five horizontal
    ''' lines from x = 12 to 373 at y = 78, 158, 238, 318 and 398, spaced 80 units apart. Each
    ''' coordinate is multiplied by skalaX or skalaY. With skalaY = 1.5, the first horizontal line
    ''' sits at 117 and its pen is CInt(3) = 3 wide.
    ''' </summary>
    Private Sub panWynik_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
    Handles panWynik.Paint
        Dim kolor As Color
        kolor = Color.FromArgb(192, 0, 0)
        ' The vertical line's pen width scales with skalaX and the horizontal lines' pens with
        ' skalaY, so each thickness follows the axis it spans across.
        e.Graphics.DrawLine(New Pen(kolor, CInt(2 * skalaX)), 1 * skalaX, 7 * skalaY, 1 * skalaX, 467 * skalaY)
        e.Graphics.DrawLine(New Pen(kolor, CInt(2 * skalaY)), 12 * skalaX, 78 * skalaY, 373 * skalaX, 78 * skalaY)
        e.Graphics.DrawLine(New Pen(kolor, CInt(2 * skalaY)), 12 * skalaX, 158 * skalaY, 373 * skalaX, 158 * skalaY)
        e.Graphics.DrawLine(New Pen(kolor, CInt(2 * skalaY)), 12 * skalaX, 238 * skalaY, 373 * skalaX, 238 * skalaY)
        e.Graphics.DrawLine(New Pen(kolor, CInt(2 * skalaY)), 12 * skalaX, 318 * skalaY, 373 * skalaX, 318 * skalaY)
        e.Graphics.DrawLine(New Pen(kolor, CInt(2 * skalaY)), 12 * skalaX, 398 * skalaY, 373 * skalaX, 398 * skalaY)
    End Sub

    ''' <summary>
    ''' Draws two horizontal separators across the stalk panel at y = 193 and 388, scaled like
    ''' panWynik. This happens only for the kl, tl and il modes; in any other mode the panel gets no
    ''' lines.
    ''' </summary>
    Private Sub panLodygi_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
    Handles panLodygi.Paint
        Dim kolor As Color
        kolor = Color.FromArgb(192, 0, 0)
        If aw = "kl" Or aw = "tl" Or aw = "il" Then
            e.Graphics.DrawLine(New Pen(kolor, CInt(2 * skalaY)), 1 * skalaX, 193 * skalaY, 391 * skalaX, 193 * skalaY)
            e.Graphics.DrawLine(New Pen(kolor, CInt(2 * skalaY)), 1 * skalaX, 388 * skalaY, 391 * skalaX, 388 * skalaY)
        End If
    End Sub

    Private Sub txtSuma6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSuma6.TextChanged
        ' Val reads the leading number of the text, so "7" gives 7 and an empty box gives 0. Every
        ' value other than 6, 7 and 8, including 9 and 0, falls to przerywana_koło.bmp.
        Select Case Val(txtSuma6.Text)
            Case 6 : imgLinia6.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_krzyż.bmp")
            Case 7 : imgLinia6.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła.bmp")
            Case 8 : imgLinia6.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła.bmp")
            Case Else : imgLinia6.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_koło.bmp")
        End Select

        izm = 0 : liniezmienne = ""

        ' Monety : lina 1    
        Select Case Val(txtSuma1.Text)
            ' The "_m" files are the small pictures for the before and after columns. The mapping
            ' of 6, 7, 8 and other values matches the one used for the large pictures.
            Case 6 : imgLinia1Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_krzyż_m.bmp")
            Case 7 : imgLinia1Przed.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła_m.bmp")
            Case 8 : imgLinia1Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła_m.bmp")
            Case Else : imgLinia1Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_koło_m.bmp")
        End Select

        Select Case Val(txtSuma1.Text)
            ' The after picture changes only for 6 and 9: 6 becomes cała_zwykła_m and 9 becomes
            ' przerywana_zwykła_m. Any other value makes the after box show the same Image object
            ' already held by the before box.
            Case 6 : imgLinia1Po.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła_m.bmp")
            Case 9 : imgLinia1Po.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła_m.bmp")
            Case Else : imgLinia1Po.Image = imgLinia1Przed.Image
        End Select

        ' Monety : lina 2 
        Select Case Val(txtSuma2.Text)
            Case 6 : imgLinia2Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_krzyż_m.bmp")
            Case 7 : imgLinia2Przed.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła_m.bmp")
            Case 8 : imgLinia2Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła_m.bmp")
            Case Else : imgLinia2Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_koło_m.bmp")
        End Select

        Select Case Val(txtSuma2.Text)
            Case 6 : imgLinia2Po.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła_m.bmp")
            Case 9 : imgLinia2Po.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła_m.bmp")
            Case Else : imgLinia2Po.Image = imgLinia2Przed.Image
        End Select

        ' Monety : lina 3 
        Select Case Val(txtSuma3.Text)
            Case 6 : imgLinia3Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_krzyż_m.bmp")
            Case 7 : imgLinia3Przed.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła_m.bmp")
            Case 8 : imgLinia3Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła_m.bmp")
            Case Else : imgLinia3Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_koło_m.bmp")
        End Select

        Select Case Val(txtSuma3.Text)
            Case 6 : imgLinia3Po.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła_m.bmp")
            Case 9 : imgLinia3Po.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła_m.bmp")
            Case Else : imgLinia3Po.Image = imgLinia3Przed.Image
        End Select

        ' Monety : lina 4 
        Select Case Val(txtSuma4.Text)
            Case 6 : imgLinia4Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_krzyż_m.bmp")
            Case 7 : imgLinia4Przed.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła_m.bmp")
            Case 8 : imgLinia4Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła_m.bmp")
            Case Else : imgLinia4Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_koło_m.bmp")
        End Select

        Select Case Val(txtSuma4.Text)
            Case 6 : imgLinia4Po.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła_m.bmp")
            Case 9 : imgLinia4Po.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła_m.bmp") : liniezmienne += " 4"
            Case Else : imgLinia4Po.Image = imgLinia4Przed.Image
        End Select

        ' Monety : lina 5
        Select Case Val(txtSuma5.Text)
            Case 6 : imgLinia5Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_krzyż_m.bmp")
            Case 7 : imgLinia5Przed.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła_m.bmp")
            Case 8 : imgLinia5Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła_m.bmp")
            Case Else : imgLinia5Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_koło_m.bmp")
        End Select

        Select Case Val(txtSuma5.Text)
            Case 6 : imgLinia5Po.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła_m.bmp")
            Case 9 : imgLinia5Po.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła_m.bmp")
            Case Else : imgLinia5Po.Image = imgLinia5Przed.Image
        End Select

        ' Monety : linia 6
        Select Case Val(txtSuma6.Text)
            Case 6 : imgLinia6Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_krzyż_m.bmp")
            Case 7 : imgLinia6Przed.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła_m.bmp")
            Case 8 : imgLinia6Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła_m.bmp")
            Case Else : imgLinia6Przed.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_koło_m.bmp")
        End Select

        Select Case Val(txtSuma6.Text)
            Case 6 : imgLinia6Po.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła_m.bmp")
            Case 9 : imgLinia6Po.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła_m.bmp")
            Case Else : imgLinia6Po.Image = imgLinia6Przed.Image
        End Select
    End Sub

    Private Sub txtSuma1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSuma1.TextChanged
        Select Case Val(txtSuma1.Text)
            Case 6 : imgLinia1.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_krzyż.bmp")
            Case 7 : imgLinia1.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła.bmp")
            Case 8 : imgLinia1.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła.bmp")
            Case Else : imgLinia1.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_koło.bmp")
        End Select
    End Sub

    Private Sub txtSuma2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSuma2.TextChanged
        Select Case Val(txtSuma2.Text)
            Case 6 : imgLinia2.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_krzyż.bmp")
            Case 7 : imgLinia2.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła.bmp")
            Case 8 : imgLinia2.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła.bmp")
            Case Else : imgLinia2.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_koło.bmp")
        End Select
    End Sub

    Private Sub txtSuma3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSuma3.TextChanged
        Select Case Val(txtSuma3.Text)
            Case 6 : imgLinia3.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_krzyż.bmp")
            Case 7 : imgLinia3.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła.bmp")
            Case 8 : imgLinia3.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła.bmp")
            Case Else : imgLinia3.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_koło.bmp")
        End Select
    End Sub

    Private Sub txtSuma4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSuma4.TextChanged
        Select Case Val(txtSuma4.Text)
            Case 6 : imgLinia4.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_krzyż.bmp")
            Case 7 : imgLinia4.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła.bmp")
            Case 8 : imgLinia4.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła.bmp")
            Case Else : imgLinia4.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_koło.bmp")
        End Select
    End Sub

    Private Sub txtSuma5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSuma5.TextChanged
        Select Case Val(txtSuma5.Text)
            Case 6 : imgLinia5.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_krzyż.bmp")
            Case 7 : imgLinia5.Image = New Bitmap(Application.StartupPath + "/Icing/cała_zwykła.bmp")
            Case 8 : imgLinia5.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_zwykła.bmp")
            Case Else : imgLinia5.Image = New Bitmap(Application.StartupPath + "/Icing/przerywana_koło.bmp")
        End Select
    End Sub

End Class
