' Places one drawn card, tarot arcanum or rune into a picture-box slot of the project form, and
' prints a rune layout reading onto a Graphics surface. Both routines read shared module state
' rather than parameters: RozłóżProjekt uses the slot number i, the draw index j and the tas
' array, and RozłóżRuny uses the layout index j, the rune codes in tar and the count k. A value's
' sign picks upright or reversed art and text throughout. RozłóżRuny either starts a new reading
' stamped with the current time or replays an archived one from Runy, and only a new reading
' builds the wyraz and dywiwyraz codes.
Partial Module Proced

    Public Sub RozłóżProjekt()
        ' Array indexes 0 to 31 map to slots 1 to 32, so slot i is a(i - 1) below.
        Dim a(31) As PictureBox
        a(0) = frmProjekt.imgKarta0
        a(1) = frmProjekt.imgKarta1
        a(2) = frmProjekt.imgKarta2
        a(3) = frmProjekt.imgKarta3
        a(4) = frmProjekt.imgKarta4
        a(5) = frmProjekt.imgKarta5
        a(6) = frmProjekt.imgKarta6
        a(7) = frmProjekt.imgKarta7
        a(8) = frmProjekt.imgKarta8
        a(9) = frmProjekt.imgKarta9
        a(10) = frmProjekt.imgKarta10
        a(11) = frmProjekt.imgKarta11
        a(12) = frmProjekt.imgKarta12
        a(13) = frmProjekt.imgKarta13
        a(14) = frmProjekt.imgKarta14
        a(15) = frmProjekt.imgKarta15
        a(16) = frmProjekt.imgKarta16
        a(17) = frmProjekt.imgKarta17
        a(18) = frmProjekt.imgKarta18
        a(19) = frmProjekt.imgKarta19
        a(20) = frmProjekt.imgKarta20
        a(21) = frmProjekt.imgKarta21
        a(22) = frmProjekt.imgKarta22
        a(23) = frmProjekt.imgKarta23
        a(24) = frmProjekt.imgKarta24
        a(25) = frmProjekt.imgKarta25
        a(26) = frmProjekt.imgKarta26
        a(27) = frmProjekt.imgKarta27
        a(28) = frmProjekt.imgKarta28
        a(29) = frmProjekt.imgKarta29
        a(30) = frmProjekt.imgKarta30
        a(31) = frmProjekt.imgKarta31
        ' A positive tas(j) gives the upright face; zero and negative values take the reversed
        ' branch, whose names end in o.
        If tas(j) > 0 Then
            If horoskop = "projektkarty" Then
                ' The file number is Abs(tas(j)) - 1, formatted by Str and cut to two characters:
                ' tas(j) = 13 gives Str(12) = " 12", so Cassino_12.bmp, while tas(j) = 5 gives "
                ' 4", which keeps Str's leading space in the name.
                a(i - 1).Image = New Bitmap(Application.StartupPath & "\Karty\Cassino_" & Right(Str(Math.Abs(tas(j)) - 1), 2) & ".bmp")
                ' The same path is kept per slot in sciezkaTarot, so it has to match the file
                ' loaded above.
                sciezkaTarot(i) = Application.StartupPath & "\Karty\Cassino_" & Right(Str(Math.Abs(tas(j)) - 1), 2) & ".bmp"
                ' The card name and draw index are put in front of whatever tooltip text the slot
                ' already holds.
                toolcik(i) = kar(Math.Abs(tas(j)) - 1) & " [" & j.ToString & "] - " & toolcik(i)
            ElseIf horoskop = "projekttarot" Then
                If taliaTarota = "P" Then
                    a(i - 1).Image = New Bitmap(Application.StartupPath & "\Tarot\Arkan" & Right(Str(Math.Abs(tas(j)) - 1), 2) & ".jpg")
                    sciezkaTarot(i) = Application.StartupPath & "\Tarot\Arkan" & Right(Str(Math.Abs(tas(j)) - 1), 2) & ".jpg"
                Else
                    ' Other decks use preloaded bitmaps, so sciezkaTarot stores just the index
                    ' instead of a path.
                    a(i - 1).Image = bitmapR(Math.Abs(tas(j)) - 1)
                    sciezkaTarot(i) = (Math.Abs(tas(j)) - 1).ToString
                End If
                toolcik(i) = ark(Math.Abs(tas(j)) - 1) & " [" & j.ToString & "] - " & toolcik(i)
            ElseIf horoskop = "projektruny" Then
                ' Runes use Abs(tas(j)) without the minus one applied to cards and tarot, and no
                ' tooltip is set for them.
                a(i - 1).Image = New Bitmap(Application.StartupPath & "\Runy\Runa" & Right(Str(Math.Abs(tas(j))), 2) & ".jpg")
                sciezkaTarot(i) = Application.StartupPath & "\Runy\Runa" & Right(Str(Math.Abs(tas(j))), 2) & ".jpg"
            End If
        Else
            If horoskop = "projektkarty" Then
                a(i - 1).Image = New Bitmap(Application.StartupPath & "\Karty\Cassino_" & Right(Str(Math.Abs(tas(j)) - 1), 2) & "o.bmp")
                sciezkaTarot(i) = Application.StartupPath & "\Karty\Cassino_" & Right(Str(Math.Abs(tas(j)) - 1), 2) & "o.bmp"
                toolcik(i) = kar(Math.Abs(tas(j)) - 1) & "  (odwr.)  [" & j.ToString & "] - " & toolcik(i)
            ElseIf horoskop = "projekttarot" Then
                If taliaTarota = "P" Then
                    a(i - 1).Image = New Bitmap(Application.StartupPath & "\Tarot\Arkan" & Right(Str(Math.Abs(tas(j)) - 1), 2) & "o.jpg")
                    sciezkaTarot(i) = Application.StartupPath & "\Tarot\Arkan" & Right(Str(Math.Abs(tas(j)) - 1), 2) & "o.jpg"
                Else
                    a(i - 1).Image = bitmapRo(Math.Abs(tas(j)) - 1)
                    sciezkaTarot(i) = (Math.Abs(tas(j)) - 1).ToString & "o"
                End If
                toolcik(i) = ark(Math.Abs(tas(j)) - 1) & "  (odwr.)  [" & j.ToString & "] - " & toolcik(i)
            ElseIf horoskop = "projektruny" Then
                a(i - 1).Image = New Bitmap(Application.StartupPath & "\Runy\Runa" & Right(Str(Math.Abs(tas(j))), 2) & "o.jpg")
                sciezkaTarot(i) = Application.StartupPath & "\Runy\Runa" & Right(Str(Math.Abs(tas(j))), 2) & "o.jpg"
            End If
        End If
        ' Records the filled slot's position and height.
        xObr(i) = a(i - 1).Left
        yObr(i) = a(i - 1).Top
        rozmiarY = a(i - 1).Height
    End Sub

    Public Sub RozłóżRuny(ByVal graph As System.Drawing.Graphics)
        Dim b As Short
        ' Header style: size 11 Arial, colour 16, starting at vertical position 85.5.
        hSize(11)
        hName("Arial")
        kredka(16)
        hlocate(85.5, 1)

        ' An empty odkryj means a new reading; otherwise the archived reading held in Runy is
        ' replayed.
        If odkryj = "" Then
            datawyraz = Format(Now, "dd.MM.yyyy HH:mm")
            hprint("Data: " & datawyraz & Space(7) & "Pytanie: " & pytanko, graph)
        Else
            frmArch_YiJing.Close()
            With Runy
                hprint("Data: " & .datanewInfo & Space(7) & "Pytanie: " & Trim(.pytanieInfo), graph)
                ' ukladInfo holds three characters per rune, so k is its trimmed length divided by
                ' three; six characters give k = 2, read from positions 1 and 4 into tar(1) and
                ' tar(2).
                k = Len(Trim(.ukladInfo)) / 3
                For b = 1 To k
                    tar(b) = Mid(.ukladInfo, 3 * b - 2, 3)
                Next b
            End With
        End If
        hlocate(90, 1)
        hprint(frmRuny.cboUkłady.Items(j).ToString, graph)
        hlocate(fnhcsrlin + 1.5, 1)
        For b = 0 To k - 1
            hSize(8)
            If b > 0 And runukł(j, b) = "" Then
                hprint("  ", graph)
            Else
                hlocate(fnhcsrlin + 2.3, 1)
            End If

            ' Layout 1 skips the numbered rune lines and prints only runa0 descriptions below.
            If j <> 1 Then
                hprint(Right(Str(b + 1), 2) & " ", graph)
                hprint(runa(Math.Abs(tar(b + 1))) & " ", graph)
                If tar(b + 1) < 0 Then
                    hprint("(odwr.) ", graph)
                End If
            End If
            ' Layout 19 breaks the line between the rune name and its label for slots 3, 8 and 11.
            If j = 19 And (b = 2 Or b = 7 Or b = 10) Then
                hlocate(fnhcsrlin + 2.3, 1)
                hprint("     ", graph)
            End If
            If runukł(j, b + 1) <> "" Then
                If j <> 1 Then
                    hprint(" - " & runukł(j, b + 1), graph)
                Else
                    hprint(runa0(Math.Abs(tar(b + 1))), graph) : If tar(b + 1) < 0 Then hprint(" (odwr.) ", graph)
                End If
            ElseIf j = 1 Then
                ' When layout 1 has no label for this slot, the rune in tar(0) is described
                ' instead.
                hprint(runa0(Math.Abs(tar(0))), graph) : If tar(0) < 0 Then hprint(" (odwr.) ", graph)
            End If
        Next b
        If odkryj = "" Then
            ' wyraz takes the two characters of ng starting at 2*j+1, one pair per layout.
            wyraz = Mid(ng, 2 * j + 1, 2)
            dywiwyraz = ""
            For b = 1 To k
                If tar(b) > 0 Then
                    ' Each rune adds its sign and the ng pair starting at 2*Abs(tar)+1; tar(b) = 3
                    ' appends "+" and characters 7 and 8 of ng.
                    dywiwyraz = dywiwyraz & "+" & Mid(ng, 2 * Math.Abs(tar(b)) + 1, 2)
                Else
                    dywiwyraz = dywiwyraz & "-" & Mid(ng, 2 * Math.Abs(tar(b)) + 1, 2)
                End If
            Next b
        End If
        ' Afterwards the menu shows its next item and frm1 moves to the top of the screen.
        menuShow() : frmEzo.mnuNastepny.Visible = True
        frm1.Top = 0
    End Sub

End Module
