' Fills shared arrays for the Dewinacje module: one long sectioned description in opisark, and
' layout records in which uk holds names, ku holds an encoded string, and prawo or dół hold one
' two-character signed field per entry. Each ku string is a two-digit count, then that many
' two-character fields, then a two-character letter-digit tag. Row titles sit in column 0 of uk,
' and layouts use later columns of the same row. Both Subs only assign values, so they must run
' before any code reads these arrays.
Partial Module Dewinacje
    Sub wczytajOpisyTarot()
        ' Only this first piece uses =, so a repeated call replaces the text instead of extending
        ' it.
        opisark(15) = "Znaczenie ogólne
To okowy, które sami sobie narzucamy. Poprzez własne działanie możemy wpaść w kłopoty i ponosić tego konsekwencje. Jesteśmy skrępowani przez nasze lęki, przekonania; żyjemy wedle oczekiwań innych. Uświadom sobie co tak naprawdę Cię uzależnia, za co sam jesteś odpowiedzialny i jak do tego doszło. Do Ciebie należy decyzja czy się uwolnisz. Nadszedł czas na pozbycie się swoich zahamowań. Przyjrzyj się swoim związkom, zrewiduj swój stosunek do rzeczy materialnych. Nie dopuść do konfliktu między duchowością a materializmem. "
        ' This continues the opening section without a header. From here on, each section ends
        ' with a blank line (two vbNewLine).
        opisark(15) += "Żyjesz pod silną presją, jesteś jak w pułapce. Być może chodzi o nałóg, hazard, niezdrowe praktyki seksualne, uzależnienie od innych osób. Walczysz z pokusami materializmu, władzy i samooszukiwania się. Brakuje Ci kontroli nad własnymi emocjami. Jeśli masz poczucie braku możliwości zmiany sytuacji nie wahaj się i poszukaj pomocy u specjalisty." & vbNewLine & vbNewLine
        opisark(15) += "Chwila obecna
Sam na własne życzenie wikłasz się w niekorzystne dla Ciebie sytuacje. Igrając z ogniem, ryzykując nie zapominaj, że możesz przysporzyć problemów sobie i innym osobom. Sam stanowisz o własnym życiu więc nikt i nic nie może Cię zniewolić poza Tobą samym." & vbNewLine & vbNewLine
        opisark(15) += " Miłość
Zastanów się czy związek, w którym jesteś to miłość czy tylko pożądanie. Może akceptujesz sytuację, z którą nie do końca się zgadzasz np. wyuzdany seks czy trójkąt?" & vbNewLine & vbNewLine
        opisark(15) += "Praca, finanse i nauka
W pogoni za bogactwem i władzą nie zapomnij aby do celu nie dochodzić poprzez krzywdę innych. Jeśli sam czujesz się wykorzystywany, a praca jest niezgodna z Twoimi zasadami zrezygnuj zanim poczujesz się uwiązany." & vbNewLine & vbNewLine
        opisark(15) += "Zdrowie
Jeśli jesteś w jakikolwiek sposób uzależniony, masz poczucie, że wpadasz w paranoję, nie potrafisz sobie dać rady sam by wyrwać się z narzuconych sobie kajdan poszukaj porady u specjalisty. Uważaj na układ kostny, moczowo-płciowy, stany depresyjne i uzależnienie od leków." & vbNewLine & vbNewLine
        ' The last section gets no trailing line breaks, so the text ends at its final sentence.
        opisark(15) += "Na Przyszłość
