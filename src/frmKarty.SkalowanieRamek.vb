' Keeps the controls inside two frames of the form in proportion by recomputing their position,
' size and font whenever a frame is resized. Each handler multiplies fixed base coordinates by the
' form-level factors skalaX and skalaY, which are set elsewhere. Until both factors are positive
' the handlers change nothing, so a resize that fires before the factors are known leaves the
' designer layout as it is. Horizontal positions and widths use skalaX; vertical values and font
' sizes use skalaY.
Partial Public Class frmKarty
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out two columns of three buttons at base x 30 and 158, with rows 47 units apart, and
    ''' puts the checkbox above them; with skalaX 1.5 the right column starts at 158 × 1.5 = 237.
    ''' </summary>
    Private Sub fraTasowanie_Resize(sender As Object, e As EventArgs) Handles fraTasowanie.Resize
        ' Both factors are tested, and if either is zero or negative the whole layout is skipped,
        ' so controls are never shrunk to zero or negative size.
        If skalaX > 0 And skalaY > 0 Then
            cmdTasuj.Left = (30) * skalaX
            cmdTasuj.Width = (111) * skalaX
            cmdTasuj.Top = (67) * skalaY
            cmdTasuj.Height = (46) * skalaY
            ' The font size is converted to a whole number: skalaY 1.25 gives 12 × 1.25 = 15,
            ' while 1.1 gives 13.2, which becomes 13. The name, style and unit are taken from the
            ' current font.
            cmdTasuj.Font = New Font(cmdTasuj.Font.Name, CInt((12) * skalaY), cmdTasuj.Font.Style, cmdTasuj.Font.Unit)

            cmdOdwracanie.Left = (30) * skalaX
            cmdOdwracanie.Width = (111) * skalaX
            cmdOdwracanie.Top = (114) * skalaY
            cmdOdwracanie.Height = (46) * skalaY
            cmdOdwracanie.Font = New Font(cmdOdwracanie.Font.Name, CInt((12) * skalaY), cmdOdwracanie.Font.Style, cmdOdwracanie.Font.Unit)

            cmdMieszaj.Left = (30) * skalaX
            cmdMieszaj.Width = (111) * skalaX
            cmdMieszaj.Top = (161) * skalaY
            cmdMieszaj.Height = (46) * skalaY
            cmdMieszaj.Font = New Font(cmdMieszaj.Font.Name, CInt((12) * skalaY), cmdMieszaj.Font.Style, cmdMieszaj.Font.Unit)

            cmdPrzełóż2.Left = (158) * skalaX
            cmdPrzełóż2.Width = (111) * skalaX
            cmdPrzełóż2.Top = (67) * skalaY
            cmdPrzełóż2.Height = (46) * skalaY
            cmdPrzełóż2.Font = New Font(cmdPrzełóż2.Font.Name, CInt((12) * skalaY), cmdPrzełóż2.Font.Style, cmdPrzełóż2.Font.Unit)

            cmdPrzełóż3.Left = (158) * skalaX
            cmdPrzełóż3.Width = (111) * skalaX
            cmdPrzełóż3.Top = (114) * skalaY
            cmdPrzełóż3.Height = (46) * skalaY
            cmdPrzełóż3.Font = New Font(cmdPrzełóż3.Font.Name, CInt((12) * skalaY), cmdPrzełóż3.Font.Style, cmdPrzełóż3.Font.Unit)

            cmdZłóż.Left = (158) * skalaX
            cmdZłóż.Width = (111) * skalaX
            cmdZłóż.Top = (161) * skalaY
            cmdZłóż.Height = (46) * skalaY
            cmdZłóż.Font = New Font(cmdZłóż.Font.Name, CInt((12) * skalaY), cmdZłóż.Font.Style, cmdZłóż.Font.Unit)

            chkWspak.Left = (30) * skalaX
            chkWspak.Width = (258) * skalaX
            chkWspak.Top = (33) * skalaY
            chkWspak.Height = (26) * skalaY
            chkWspak.Font = New Font(chkWspak.Font.Name, CInt((12) * skalaY), chkWspak.Font.Style, chkWspak.Font.Unit)
        End If
    End Sub

    Private Sub fraSygnifikator_Resize(sender As Object, e As EventArgs) Handles fraSygnifikator.Resize
        If skalaX > 0 And skalaY > 0 Then
            imgSygnifikator.Left = (22) * skalaX
            ' The width is scaled by skalaY like the height, so the image keeps its 113:175
            ' proportion even when the form is stretched only horizontally.
            imgSygnifikator.Width = (113) * skalaY
            imgSygnifikator.Top = (31) * skalaY
            imgSygnifikator.Height = (175) * skalaY

            chkSygnifikator.Left = (162) * skalaX
            optWybór.Left = (162) * skalaX
            optM.Left = (162) * skalaX
            optK.Left = (162) * skalaX
            ' The choice button has its own column at base x 311, to the right of the checkbox and
            ' options at 162.
            cmdWybór.Left = (311) * skalaX

            chkSygnifikator.Width = (117) * skalaX
            optWybór.Width = (183) * skalaX
            optM.Width = (193) * skalaX
            optK.Width = (182) * skalaX
            cmdWybór.Width = (128) * skalaX

            chkSygnifikator.Top = (31) * skalaY
            optWybór.Top = (85) * skalaY
            optM.Top = (114) * skalaY
            optK.Top = (143) * skalaY
            cmdWybór.Top = (31) * skalaY

            chkSygnifikator.Height = (30) * skalaY
            optWybór.Height = (22) * skalaY
            optM.Height = (22) * skalaY
            optK.Height = (22) * skalaY
            cmdWybór.Height = (46) * skalaY

            imgSygnifikator.Width = (113) * skalaY
            imgSygnifikator.Top = (31) * skalaY
            imgSygnifikator.Height = (175) * skalaY

            ' Only the checkbox, button and options get new fonts, and all of them use the same
            ' base size of 12.
            chkSygnifikator.Font = New Font(chkSygnifikator.Font.Name, CInt((12) * skalaY), chkSygnifikator.Font.Style, chkSygnifikator.Font.Unit)
            cmdWybór.Font = New Font(cmdWybór.Font.Name, CInt((12) * skalaY), cmdWybór.Font.Style, cmdWybór.Font.Unit)
            optWybór.Font = New Font(optWybór.Font.Name, CInt((12) * skalaY), optWybór.Font.Style, optWybór.Font.Unit)
            optM.Font = New Font(optM.Font.Name, CInt((12) * skalaY), optM.Font.Style, optM.Font.Unit)
            optK.Font = New Font(optK.Font.Name, CInt((12) * skalaY), optK.Font.Style, optK.Font.Unit)

        End If
    End Sub
End Class
