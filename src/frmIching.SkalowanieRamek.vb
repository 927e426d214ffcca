' Re-lays out the child controls of several frames and panels on the form whenever one of those
' containers is resized, multiplying fixed design coordinates and font sizes by the shared scale
' factors Deklar.skalaX and Deklar.skalaY. The handlers ignore the container's actual new size and
' read only those two factors, so the factors must be updated before the containers are resized or
' the children keep the previous scale. Horizontal position and width use skalaX, while vertical
' position, height and font size use skalaY. panLodygi_Resize also resizes fraLiczenie, which
' raises fraLiczenie's own Resize handler and so lays out its boxes in a chain.
Partial Public Class frmIching
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Places three boxes and a total box in one row, at design x 22, 96 and 170 (74 apart) with the
  ''' total further right at 264, all at design y 20 and sized 42 by 32; with skalaX = 1.5 the x
  ''' positions become 33, 144, 255 and 396.
  ''' </summary>
  Private Sub fraWynik3_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraWynik3.Resize
    ' CInt rounds halves to even, so 42 * 1.25 = 52.5 becomes 52 while 22 * 1.25 = 27.5 becomes
    ' 28, and neighbouring boxes can shift by a pixel relative to each other.
    txt6.Left = CInt(22 * Deklar.skalaX)
    txt6.Top = CInt(20 * Deklar.skalaY)
    txt6.Width = CInt(42 * Deklar.skalaX)
    txt6.Height = CInt(32 * Deklar.skalaY)

    ' Only the font size is replaced, and the name, style and unit are copied from the current
    ' font, so the design size 20 is measured in whatever unit that font already uses. The Font
    ' constructor rejects a size of zero, so skalaY must stay above 0.025 here, since 20 * 0.025 =
    ' 0.5 rounds to 0.
    txt6.Font = New System.Drawing.Font(txt6.Font.Name, CInt(20 * Deklar.skalaY), txt6.Font.Style, txt6.Font.Unit)

    txt7.Left = CInt(96 * Deklar.skalaX)
    txt7.Top = CInt(20 * Deklar.skalaY)
    txt7.Width = CInt(42 * Deklar.skalaX)
    txt7.Height = CInt(32 * Deklar.skalaY)

    txt7.Font = New System.Drawing.Font(txt7.Font.Name, CInt(20 * Deklar.skalaY), txt7.Font.Style, txt7.Font.Unit)

    txt8.Left = CInt(170 * Deklar.skalaX)
    txt8.Top = CInt(20 * Deklar.skalaY)
    txt8.Width = CInt(42 * Deklar.skalaX)
    txt8.Height = CInt(32 * Deklar.skalaY)

    txt8.Font = New System.Drawing.Font(txt8.Font.Name, CInt(20 * Deklar.skalaY), txt8.Font.Style, txt8.Font.Unit)

    ' The total box starts 52 design units after the third box ends (264 - 212), compared with a
    ' 32-unit gap between the other boxes, which sets it apart from the row.
    txtSuma3.Left = CInt(264 * Deklar.skalaX)
    txtSuma3.Top = CInt(20 * Deklar.skalaY)
    txtSuma3.Width = CInt(42 * Deklar.skalaX)
    txtSuma3.Height = CInt(32 * Deklar.skalaY)

    txtSuma3.Font = New System.Drawing.Font(txtSuma3.Font.Name, CInt(20 * Deklar.skalaY), txtSuma3.Font.Style, txtSuma3.Font.Unit)
  End Sub

  ''' <summary>
  ''' Uses the same row geometry as fraWynik3_Resize for txt9, txt10, txt11 and txtSuma4, with the
  ''' literal coordinates repeated, so any change to the row has to be made in every one of these
  ''' handlers.
  ''' </summary>
  Private Sub fraWynik4_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraWynik4.Resize
    txt9.Left = CInt(22 * Deklar.skalaX)
    txt9.Top = CInt(20 * Deklar.skalaY)
    txt9.Width = CInt(42 * Deklar.skalaX)
    txt9.Height = CInt(32 * Deklar.skalaY)

    txt9.Font = New System.Drawing.Font(txt9.Font.Name, CInt(20 * Deklar.skalaY), txt9.Font.Style, txt9.Font.Unit)


    txt10.Left = CInt(96 * Deklar.skalaX)
    txt10.Top = CInt(20 * Deklar.skalaY)
    txt10.Width = CInt(42 * Deklar.skalaX)
    txt10.Height = CInt(32 * Deklar.skalaY)

    txt10.Font = New System.Drawing.Font(txt10.Font.Name, CInt(20 * Deklar.skalaY), txt10.Font.Style, txt10.Font.Unit)

    txt11.Left = CInt(170 * Deklar.skalaX)
    txt11.Top = CInt(20 * Deklar.skalaY)
    txt11.Width = CInt(42 * Deklar.skalaX)
    txt11.Height = CInt(32 * Deklar.skalaY)

    txt11.Font = New System.Drawing.Font(txt11.Font.Name, CInt(20 * Deklar.skalaY), txt11.Font.Style, txt11.Font.Unit)

    txtSuma4.Left = CInt(264 * Deklar.skalaX)
    txtSuma4.Top = CInt(20 * Deklar.skalaY)
    txtSuma4.Width = CInt(42 * Deklar.skalaX)
    txtSuma4.Height = CInt(32 * Deklar.skalaY)

    txtSuma4.Font = New System.Drawing.Font(txtSuma4.Font.Name, CInt(20 * Deklar.skalaY), txtSuma4.Font.Style, txtSuma4.Font.Unit)
  End Sub

  ''' <summary>
  ''' Uses the same row geometry as fraWynik3_Resize, applied to txt12, txt13, txt14 and txtSuma5.
  ''' </summary>
  Private Sub fraWynik5_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraWynik5.Resize
    txt12.Left = CInt(22 * Deklar.skalaX)
    txt12.Top = CInt(20 * Deklar.skalaY)
    txt12.Width = CInt(42 * Deklar.skalaX)
    txt12.Height = CInt(32 * Deklar.skalaY)

    txt12.Font = New System.Drawing.Font(txt12.Font.Name, CInt(20 * Deklar.skalaY), txt12.Font.Style, txt12.Font.Unit)

    txt13.Left = CInt(96 * Deklar.skalaX)
    txt13.Top = CInt(20 * Deklar.skalaY)
    txt13.Width = CInt(42 * Deklar.skalaX)
    txt13.Height = CInt(32 * Deklar.skalaY)

    txt13.Font = New System.Drawing.Font(txt13.Font.Name, CInt(20 * Deklar.skalaY), txt13.Font.Style, txt13.Font.Unit)

    txt14.Left = CInt(170 * Deklar.skalaX)
    txt14.Top = CInt(20 * Deklar.skalaY)
    txt14.Width = CInt(42 * Deklar.skalaX)
    txt14.Height = CInt(32 * Deklar.skalaY)

    txt14.Font = New System.Drawing.Font(txt14.Font.Name, CInt(20 * Deklar.skalaY), txt14.Font.Style, txt14.Font.Unit)

    txtSuma5.Left = CInt(264 * Deklar.skalaX)
    txtSuma5.Top = CInt(20 * Deklar.skalaY)
    txtSuma5.Width = CInt(42 * Deklar.skalaX)
    txtSuma5.Height = CInt(32 * Deklar.skalaY)

    txtSuma5.Font = New System.Drawing.Font(txtSuma5.Font.Name, CInt(20 * Deklar.skalaY), txtSuma5.Font.Style, txtSuma5.Font.Unit)
  End Sub

  ''' <summary>
  ''' Uses the same row geometry as fraWynik3_Resize, applied to txt15, txt16, txt17 and txtSuma6.
  ''' </summary>
  Private Sub fraWynik6_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraWynik6.Resize
    txt15.Left = CInt(22 * Deklar.skalaX)
    txt15.Top = CInt(20 * Deklar.skalaY)
    txt15.Width = CInt(42 * Deklar.skalaX)
    txt15.Height = CInt(32 * Deklar.skalaY)

    txt15.Font = New System.Drawing.Font(txt15.Font.Name, CInt(20 * Deklar.skalaY), txt15.Font.Style, txt15.Font.Unit)

    txt16.Left = CInt(96 * Deklar.skalaX)
    txt16.Top = CInt(20 * Deklar.skalaY)
    txt16.Width = CInt(42 * Deklar.skalaX)
    txt16.Height = CInt(32 * Deklar.skalaY)

    txt16.Font = New System.Drawing.Font(txt16.Font.Name, CInt(20 * Deklar.skalaY), txt16.Font.Style, txt16.Font.Unit)

    txt17.Left = CInt(170 * Deklar.skalaX)
    txt17.Top = CInt(20 * Deklar.skalaY)
    txt17.Width = CInt(42 * Deklar.skalaX)
    txt17.Height = CInt(32 * Deklar.skalaY)

    txt17.Font = New System.Drawing.Font(txt17.Font.Name, CInt(20 * Deklar.skalaY), txt17.Font.Style, txt17.Font.Unit)

    txtSuma6.Left = CInt(264 * Deklar.skalaX)
    txtSuma6.Top = CInt(20 * Deklar.skalaY)
    txtSuma6.Width = CInt(42 * Deklar.skalaX)
    txtSuma6.Height = CInt(32 * Deklar.skalaY)

    txtSuma6.Font = New System.Drawing.Font(txtSuma6.Font.Name, CInt(20 * Deklar.skalaY), txtSuma6.Font.Style, txtSuma6.Font.Unit)
  End Sub

  ''' <summary>
  ''' Stacks two option buttons at design x 14, one at y 18 and one at y 46, each 92 by 28, so the
  ''' second starts exactly where the first ends (18 + 28 = 46); with skalaY = 2 they sit at 36 and
  ''' 92 and are 56 tall.
  ''' </summary>
  Private Sub fraMoneta1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraMoneta1.Resize
    optOrzel1.Left = CInt(14 * Deklar.skalaX)
    optOrzel1.Top = CInt(18 * Deklar.skalaY)
    optOrzel1.Width = CInt(92 * Deklar.skalaX)
    optOrzel1.Height = CInt(28 * Deklar.skalaY)

    ' The design font size is 9, so it reaches zero sooner than the row boxes' size 20 does, and
    ' skalaY must stay above about 0.056 (9 * 0.0556 ≈ 0.5, which rounds to 0).
    optOrzel1.Font = New System.Drawing.Font(optOrzel1.Font.Name, CInt(9 * Deklar.skalaY), optOrzel1.Font.Style, optOrzel1.Font.Unit)

    optReszka1.Left = CInt(14 * Deklar.skalaX)
    optReszka1.Top = CInt(46 * Deklar.skalaY)
    optReszka1.Width = CInt(92 * Deklar.skalaX)
    optReszka1.Height = CInt(28 * Deklar.skalaY)

    optReszka1.Font = New System.Drawing.Font(optReszka1.Font.Name, CInt(9 * Deklar.skalaY), optReszka1.Font.Style, optReszka1.Font.Unit)
  End Sub

  ''' <summary>
  ''' Uses the same two-button layout as fraMoneta1_Resize for optOrzel2 and optReszka2.
  ''' </summary>
  Private Sub fraMoneta2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraMoneta2.Resize
    optOrzel2.Left = CInt(14 * Deklar.skalaX)
    optOrzel2.Top = CInt(18 * Deklar.skalaY)
    optOrzel2.Width = CInt(92 * Deklar.skalaX)
    optOrzel2.Height = CInt(28 * Deklar.skalaY)

    optOrzel2.Font = New System.Drawing.Font(optOrzel2.Font.Name, CInt(9 * Deklar.skalaY), optOrzel2.Font.Style, optOrzel2.Font.Unit)

    optReszka2.Left = CInt(14 * Deklar.skalaX)
    optReszka2.Top = CInt(46 * Deklar.skalaY)
    optReszka2.Width = CInt(92 * Deklar.skalaX)
    optReszka2.Height = CInt(28 * Deklar.skalaY)

    optReszka2.Font = New System.Drawing.Font(optReszka2.Font.Name, CInt(9 * Deklar.skalaY), optReszka2.Font.Style, optReszka2.Font.Unit)
  End Sub

  ''' <summary>
  ''' Uses the same two-button layout as fraMoneta1_Resize for optOrzel3 and optReszka3.
  ''' </summary>
  Private Sub fraMoneta3_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraMoneta3.Resize
    optOrzel3.Left = CInt(14 * Deklar.skalaX)
    optOrzel3.Top = CInt(18 * Deklar.skalaY)
    optOrzel3.Width = CInt(92 * Deklar.skalaX)
    optOrzel3.Height = CInt(28 * Deklar.skalaY)

    optOrzel3.Font = New System.Drawing.Font(optOrzel3.Font.Name, CInt(9 * Deklar.skalaY), optOrzel3.Font.Style, optOrzel3.Font.Unit)


    optReszka3.Left = CInt(14 * Deklar.skalaX)
    optReszka3.Top = CInt(46 * Deklar.skalaY)
    optReszka3.Width = CInt(92 * Deklar.skalaX)
    optReszka3.Height = CInt(28 * Deklar.skalaY)

    optReszka3.Font = New System.Drawing.Font(optReszka3.Font.Name, CInt(9 * Deklar.skalaY), optReszka3.Font.Style, optReszka3.Font.Unit)
  End Sub

  ''' <summary>
  ''' Stacks two large text boxes and the fraLiczenie frame in one column at design x 16, each 350
  ''' wide. The boxes sit at y 7 and 201, each 184 tall, leaving a 10-unit gap between them (201 -
  ''' 191), and the frame follows at y 397 after a 12-unit gap.
  ''' </summary>
  Private Sub panLodygi_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles panLodygi.Resize
    txtLodygi1.Left = CInt(16 * Deklar.skalaX)
    txtLodygi1.Top = CInt(7 * Deklar.skalaY)
    txtLodygi1.Width = CInt(350 * Deklar.skalaX)
    txtLodygi1.Height = CInt(184 * Deklar.skalaY)

    txtLodygi1.Font = New System.Drawing.Font(txtLodygi1.Font.Name, CInt(52 * Deklar.skalaY), txtLodygi1.Font.Style, txtLodygi1.Font.Unit)

    txtLodygi2.Left = CInt(16 * Deklar.skalaX)
    txtLodygi2.Top = CInt(201 * Deklar.skalaY)
    txtLodygi2.Width = CInt(350 * Deklar.skalaX)
    txtLodygi2.Height = CInt(184 * Deklar.skalaY)

    txtLodygi2.Font = New System.Drawing.Font(txtLodygi2.Font.Name, CInt(52 * Deklar.skalaY), txtLodygi2.Font.Style, txtLodygi2.Font.Unit)

    ' Width and Height are set separately, so each change that alters the frame's size raises its
    ' Resize event and runs fraLiczenie_Resize, possibly twice. Repeating the layout is harmless
    ' because that handler reads only the scale factors. If the scaled size equals the current
    ' one, no event fires.
    fraLiczenie.Left = CInt(16 * Deklar.skalaX)
    fraLiczenie.Top = CInt(397 * Deklar.skalaY)
    fraLiczenie.Width = CInt(350 * Deklar.skalaX)
    fraLiczenie.Height = CInt(60 * Deklar.skalaY)

    ' Because the frame's font is set after its size, the child boxes already have fonts assigned
    ' explicitly by fraLiczenie_Resize rather than taking this one.
    fraLiczenie.Font = New System.Drawing.Font(fraLiczenie.Font.Name, CInt(11 * Deklar.skalaY), fraLiczenie.Font.Style, fraLiczenie.Font.Unit)
  End Sub

  ''' <summary>
  ''' Uses the same four-box row as the fraWynik handlers (x 22, 96, 170, 264) for txtBox1, txtBox2,
  ''' txtBox3 and txtSuma0. It runs when fraLiczenie is resized from anywhere, including through
  ''' panLodygi_Resize.
  ''' </summary>
  Private Sub fraLiczenie_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraLiczenie.Resize
    txtBox1.Left = CInt(22 * Deklar.skalaX)
    txtBox1.Top = CInt(20 * Deklar.skalaY)
    txtBox1.Width = CInt(42 * Deklar.skalaX)
    txtBox1.Height = CInt(32 * Deklar.skalaY)

    txtBox1.Font = New System.Drawing.Font(txtBox1.Font.Name, CInt(20 * Deklar.skalaY), txtBox1.Font.Style, txtBox1.Font.Unit)

    txtBox2.Left = CInt(96 * Deklar.skalaX)
    txtBox2.Top = CInt(20 * Deklar.skalaY)
    txtBox2.Width = CInt(42 * Deklar.skalaX)
    txtBox2.Height = CInt(32 * Deklar.skalaY)

    txtBox2.Font = New System.Drawing.Font(txtBox2.Font.Name, CInt(20 * Deklar.skalaY), txtBox2.Font.Style, txtBox2.Font.Unit)

    txtBox3.Left = CInt(170 * Deklar.skalaX)
    txtBox3.Top = CInt(20 * Deklar.skalaY)
    txtBox3.Width = CInt(42 * Deklar.skalaX)
    txtBox3.Height = CInt(32 * Deklar.skalaY)

    txtBox3.Font = New System.Drawing.Font(txtBox3.Font.Name, CInt(20 * Deklar.skalaY), txtBox3.Font.Style, txtBox3.Font.Unit)

    txtSuma0.Left = CInt(264 * Deklar.skalaX)
    txtSuma0.Top = CInt(20 * Deklar.skalaY)
    txtSuma0.Width = CInt(42 * Deklar.skalaX)
    txtSuma0.Height = CInt(32 * Deklar.skalaY)

    ' The total box gets the same size-20 font as the three boxes beside it, so the whole row
    ' scales its text together with skalaY.
    txtSuma0.Font = New System.Drawing.Font(txtSuma0.Font.Name, CInt(20 * Deklar.skalaY), txtSuma0.Font.Style, txtSuma0.Font.Unit)
  End Sub

End Class
