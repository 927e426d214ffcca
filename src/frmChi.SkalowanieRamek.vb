' Lays out three 3x3 grids of nine text boxes, one grid in each of the frames fra6, fra7 and fra8,
' whenever that frame is resized. Each handler copies its nine boxes into a local array so one
' loop can place them by index. All three handlers read the shared blokuj flag and the skalaY
' factor at resize time.
Partial Public Class frmChi
    Inherits System.Windows.Forms.Form


    Private Sub fra6_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fra6.Resize
        Dim txt_6(8) As TextBox
        txt_6(0) = txt61
        txt_6(1) = txt62
        txt_6(2) = txt63
        txt_6(3) = txt64
        txt_6(4) = txt65
        txt_6(5) = txt66
        txt_6(6) = txt67
        txt_6(7) = txt68
        txt_6(8) = txt69
        Dim i As Short
        ' While blokuj is True, the boxes keep their current size and place.
        If blokuj = False Then
            For i = 0 To 8
                ' Column is i Mod 3 and row is Int(i / 3), at a 37-unit pitch. For example, i = 5
                ' gives Left = (6 + 74) * skalaY = 80 * skalaY and Top = (18 + 37) * skalaY = 55 *
                ' skalaY.
                txt_6(i).Left = (6 + 37 * (i Mod 3)) * skalaY
                txt_6(i).Top = (18 + 37 * Int(i / 3)) * skalaY
                txt_6(i).Width = 37 * skalaY
                txt_6(i).Height = 37 * skalaY
                ' Only the size changes, to 18 scaled by skalaY; the name, style and unit come
                ' from the current font.
                txt_6(i).Font = New Font(txt_6(i).Font.Name, 18 * skalaY, txt_6(i).Font.Style, txt_6(i).Font.Unit)
            Next i

        End If
    End Sub


    Private Sub fra7_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fra7.Resize
        Dim txt_7(8) As TextBox
        txt_7(0) = txt71
        txt_7(1) = txt72
        txt_7(2) = txt73
        txt_7(3) = txt74
        txt_7(4) = txt75
        txt_7(5) = txt76
        txt_7(6) = txt77
        txt_7(7) = txt78
        txt_7(8) = txt79
        Dim i As Short
        If blokuj = False Then
            For i = 0 To 8
                ' Uses the same offsets and pitch as fra6, so the two grids match at a given
                ' skalaY.
                txt_7(i).Left = (6 + 37 * (i Mod 3)) * skalaY
                txt_7(i).Top = (18 + 37 * Int(i / 3)) * skalaY
                txt_7(i).Width = 37 * skalaY
                txt_7(i).Height = 37 * skalaY
                txt_7(i).Font = New Font(txt_7(i).Font.Name, 18 * skalaY, txt_7(i).Font.Style, txt_7(i).Font.Unit)
            Next i

        End If
    End Sub


    Private Sub fra8_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fra8.Resize
        Dim txt_8(8) As TextBox
        txt_8(0) = txt81
        txt_8(1) = txt82
        txt_8(2) = txt83
        txt_8(3) = txt84
        txt_8(4) = txt85
        txt_8(5) = txt86
        txt_8(6) = txt87
        txt_8(7) = txt88
        txt_8(8) = txt89
        Dim i As Short
        If blokuj = False Then
            For i = 0 To 8
                ' Uses the same layout as fra6 and fra7.
                txt_8(i).Left = (6 + 37 * (i Mod 3)) * skalaY
                txt_8(i).Top = (18 + 37 * Int(i / 3)) * skalaY
                txt_8(i).Width = 37 * skalaY
                txt_8(i).Height = 37 * skalaY
                txt_8(i).Font = New Font(txt_8(i).Font.Name, 18 * skalaY, txt_8(i).Font.Style, txt_8(i).Font.Unit)
            Next i

        End If
    End Sub

End Class
