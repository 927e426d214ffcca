' Runs the six coin throws that build a hexagram in answer to a typed question, one throw per
' call. The form-level counter i and the cmdOK caption together decide which step a call performs.
' The first call accepts the question, derives a seed factor from its characters, and prepares the
' form for one of three modes held in aw: km and im throw coins with Rnd, while tm reads the three
' coin option buttons the user has set. Each later call scores three coins as 2 or 3, records the
' line in per-line arrays, shows coin pictures and the sum, and moves caption and i forward
' together. After the sixth throw it builds trigram codes, looks up the original and changed
' hexagrams through heks, fills the opisic keys, shows the result and enables the frmEzo menus; a
' call with i at 7 or more closes the form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmIching
    Inherits System.Windows.Forms.Form

    Sub Rzut()

        'RZUT I-CING

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '   TE PROCEDURY WYKONUJĄ RZUT METODĄ TRADYCYJNĄ (TM), IM I KM.        '
        '   Wykonanie rzutu w ICING wymaga podania pytania.                     '
        '   Aby uzyskać odpowiedź w ICING trzeba wykonać sześć rzutów trzema    '
        '   monetami.                                                           '
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim hod As Integer
        ' The caption also serves as state. While it reads "Zatwierdź pytanie", the question has
        ' not been accepted yet, so this call only validates and prepares; later calls are told
        ' apart by i instead.
        If cmdOK.Text = "Zatwierdź pytanie" Then 'sprawdzenie czy pytanie ustalone
            ' Comparing a String with = Nothing in VB treats Nothing as the empty string, so an
            ' empty text box lands here. The sub exits with i unchanged, and the next call repeats
            ' this step.
            If txtPytanie.Text = Nothing Then
                MsgBox("Zadaj pytanie, na które oczekujesz odpowiedzi", 48, "Nie zadano pytania")
                Me.txtPytanie.Focus()
                Exit Sub
            Else
                ' The trimmed question is kept in pytanko, but the seed sum below walks the
                ' untrimmed text, so leading and trailing spaces still change zet1.
                pytanko = VB.Trim(Me.txtPytanie.Text)

                ' zet0 is not declared in this sub, so it is reset here to keep a sum from an
                ' earlier question out of the new seed.
                zet0 = 0

                ' zet1 becomes the average character code of the question and is used later as the
                ' Randomize multiplier. Example: "Ab" gives 65 + 98 = 163, then 163 / 2 = 81.5,
                ' and Int gives 81. A zero length is set to 1 so the division is skipped.
                zet1 = Len(Me.txtPytanie.Text)
                If zet1 = 0 Then
                    zet1 = 1
                Else
                    ' Mid$ reads one character at a time starting at position 1, and Asc adds its
                    ' character code to the running total.
                    For hod = 1 To zet1
                        zet0 = zet0 + Asc(Mid$(Me.txtPytanie.Text, hod, 1))
                    Next hod
                    zet1 = Int(zet0 / zet1)
                End If

                ' Locking the text box keeps the question, and so the seed already derived from
                ' it, fixed for the six throws.
                txtPytanie.ReadOnly = True
                ' The new caption is what the first-throw test in the advance step checks, so it
                ' must be set before the first throw is processed.
                cmdOK.Text = "Pierwszy rzut monetami"
                ' In km mode the button is disabled, so clicks on it cannot advance the throws.
                ' Timer2 is started here and stopped only in the sixth-throw branch below.
                If aw = "km" Then      'Jeśli przestylizowane monety
                    cmdOK.Enabled = False
                    Me.Timer2.Start() 'Run'
                    Me.panMonety.Focus()
                Else
                    ' In im mode the coins are random as in km, but each throw waits for a click
                    ' on cmdOK, which gets focus and a prompt naming the first throw.
                    If aw = "im" Then
                        Me.cmdOK.Focus()
                        Me.txtInfo.Text = " Aby wykonać rzut kliknij przycisk " & Chr(34) & "Pierwszy rzut monetami" & Chr(34)
                    Else
                        ' In tm mode the question controls are hidden. The three coin frames,
                        ' which hold the optOrzel buttons read on each throw, are shown and raised
                        ' above the other controls.
                        If aw = "tm" Then
                            Me.lblPytanie.Visible = False
                            Me.txtPytanie.Visible = False
                            Me.txtInfo.Visible = True

                            Me.cmdOK.Enabled = True
                            Me.fraMoneta1.Visible = True
                            Me.fraMoneta1.BringToFront()
                            Me.fraMoneta2.Visible = True
                            Me.fraMoneta2.BringToFront()
                            Me.fraMoneta3.Visible = True
                            Me.fraMoneta3.BringToFront()

                            Me.txtInfo.Text = " Wykonaj tradycyjny rzut trzema monetami i zaznacz wynik rzutu, a nast" &
                                              "ępnie kliknij przycisk " & Chr(34) & "Pierwszy rzut monetami" & Chr(34) & "."
                        End If
                    End If
                End If
                ' i = 1 marks the next call as the first throw. It must agree with the caption set
                ' above, because the advance step tests both.
                i = 1

                ' Accepting the question never throws a coin; the first throw needs another call.
                Exit Sub
            End If
        ElseIf i < 7 Then
            ' The prompts are written before the throw is scored, using the current i, so throw 1
            ' already names the button for throw 2. On throw 6 no branch matches, and the last
            ' prompt stays until txtInfo is hidden at the end.
            If aw = "tm" Then
                If i = 1 Then
                    Me.txtInfo.Text = " Wykonaj tradycyjny rzut trzema monetami i zaznacz wynik rzutu, a nast" &
                                      "ępnie kliknij przycisk " & Chr(34) & "Drugi rzut monetami" & Chr(34) & "."
                ElseIf i = 2 Then
                    Me.txtInfo.Text = " Wykonaj tradycyjny rzut trzema monetami i zaznacz wynik rzutu, a nast" &
                                      "ępnie kliknij przycisk " & Chr(34) & "Trzeci rzut monetami" & Chr(34) & "."
                ElseIf i = 3 Then
                    Me.txtInfo.Text = " Wykonaj tradycyjny rzut trzema monetami i zaznacz wynik rzutu, a nast" &
                                      "ępnie kliknij przycisk " & Chr(34) & "Czwarty rzut monetami" & Chr(34) & "."
                ElseIf i = 4 Then
                    Me.txtInfo.Text = " Wykonaj tradycyjny rzut trzema monetami i zaznacz wynik rzutu, a nast" &
                                      "ępnie kliknij przycisk " & Chr(34) & "Piąty rzut monetami" & Chr(34) & "."
                ElseIf i = 5 Then
                    Me.txtInfo.Text = " Wykonaj tradycyjny rzut trzema monetami i zaznacz wynik rzutu, a nast" &
                                      "ępnie kliknij przycisk " & Chr(34) & "Szósty rzut monetami" & Chr(34) & "."
                End If

            ElseIf aw = "im" Then
                ' The im prompts follow the same one-ahead scheme as tm, with shorter text and no
                ' coin frames.
                If i = 1 Then
                    Me.txtInfo.Text = " Aby wykonać rzut kliknij przycisk " & Chr(34) & "Drugi rzut monetami" & Chr(34)
                ElseIf i = 2 Then
                    Me.txtInfo.Text = " Aby wykonać rzut kliknij przycisk " & Chr(34) & "Trzeci rzut monetami" & Chr(34)
                ElseIf i = 3 Then
                    Me.txtInfo.Text = " Aby wykonać rzut kliknij przycisk " & Chr(34) & "Czwarty rzut monetami" & Chr(34)
                ElseIf i = 4 Then
                    Me.txtInfo.Text = " Aby wykonać rzut kliknijj przycisk " & Chr(34) & "Piąty rzut monetami" & Chr(34)
                ElseIf i = 5 Then
                    Me.txtInfo.Text = " Aby wykonać rzut kliknij przycisk " & Chr(34) & "Szósty rzut monetami" & Chr(34)
                End If
            End If

            'RZUT PYTANKO USTAWIONE

            If aw = "km" Or aw = "im" Then             'RZUT KOMPUTEROWY PRZESTYLIZOWANA MONETA 
                ' Reseeding on every throw mixes the current millisecond (0 to 999) with zet1, so
                ' the question text feeds into the coins. A millisecond of 0 gives a seed of 0
                ' whatever the question.
                Randomize(Date.Now.Millisecond * zet1) 'Inicialization
                ' Rnd returns a value in [0, 1), so Int(Rnd() + 0.5) is 0 below 0.5 and 1 from 0.5
                ' up. Adding 2 scores each coin as 2 or 3 with about even odds.
                a(i) = CByte(Int(Rnd() + 0.5) + 2)
                b(i) = CByte(Int(Rnd() + 0.5) + 2)
                c(i) = CByte(Int(Rnd() + 0.5) + 2)
            Else
                ' With Option Strict Off, True converts to -1 in arithmetic. A checked optOrzel
                ' button gives 2 - (-1) = 3 and an unchecked one gives 2, the same 2-or-3 scale as
                ' the random branch.
                a(i) = 2 - optOrzel1.Checked
                b(i) = 2 - optOrzel2.Checked
                c(i) = 2 - optOrzel3.Checked

            End If
            ' The line value d(i) is the sum of three coins, so it ranges from 6 (2 + 2 + 2) to 9
            ' (3 + 3 + 3). hprzed keeps a copy as the line before change.
            d(i) = CShort(a(i) + b(i)) + c(i)
            hprzed(i) = d(i)

            'forma i diagram kodu linii pierwotnych
            If d(i) = 6 Or d(i) = 8 Then
                ' dic is True when the sum is even (6 or 8) and False when it is odd (7 or 9).
                ' These flags become the bits of the original trigrams.
                dic(i) = True
            Else
                dic(i) = False
            End If

            'forma i diagram kodu lini zmiennych
            If d(i) = 6 Then
                ' A 6 becomes 7 and a 9 becomes 8, while 7 and 8 stay as they are. Example: coins
                ' 3, 3, 3 give 9, so dz is 8; coins 2, 2, 2 give 6, so dz is 7.
                dz(i) = 7
            ElseIf d(i) = 9 Then
                dz(i) = 8
            Else
                dz(i) = d(i)
            End If
            ' hpo keeps the line after change. Since dz is only ever 7 or 8, diz is True exactly
            ' when the original sum was 8 or 9.
            hpo(i) = dz(i)
            If dz(i) = 6 Or dz(i) = 8 Then
                diz(i) = True
            Else
                diz(i) = False
            End If

            'LOSOWANIE OBRAZKÓW MONET
            k(1) = Int(4 * Rnd())
            ' k(1), k(2) and k(3) each fall in 0 to 3. They pick one of four picture variants for
            ' coins a, b and c of this throw, independent of the coin values.
            k(2) = Int(4 * Rnd())
            k(3) = Int(4 * Rnd())

            ' Coin a of throw i goes to slot 3 * (i - 1): imgMoneta0, 3, 6, 9, 12 and 15, with the
            ' matching txt boxes. A value of 3 shows the REWERS picture and adds "O"; 2 shows
            ' AWERS and adds "R". Files are Icing/MONETA REWERS or AWERS, then k, then "p" when
            ' moneta_polska or "a" otherwise, then .jpg. A missing file makes the Bitmap
            ' constructor throw, and GDI+ keeps the file locked while the image is alive.
            If a(i) = 3 Then
                ' bw collects one marker per coin in the order a, b, c: "O " for a 3 and "R " for
                ' a 2. Coins 3, 2, 3 leave "O R O ".
                bw = "O " 'dla pierwszej wiązki monet
                If i = 1 Then
                    If moneta_polska = True Then
                        Me.imgMoneta0.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(1).ToString & "p.jpg")
                    Else
                        Me.imgMoneta0.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(1).ToString & "a.jpg")
                    End If
                    ' Str puts a leading space before a positive number, so the box shows " 3" or
                    ' " 2".
                    Me.txt0.Text = Str(a(i))
                    Me.imgMoneta0.Visible = True
                ElseIf i = 2 Then
                    If moneta_polska = True Then
                        Me.imgMoneta3.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(1).ToString & "p.jpg")
                    Else
                        Me.imgMoneta3.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(1).ToString & "a.jpg")
                    End If
                    Me.txt3.Text = Str(a(i))
                    Me.imgMoneta3.Visible = True
                ElseIf i = 3 Then
                    If moneta_polska = True Then
                        Me.imgMoneta6.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(1).ToString & "p.jpg")
                    Else
                        Me.imgMoneta6.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(1).ToString & "a.jpg")
                    End If
                    Me.txt6.Text = Str(a(i))
                    Me.imgMoneta6.Visible = True

                ElseIf i = 4 Then
                    If moneta_polska = True Then
                        Me.imgMoneta9.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(1).ToString & "p.jpg")
                    Else
                        Me.imgMoneta9.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(1).ToString & "a.jpg")
                    End If
                    Me.txt9.Text = Str(a(i))
                    Me.imgMoneta9.Visible = True
                ElseIf i = 5 Then
                    If moneta_polska = True Then
                        Me.imgMoneta12.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(1).ToString & "p.jpg")
                    Else
                        Me.imgMoneta12.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(1).ToString & "a.jpg")
                    End If
                    Me.txt12.Text = Str(a(i))
                    Me.imgMoneta12.Visible = True
                ElseIf i = 6 Then
                    If moneta_polska = True Then
                        Me.imgMoneta15.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(1).ToString & "p.jpg")
                    Else
                        Me.imgMoneta15.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(1).ToString & "a.jpg")
                    End If
                    Me.txt15.Text = Str(a(i))
                    Me.imgMoneta15.Visible = True
                End If
            Else 'A(i) reszka
                bw = "R " 'dla pierwszej wiązki monet
                If i = 1 Then
                    If moneta_polska = True Then
                        Me.imgMoneta0.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(1).ToString & "p.jpg")
                    Else
                        Me.imgMoneta0.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(1).ToString & "a.jpg")
                    End If
                    Me.txt0.Text = Str(a(i))
                    Me.imgMoneta0.Visible = True
                ElseIf i = 2 Then
                    If moneta_polska = True Then
                        Me.imgMoneta3.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(1).ToString & "p.jpg")
                    Else
                        Me.imgMoneta3.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(1).ToString & "a.jpg")
                    End If
                    Me.txt3.Text = Str(a(i))
                    Me.imgMoneta3.Visible = True
                ElseIf i = 3 Then
                    If moneta_polska = True Then
                        Me.imgMoneta6.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(1).ToString & "p.jpg")
                    Else
                        Me.imgMoneta6.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(1).ToString & "a.jpg")
                    End If
                    Me.txt6.Text = Str(a(i))
                    Me.imgMoneta6.Visible = True
                ElseIf i = 4 Then
                    If moneta_polska = True Then
                        Me.imgMoneta9.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(1).ToString & "p.jpg")
                    Else
                        Me.imgMoneta9.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(1).ToString & "a.jpg")
                    End If
                    Me.txt9.Text = Str(a(i))
                    Me.imgMoneta9.Visible = True
                ElseIf i = 5 Then
                    If moneta_polska = True Then
                        Me.imgMoneta12.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(1).ToString & "p.jpg")
                    Else
                        Me.imgMoneta12.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(1).ToString & "a.jpg")
                    End If
                    Me.txt12.Text = Str(a(i))
                    Me.imgMoneta12.Visible = True
                ElseIf i = 6 Then
                    If moneta_polska = True Then
                        Me.imgMoneta15.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(1).ToString & "p.jpg")
                    Else
                        Me.imgMoneta15.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(1).ToString & "a.jpg")
                    End If
                    Me.txt15.Text = Str(a(i))
                    Me.imgMoneta15.Visible = True
                End If
            End If
            ' Coin b of throw i goes to slot 3 * (i - 1) + 1: imgMoneta1, 4, 7, 10, 13 and 16 with
            ' their txt boxes. It uses picture variant k(2), and file names follow the same
            ' pattern as for coin a.
            If b(i) = 3 Then
                bw = bw & "O "
                If i = 1 Then 'dla drugiej wiązki monet
                    If moneta_polska = True Then
                        Me.imgMoneta1.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(2).ToString & "p.jpg")
                    Else
                        Me.imgMoneta1.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(2).ToString & "a.jpg")
                    End If
                    Me.txt1.Text = Str(b(i))
                    Me.imgMoneta1.Visible = True
                ElseIf i = 2 Then
                    If moneta_polska = True Then
                        Me.imgMoneta4.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(2).ToString & "p.jpg")
                    Else
                        Me.imgMoneta4.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(2).ToString & "a.jpg")
                    End If
                    Me.txt4.Text = Str(b(i))
                    Me.imgMoneta4.Visible = True
                ElseIf i = 3 Then
                    If moneta_polska = True Then
                        Me.imgMoneta7.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(2).ToString & "p.jpg")
                    Else
                        Me.imgMoneta7.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(2).ToString & "a.jpg")
                    End If
                    Me.txt7.Text = Str(b(i))
                    Me.imgMoneta7.Visible = True
                ElseIf i = 4 Then
                    If moneta_polska = True Then
                        Me.imgMoneta10.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(2).ToString & "p.jpg")
                    Else
                        Me.imgMoneta10.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(2).ToString & "a.jpg")
                    End If
                    Me.txt10.Text = Str(b(i))
                    Me.imgMoneta10.Visible = True
                ElseIf i = 5 Then
                    If moneta_polska = True Then
                        Me.imgMoneta13.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(2).ToString & "p.jpg")
                    Else
                        Me.imgMoneta13.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(2).ToString & "a.jpg")
                    End If
                    Me.txt13.Text = Str(b(i))
                    Me.imgMoneta13.Visible = True
                ElseIf i = 6 Then
                    If moneta_polska = True Then
                        Me.imgMoneta16.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(2).ToString & "p.jpg")
                    Else
                        Me.imgMoneta16.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(2).ToString & "a.jpg")
                    End If
                    Me.txt16.Text = Str(b(i))
                    Me.imgMoneta16.Visible = True
                End If
            Else
                bw = bw & "R "
                If i = 1 Then 'dla drugiej wiązki monet
                    If moneta_polska = True Then
                        Me.imgMoneta1.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(2).ToString & "p.jpg")
                    Else
                        Me.imgMoneta1.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(2).ToString & "a.jpg")
                    End If
                    Me.txt1.Text = Str(b(i))
                    Me.imgMoneta1.Visible = True
                ElseIf i = 2 Then
                    If moneta_polska = True Then
                        Me.imgMoneta4.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(2).ToString & "p.jpg")
                    Else
                        Me.imgMoneta4.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(2).ToString & "a.jpg")
                    End If
                    Me.txt4.Text = Str(b(i))
                    Me.imgMoneta4.Visible = True
                ElseIf i = 3 Then
                    If moneta_polska = True Then
                        Me.imgMoneta7.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(2).ToString & "p.jpg")
                    Else
                        Me.imgMoneta7.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(2).ToString & "a.jpg")
                    End If
                    Me.txt7.Text = Str(b(i))
                    Me.imgMoneta7.Visible = True
                ElseIf i = 4 Then
                    If moneta_polska = True Then
                        Me.imgMoneta10.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(2).ToString & "p.jpg")
                    Else
                        Me.imgMoneta10.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(2).ToString & "a.jpg")
                    End If
                    Me.txt10.Text = Str(b(i))
                    Me.imgMoneta10.Visible = True
                ElseIf i = 5 Then
                    If moneta_polska = True Then
                        Me.imgMoneta13.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(2).ToString & "p.jpg")
                    Else
                        Me.imgMoneta13.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(2).ToString & "a.jpg")
                    End If
                    Me.txt13.Text = Str(b(i))
                    Me.imgMoneta13.Visible = True
                ElseIf i = 6 Then
                    If moneta_polska = True Then
                        Me.imgMoneta16.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(2).ToString & "p.jpg")
                    Else
                        Me.imgMoneta16.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(2).ToString & "a.jpg")
                    End If
                    Me.txt16.Text = Str(b(i))
                    Me.imgMoneta16.Visible = True
                End If
            End If
            ' Coin c goes to slot 3 * (i - 1) + 2: imgMoneta2, 5, 8, 11, 14 and 17, with variant
            ' k(3). This completes the three pictures in the row for this throw.
            If c(i) = 3 Then
                bw = bw & "O "
                If i = 1 Then 'dla trzeciej wiązki monet
                    If moneta_polska = True Then
                        Me.imgMoneta2.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(3).ToString & "p.jpg")
                    Else
                        Me.imgMoneta2.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(3).ToString & "a.jpg")
                    End If
                    Me.txt2.Text = Str(c(i))
                    Me.imgMoneta2.Visible = True
                ElseIf i = 2 Then
                    If moneta_polska = True Then
                        Me.imgMoneta5.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(3).ToString & "p.jpg")
                    Else
                        Me.imgMoneta5.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(3).ToString & "a.jpg")
                    End If
                    Me.txt5.Text = Str(c(i))
                    Me.imgMoneta5.Visible = True
                ElseIf i = 3 Then
                    If moneta_polska = True Then
                        Me.imgMoneta8.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(3).ToString & "p.jpg")
                    Else
                        Me.imgMoneta8.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(3).ToString & "a.jpg")
                    End If
                    Me.txt8.Text = Str(c(i))
                    Me.imgMoneta8.Visible = True
                ElseIf i = 4 Then
                    If moneta_polska = True Then
                        Me.imgMoneta11.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(3).ToString & "p.jpg")
                    Else
                        Me.imgMoneta11.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(3).ToString & "a.jpg")
                    End If
                    Me.txt11.Text = Str(c(i))
                    Me.imgMoneta11.Visible = True
                ElseIf i = 5 Then
                    If moneta_polska = True Then
                        Me.imgMoneta14.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(3).ToString & "p.jpg")
                    Else
                        Me.imgMoneta14.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(3).ToString & "a.jpg")
                    End If
                    Me.txt14.Text = Str(c(i))
                    Me.imgMoneta14.Visible = True
                ElseIf i = 6 Then
                    If moneta_polska = True Then
                        Me.imgMoneta17.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(3).ToString & "p.jpg")
                    Else
                        Me.imgMoneta17.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA REWERS" & k(3).ToString & "a.jpg")
                    End If
                    Me.txt17.Text = Str(c(i))
                    Me.imgMoneta17.Visible = True
                End If
            Else
                bw = bw & "R "
                If i = 1 Then 'dla trzeciej wiązki monet
                    If moneta_polska = True Then
                        Me.imgMoneta2.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(3).ToString & "p.jpg")
                    Else
                        Me.imgMoneta2.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(3).ToString & "a.jpg")
                    End If
                    Me.txt2.Text = Str(c(i))
                    Me.imgMoneta2.Visible = True
                ElseIf i = 2 Then
                    If moneta_polska = True Then
                        Me.imgMoneta5.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(3).ToString & "p.jpg")
                    Else
                        Me.imgMoneta5.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(3).ToString & "a.jpg")
                    End If
                    Me.txt5.Text = Str(c(i))
                    Me.imgMoneta5.Visible = True
                ElseIf i = 3 Then
                    If moneta_polska = True Then
                        Me.imgMoneta8.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(3).ToString & "p.jpg")
                    Else
                        Me.imgMoneta8.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(3).ToString & "a.jpg")
                    End If
                    Me.txt8.Text = Str(c(i))
                    Me.imgMoneta8.Visible = True
                ElseIf i = 4 Then
                    If moneta_polska = True Then
                        Me.imgMoneta11.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(3).ToString & "p.jpg")
                    Else
                        Me.imgMoneta11.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(3).ToString & "a.jpg")
                    End If
                    Me.txt11.Text = Str(c(i))
                    Me.imgMoneta11.Visible = True
                ElseIf i = 5 Then
                    If moneta_polska = True Then
                        Me.imgMoneta14.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(3).ToString & "p.jpg")
                    Else
                        Me.imgMoneta14.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(3).ToString & "a.jpg")
                    End If
                    Me.txt14.Text = Str(c(i))
                    Me.imgMoneta14.Visible = True
                ElseIf i = 6 Then
                    If moneta_polska = True Then
                        Me.imgMoneta17.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(3).ToString & "p.jpg")
                    Else
                        Me.imgMoneta17.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Icing/MONETA AWERS" & k(3).ToString & "a.jpg")
                    End If
                    Me.txt17.Text = Str(c(i))
                    Me.imgMoneta17.Visible = True
                End If
            End If
            ' The advance step needs the caption and i to name the same throw. If they disagree,
            ' no branch matches and neither changes, so the next call throws the same line again
            ' and overwrites its slots.
            If cmdOK.Text = "Pierwszy rzut monetami" And i = 1 Then
                Me.fraWynik1.Visible = True
                ' The sum shown is the same 6-to-9 value already stored in d(1).
                Me.txtSuma1.Text = Str(a(1) + b(1) + c(1))
                cmdOK.Text = "Drugi rzut monetami"
                i = 2
            ElseIf cmdOK.Text = "Drugi rzut monetami" And i = 2 Then
                Me.fraWynik2.Visible = True
                Me.txtSuma2.Text = Str(a(2) + b(2) + c(2))
                cmdOK.Text = "Trzeci rzut monetami"
                i = 3
            ElseIf cmdOK.Text = "Trzeci rzut monetami" And i = 3 Then
                Me.fraWynik3.Visible = True
                Me.txtSuma3.Text = Str(a(3) + b(3) + c(3))
                cmdOK.Text = "Czwarty rzut monetami"
                i = 4
            ElseIf cmdOK.Text = "Czwarty rzut monetami" And i = 4 Then
                Me.fraWynik4.Visible = True
                Me.txtSuma4.Text = Str(a(4) + b(4) + c(4))
                cmdOK.Text = "Piąty rzut monetami"
                i = 5

            ElseIf cmdOK.Text = "Piąty rzut monetami" And i = 5 Then
                Me.fraWynik5.Visible = True
                Me.txtSuma5.Text = Str(a(5) + b(5) + c(5))
                cmdOK.Text = "Szósty rzut monetami"
                i = 6

            ElseIf cmdOK.Text = "Szósty rzut monetami" And i = 6 Then
                Me.fraWynik6.Visible = True
                Me.txtSuma6.Text = Str(a(6) + b(6) + c(6))
                td = -4 * CShort(dic(1)) - 2 * CShort(dic(2)) - CShort(dic(3)) 'Trigram Dolny Pierwotny
                tg = -4 * CShort(dic(4)) - 2 * CShort(dic(5)) - CShort(dic(6)) 'Trigram Gorny Pierwotny
                ' The changed trigrams use the same weights over diz. A line with sum 6 or 9
                ' therefore flips its bit between the two codes, while 7 and 8 keep it.
                tdz = -4 * CShort(diz(1)) - 2 * CShort(diz(2)) - CShort(diz(3)) 'Trigram Dolny Zmieniony
                tgz = -4 * CShort(diz(4)) - 2 * CShort(diz(5)) - CShort(diz(6)) 'Trigram Gorny Zmieniony
                tdr = -4 * CShort(dic(2)) - 2 * CShort(dic(3)) - CShort(dic(4)) 'Trigram Dolny Jadro
                tgr = -4 * CShort(dic(3)) - 2 * CShort(dic(4)) - CShort(dic(5)) 'Trigram Gorny Jadro
                ' The changed inner trigrams apply the same two groups of lines to diz instead of
                ' dic.
                tdzr = -4 * CShort(diz(2)) - 2 * CShort(diz(3)) - CShort(diz(4)) 'Trigram Dolny Jadro Zmieniony
                tgzr = -4 * CShort(diz(3)) - 2 * CShort(diz(4)) - CShort(diz(5)) 'Trigram Gorny Jadro Zmieniony

                ' heks is indexed with the upper trigram code first and the lower second. ob1
                ' holds the original hexagram and ob2 the changed one.
                ob1 = heks(tg, td)
                ob2 = heks(tgz, tdz)
                ' obliczLinieZmienne runs before the loop below, which reads liniezmienne as a run
                ' of two-character line numbers.
                obliczLinieZmienne()
                ' opisic(0) is the hexagram number followed by "0", padded on the left to three
                ' characters when the number is below 10. Example: hexagram 5 gives "50" and then
                ' "050"; hexagram 23 gives "230".
                opisic(0) = heks(tg, td).ToString & "0" 'obliczOpisyHeksagramy
                If heks(tg, td) < 10 Then opisic(0) = "0" & opisic(0)
                Dim nr As Short
                Dim j As Short
                For nr = 1 To 6
                    opisic(nr) = Nothing
                    For j = 1 To Len(liniezmienne) / 2
                        If nr = CByte(Mid(liniezmienne, 2 * j - 1, 2)) Then
                            ' VB.Right(Str(nr), 1) drops the leading space that Str adds, leaving
                            ' the single digit 1 to 6.
                            opisic(nr) = VB.Left(opisic(0), 2) & VB.Right(Str(nr), 1)
                            Exit For
                        End If
                    Next j
                Next nr
                ' opisic(7) names the changed hexagram only when it differs from the original, in
                ' the same padded three-character form. With no changing lines it is Nothing.
                If heks(tgz, tdz) <> heks(tg, td) Then
                    opisic(7) = heks(tgz, tdz).ToString & "0"
                    If heks(tgz, tdz) < 10 Then opisic(7) = "0" & opisic(7)
                Else
                    opisic(7) = Nothing
                End If

                Me.lblHexPrzed.Visible = True
                Me.lblHexPo.Visible = True
                Me.lblHexPrzed.Text = "HEX." & heks(tg, td).ToString
                Me.lblHexPo.Text = "HEX." & heks(tgz, tdz).ToString
                cmdOK.Visible = False
                cmdOK.SendToBack()  'w ten sposób chowamy przycisk przed niechcianym wciśnięciem
                ' Each mode undoes its own setup from the first call: km stops the timer, tm
                ' restores the question controls and hides the coin frames, and im hides only the
                ' prompt.
                If aw = "km" Then
                    Timer2.Stop()
                ElseIf aw = "tm" Then
                    Me.txtInfo.Visible = False
                    Me.lblPytanie.Visible = True
                    Me.txtPytanie.Visible = True
                    Me.fraMoneta1.Visible = False
                    Me.fraMoneta2.Visible = False
                    Me.fraMoneta3.Visible = False

                ElseIf aw = "im" Then
                    Me.txtInfo.Visible = False
                End If
                ' Setting i to 7 ends the throwing phase. Any later call skips both earlier
                ' branches and takes the closing branch at the end of the sub.
                i = 7
                lblHex.Visible = True
                ' hexa and hexapl are indexed by the same original hexagram number shown in
                ' lblHexPrzed, supplying the two name texts for it.
                lblHex.Text = "Heksagram " & VB.Trim(heks(tg, td).ToString) & " " & hexa(heks(tg, td))
                lblHeksagram.Text = hexapl(heks(tg, td))
                ' menuIcing runs only after the hexagram numbers and opisic keys are in place. The
                ' frmEzo menu items are enabled after it.
                menuIcing()
                My.Forms.frmEzo.mnuAnaliza.Enabled = True
                My.Forms.frmEzo.mnuWykresl.Enabled = True
                ' mnuInterpretuj follows the opisicing flag, while the other frmEzo items listed
                ' here are always enabled at this point.
                My.Forms.frmEzo.mnuInterpretuj.Enabled = opisicing
                My.Forms.frmEzo.mnuObraz.Enabled = True
                My.Forms.frmEzo.mnuObraz.Visible = True

            End If
        Else
            ' This branch is reached when the question has already been accepted and i is 7 or
            ' more. The trimmed question is saved to pytanko again before the form closes.
            pytanko = VB.Trim(Me.txtPytanie.Text)
            Me.Close()
        End If
    End Sub

End Class