Z chwilą gdy uświadomisz sobie to co Cię uzależnia i zniewala, nauczysz się że poznając swój własny cień, zaakceptujesz istnienie swojej ciemnej strony zaczniesz ją kreatywnie wykorzystywać.  Instynkt, który pozwala przeżyć jest równie dobrym doradcą jak i rozwaga. Naucz się go słuchać."
    End Sub

    Sub WczytajUkłady()

        uk(0, 1) = "Talia Tarota"
        ' This is the count field. The three loops below add 11 + 11 + 56 = 78 entries, which
        ' matches it.
        ku(0, 1) = "78"
        For i As Byte = 1 To 11
            ' Str gives a positive number a leading space, so Right(…, 2) always yields a
            ' two-character field: 7 becomes " 7" and 15 stays "15".
            ku(0, 1) += Microsoft.VisualBasic.Right(Str(i), 2)
        Next i
        For i As Byte = 15 To 25
            ku(0, 1) += Microsoft.VisualBasic.Right(Str(i), 2)
        Next i
        For i As Byte = 28 To 83
            ku(0, 1) += Microsoft.VisualBasic.Right(Str(i), 2)
        Next i
        ' VB string + treats Nothing as empty, so the loops build from empty: 22 " 4" fields, then
        ' 56 " 0" fields, one per entry of ku(0,1).
        prawo(0, 1) = Nothing
        For i As Byte = 1 To 22
            prawo(0, 1) += " 4"
        Next i
        For i As Byte = 23 To 78
            prawo(0, 1) += " 0"
        Next i
        ' The tag is appended after all 78 entries, so it occupies the last two characters.
        ku(0, 1) += "B6"

        uk(0, 2) = Nothing
        ' The count is 22 = 5 + 6 + 5 + 6, the sizes of the four ranges below.
        ku(0, 2) = "22"
        For i As Byte = 2 To 6
            ku(0, 2) += Microsoft.VisualBasic.Right(Str(i), 2)
        Next i
        For i As Byte = 10 To 15
            ku(0, 2) += Microsoft.VisualBasic.Right(Str(i), 2)
        Next i
        For i As Byte = 20 To 24
            ku(0, 2) += Microsoft.VisualBasic.Right(Str(i), 2)
        Next i
        For i As Byte = 28 To 33
            ku(0, 2) += Microsoft.VisualBasic.Right(Str(i), 2)
        Next i
        ku(0, 2) += "B4"
        ' The prawo groups of 5, 6, 5 and 6 line up with those ranges, so entries 10–15 and 28–33
        ' get " 4" and the rest get " 0".
        prawo(0, 2) = Nothing
        For i As Byte = 1 To 5
            prawo(0, 2) += " 0"
        Next i
        For i As Byte = 6 To 11
            prawo(0, 2) += " 4"
        Next i
        For i As Byte = 12 To 16
            prawo(0, 2) += " 0"
        Next i
        For i As Byte = 17 To 22
            prawo(0, 2) += " 4"
        Next i

        uk(0, 3) = Nothing
        ' This layout has 56 entries, numbered 14 to 69, and no prawo string is set for it.
        ku(0, 3) = "56"
        For i As Byte = 14 To 69
            ku(0, 3) += Microsoft.VisualBasic.Right(Str(i), 2)
        Next i
        ku(0, 3) += "B6"

        ' Column 0 holds the row titles, and uk(0,1) and the individual layouts use columns from 1
        ' up.
        uk(0, 0) = "Talia Tarota"
        uk(1, 0) = "Rozkłady ogólne"
        uk(2, 0) = "Dowolny problem"
        uk(3, 0) = "Uczucia"
        uk(4, 0) = "Praca"
        uk(5, 0) = "Pieniądze"
        uk(6, 0) = "Zdrowie"
        uk(7, 0) = "Podróże"
        uk(8, 0) = "Sprawy rodzinne"
        uk(9, 0) = "Wykształcenie"
        uk(10, 0) = "Analiza osobowości i autoanaliza"
        uk(11, 0) = "Psychomanipulacje"
        uk(12, 0) = "Stosunki międzyludzkie"
        uk(13, 0) = "Rozkłady karmiczne"
        uk(14, 0) = "Rozkłady astrologiczne"
        uk(15, 0) = "Rozkłady różne"
        uk(16, 0) = "Wróżby"
        'oddzielne
        uk(1, 2) = "Cztery karty"
        ' The string is count 05, entries 02 05 06 08 09, and tag S2. dół supplies five fields, "
        ' 0" and then four "-1", one per entry.
        ku(1, 2) = "050205060809S2"
        dół(1, 2) = " 0-1-1-1-1"

        uk(2, 35) = "Tajemnica Najwyższej Kapłanki"
        ku(2, 35) = "101303121404020629333122K4"
        prawo(2, 35) = " 0-2 2 0-4 4-4 4 0 0"

        uk(3, 9) = "Miłość"
        ku(3, 9) = "1008120107091505111319P3"
        ' There are ten entries after count 10, each paired in order with one of prawo's ten
        ' fields, for example 08 with " 1" and 12 with "-1".
        prawo(3, 9) = " 1-1 1 0 2 1-1-2 0-1"

        uk(16, 1) = "Wróżba z jednej karty"
        ' A single entry 00 sits between count 01 and tag B1. No prawo or dół string is set for
        ' it.
        ku(16, 1) = "0100B1"

    End Sub
End Module
