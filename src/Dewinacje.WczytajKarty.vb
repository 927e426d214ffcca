' Fills the module's shared arrays kar and cas, which are declared outside this sub. kar receives
' the names of a 52-card deck in Polish, ordered by rank from ace down to two and, within each
' rank, by suit in the order pik, kier, karo, trefl. cas uses the same card number as its first
' index. Column 0 holds a fortune-telling meaning for that card, and column 1 holds a second
' meaning for some cards. Code that reads either array gets these texts only after wczytajKarty
' has run.
Partial Module Dewinacje
    ''' <summary>
    ''' The sub writes only fixed literals, so calling it again rewrites the same values. kar must
    ''' accept indices 0 to 51 and cas must accept 0 to 51 by 0 to 1; otherwise an
    ''' IndexOutOfRangeException stops the sub partway through.
    ''' </summary>
    Public Sub wczytajKarty()

        ' Each index is the rank position times 4 plus the suit position (pik 0, kier 1, karo 2,
        ' trefl 3). The ace has rank 0, so its cards fill slots 0 to 3.
        kar(0) = "As pik"
        kar(1) = "As kier"
        kar(2) = "As karo"
        kar(3) = "As trefl"

        ' The king has rank 1, so its block starts at 1 × 4 = 4.
        kar(4) = "Król pik"
        kar(5) = "Król kier"
        kar(6) = "Król karo"
        kar(7) = "Król trefl"

        ' For example, Dama kier is rank 2 × 4 + suit 1 = 9.
        kar(8) = "Dama pik"
        kar(9) = "Dama kier"
        kar(10) = "Dama karo"
        kar(11) = "Dama trefl"

        kar(12) = "Walet pik"
        kar(13) = "Walet kier"
        kar(14) = "Walet karo"
        kar(15) = "Walet trefl"

        ' The ten has rank 4, so its cards occupy 16 to 19.
        kar(16) = "Dziesiątka pik"
        kar(17) = "Dziesiątka kier"
        kar(18) = "Dziesiątka karo"
        kar(19) = "Dziesiątka trefl"

        kar(20) = "Dziewiątka pik"
        kar(21) = "Dziewiątka kier"
        kar(22) = "Dziewiątka karo"
        kar(23) = "Dziewiątka trefl"

        kar(24) = "Ósemka pik"
        kar(25) = "Ósemka kier"
        kar(26) = "Ósemka karo"
        kar(27) = "Ósemka trefl"

        kar(28) = "Siódemka pik"
        kar(29) = "Siódemka kier"
        kar(30) = "Siódemka karo"
        kar(31) = "Siódemka trefl"

        ' From the six onward, cas holds only empty strings for these cards.
        kar(32) = "Szóstka pik"
        kar(33) = "Szóstka kier"
        kar(34) = "Szóstka karo"
        kar(35) = "Szóstka trefl"

        kar(36) = "Piątka pik"
        kar(37) = "Piątka kier"
        kar(38) = "Piątka karo"
        kar(39) = "Piątka trefl"

        kar(40) = "Czwórka pik"
        kar(41) = "Czwórka kier"
        kar(42) = "Czwórka karo"
        kar(43) = "Czwórka trefl"

        kar(44) = "Trójka pik"
        kar(45) = "Trójka kier"
        kar(46) = "Trójka karo"
        kar(47) = "Trójka trefl"

        ' The two has rank 12, so the last card, Dwójka trefl, lands at 12 × 4 + 3 = 51.
        kar(48) = "Dwójka pik"
        kar(49) = "Dwójka kier"
        kar(50) = "Dwójka karo"
        kar(51) = "Dwójka trefl"

        ' Rows of cas line up with kar indices, so cas(9, 0) describes kar(9), "Dama kier".
        cas(0, 0) = "Sprawy urzedowe o dużym znaczeniu w opisywanej sytuacji"
        cas(0, 1) = "Sprawy urzedowe, które się komplikują i są powodem wielu zmartwień"
        cas(1, 0) = "Dom, rodzina i sprawy z nia związane"
        cas(1, 1) = "Niepokoje rodzinne, zmiany w domu, rozpad więzów rodzinnych, dom w likwidacji lub obcy dom"
        ' Some rows set only column 0. For row 2 and rows 4 to 19, cas(i, 1) is left as it was
        ' before this call. In a newly allocated String array that value is Nothing, not an empty
        ' string.
        cas(2, 0) = "Wiadomość, list lub bardzo ważna rozmowa"
        cas(3, 0) = "Niespodzianka"
        ' Doubled quote characters inside the literal put real quotation marks into the stored
        ' text.
        cas(3, 1) = """Schodki do piekła"", łzy, nieszczęście, strach"
        cas(4, 0) = "Osoba urzędowa, ktoś w mundurze lub zawiłe sprawy urzedowe, rzadziej - wykonywany zawód"
        cas(5, 0) = "Osoba, której wróżymy dla mężczyzny lub życiowy partner dla kobiety lub rzadziej - duch opiekuńczy, siła sprawcza wszelkiego dobra"
        cas(6, 0) = "Serdeczny przyjaciel, dobry człowiek, ktoś życzliwy lub mężczyzna z rodziny"
        cas(7, 0) = "Starszy mężczyzna, szef, współpracownik lub urząd, praca, wszystko co jest związane z zatrudnieniem"
        cas(8, 0) = "Osoba dość niemiła lub samotna kobieta, wdowa, podstępne działania, chęć zaszkodzenia innym"
        cas(9, 0) = "Osoba, której wróżymy dla kobiety lub parnerka życiowa dla mężczyzny lub rzadziej - duch opiekuńczy, siła sprawcza wszelkiego dobra"
        cas(10, 0) = "Młoda kobieta, z którą pytający się przyjaźni, serdeczny, duchowy związek, symbol nadziei na lepsze"
        cas(11, 0) = "Kobieta z rodziny, szefowa, dobra znajoma lub osoba, związana wspólnymi interesami, a także mała praca, zajęcie dodatkowe"
        cas(12, 0) = "Osoba nieciekawa ze skłonnościami do złego, kradzieży, oszustwa lub zbliżanie się kłopotów i nieszczęść"
        cas(13, 0) = "Dziecko lub młody człowiek o dobrym charakterze, a także spełnienie życzeń i planów, coś optymistycznego i miłego"
        cas(14, 0) = "Młody mężczyzna, syn, brat, dziecko któregoś z krewnych lub bliskich znajomych lub otwarcie się szansy na przyszłość. ""Słoneczna dolina"""
        cas(15, 0) = "Starsze dziecko krewnych lub znajomych, a także zapowiedź pozytywnej interesującej przyszłości, spełnienia zamaiarów"
        cas(16, 0) = "Karta podróży, oddalenia, drogi ale w ramach kraju, a także znacznego przemieszczenia się w czasie"
        cas(17, 0) = "Radosne wydarzenia, wesele, sukces, triumf, pogoda ducha"
        cas(18, 0) = "Wybawienie z kłopotów materialnych, przypływ gotówki, powodzenie w interesach, podwyżka"
        cas(19, 0) = "Niezbyt groźna choroba, silne przeżycia psychiczne, niszczące emocje"
        cas(20, 0) = "Krótka podróż, zaproszenie na spotkanie"
        ' Rows 20, 21, 23 and 28 to 31 fill both columns, so any code that chooses a column finds
        ' text in column 1 for these cards.
        cas(20, 1) = "Zaproszenie kogoś do domu, kawiarni lub pracy, często związane ze spożywaniem alkoholu"
        cas(21, 0) = "Romans, miłość, zauroczenie, stan zakochania, a także radosne zakończenie kłopotów"
        cas(21, 1) = "Niepokoje w miłości, romans zmierzający ku końcowi lub kłopotliwy, odwrócenie się karty szczęścia"
        cas(22, 0) = "Małe pieniądze, prezent otrzymywany lub dawany, stabilizacja materialna, spokój, pewność w sprawah finansowych i majątkowych"
        cas(23, 0) = "Małe zmartwienie, lekka choroba lub jej zapowiedź, drobna awantura"
        cas(23, 1) = "Odwrócenie się zmartwień, wyciszenie przeżyć, wyzdrowienie"
        cas(24, 0) = "Symbol zmiany"
        cas(25, 0) = "Zdrowie, pogoda ducha, uśmiech, pomyślność"
        cas(26, 0) = "Pozytywne układanie się sytuacji materialnej, zdobywanie nowych rzeczy, dokonywanie udanych zakupów"
        cas(27, 0) = "Niewielkie zagrożenie, mała kłótnia, irytacji z błachego powodu, nie stwarza poważnych zagrożeń"
        cas(28, 0) = "Łzy"
        cas(28, 1) = "Odwracanie się sytuacji, przysparzającej kłopotów i łez"
        cas(29, 0) = "Wielkie Spełnienie, znak przeznaczenia i wypełnienia losu"
        cas(29, 1) = "Błądzenie, niemożność odnalezienia drogi życiowej, odwlekanie się życiowych rozwiązań ale karta nadal promieniuje dobrotliwością"
        cas(30, 0) = "Wielki spokój, stabilizacja materialna, ustatkowanie się, rozwiązanie problemów finansowych, a także czasem majątek, mienie"
        cas(30, 1) = "Zachwianie stabilizacji, a czasem rozpadanie się ekonomicznych podstaw egzystencji lub niepewne interesy"
        cas(31, 0) = "Wielkie, trudne do przezwyciężenia kłopoty, ciężkie przeżycia psychiczne, zbliżanie się niebezpieczeństw"
        cas(31, 1) = "Koniec zmartwień, kłopotów, mimo pozostawania jeszcze pod ich wrażeniem"
        ' Rows 32 to 51 (six through two) get empty strings in both columns. Unlike the unassigned
        ' cells above, they are never Nothing after this call, so a lookup for these cards returns
        ' "".
        cas(32, 0) = ""
        cas(32, 1) = ""
        cas(33, 0) = ""
        cas(33, 1) = ""
        cas(34, 0) = ""
        cas(34, 1) = ""
        cas(35, 0) = ""
        cas(35, 1) = ""
        cas(36, 0) = ""
        cas(36, 1) = ""
        cas(37, 0) = ""
        cas(37, 1) = ""
        cas(38, 0) = ""
        cas(38, 1) = ""
        cas(39, 0) = ""
        cas(39, 1) = ""
        cas(40, 0) = ""
        cas(40, 1) = ""
        cas(41, 0) = ""
        cas(41, 1) = ""
        cas(42, 0) = ""
        cas(42, 1) = ""
        cas(43, 0) = ""
        cas(43, 1) = ""
        cas(44, 0) = ""
        cas(44, 1) = ""
        cas(45, 0) = ""
        cas(45, 1) = ""
        cas(46, 0) = ""
        cas(46, 1) = ""
        cas(47, 0) = ""
        cas(47, 1) = ""
        cas(48, 0) = ""
        cas(48, 1) = ""
        cas(49, 0) = ""
        cas(49, 1) = ""
        cas(50, 0) = ""
        cas(50, 1) = ""
        ' Row 51 closes the range at the same last index as kar(51).
        cas(51, 0) = ""
        cas(51, 1) = ""

    End Sub

End Module
