' Fills the shared three-dimensional string table alch with the Polish meaning of each card
' position for a long series of card layouts, one assignment per slot inside a single routine. The
' first index picks a group (13, 14, 15 or 16 here), the second picks a layout within that group
' and the third picks a position within that layout, so a label is read back as alch(group,
' layout, position). Nothing is computed or returned. The routine has to run before anything reads
' these slots, a second call writes the same values again, and slots it never names keep whatever
' they held.
Imports Microsoft.VisualBasic.FileIO
Imports System.Security.Permissions
Imports System.globalization
Imports System.Media

Partial Module Dewinacje

    ''' <summary>
    ''' Takes no arguments and returns nothing; a module member without an access modifier is
    ''' Public, so any code in the project can call it. The only runtime failure it can meet is
    ''' indexing. The largest indices written are 16 in the first dimension, 27 in the second
    ''' (alch(13, 27, …)) and 44 in the third (alch(13, 5, 44)), so alch must already exist and be
    ''' at least that large. Otherwise the first out-of-range assignment throws and every slot after
    ''' it stays unfilled. The assignments do not depend on each other, so their order matters only
    ''' for that partial fill.
    ''' </summary>
    Sub WczytajUkłady2b()

        '1 - Spojrzenie ogólne w przyszłość
        'wszystko

        '1 - Spojrzenie ogólne w przyszłość
        alch(13, 1, 1) = "przyszłe zadania karmiczne w sferze uczuć"
        ' Layout 13/1 has sixteen positions. Positions 1–3, 4–6, 7–9 and 10–12 each step through
        ' future, present and past for one sphere (feelings, actions, contacts with people, the
        ' spiritual guardian), so position 3k + 1 is the future one: 1, 4, 7 and 10. Position 13
        ' stands on its own.
        alch(13, 1, 2) = "obecne zadania karmiczne w sferze uczuć"
        alch(13, 1, 3) = "to, co już przepracowałem w sferze uczuć"
        alch(13, 1, 4) = "przyszłe zadania w sferze działań"
        alch(13, 1, 5) = "obecne zadania w sferze działań"
        alch(13, 1, 6) = "zakończone zadania w sferze działań"
        alch(13, 1, 7) = "przyszłe zadania w kontaktach z ludźmi"
        alch(13, 1, 8) = "obecne zadania w kontaktach z ludźmi"
        alch(13, 1, 9) = "zakończone zadania w sferze kontaktów z ludźmi"
        alch(13, 1, 10) = "co pomoże utrzymać łączność z moim opiekunem karmicznym w przyszłości"
        alch(13, 1, 11) = "jak obecnie wzmacniać kontakt z przewodnikiem duchowym?"
        alch(13, 1, 12) = "jakie przesłanki z przeszłości świadczą o kontakcie z opiekunem duchowym?"
        alch(13, 1, 13) = "mój karmiczny anioł stróż"
        ' Positions 14, 15 and 16 each name one card and then, after "cała kolumna", what its
        ' whole column means, so each of these texts speaks for more cards than its own slot; no
        ' other entry of layout 13/1 does so.
        alch(13, 1, 14) = "najważniejszy spłacony dług karmiczny, cała kolumna - moja przepracowana karma"
        alch(13, 1, 15) = "to, nad czym powinienem pracować obecnie, cała kolumna - moje obecne zobowiązania karmiczne"
        alch(13, 1, 16) = "moje późniejsze zadania karmiczne, cała kolumna - to, nad czym powinienem pracować później"

        '2 - Misja życiowa w kartach tarota
        'wszystko

        alch(13, 2, 1) = "co osoba pytająca sądzi o swojej misji życiowej, czy jest jej świadoma"
        ' Layout 13/2 has eight positions, every one with its own label and none blank, so nothing
        ' later in the layout refers back to them by number.
        alch(13, 2, 2) = "najważniejsze, na dany moment, zobowiązania karmiczne"
        alch(13, 2, 3) = "to, czego człowiek nie jest świadomy w danym momencie"
        alch(13, 2, 4) = "karta-brama pomiędzy obecnym a poprzednim wcieleniem"
        alch(13, 2, 5) = "to, co zostało już przepracowane"
        alch(13, 2, 6) = "to, co zostało do przepracowania"
        alch(13, 2, 7) = "faktyczna misja życiowa"
        alch(13, 2, 8) = "to, co pomoże w jej realizacji"

        '3 - To, co istotne w danym momencie z punktu widzenia karmy
        alch(13, 3, 1) = ""
        ' From here on many layouts use a second pattern. Positions without a label of their own
        ' hold "" or one or two spaces, and a later position holds a text that names them by
        ' number. In layout 13/3, position 6 explains 1–6 in pairs (1–2 past karma, 3–4 life
        ' mission, 5–6 karma created for the future), 9 explains 7–9 and 12 explains 10–12.
        alch(13, 3, 2) = ""
        ' A value of two spaces is not the same as "": String.IsNullOrEmpty returns False for it
        ' and True for "", and its Length is 2. Keep the exact characters when editing, because
        ' any reader that tests for emptiness sees the two kinds of blank slot differently.
        alch(13, 3, 3) = "  "
        alch(13, 3, 4) = ""
        alch(13, 3, 5) = " "
        ' A Visual Basic multi-line literal stores its line breaks, every leading space of the
        ' continuation lines and the four spaces before the closing quote. Reindenting these lines
        ' in the editor therefore changes the stored text, not only the source layout.
        alch(13, 3, 6) = "karma:
 - 1, 2 co przynoszę z przeszłości ze swoją karmą
 - 3, 4 - misja życiowa, cel, z którym przyszedłem na świat
 -  5, 6 - karma, którą tworzę na przyszłość    "
        alch(13, 3, 7) = ""
        alch(13, 3, 8) = " "
        alch(13, 3, 9) = "przeszkody, które należy pokonać:
 - 7 - w sferze intelektualnej
 - 8 - w sferze duchowej
 - 9 - w sferze materialnej    "
        alch(13, 3, 10) = ""
        alch(13, 3, 11) = " "
        alch(13, 3, 12) = "pomoc, którą można wykorzystać:
 -  10 - w sferze intelektualnej
 -  11 - w sferze duchowej
 -  12 - w sferze materialnej    "
        ' Position 13 lies outside all three groups named at 6 (positions 1–6), 9 (7–9) and 12
        ' (10–12), so its label speaks only for itself; the layout therefore has 6 + 3 + 3 + 1 =
        ' 13 positions.
        alch(13, 3, 13) = "mój potencjał lub moje słabości"

        '4 - Dla prześladowanych, obrzucanych oskarżeniami, najważniejsze wyjaśnienia z przeszłości

        alch(13, 4, 1) = ""
        ' Layout 13/4 has fourteen positions but labels only 5, 7, 9 and 14. The other ten are
        ' blank or whitespace and, unlike in layout 13/3, no entry here names them by number.
        alch(13, 4, 2) = ""
        alch(13, 4, 3) = "  "
        alch(13, 4, 4) = ""
        alch(13, 4, 5) = "wydarzenia z poprzednich wcieleń"
        alch(13, 4, 6) = ""
        alch(13, 4, 7) = "to, czego mam się nauczyć"
        alch(13, 4, 8) = ""
        alch(13, 4, 9) = "to, czego mam się oduczyć"
        alch(13, 4, 10) = ""
        alch(13, 4, 11) = ""
        alch(13, 4, 12) = "  "
        alch(13, 4, 13) = ""
        alch(13, 4, 14) = "odbicie wydarzeń z poprzednich wcieleń w obecnym życiu"

        '5 - 13 karta
        'wszystko

        alch(13, 5, 1) = ""
        ' Layout 13/5 leaves positions 1–43 without labels in a fixed rhythm of "", "" and two
        ' spaces, so the two-space values sit at the multiples of 3 (3, 6, … 42) and position 43
        ' is "" again. All of the explanation sits at 44.
        alch(13, 5, 2) = ""
        alch(13, 5, 3) = "  "
        alch(13, 5, 4) = ""
        alch(13, 5, 5) = ""
        alch(13, 5, 6) = "  "
        alch(13, 5, 7) = ""
        alch(13, 5, 8) = ""
        alch(13, 5, 9) = "  "
        alch(13, 5, 10) = ""
        alch(13, 5, 11) = ""
        alch(13, 5, 12) = "  "
        alch(13, 5, 13) = ""
        alch(13, 5, 14) = ""
        alch(13, 5, 15) = "  "
        alch(13, 5, 16) = ""
        alch(13, 5, 17) = ""
        alch(13, 5, 18) = "  "
        alch(13, 5, 19) = ""
        alch(13, 5, 20) = ""
        alch(13, 5, 21) = "  "
        alch(13, 5, 22) = ""
        alch(13, 5, 23) = ""
        alch(13, 5, 24) = "  "
        alch(13, 5, 25) = ""
        alch(13, 5, 26) = ""
        alch(13, 5, 27) = "  "
        alch(13, 5, 28) = ""
        alch(13, 5, 29) = ""
        alch(13, 5, 30) = "  "
        alch(13, 5, 31) = ""
        alch(13, 5, 32) = ""
        alch(13, 5, 33) = "  "
        alch(13, 5, 34) = ""
        alch(13, 5, 35) = ""
        alch(13, 5, 36) = "  "
        alch(13, 5, 37) = ""
        alch(13, 5, 38) = ""
        alch(13, 5, 39) = "  "
        alch(13, 5, 40) = ""
        alch(13, 5, 41) = ""
        alch(13, 5, 42) = "  "
        alch(13, 5, 43) = ""
        ' The 44 positions form horizontal rows of 4 cards and wavy vertical rows of 11, which
        ' fits because 11 × 4 = 44. The pairs it names are each four apart (17 with 21 through 20
        ' with 24), and the last row is 41–44. The blank lines between the paragraphs are stored
        ' in the string as well.
        alch(13, 5, 44) = "rzędy poziome, po 4 karty - opis kolejnych wcieleń osoby pytającej

 - faliste rzędy pionowe, po 11 kart -najważniejsze zobowiązania karmiczne osoby pytającej

 - pary kart: 17 i 21, 18 i 22, 19 i 23, 20 i 24 - jak te zobowiązania przepracować, aby uwolnić się od negatywnych obciążeń

 - 41 - 44 - na czym w sensie karmicznym powinna skoncentrować się osoba pytająca w obecnym wcieleniu"

        '6 - Wyjaśnienia do odległości od tarota
        'wszystko

        alch(13, 6, 1) = ""
        ' Layout 13/6 has eleven positions with labels only on 2, 5, 9 and 11; position 8 holds
        ' two spaces while the other blanks hold "".
        alch(13, 6, 2) = "najstarsze, nieprzepracowane zobowiązania karmiczne"
        alch(13, 6, 3) = ""
        alch(13, 6, 4) = ""
        alch(13, 6, 5) = "pozostałe, najważniejsze zobowiązania karmiczne"
        alch(13, 6, 6) = ""
        alch(13, 6, 7) = ""
        alch(13, 6, 8) = "  "
        alch(13, 6, 9) = "sposób, w jaki należy przepracowywać karmę"
        alch(13, 6, 10) = ""
        alch(13, 6, 11) = "nauka, jaką należy z tego wynieść"

        '7 - Karmiczna odległość od tarota

        alch(13, 7, 1) = "to, co najważniejsze dla osoby pytającej w chwili obecnej"
        ' Layout 13/7 labels all eleven positions. The text at 11 groups positions 2 to 10 into
        ' three triples, 2, 5, 8 then 3, 6, 9 then 4, 7, 10, each stepping by 3. A position p in
        ' that range therefore belongs to the triple given by (p − 2) Mod 3: 8 gives 0
        ' (consciousness), 6 gives 1 and 10 gives 2. Position 1 is outside the triples.
        alch(13, 7, 2) = "najstarsze zobowiązania karmiczne (często ciągnące się przez kilka wcieleń)"
        alch(13, 7, 3) = "długi karmiczne, których osoba pytająca w ogóle sobie nie uświadamia"
        ' A doubled quote inside a Visual Basic string literal stores one quote character, so this
        ' value contains the word przestępstwo wrapped in quotation marks.
        alch(13, 7, 4) = "największe ""przestępstwo"" karmiczne z poprzednich wcieleń"
        alch(13, 7, 5) = "najważniejsze w danym momencie zobowiązania karmiczne"
        alch(13, 7, 6) = "spychane głęboko do podświadomości zobowiązania karmiczne"
        alch(13, 7, 7) = "to, czego osoba pytająca nie chce przyjąć do wiadomości"
        alch(13, 7, 8) = "obecnie zaciągane długi karmiczne"
        alch(13, 7, 9) = "sfera, w której osoba pytająca obecnie nieświadomie zaciąga długi karmiczne"
        alch(13, 7, 10) = "czego osobie pytającej uczynić nie wolno"
        ' The continuation lines of this literal start at column one. Unlike position 13/3/6, the
        ' stored text therefore has line breaks but no leading spaces before each group.
        alch(13, 7, 11) = "droga przepracowania zobowiązań
2, 5, 8 - świadomość
3, 6, 9 - podswiadomość
4, 7, 10 - ciemna strona, cień"

        '8 - Co powinienem przepracować
        'wszystko

        alch(13, 8, 1) = "najstarszy z motywów przewijający się przez moje wcielenia"
        ' Layout 13/8 has fifteen positions in three runs. The first two, 1–5 and 6–11, each label
        ' a motif, its first appearance and how to work on it. Their blanks are 2 and 4 in the
        ' first run and 7, 9 and 10 in the second, which is why the second run is one position
        ' longer. Positions 12–15 label what was already worked through and what that solves.
        alch(13, 8, 2) = ""
        alch(13, 8, 3) = "okoliczności w jakich pojawił się on po raz pierwszy"
        alch(13, 8, 4) = ""
        alch(13, 8, 5) = "sposób, w jaki można nad nim pracować"
        alch(13, 8, 6) = "najtrudniejszy z motywów karmicznych przewijający się przez moje wcielenia"
        alch(13, 8, 7) = ""
        alch(13, 8, 8) = "okoliczności w jakich pojawił się po raz pierwszy"
        alch(13, 8, 9) = ""
        alch(13, 8, 10) = ""
        alch(13, 8, 11) = "sposób w jaki można nad nim pracować"
        alch(13, 8, 12) = "motyw, który został przepracowany w poprzednich wcieleniach"
        alch(13, 8, 13) = "co przepracowałem w tym życiu?"
        alch(13, 8, 14) = ""
        alch(13, 8, 15) = "jakie bieżące problemy życiowe uda się rozwiązać dzięki pracy nad karmą?"

        '9 - Styl postepowania wobec siebie i otoczenia

        alch(13, 9, 1) = "w jaki sposób działania osoby pytającej wpływają na jej karmę?"
        ' Layout 13/9 has nine positions, each a question with its own label, so there are no
        ' blanks to keep aligned.
        alch(13, 9, 2) = "czy postępowanie osoby pytającej wypływa z jej zobowiązań karmicznych?"
        alch(13, 9, 3) = "czy osoba pytająca może osiągnąć harmonię z planem wyższym?"
        alch(13, 9, 4) = "w stosunku do których osób należy zmienić swoje postępowanie w aspekcie karmicznym?"
        alch(13, 9, 5) = "które zobowiązania karmiczne zbliżają się do końca?"
        alch(13, 9, 6) = "w jakiej sferze powstają nowe zobowiązania karmiczne?"
        alch(13, 9, 7) = "co jest najważniejszym zadaniem karmicznym na danym etepie życia?"
        alch(13, 9, 8) = "od jakich spraw osoba pytająca nie potrafi się odciąć?"
        alch(13, 9, 9) = "co jest siłą ochronną osoby pytającej?"


        '10 - Moje wcielenia
        'wszystko

        alch(13, 10, 1) = "kim byłem w poprzednim wcieleniu (kim byłem w dzieciństwie)?"
        ' Layout 13/10 has ten positions. Positions 1–3 ask three questions about the previous
        ' incarnation, 4–6 three about the present one and 7–9 three about recurring problems, and
        ' 10 stands alone as the main challenge.
        alch(13, 10, 2) = "czego się wtedy nauczyłem?"
        alch(13, 10, 3) = "czego nie zdołałem zrozumieć?"
        alch(13, 10, 4) = "kim jestem w tym wcieleniu (kim jestem teraz)?"
        alch(13, 10, 5) = "z czym dobrze daję sobie radę?"
        alch(13, 10, 6) = "co jest mi trudno zaakceptować?"
        alch(13, 10, 7) = "powracające problemy"
        alch(13, 10, 8) = "jak powinienem je rozwiązać?"
        alch(13, 10, 9) = "jak zazwyczaj próbuję je rozwiązać?"
        alch(13, 10, 10) = "najważniejsze wyzwanie w tym życiu"

        '11 - Wpływy poprzednich wcieleń na obecne życie
        'wszystko

        alch(13, 11, 1) = ""
        ' Layout 13/11 has fourteen positions. Labels sit on 2, 4, 6, 8, 9, 11, 13 and 14, and the
        ' six others are "" with no entry that names them.
        alch(13, 11, 2) = "czasy, w których żyłem"
        alch(13, 11, 3) = ""
        alch(13, 11, 4) = "kim byłem?"
        alch(13, 11, 5) = ""
        alch(13, 11, 6) = "warunki, w jakich żyłem"
        alch(13, 11, 7) = ""
        alch(13, 11, 8) = "to, co przeżywałem wówczas w świecie zewnętrznym"
        alch(13, 11, 9) = "moje ówczesne wnętrze"
        alch(13, 11, 10) = ""
        alch(13, 11, 11) = "to, co uczyniłem wtedy źle"
        alch(13, 11, 12) = ""
        alch(13, 11, 13) = "moje karmiczne obciążenia wynikające z tego wcielenia"
        alch(13, 11, 14) = "ich sposób rozwiązania w tym wcieleniu"

        '12 - Ocena możliwości osiągnięcia nirwany
        'wszystko

        alch(13, 12, 1) = ""
        ' Layout 13/12 uses the same rhythm as 13/5 for positions 1–21: two "" then two spaces, so
        ' the spaced values fall on 3, 6, … 21. The explanation for all of them is stored at 22.
        alch(13, 12, 2) = ""
        alch(13, 12, 3) = "  "
        alch(13, 12, 4) = ""
        alch(13, 12, 5) = ""
        alch(13, 12, 6) = "  "
        alch(13, 12, 7) = ""
        alch(13, 12, 8) = ""
        alch(13, 12, 9) = "  "
        alch(13, 12, 10) = ""
        alch(13, 12, 11) = ""
        alch(13, 12, 12) = "  "
        alch(13, 12, 13) = ""
        alch(13, 12, 14) = ""
        alch(13, 12, 15) = "  "
        alch(13, 12, 16) = ""
        alch(13, 12, 17) = ""
        alch(13, 12, 18) = "  "
        alch(13, 12, 19) = ""
        alch(13, 12, 20) = ""
        alch(13, 12, 21) = "  "
        ' The groups listed cover the 22 positions, each exactly once: 7 for the state of spirit,
        ' 7 for the state of mind, four single cards (6, 7, 10, 11) and two pairs (14 with 15, 18
        ' with 21), so 7 + 7 + 4 + 2 + 2 = 22. The first group line lacks the leading " - " that
        ' the others carry, and that difference is stored as written.
        alch(13, 12, 22) = "1, 3, 5, 9, 13, 17, 20 - stan ducha potrzebny do osiągnięcia nirwany
 - 2, 4, 8, 12, 16, 19, 22 - stan umysłu potrzebny do osiągnięcia nirwany
 - 6 - moja filozofia
 - 7 - moje ego
 - 10 - mój umysł
 - 11 - moja duchowość
 - 14, 15 - droga, którą przebyłem
 - 18, 21 - droga, która przede mną"

        '13 - Co powinienem zrobić?
        'wszystko

        alch(13, 13, 1) = "skąd wypływają moje obecne problemy?"
        ' Layout 13/13 is the shortest layout in group 13, with five labelled positions ending in
        ' the final result.
        alch(13, 13, 2) = "jaki wpływ na obecną sytuację życiową mają moje obciążenia karmiczne?"
        alch(13, 13, 3) = "co powinienem zrobić?"
        alch(13, 13, 4) = "kto lub co może mi w tym pomóc?"
        alch(13, 13, 5) = "ostateczny rezultat"

        '14 - Misja życiowa - rady
        'wszystko

        alch(13, 14, 1) = "początki"
        ' Layout 13/14 labels all fifteen positions. Positions 11 to 14 repeat one question across
        ' four spheres (social, professional, personal, family karma), so adding a sphere would
        ' need a new position and would move the closing label at 15.
        alch(13, 14, 2) = "wpływy z najdawniejszych wcieleń"
        alch(13, 14, 3) = "główny motyw karmiczny"
        alch(13, 14, 4) = "cel ewolucyjny (rozwoju)"
        alch(13, 14, 5) = "to, nad czym należy pracować w chwili obecnej"
        alch(13, 14, 6) = "karmiczna przyczyna obecnych problemów"
        alch(13, 14, 7) = "czego oczekują od osoby pytającej Władcy Karmy?"
        alch(13, 14, 8) = "powołanie, misja"
        alch(13, 14, 9) = "to, co może utrudniać jej realizację"
        alch(13, 14, 10) = "to, co pomoże w jej zrealizowaniu"
        alch(13, 14, 11) = "jakie zadania karmiczne należy wypełnić w sferze społecznej?"
        alch(13, 14, 12) = "jakie zadania karmiczne należy wypełnić w sferze zawodowej?"
        alch(13, 14, 13) = "jakie zadania karmiczne należy wypełnić w sferze stosunków osobistych?"
        alch(13, 14, 14) = "jakie zadania karmiczne należy wypełnić w dziedzinie karmy rodowej?"
        alch(13, 14, 15) = "ostateczny cel obecnego wcielenia"

        '15 - Autoanaliza w poprzednim, obecnym i przyszłym wcieleniu
        'wszystko

        alch(13, 15, 1) = ""
        ' Layout 13/15 has ten positions; 1 and 2 are "", and 3 to 10 each carry a label.
        alch(13, 15, 2) = ""
        alch(13, 15, 3) = "czasy i tło historyczne"
        alch(13, 15, 4) = "kim byłem?"
        alch(13, 15, 5) = "samoświadomość"
        alch(13, 15, 6) = "stosunki rodzinne i partnerskie"
        alch(13, 15, 7) = "stosunki do Boga (Istoty Najwyższej, )"
        alch(13, 15, 8) = "stosunek do spraw materialnych"
        alch(13, 15, 9) = "dobrze czy źle wykorzystałem wcielenie?"
        alch(13, 15, 10) = "jaką karmę wyniosłem z tego wcielenia?"

        '16 - Analiza wpływów poprzednich wcieleń na obecny los
        'wszystko

        alch(13, 16, 1) = "wpływy starszych wcieleń niż ostatnie"
        ' Layout 13/16 has twelve positions with blanks at 2, 4, 5, 9 and 10. The labels move from
        ' older incarnations (1) and a motif across them (3), through the previous incarnation and
        ' its carried problem (6, 7), to the present (8, 11) and a probable next incarnation (12).
        alch(13, 16, 2) = ""
        alch(13, 16, 3) = "to, co przewija się przez większość wcieleń, motyw łączący reinkarnacje osoby konsultującej się"
        alch(13, 16, 4) = ""
        alch(13, 16, 5) = ""
        alch(13, 16, 6) = "warunki i okoliczności życia w poprzednim wcieleniu"
        alch(13, 16, 7) = "najważniejszy problem przeniesiony z poprzedniego wcielenia"
        alch(13, 16, 8) = "sposoby i możliwości jego rozwiązania obecnie"
        alch(13, 16, 9) = ""
        alch(13, 16, 10) = ""
        alch(13, 16, 11) = "to, co przeznaczone, nieuniknione w tym życiu, zrozumienie czego pozwoli na wypełnienie misji z tego wcielenia"
        alch(13, 16, 12) = "prawdopodobne przyszłe wcielenie (zależne od tego, jak wypełnimy przeznaczenie obecnego wcielenia)"

        '17 - Po co wróciłem w tym wcieleniu i co powinienem zrobić?
        'wszystko

        alch(13, 17, 1) = "co jest przyczyną problemu?"
        ' Layout 13/17 has twenty-two positions made of two runs of eleven questions each.
        alch(13, 17, 2) = "jak daleko korzeniami sięga ten problem?"
        alch(13, 17, 3) = "co wydarzyło się w tamtym wcieleniu, a czego jeszcze osoba pytająca nie przepracowała?"
        alch(13, 17, 4) = "jakie skutki może to jeszcze przynieść?"
        alch(13, 17, 5) = "w jaki sposób zaistniała sytuacja wpłynie na rozwój ewolucyjny pytającego?"
        alch(13, 17, 6) = "jakie wnioski należy wyciągnąć?"
        alch(13, 17, 7) = "co osoba pytająca powinna zrobić?"
        alch(13, 17, 8) = "sposób, w jaki można przyspieszyć lub ułatwić przepracowanie tego zobowiązania karmicznego?"
        alch(13, 17, 9) = "czego należy unikać?"
        alch(13, 17, 10) = "czego nie wolno unikać?"
        alch(13, 17, 11) = "co czynić, aby nie zaciągnąć nowych długów?"
        ' Positions 12 to 22 repeat positions 1 to 11 word for word, so position n holds the same
        ' text as n − 11: 12 matches 1, 17 matches 6 and 22 matches 11. A wording change in one
        ' run has to be made in the other too if the two are to stay identical.
        alch(13, 17, 12) = "co jest przyczyną problemu?"
        alch(13, 17, 13) = "jak daleko korzeniami sięga ten problem?"
        alch(13, 17, 14) = "co wydarzyło się w tamtym wcieleniu, a czego jeszcze osoba pytająca nie przepracowała?"
        alch(13, 17, 15) = "jakie skutki może to jeszcze przynieść?"
        alch(13, 17, 16) = "w jaki sposób zaistniała sytuacja wpłynie na rozwój ewolucyjny pytającego?"
        alch(13, 17, 17) = "jakie wnioski należy wyciągnąć?"
        alch(13, 17, 18) = "co osoba pytająca powinna zrobić?"
        alch(13, 17, 19) = "sposób, w jaki można przyspieszyć lub ułatwić przepracowanie tego zobowiązania karmicznego?"
        alch(13, 17, 20) = "czego należy unikać?"
        alch(13, 17, 21) = "czego nie wolno unikać?"
        alch(13, 17, 22) = "co czynić, aby nie zaciągnąć nowych długów?"

        '18 - Źródła problemów i związane z nimi lekcje
        'wszystko

        alch(13, 18, 1) = "gdzie szukać przyczyny moich problemów?"
        ' Layout 13/18 has nine labelled questions and no blanks.
        alch(13, 18, 2) = "wobec kogo mam największe długi karmiczne?"
        alch(13, 18, 3) = "czy żyję zgodnie ze swoją misją?"
        alch(13, 18, 4) = "czego nie chcę się nauczyć?"
        alch(13, 18, 5) = "na czym polega moje najważniejsze zadanie karmiczne?"
        alch(13, 18, 6) = "czego się lękam?"
        alch(13, 18, 7) = "jakiego przesłania nie chcę przyjąć?"
        alch(13, 18, 8) = "czego mam się z obecnej sytuacji nauczyć?"
        alch(13, 18, 9) = "nad czym powinienem pracować?"

        '19 - Motywy karmiczne w kolejnych wcieleniach
        'wszystko

        alch(13, 19, 1) = ""
        ' Layout 13/19 has nine positions with labels on 2, 5, 7, 8 and 9; the blanks 1, 3, 4 and
        ' 6 are plain "" here.
        alch(13, 19, 2) = "motywy karmiczne z poprzednich wcieleń"
        alch(13, 19, 3) = ""
        alch(13, 19, 4) = ""
        alch(13, 19, 5) = "postęp na drodze rozwoju duchowego, czyli to, co zostało przepracowane"
        alch(13, 19, 6) = ""
        alch(13, 19, 7) = "nowe obciążenia"
        alch(13, 19, 8) = "następne wcielenie"
        alch(13, 19, 9) = "jak daleko do osiągnięcia stanu nirwany?"

        '20 - Wpływ obecnego życia na następne wcielenie
        'wszystko

        alch(13, 20, 1) = ""
        ' Layout 13/20 keeps its labels at the multiples of 3 (3, 6, 9), which name the previous,
        ' present and future incarnation. The text at 9 also carries the per-position key.
        alch(13, 20, 2) = ""
        alch(13, 20, 3) = "poprzednie wcielenie"
        alch(13, 20, 4) = ""
        alch(13, 20, 5) = ""
        alch(13, 20, 6) = "obecne wcielenie"
        alch(13, 20, 7) = ""
        alch(13, 20, 8) = ""
        ' The key cuts across the three labelled positions: 1, 4, 7 mark a beginning of life, 2,
        ' 5, 8 its middle and 3, 6, 9 its end. Positions 3, 6 and 9 therefore carry both an
        ' incarnation label and the end-of-life meaning.
        alch(13, 20, 9) = "przyszłe wcielenie
 - 1, 4, 7 - początek życia
 - 2, 5, 8 - środek życia
 - 3, 6, 9 - koniec życia"

        '21 - Człowiek i jego niewidzialny przewodnik
        'wszystko

        alch(13, 21, 1) = "człowiek, jego osobowość"
        ' Layout 13/21 has ten positions with labels on 1, 2, 3, 6, 8 and 10; 4, 5, 7 and 9 are
        ' "".
        alch(13, 21, 2) = "sedno jego problemu"
        ' The tripled quote at the start opens the literal and then stores one quote character, so
        ' the value begins with a quotation mark around pomocnik.
        alch(13, 21, 3) = """pomocnik"", tzn. kto lub co mu pomaga na planie niewidzialnym"
        alch(13, 21, 4) = ""
        alch(13, 21, 5) = ""
        alch(13, 21, 6) = "metody i formy tej pomocy w chwili obecnej, w przeszłości i przyszłości"
        alch(13, 21, 7) = ""
        alch(13, 21, 8) = "przeszkody"
        alch(13, 21, 9) = ""
        alch(13, 21, 10) = "czynniki sprzyjające"

        '22 - Rzut amerykański
        'wszystko

        alch(13, 22, 1) = "karta nazywająca rodzaj karmy pytającego"
        ' Layout 13/22 labels all eleven positions in order, from the card naming the querent's
        ' kind of karma to hints about the next incarnation.
        alch(13, 22, 2) = "sprawy karmiczne najbardziej widoczne"
        alch(13, 22, 3) = "klucz do karmy"
        alch(13, 22, 4) = "to, co pozwoli na szerszy ogląd"
        alch(13, 22, 5) = "to, co doprowadzi do głębokiego poznania"
        alch(13, 22, 6) = "to, czego osoba pytająca boi się zobaczyć"
        alch(13, 22, 7) = "stosunek osoby pytającej do karmy"
        alch(13, 22, 8) = "to, nad czym trzeba obecnie pracować"
        alch(13, 22, 9) = "to, gdzie można szukać dodatkowych wskazówek"
        alch(13, 22, 10) = "co się stanie, jeśli dokładnie poznasz swoją karmę"
        alch(13, 22, 11) = "wskazówki odnośnie następnego wcielenia"

        '23 - Rodzaje problemów karmicznych
        'wszystko

        alch(13, 23, 1) = "na ile jestem świadomy swoich zobowiązań karmicznych?"
        ' Layout 13/23 has eleven labelled questions and no blanks.
        alch(13, 23, 2) = "jak pracuję nad długami karmicznymi?"
        alch(13, 23, 3) = "jaki jest postęp?"
        alch(13, 23, 4) = "na czym powinienem się skoncentrować obecnie?"
        alch(13, 23, 5) = "jakie sprawy karmiczne łączą mnie z nowymi znajomymi?"
        alch(13, 23, 6) = "co można uznać za spłacone długi?"
        alch(13, 23, 7) = "czy zostały zaciągnięte jakieś nowe zobowiązania?"
        alch(13, 23, 8) = "co jest nieuchronne?"
        alch(13, 23, 9) = "co można zmienić?"
        alch(13, 23, 10) = "w czym tkwi największa trudność?"
        alch(13, 23, 11) = "jakie czekają mnie nowe zadania karmiczne?"

        '24 - Wpływ obecnego życia na następne wcielenie
        'wszystko

        alch(13, 24, 1) = "karma osoby o którą pytamy, wyniesiona z poprzednich wcieleń"
        ' Layout 13/24 has nine positions with blanks at 2, 5 and 7. Its heading repeats the one
        ' above layout 13/20 but the texts differ, so a layout is found by its second index, not
        ' by its heading text.
        alch(13, 24, 2) = ""
        alch(13, 24, 3) = "wspólna karma"
        alch(13, 24, 4) = "karma do odpracowania w najbliższym wcieleniu"
        alch(13, 24, 5) = ""
        alch(13, 24, 6) = "stopień ukształtowania i rozwoju duszy"
        alch(13, 24, 7) = ""
        alch(13, 24, 8) = "to, co dana dusza osiągnie w najbliższym wcieleniu"
        alch(13, 24, 9) = "świadomość karmiczna"

        '25 - Wpływ życia w poprzednich wcieleniach na życie obecne
        'wszystko

        alch(13, 25, 1) = ""
        ' Layout 13/25 has eleven positions. Positions 3 to 6 are labelled, 9 holds two spaces, 1,
        ' 2, 7, 8 and 10 are "", and 11 names the way of working through the obligations.
        alch(13, 25, 2) = ""
        alch(13, 25, 3) = "wydarzenia z poprzednich wcieleń, które przebijają w tym życiu"
        alch(13, 25, 4) = "zobowiązania w sferze materii"
        alch(13, 25, 5) = "zobowiązania w sferze uczuć"
        alch(13, 25, 6) = "zobowiązania w sferze duchowej"
        alch(13, 25, 7) = ""
        alch(13, 25, 8) = ""
        alch(13, 25, 9) = "  "
        alch(13, 25, 10) = ""
        alch(13, 25, 11) = "sposoby przepracowywania zobowiązań karmicznych w obecnym wcieleniu"

        '26 - Nierównowaga między moimi trzema ciałami
        'wszystko

        alch(13, 26, 1) = "czy przyczyną problemów są moje obecne emocje?"
        ' Layout 13/26 asks sixteen questions in pairs. The note stored at 16 says odd positions
        ' concern the non-karmic side and even ones the karmic side. For example, 1 asks about
        ' present emotions and 2 about emotions carried from earlier incarnations, and 9 and 10
        ' pair present obligations with karmic debts.
        alch(13, 26, 2) = "czy przyczyna tkwi w emocjach przeniesionych z poprzednich wcieleń?"
        alch(13, 26, 3) = "czy przyczyną są moje obecne związki z ludźmi?"
        alch(13, 26, 4) = "czy przyczyną są moje karmiczne relacje?"
        alch(13, 26, 5) = "czy rozwiązywanie problemów powinienem rozpocząć od chwili bieżącej?"
        alch(13, 26, 6) = "czy powinienem pracować nad sprawami karmicznymi?"
        alch(13, 26, 7) = "czy mam dobry kontakt z rzeczywistością?"
        alch(13, 26, 8) = "czy umiem odnależć się w świecie materialnym?"
        alch(13, 26, 9) = "jakie obecne zobowiązania trudno mi wypełnić?"
        alch(13, 26, 10) = "jakie długi karmiczne trudno mi spłacić?"
        alch(13, 26, 11) = "czego pragnie moje ciało?"
        alch(13, 26, 12) = "czego pragnie moja dusza?"
        alch(13, 26, 13) = "czy mogę oczekiwać pomocy w świecie materialnym?"
        alch(13, 26, 14) = "czy mogę oczekiwać pomocy w świecie duchowym?"
        alch(13, 26, 15) = "czego powinienem wymagać od siebie w świecie materii?"
        ' The two sentences of the odd/even rule follow the sixteenth question inside the same
        ' literal, separated by stored line breaks, so the rule is part of the value of position
        ' 16 rather than a slot of its own.
        alch(13, 26, 16) = "czego powinienem wymagać od siebie w świecie ducha?
Karty nieparzyste odnoszą się do sytuacji nie związanej z aspektem karmicznym.
Karty parzyste odnoszą się do sytuacji karmicznej."

        '27 - Wpływ poprzednich wcieleń na naszą relację
        'wszystko

        alch(13, 27, 1) = "to, co łączyło te osoby kiedyś"
        ' Layout 13/27 has thirteen positions. Positions 3 and 5 give the roles of the querent and
        ' of the karmic partner. Positions 6–8 and 9–11 are triples in the order querent, both
        ' together, partner: first for unfinished matters, then for what each should do. Blanks
        ' sit at 2, 4 and 12.
        alch(13, 27, 2) = ""
        alch(13, 27, 3) = "jaką rolę odegrała wówczas osoba pytająca?"
        alch(13, 27, 4) = ""
        alch(13, 27, 5) = "jaką rolę odegrał wówczas partner karmiczny?"
        alch(13, 27, 6) = "jakie sprawy nie zostały zakończone ze strony osoby pytającej?"
        alch(13, 27, 7) = "jakie wspólne sprawy nie zostały zakończone?"
        alch(13, 27, 8) = "jakie sprawy nie zostały zakończone ze strony partnera karmicznego?"
        alch(13, 27, 9) = "co powinna zrobić osoba pytająca, by zamknąć sprawę?"
        alch(13, 27, 10) = "co powinny te osoby zrobić wspólnie w celu dopracowania karmy?"
        alch(13, 27, 11) = "co powinien zrobić partner karmiczny, by zamknąć sprawę?"
        alch(13, 27, 12) = ""
        alch(13, 27, 13) = "jakie jest prawdopodobieństwo wspólnej karmy w następnych wcieleniach?"

        '28 - Las magicznych drzew
        'wszystko

        alch(14, 1, 1) = "jaki jestem?"
        ' Heading 28 covers the whole of group 14: twenty-two question blocks from alch(14, 1, …)
        ' to alch(14, 22, …) plus the house table alch(14, 23, …). From here on the heading
        ' numbers no longer equal the second index. Block 14/1 has seven positions.
        alch(14, 1, 2) = "jaki jest moja siła życiowa?"
        alch(14, 1, 3) = "co jest moją nieopanowaną stroną?"
        alch(14, 1, 4) = "jaką mam zdolność odczuwania pasji w życiu?"
        alch(14, 1, 5) = "przed czym uciekam?"
        alch(14, 1, 6) = "w jaki sposób dążę do realizacji swoich celów?"
        alch(14, 1, 7) = "czego rzeczywiście pragnę?"

        ' Block 14/2 starts straight after 14/1 with no heading comment between them. The only
        ' boundary is the change of the second index, and each block restarts the third index at
        ' 1.
        alch(14, 2, 1) = "jaki jest mój stosunek do posiadania i pieniędzy?"
        alch(14, 2, 2) = "jaka jest moja obecna sytuacja finansowa?"
        alch(14, 2, 3) = "co obecnie mam do swojej dyspozycji?"
        alch(14, 2, 4) = "co obecnie daje mi satysfakcję?"
        alch(14, 2, 5) = "przez co tracę swoje pieniądze?"
        alch(14, 2, 6) = "czego potrzebuję, aby czuć się bezpiecznie?"
        alch(14, 2, 7) = "jak powinienem dążyć do powiększenia swego stanu posiadania?"

        ' Block 14/3 has eight positions. The blocks of group 14 differ in length, from six (14/9)
        ' to nineteen (14/22), so no fixed position count applies across the group.
        alch(14, 3, 1) = "w jakim stanie obecnie jest mój intelekt?"
        alch(14, 3, 2) = "czy umiem kłamać i kiedy to robię?"
        alch(14, 3, 3) = "czego i jak się uczę?"
        alch(14, 3, 4) = "jak wygląda mój stosunek do najbliższego otoczenia?"
        alch(14, 3, 5) = "w jaki sposób komunikuję się z innymi?"
        alch(14, 3, 6) = "w co wątpię?"
        alch(14, 3, 7) = "dokąd uciekam myślami?"
        alch(14, 3, 8) = "jak wygląda mój wewnętrzny bliźniak?"

        alch(14, 4, 1) = "skąd idę?"
        alch(14, 4, 2) = "jakie są moje marzenia?"
        alch(14, 4, 3) = "jak wygląda mój dom w chwili obecnej?"
        alch(14, 4, 4) = "jak postrzegam swoich rodziców?"
        alch(14, 4, 5) = "to jest moja potrzeba odczuwania pełni życia"
        alch(14, 4, 6) = "w taki sposób wyrażam swoje uczucia"
        alch(14, 4, 7) = "tak okazuję swoją troskę"
        alch(14, 4, 8) = "taka jest moja medialność"

        alch(14, 5, 1) = "moje ego"
        alch(14, 5, 2) = "punkt, w którym obecnie się znajduję"
        alch(14, 5, 3) = "moje wewnętrzne dziecko"
        alch(14, 5, 4) = "mój stosunek do miłości i romantyzmu"
        alch(14, 5, 5) = "sposób w jaki okazuję swoje uczucia dzieciom"
        alch(14, 5, 6) = "w jaki sposób podchodzę do ryzyka i spekulacji?"
        alch(14, 5, 7) = "moja korona, czyli jak wspaniałomyślny jestem w życiu"

        alch(14, 6, 1) = "jaki jest mój stosunek do ciała?"
        alch(14, 6, 2) = "jak traktuję medycynę?"
        alch(14, 6, 3) = "jak w tej chwili wygląda moje zdrowie fizyczne?"
        alch(14, 6, 4) = "jaki jest mój stosunek do pracy?"
        alch(14, 6, 5) = "czy posiadam umiejętność krytycznej kontroli?"
        alch(14, 6, 6) = "w jaki sposób adaptuję się do nowych warunków?"
        alch(14, 6, 7) = "do jakiego stopnia jestem pedantyczna i perfekcyjna?"
        alch(14, 6, 8) = "w jakim stopniu jestem ostrożna i zdystansowana?"

        alch(14, 7, 1) = "jak wygląda moja umiejętność podejmowania decyzji?"
        alch(14, 7, 2) = "czy umiem tworzyć związki partnerskie?"
        alch(14, 7, 3) = "czy posiadam umiejętność współpracy zawodowej?"
        alch(14, 7, 4) = "moja agresja, czyli w jaki sposób się kłócę?"
        alch(14, 7, 5) = "moje dążenie do równowagi?"
        alch(14, 7, 6) = "co daję swojemu partnerowi?"
        alch(14, 7, 7) = "jakie uczucia wyrzucam z siebie?"
        alch(14, 7, 8) = "w jaki sposób odbieram piękno, sztukę?"
        alch(14, 7, 9) = "jakie są moje nastroje?"

        alch(14, 8, 1) = "skłonności do strat ukrytych"
        alch(14, 8, 2) = "to, co jest tabu"
        alch(14, 8, 3) = "seksualność"
        alch(14, 8, 4) = "stosunek, jaki mam do własnej śmierci"
        alch(14, 8, 5) = "system wartości"
        alch(14, 8, 6) = "zdolność transformacji"
        alch(14, 8, 7) = "skłonność do samodestrukcji"
        alch(14, 8, 8) = "to, co we mnie jest najgłębsze"

        ' Block 14/9 is the shortest in group 14, with six positions.
        alch(14, 9, 1) = "moja sytuacja społeczna w chwili obecnej"
        alch(14, 9, 2) = "co osiągnąłem w sferze wykształcenia?"
        alch(14, 9, 3) = "religia, wiara, sprawiedliwość wewnętrzna"
        alch(14, 9, 4) = "moje podróże w świecie zewnętrznym"
        alch(14, 9, 5) = "moje podróże w świecie wewnętrznym"
        alch(14, 9, 6) = "moje poszukiwania sensu życia"

        alch(14, 10, 1) = "moja kariera"
        alch(14, 10, 2) = "pragnienie władzy i sławy"
        alch(14, 10, 3) = "jak wygląda moja odpowiedzialność i powaga w życiu?"
        alch(14, 10, 4) = "mój stosunek do obowiązujących zasad"
        alch(14, 10, 5) = "w jaki sposób postrzegam tradycję?"
        alch(14, 10, 6) = "jaką pozycję mogę osiągnąć?"
        alch(14, 10, 7) = "kierunek, w jakim powinienem się rozwijać"

        alch(14, 11, 1) = "co obecnie mnie cieszy?"
        alch(14, 11, 2) = "jak wygląda moje dążenie do wolności?"
        alch(14, 11, 3) = "w jaki sposób dążę do kierownictwa w grupie?"
        alch(14, 11, 4) = "jaki jest mój stosunek do społeczeństwa?"
        alch(14, 11, 5) = "jak wygląda moja spontaniczność?"
        alch(14, 11, 6) = "kiedy i dlaczego czuję się niedowartościowany?"
        alch(14, 11, 7) = "czy dobrze oceniam siebie?"
        alch(14, 11, 8) = "w jaki sposób realizuję swoje marzenia?"

        alch(14, 12, 1) = "moje ideały i system wartości"
        alch(14, 12, 2) = "czy jestem gotowy do poniesienia ofiary?"
        alch(14, 12, 3) = "doświadczenia duchowe"
        alch(14, 12, 4) = "tego poszukuję w życiu"
        alch(14, 12, 5) = "ukryci wrogowie"
        alch(14, 12, 6) = "co mnie więzi?"
        alch(14, 12, 7) = "co mnie uwolni?"

        ' The doubled quotes store quotation marks around ja inside the value.
        alch(14, 13, 1) = "moje ""ja"", to, co jest dla mnie najważniejsze"
        alch(14, 13, 2) = "poziom agresji, sposoby dominacji i inne negatywne cechy charakteru"
        alch(14, 13, 3) = "w tą stronę należy skierować ambicję"
        alch(14, 13, 4) = "gdzie powinna realizować się moja kreatywność? / moje dzieci"
        alch(14, 13, 5) = "na jakich działaniach powinienem skoncentrować się w najbliższym czasie?"
        alch(14, 13, 6) = "co powinienem zaplanować sobie na później?"
        alch(14, 13, 7) = "siła woli"
        alch(14, 13, 8) = "witalność i radość życia"
        alch(14, 13, 9) = "honor, godność i inne pozytywne cechy charakteru"
        alch(14, 13, 10) = "kierunek rozwoju, w którym powinna podążać dana osobowość"

        alch(14, 14, 1) = "lęki, obawy i niepokoje"
        alch(14, 14, 2) = "wczesne dzieciństwo (do 7 roku życia)"
        alch(14, 14, 3) = "relacje z matką / moje macierzyństwo"
        alch(14, 14, 4) = "stan emocjonalności, wrażliwość"
        alch(14, 14, 5) = "umiejętność zachowania równowagi wewnętrznej"
        alch(14, 14, 6) = "nawyki i przyzwyczajenia"
        alch(14, 14, 7) = "sposób reagowania na wydarzenia dnia codziennego"
        alch(14, 14, 8) = "najważniejsza sprawa w chwili obecnej"
        alch(14, 14, 9) = "zdolność do akceptowania zmian"
        alch(14, 14, 10) = "zdolność do empatii"
        alch(14, 14, 11) = "sposób, w jaki należy pracować nad sobą"

        ' Block 14/15 has fifteen positions. Each block from 14/13 onward has at least ten
        ' positions, more than any block before it, which peak at nine in 14/7.
        alch(14, 15, 1) = "sposób wyrażania się w mowie i piśmie"
        alch(14, 15, 2) = "przebiegłość i złośliwość"
        alch(14, 15, 3) = "narzucanie swego zdania innym, kłótliwość"
        alch(14, 15, 4) = "relacje z krewnymi i sąsiadami"
        alch(14, 15, 5) = "poziom intelektualny"
        alch(14, 15, 6) = "sposób komunikowania się"
        alch(14, 15, 7) = "podróże"
        alch(14, 15, 8) = "zmiany miejsca lub w miejscu zamieszkania"
        alch(14, 15, 9) = "ogólny stan zdrowia"
        alch(14, 15, 10) = "warunki pracy"
        alch(14, 15, 11) = "możliwości poszerzania wykształcenia w zakresie podstawowym i średnim"
        alch(14, 15, 12) = "umiejętność prowadzenia negocjacji"
        alch(14, 15, 13) = "podejście do materii i gospodarowanie pieniędzmi"
        alch(14, 15, 14) = "zdolności adaptacyjne"
        alch(14, 15, 15) = "zdolność do realnej i krytycznej oceny samego siebie"

        alch(14, 16, 1) = "poczucie wartości własnej"
        alch(14, 16, 2) = "seksualność"
        alch(14, 16, 3) = "partnerstwo"
        alch(14, 16, 4) = "umiejętność nawiązywania relacji i współpracy"
        alch(14, 16, 5) = "tak kocham"
        alch(14, 16, 6) = "podejście do pieniędzy"
        alch(14, 16, 7) = "stan posiadania"
        alch(14, 16, 8) = "lenistwo i wygodnictwo życiowe"
        alch(14, 16, 9) = "sposób odbierania piękna"
        alch(14, 16, 10) = "sztuka w moim życiu"
        alch(14, 16, 11) = "formy kreatywności"
        alch(14, 16, 12) = "równowaga wewnętrzna"
        alch(14, 16, 13) = "takt i dyplomacja"
        alch(14, 16, 14) = "umiejętność zdobywania popularności"
        alch(14, 16, 15) = "kontakty towarzyskie"
        alch(14, 16, 16) = "wartości wyższe"
        alch(14, 16, 17) = "duchowość"

        alch(14, 17, 1) = "reakcje instynktowne"
        alch(14, 17, 2) = "impulsywność i upór"
        alch(14, 17, 3) = "siła napędowa do działania"
        alch(14, 17, 4) = "poziom energii"
        alch(14, 17, 5) = "sposób działania"
        alch(14, 17, 6) = "sfera, w której działania przyniosą najlepsze rezultaty"
        alch(14, 17, 7) = "sposób przejawiania inicjatywy"
        alch(14, 17, 8) = "zdolności przywódcze"
        alch(14, 17, 9) = "skłonności do przygód i podbojów"
        alch(14, 17, 10) = "o to należy walczyć"
        alch(14, 17, 11) = "tego należy bronić"
        alch(14, 17, 12) = "męstwo i odwaga"

        alch(14, 18, 1) = "czy jestem wygodnicki i leniwy?"
        alch(14, 18, 2) = "w jakich sferach ekspansja może przynieść kłopoty?"
        alch(14, 18, 3) = "w czym zdarza mi się przesadzać?"
        alch(14, 18, 4) = "czy zdarza mi się nadmiernie pobłażać sobie?"
        alch(14, 18, 5) = "czy poziom mego wykształcenia jest dostateczny?"
        alch(14, 18, 6) = "jakie są możliwości dalszego kształcenia się?"
        alch(14, 18, 7) = "w jaką stronę należy skierować ekspansję?"
        alch(14, 18, 8) = "do czego powinienem dążyć jako jednostka społeczna?"
        alch(14, 18, 9) = "czy czekają mnie dalekie podróże?"
        alch(14, 18, 10) = "jak ułożą się moje kontakty z obcokrajowcami?"
        alch(14, 18, 11) = "jaki jest mój stosunek do religii i wiary?"
        alch(14, 18, 12) = "jak kształtują się moje poglądy filozoficzne?"
        alch(14, 18, 13) = "jaki jest mój stosunek do wartości wyższych?"

        alch(14, 19, 1) = "to, co ogranicza osobę pytającą"
        alch(14, 19, 2) = "co należy zrobić z tymi ograniczeniami"
        alch(14, 19, 3) = "stosunek do starości oraz starzenia się"
        alch(14, 19, 4) = "stosunek do czasu"
        alch(14, 19, 5) = "dyscyplina wewnętrzna"
        alch(14, 19, 6) = "porządek zewnętrzny"
        alch(14, 19, 7) = "stosunek do ludzi starszych"
        alch(14, 19, 8) = "podejście do obowiązków"
        alch(14, 19, 9) = "poczucie odpowiedzialności"
        alch(14, 19, 10) = "cierpliwość oraz umiejętność czekania"
        alch(14, 19, 11) = "wytrwałość w dążeniu do celu"
        alch(14, 19, 12) = "poziom zebranych doświadczeń"
        alch(14, 19, 13) = "podejście do tradycji"
        alch(14, 19, 14) = "etyka i moralność"

        alch(14, 20, 1) = "to, co wywołuje we mnie bunt"
        alch(14, 20, 2) = "tak zachowuję się w sytuacjach nieoczekiwanych"
        alch(14, 20, 3) = "takie jest moje podejście do zmian"
        alch(14, 20, 4) = "stopień ekscentryczności i oryginalności"
        alch(14, 20, 5) = "tak traktuję nowoczesność"
        alch(14, 20, 6) = "moje pragnienie postępu"
        alch(14, 20, 7) = "uzdolnienia techniczne"
        alch(14, 20, 8) = "moje pragnienie wolności i niezależności"
        alch(14, 20, 9) = "poziom intuicji"
        alch(14, 20, 10) = "uzdolnienia paranormalne"
        alch(14, 20, 11) = "kontakty z przyjaciółmi"
        alch(14, 20, 12) = "zdolności przywódcze"
        alch(14, 20, 13) = "umiejętność wchodzenia w relacje w dużych grupach"
        alch(14, 20, 14) = "zdolności organizacyjne"
        alch(14, 20, 15) = "co czeka mnie w przyszłości?"
        alch(14, 20, 16) = "jakie przyniesie to zmiany?"

        alch(14, 21, 1) = "skłonność do nałogów"
        alch(14, 21, 2) = "podejście do narkotyków"
        alch(14, 21, 3) = "podejście do alkoholu"
        alch(14, 21, 4) = "podejście do hazardu"
        alch(14, 21, 5) = "sposób uniknięcia nałogu lub wyjścia z niego"
        alch(14, 21, 6) = "wyobraźnia i fantazja"
        alch(14, 21, 7) = "marzenia"
        alch(14, 21, 8) = "fantazje"
        alch(14, 21, 9) = "iluzje"
        alch(14, 21, 10) = "uzdolnienia artystyczne"
        alch(14, 21, 11) = "religijność"
        alch(14, 21, 12) = "lęki i obawy"
        alch(14, 21, 13) = "kreatywność"
        alch(14, 21, 14) = "tolerancja"
        alch(14, 21, 15) = "kompleksy"
        alch(14, 21, 16) = "ewentualny sukces w sferze artystycznej"
        alch(14, 21, 17) = "stosunek do innowierców"
        alch(14, 21, 18) = "skąd można oczekiwać wsparcia?"

        ' Block 14/22 has nineteen positions, the most of any question block in group 14; only the
        ' house table 14/23 goes higher, to 35.
        alch(14, 22, 1) = "moja podświadomość"
        alch(14, 22, 2) = "w tej sferze jestem skłonny do fanatyzmu"
        alch(14, 22, 3) = "w tej sferze jestem podatny na zniewolenie"
        alch(14, 22, 4) = "moja skłonność do destrukcji"
        alch(14, 22, 5) = "moje obsesje"
        alch(14, 22, 6) = "w tej sferze odczuwam przymus"
        alch(14, 22, 7) = "w taki sposób powinienem pracować ze swoją świadomością"
        alch(14, 22, 8) = "tak mogę pokazać swoje obsesje i zniewolenie"
        alch(14, 22, 9) = "to pozwoli mi uniknąć fanatyzmu"
        alch(14, 22, 10) = "moja zdolność do regeneracji w sferze fizycznej"
        alch(14, 22, 11) = "moja zdolność do regeneracji w sferze psychicznej"
        alch(14, 22, 12) = "w tym tkwi moja siła"
        alch(14, 22, 13) = "w taki sposób oddziaływuję na materię"
        alch(14, 22, 14) = "w taki sposób przeżywam wydarzenia"
        alch(14, 22, 15) = "w taki sposób oddziaływuję na innych ludzi"
        alch(14, 22, 16) = "w taki sposób przeżywam słowa"
        alch(14, 22, 17) = "tak oddziaływuję na samego siebie"
        alch(14, 22, 18) = "w taki sposób przeżywam własne uczucia"
        alch(14, 22, 19) = "moja zdolność transformacji"

        '1 - astrologiczny rzut radixowy
        '2 - astrologiczny rzut horarny
        '3 - astrologiczny rzut z daty podpisania umowy
        '4 - astrologiczny rzut przechodni
        alch(14, 23, 0) = Nothing 'to jest celowe aby nie wyświetlać liczby domu w karcie
        ' The house table stores one text per position. Positions 1 to 12 are the present
        ' (Teraźniejszość) for houses 1 to 12, so position n names house n. The statement
        ' continues onto the next lines, which Visual Basic allows after = and after &, and the
        ' pieces joined with & form one string.
        alch(14, 23, 1) =
        "Teraźniejszość: dom 1 - Charakter osoby, zwyczaje, sposób postępowania i odnoszenie się. Początek " &
        "spraw. Choroby twarzy, oczu, głowy, zębów."
        alch(14, 23, 2) =
        "Teraźniejszość: dom 2 - Sposób, rodzaj i warunki zarobkowania, bezpieczeństwo materialne, dobra " &
        "ruchome. Choroby: skrofuły, owrzodzenie gardła."
        ' A line break typed inside the quotes, here after książki, becomes part of the value,
        ' while a break after & does not; the same holds for every entry of this table.
        alch(14, 23, 3) =
        "Teraźniejszość: dom 3 - Warunki uczenia się i zdobywania ogólnego wykształcenia. Komunikowanie " &
        "się z otoczeniem. Dokumenty, papiery, książki,
korespondencja. Niedalekie podróże, rodzeństwo, krewni, sąsiedzi, " &
        "znajomi. Choroby ramion, rąk, pleców, klatki piersiowej."
        ' The hyphen and break in przyna- / leżności sit inside the literal, so the stored text
        ' keeps both.
        alch(14, 23, 4) =
        "Teraźniejszość: dom 4 - Bliższa rodzina, przede wszystkim rodzice, dziadkowie, dom rodzinny " &
        "i dom założony. Poczucie ciągłości i przyna-
leżności rodowej, majątek rodzinny, nieruchomości, " &
        "legaty. Choroby żołądka i płuc, bronchit."
        alch(14, 23, 5) =
        "Teraźniejszość: dom 5 - Dzieci, ciąża kobiet, uczucia, przyjemności, namiętności, rozkosz, " &
        "spekulacje, operacje finansowe, miłość, ekspresja
twórcza, wychowanie i wykształcenie dzieci, kontakty " &
        "z młodymi ludźmi, nauczycielami. Choroby serca, żołądka i pleców"
        alch(14, 23, 6) =
        "Teraźniejszość: dom 6 - warunki pracy, możliwości i skłonność do wykonywania określonych zajęć. " &
        "Przełożeni, podwładni, współpracownicy i pomo-
cnicy. Warunki zdrowotne, choroby: wieku starczego, " &
        "nerek, układu trawiennego, zawodowe, o ostrym przebiegu, ale uleczalne."
        alch(14, 23, 7) =
        "Teraźniejszość: dom 7 - Przyjaźń, małżeństwo, wspólnicy. Jawni wrogowie, procesy sądowe. Choroby " &
        "nerek, narządów płciowych, pęcherza, jelit."
        alch(14, 23, 8) =
        "Teraźniejszość: dom 8 - Spadki, darowizny, pożyczki i długi, podatki. Śmierć - jej rodzaj, warunki " &
        "i termin, śmiertelne choroby i wydarzenia 
niebezpieczne dla życia. Okultyzm, życiowe tajemnice. " &
        "Choroby kręgosłupa odbytnicy, narządów płciowych zewnętrznych."
        alch(14, 23, 9) =
        "Teraźniejszość: dom 9 - Religia, filozofia, wiara, aspiracje, wyższe studia, zasady moralne, dalekie " &
        "podróże, także mentalne. Możliwości umysłowe,
twórczość intelektualna, sprawy związane z wymiarem " &
        "sprawiedliwości, kontakty z cudzoziemcami. Choroby ud i bioder."
        alch(14, 23, 10) =
        "Teraźniejszość: dom 10 - Pozycja społeczna, honory, stanowiska, zakres odpowiedzialności, " &
        "panowanie. Osiągnięcia zawodowe i sukces życiowy.
Przebieg realizacji planów, wyniki działań i wysiłków. " &
        "Rodzice, szczególnie matka. Choroby kolan i kości."
        alch(14, 23, 11) =
        "Teraźniejszość: dom 11 - Plany i dążenia, stosunki przyjacielskie i towarzyskie. Zamożni protektorzy " &
        "albo przyjaciele, nadzieje na przyszłość, prag-
nienia, owoce pracy. Współżycie społeczne, wzajemna " &
        "pomoc i współpraca. Przywiązanie, wierność, sława. Choroby łydek."
        alch(14, 23, 12) =
        "Teraźniejszość: dom 12 - Podświadomość, działania nieracjonalne, inspiracja mistyczna i artystyczna, " &
        "iluzje, empatia. Ukryci wrogowie, oszuści.
Nieuchronne wydarzenia, nienawiść, smutek, samotność i " &
        "bieda. Zmęczenie, ukryte działania, ruina finansowa, moralna, uczuciowa
uzależnienia, zdrada, więzienie, " &
        "szpital. Choroby stóp, psychiczne, będące skutkiem trudnego porodu i uzależnień, chroniczne."
        ' Positions 13 to 24 repeat houses 1 to 12 under the prefix for the causes of the present
        ' situation, so position n names house n − 12: 13 gives house 1 and 24 gives house 12. The
        ' descriptions after the prefix repeat those of the present run, though the & splits fall
        ' in different places.
        alch(14, 23, 13) =
        "Przyczyny obecnej sytuacji: dom 1 - Charakter osoby, zwyczaje, sposób postępowania i odnoszenie " &
        "się. Początek spraw. Choroby twarzy, oczu, " &
        "głowy, zębów."
        alch(14, 23, 14) =
        "Przyczyny obecnej sytuacji: dom 2 - Sposób, rodzaj i warunki zarobkowania, bezpieczeństwo " &
        "materialne, dobra ruchome. Choroby: skrofuły, " &
        "owrzodzenie gardła."
        alch(14, 23, 15) =
        "Przyczyny obecnej sytuacji: dom 3 - Warunki uczenia się i zdobywania ogólnego wykształcenia. " &
        "Komunikowanie się z otoczeniem. Dokumenty, " &
        "papiery, książki,
korespondencja. Niedalekie podróże, rodzeństwo, krewni, sąsiedzi, " &
        "znajomi. Choroby ramion, rąk, pleców, klatki " &
        "piersiowej."
        alch(14, 23, 16) =
        "Przyczyny obecnej sytuacji: dom 4 - Bliższa rodzina, przede wszystkim rodzice, dziadkowie, " &
        "dom rodzinny i dom założony. Poczucie " &
        "ciągłości i przyna-
leżności rodowej, majątek rodzinny, nieruchomości, legaty. " &
        "Choroby żołądka i płuc, bronchit."
        alch(14, 23, 17) =
        "Przyczyny obecnej sytuacji: dom 5 - Dzieci, ciąża kobiet, uczucia, przyjemności, namiętności, " &
        "rozkosz, spekulacje, operacje finansowe, miłość, " &
        "ekspresja
twórcza, wychowanie i wykształcenie dzieci, kontakty z " &
        "młodymi ludźmi, nauczycielami. Choroby serca, " &
        "żołądka i pleców"
        alch(14, 23, 18) =
        "Przyczyny obecnej sytuacji: dom 6 - warunki pracy, możliwości i skłonność do wykonywania " &
        "określonych zajęć. Przełożeni, podwładni, współpracownicy i pomo-
cnicy. Warunki zdrowotne, choroby: " &
        "wieku starczego, nerek, układu trawiennego, zawodowe, o ostrym przebiegu, ale uleczalne."
        alch(14, 23, 19) =
        "Przyczyny obecnej sytuacji: dom 7 - Przyjaźń, małżeństwo, wspólnicy. Jawni wrogowie, procesy " &
        "sądowe. Choroby nerek, narządów płciowych, " &
        "pęcherza, jelit."
        alch(14, 23, 20) =
        "Przyczyny obecnej sytuacji: dom 8 - Spadki, darowizny, pożyczki i długi, podatki. Śmierć - jej rodzaj, " &
        "warunki i termin, śmiertelne choroby i " &
        "wydarzenia 
niebezpieczne dla życia. Okultyzm, życiowe tajemnice. Choroby kręgosłupa " &
        "odbytnicy, narządów płciowych zewnętrznych."
        alch(14, 23, 21) =
        "Przyczyny obecnej sytuacji: dom 9 - Religia, filozofia, wiara, aspiracje, wyższe studia, zasady " &
        "moralne, dalekie podróże, także mentalne. " &
        "Możliwości umysłowe,
twórczość intelektualna, sprawy związane z wymiarem " &
        "sprawiedliwości, kontakty z cudzoziemcami. Choroby ud i bioder."
        alch(14, 23, 22) =
        "Przyczyny obecnej sytuacji: dom 10 - Pozycja społeczna, honory, stanowiska, zakres odpowiedzialności, " &
        "panowanie. Osiągnięcia zawodowe i sukces " &
        "życiowy.
Przebieg realizacji planów, wyniki działań i wysiłków. " &
        "Rodzice, szczególnie matka. Choroby kolan i kości."
        alch(14, 23, 23) =
        "Przyczyny obecnej sytuacji: dom 11 - Plany i dążenia, stosunki przyjacielskie i towarzyskie. Zamożni " &
        "protektorzy albo przyjaciele, nadzieje na " &
        "przyszłość, prag-
nienia, owoce pracy. Współżycie społeczne, wzajemna pomoc i " &
        "współpraca. Przywiązanie, wierność, sława. Choroby łydek."
        alch(14, 23, 24) =
        "Przyczyny obecnej sytuacji: dom 12 - Podświadomość, działania nieracjonalne, inspiracja mistyczna i " &
        "artystyczna, iluzje, empatia. Ukryci wrogowie, " &
        "oszuści.
Nieuchronne wydarzenia, nienawiść, smutek, samotność i bieda. Zmęczenie, ukryte działania, " &
        "ruina finansowa, moralna, uczuciowa
uzależnienia, zdrada, więzienie, szpital. Choroby stóp, psychiczne, będące " &
        "skutkiem trudnego porodu i uzależnień, chroniczne."
        ' Positions 25 to 35 give the future (Przyszłość) and start at house 2, so position n
        ' names house n − 23: 25 gives house 2 and 35 gives house 12. The future run has eleven
        ' entries, which brings the table to 35 positions. House 1 is therefore described twice in
        ' this table and houses 2 to 12 three times, so a wording change to a house has that many
        ' copies to match.
        alch(14, 23, 25) =
        "Przyszłość: dom 2 - Sposób, rodzaj i warunki zarobkowania, bezpieczeństwo materialne, dobra ruchome. " &
        "Choroby: skrofuły, owrzodzenie gardła."
        alch(14, 23, 26) =
        "Przyszłość: dom 3 - Warunki uczenia się i zdobywania ogólnego wykształcenia. Komunikowanie się z " &
        "otoczeniem. Dokumenty, papiery, książki,
korespondencja. Niedalekie podróże, rodzeństwo, krewni, " &
        "sąsiedzi, znajomi. Choroby ramion, rąk, pleców, klatki piersiowej."
        alch(14, 23, 27) =
        "Przyszłość: dom 4 - Bliższa rodzina, przede wszystkim rodzice, dziadkowie, dom rodzinny i dom " &
        "założony. Poczucie ciągłości i przyna-
leżności " &
        "rodowej, majątek rodzinny, nieruchomości, legaty. Choroby żołądka i płuc, bronchit."
        alch(14, 23, 28) =
        "Przyszłość: dom 5 - Dzieci, ciąża kobiet, uczucia, przyjemności, namiętności, rozkosz, spekulacje, " &
        "operacje finansowe, miłość, ekspresja
twórcza, " &
        "wychowanie i wykształcenie dzieci, kontakty z młodymi ludźmi, nauczycielami. Choroby serca, żołądka i pleców"
        alch(14, 23, 29) =
        "Przyszłość: dom 6 - warunki pracy, możliwości i skłonność do wykonywania określonych zajęć. " &
        "Przełożeni, podwładni, współpracownicy i pomo-
cnicy. " &
        "Warunki zdrowotne, choroby: wieku starczego, nerek, układu trawiennego, zawodowe, o ostrym przebiegu, " &
        "ale uleczalne."
        alch(14, 23, 30) =
        "Przyszłość: dom 7 - Przyjaźń, małżeństwo, wspólnicy. Jawni wrogowie, procesy sądowe. Choroby nerek, " &
        "narządów płciowych, pęcherza, jelit."
        alch(14, 23, 31) =
        "Przyszłość: dom 8 - Spadki, darowizny, pożyczki i długi, podatki. Śmierć - jej rodzaj, warunki i termin, " &
        "śmiertelne choroby i wydarzenia 
niebezpieczne dla " &
        "życia. Okultyzm, życiowe tajemnice. Choroby kręgosłupa odbytnicy, narządów płciowych zewnętrznych."
        alch(14, 23, 32) =
        "Przyszłość: dom 9 - Religia, filozofia, wiara, aspiracje, wyższe studia, zasady moralne, dalekie " &
        "podróże, także mentalne. Możliwości umysłowe,
twórczość intelektualna, sprawy związane z wymiarem " &
        "sprawiedliwości, kontakty z cudzoziemcami. Choroby ud i bioder."
        alch(14, 23, 33) =
        "Przyszłość: dom 10 - Pozycja społeczna, honory, stanowiska, zakres odpowiedzialności, panowanie. " &
        "Osiągnięcia zawodowe i sukces życiowy.
Przebieg " &
        "realizacji planów, wyniki działań i wysiłków. Rodzice, szczególnie matka. Choroby kolan i kości."
        alch(14, 23, 34) =
        "Przyszłość: dom 11 - Plany i dążenia, stosunki przyjacielskie i towarzyskie. Zamożni protektorzy albo " &
        "przyjaciele, nadzieje na przyszłość, prag-
nienia, " &
        "owoce pracy. Współżycie społeczne, wzajemna pomoc i współpraca. Przywiązanie, wierność, sława. Choroby łydek."
        alch(14, 23, 35) =
        "Przyszłość: dom 12 - Podświadomość, działania nieracjonalne, inspiracja mistyczna i artystyczna, iluzje, " &
        "empatia. Ukryci wrogowie, oszuści.
Nieuchronne wydarzenia, " &
        "nienawiść, smutek, samotność i bieda. Zmęczenie, ukryte działania, ruina finansowa, moralna, uczuciowa
uzależnienia, zdrada, " &
        "więzienie, szpital. Choroby stóp, psychiczne, będące skutkiem trudnego porodu i uzależnień, chroniczne."

        '29 - Kahuna, czyli Huna: Metoda duchowego szamanizmu
        'wszystko

        alch(15, 1, 1) = ""
        ' Heading 29 starts group 15 at second index 1. Layout 15/1 has fifteen positions: 3, 7
        ' and 10 hold morning, noon and evening, 4 the mood of the whole day, 13 the main events,
        ' and 14 and 15 a card for the week and the month. Positions 1, 2, 5, 6, 8, 9, 11 and 12
        ' are "".
        alch(15, 1, 2) = ""
        alch(15, 1, 3) = "sprawy i wydarzenia mające miejsce rano"
        alch(15, 1, 4) = "atmosfera całego dnia"
        alch(15, 1, 5) = ""
        alch(15, 1, 6) = ""
        alch(15, 1, 7) = "sprawy i wydarzenia mające miejsce w południe"
        alch(15, 1, 8) = ""
        alch(15, 1, 9) = ""
        alch(15, 1, 10) = "sprawy i wydarzenia mające miejsce wieczorem"
        alch(15, 1, 11) = ""
        alch(15, 1, 12) = ""
        alch(15, 1, 13) = "najważniejsze wydarzenia dnia"
        alch(15, 1, 14) = "karta tygodnia"
        alch(15, 1, 15) = "karta miesiąca"

        '30 - Tarot kwestionariusz, kiedy interpretacja jest trudna
        'nie ma danych

        '31 - Jak żyć z kartami tarota
        'nie ma danych

        '32 - Poznanie przyjaciela
        'wszystko

        alch(15, 2, 1) = "problemy mentalne"
        ' Headings 30 and 31 above carry no assignments, so heading 32 lands on second index 2.
        ' From here to the end of group 15 the second index is the heading number minus 30; for
        ' example, 33 gives 3, 44 gives 14 and 50 gives 20.
        alch(15, 2, 2) = "konflikty wewnętrzne"
        alch(15, 2, 3) = "wpływy zewnętrzne"
        alch(15, 2, 4) = "poczucie bezpieczeństwa"
        alch(15, 2, 5) = "emocjonalność"
        alch(15, 2, 6) = "najbliższa przyszłość"
        alch(15, 2, 7) = "ego"
        alch(15, 2, 8) = "życie rodzinne"
        alch(15, 2, 9) = "sprawy zawodowe"
        alch(15, 2, 10) = "najbliższe zmiany"
        alch(15, 2, 11) = "przyszłe zdarzenia na planie mentalnym"
        alch(15, 2, 12) = "skrywane słabości"
        alch(15, 2, 13) = "dalsza przyszłość"
        alch(15, 2, 14) = "zadania karmiczne"
        alch(15, 2, 15) = "ukryty potencjał"
        alch(15, 2, 16) = "nieoczekiwane"
        alch(15, 2, 17) = "droga rozwoju"
        alch(15, 2, 18) = "to, co należy zostawić za sobą"

        '33 - Ogólny odczyt gwiazdy betlejemskiej
        'wszystko

        alch(15, 3, 1) = "przybliżenie zagadnienia, którego dotyczy sprawa"
        ' Layout 15/3 has four labelled positions ending in the final result.
        alch(15, 3, 2) = "tego czynić nie wolno"
        alch(15, 3, 3) = "to czynić należy"
        alch(15, 3, 4) = "rezultat ostateczny"

        '34 - Jak podejmować decyzje z pomocą tarota
        'wszystko

        alch(15, 4, 1) = ""
        ' Layout 15/4 has six positions whose labels sit at 3 and 6, the first and second
        ' alternative, with the key for all six stored at 6.
        alch(15, 4, 2) = ""
        alch(15, 4, 3) = "pierwsza alternatywa"
        alch(15, 4, 4) = ""
        alch(15, 4, 5) = ""
        ' The key pairs one position from each alternative: 1 with 4 (current state), 2 with 5
        ' (advice), 3 with 6 (outcome). Position p and p + 3 therefore play the same role, as 2
        ' and 5 do. The continuation lines begin with "- " at column one, so the stored text has
        ' no indent before them.
        alch(15, 4, 6) = "druga alternatywa
- 1, 4 - stan obecny
- 2, 5 rada
- 3, 6 - wynik po podjęciu decyzji"

        '35 - Spojrzenie w dzisiejszy dzień 

        alch(15, 5, 1) = "źródło problemu"
        ' Heading 35 has the same text as heading 40, yet the nine positions here concern a
        ' problem's source and outcome, while layout 15/10 is about a yes or no decision. The
        ' second index, 5 against 10, is what tells them apart.
        alch(15, 5, 2) = "co blokuje jego rozwiązanie?"
        alch(15, 5, 3) = "pierwotna przyczyna zaistnienia danej sytuacji"
        alch(15, 5, 4) = "to, co wpływa obecnie na sytuację"
        alch(15, 5, 5) = "ukryty sens wydarzeń"
        alch(15, 5, 6) = "to, co należy uczynić"
        alch(15, 5, 7) = "następny krok"
        alch(15, 5, 8) = "niespodzianki, to, co zdziwi"
        alch(15, 5, 9) = "rezultat końcowy"

        '36 - Test życiowy

        alch(15, 6, 1) = "dalsza przyszłość mająca wpływ na sprawę, uwarunkowania z dzieciństwa lub młodości"
        ' Layout 15/6 has seven labelled positions running from the distant past through the
        ' crisis at 4 to the final result at 7.
        alch(15, 6, 2) = "wydarzenia z ostatnich tygodni mające wpływ na sprawę"
        alch(15, 6, 3) = "ostatnie wydarzenia"
        ' The doubled quotes store quotation marks around dołek inside the value.
        alch(15, 6, 4) = """dołek"", czyli kryzys"
        alch(15, 6, 5) = "co wpłynie na wyjście z dołka?"
        alch(15, 6, 6) = "co należy uczynić, aby pomóc sobie w wyjściu z kryzysu?"
        alch(15, 6, 7) = "ostateczny rezultat"

        '37 - Jak pomóc samemu sobie, gdy jesteś smutny
        'wszystko

        alch(15, 7, 1) = ""
        ' Layout 15/7 has seventeen positions. Positions 1 to 16 other than 5 are blank in the
        ' usual rhythm, with two spaces on 3, 8, 11 and 14, and position 5 has its own label.
        alch(15, 7, 2) = ""
        alch(15, 7, 3) = "  "
        alch(15, 7, 4) = ""
        alch(15, 7, 5) = "sposób rozwiązywania problemu, droga wyjścia z sytuacji będącej przyczyną smutku"
        alch(15, 7, 6) = ""
        alch(15, 7, 7) = ""
        alch(15, 7, 8) = "  "
        alch(15, 7, 9) = ""
        alch(15, 7, 10) = ""
        alch(15, 7, 11) = "  "
        alch(15, 7, 12) = ""
        alch(15, 7, 13) = ""
        alch(15, 7, 14) = "  "
        alch(15, 7, 15) = ""
        alch(15, 7, 16) = ""
        ' The key at 17 splits positions 6 to 17 into four triples, twelve cards in all, each
        ' stepping by 2. The triples 6, 8, 10 and 7, 9, 11 cover outer causes and helpers; 12, 14,
        ' 16 and 13, 15, 17 cover inner causes and self-help. Even positions thus give causes and
        ' odd ones help. Positions 1 to 4 are named by neither a label nor the key.
        alch(15, 7, 17) = "6, 8, 10 - zewnętrzne przyczyny smutku
 - 7, 9, 11 - osoby, na których pomoc można teraz liczyć
 - 12, 14, 16 - wewnętrzne przyczyny smutku
 - 13, 15, 17 - sposób, w jaki osoba pytająca może sama sobie pomóc"

        '38 - Wyjście z tarapatów - karty-rady
        'wszystko

        alch(15, 8, 1) = "w czym okazałem się głupcem?"
        ' Layout 15/8 has eight labelled questions and no blanks.
        alch(15, 8, 2) = "co było tego przyczyną?"
        alch(15, 8, 3) = "jak należało zareagować?"
        alch(15, 8, 4) = "co mogę teraz zrobić, by poprawić sytuację?"
        alch(15, 8, 5) = "jak to zaważy na mojej reputacji?"
        alch(15, 8, 6) = "czy będzie to miało wpływ na dalszą przyszłość?"
        alch(15, 8, 7) = "jak uniknąć w przyszłości takich błędów?"
        alch(15, 8, 8) = "jak powinienem się teraz zachowywać?"

        '39 - Karty dni rosnących, malejących
        'wszystko

        alch(15, 9, 1) = ""
        ' Layout 15/9 has twenty-two positions. Positions 3, 6, 9 and 12 name the four weeks of
        ' the month, 14, 16, 18 and 20 the family, feelings, work and money spheres, and 22 the
        ' overall mood. Every other slot is "", with no whitespace values in this layout.
        alch(15, 9, 2) = ""
        alch(15, 9, 3) = "pierwszy tydzień miesiąca"
        alch(15, 9, 4) = ""
        alch(15, 9, 5) = ""
        alch(15, 9, 6) = "drugi tydzień miesiąca"
        alch(15, 9, 7) = ""
        alch(15, 9, 8) = ""
        alch(15, 9, 9) = "trzeci tydzień miesiąca"
        alch(15, 9, 10) = ""
        alch(15, 9, 11) = ""
        alch(15, 9, 12) = "czwarty tydzień miesiąca"
        alch(15, 9, 13) = ""
        alch(15, 9, 14) = "wydarzenia w sferze rodzinnej"
        alch(15, 9, 15) = ""
        alch(15, 9, 16) = "wydarzenia w sferze uczuciowej"
        alch(15, 9, 17) = ""
        alch(15, 9, 18) = "wydarzenia w sferze zawodowej"
        alch(15, 9, 19) = ""
        alch(15, 9, 20) = "wydarzenia w sferze finansowej"
        alch(15, 9, 21) = ""
        alch(15, 9, 22) = "ogólna atmosfera miesiąca"

        '40 - Spojrzenie w dzisiejszy dzień 

        alch(15, 10, 1) = "czy powinienem podjąć decyzję na ""tak""?"
        ' Doubled quotes store quotation marks around tak here and around nie in the next entries,
        ' so positions 1 and 3 mirror 2 and 4 for the two answers.
        alch(15, 10, 2) = "czy powinienem podjąć decyzję na ""nie""?"
        alch(15, 10, 3) = "jakie rezultaty czekają mnie po podjęciu decyzji na ""tak""?"
        alch(15, 10, 4) = "jakie rezultaty czekają mnie po podjęciu decyzji na ""nie""?"
        alch(15, 10, 5) = "jakich czynników nie brałem pod uwagę?"
        alch(15, 10, 6) = "jakie czynniki wyolbrzymiłem?"
        alch(15, 10, 7) = ""
        alch(15, 10, 8) = ""
        alch(15, 10, 9) = "rezultat po wprowadzeniu decyzji w życie"

        '41 - Kiedy możesz zrobić coś samemu dla swojego szczęścia
        'wszystko

        alch(15, 11, 1) = ""
        ' Layout 15/11 has seven positions: 1–5 are blank with two spaces at 3, the key is at 6,
        ' and position 7 has its own label.
        alch(15, 11, 2) = ""
        alch(15, 11, 3) = "  "
        alch(15, 11, 4) = ""
        alch(15, 11, 5) = ""
        ' The key lists 3, 1, 5 in that order as actions and 4, 2, 6 as their results, so action p
        ' is answered by result p + 1: 3 by 4, 1 by 2 and 5 by 6. The two trailing spaces stay in
        ' the value.
        alch(15, 11, 6) = "3, 1, 5 - co osoba pytająca może uczynić
 - 4, 2, 6 - rezultat tych działań  "
        alch(15, 11, 7) = "karta - wyrocznia, ostateczny rezultat. To, co jest nieuniknione"

        '42 - Decyzje 2
        'wszystko

        alch(15, 12, 1) = ""
        ' Layout 15/12 has four positions, with labels on 2 (reasons for yes) and 4 (reasons for
        ' no).
        alch(15, 12, 2) = "to, co przemawia za tak"
        alch(15, 12, 3) = ""
        alch(15, 12, 4) = "to, co przemawia za nie"

        '43 - Moja tożsamość
        'wszystko

        alch(15, 13, 1) = "jak moje minione działania wpływają na sytuację obecną?"
        ' Layout 15/13 has ten labelled questions and no blanks.
        alch(15, 13, 2) = "co jest źródłem mojej pozytywnej energii?"
        alch(15, 13, 3) = "jak odnosi się do mnie otoczenie?"
        alch(15, 13, 4) = "jakie negatywne emocje przeżywam?"
        alch(15, 13, 5) = "co mnie czeka?"
        alch(15, 13, 6) = "co mnie będzie wspierać?"
        alch(15, 13, 7) = "jakie energie kierowały moim działaniem w przeszłości?"
        alch(15, 13, 8) = "co motywuje moje działania i leży u podstaw przeżywanych sytuacji?"
        alch(15, 13, 9) = "co stoi mi na drodze do szczęścia?"
        alch(15, 13, 10) = "co czeka mnie w przyszłości?"

        '44 - Szczególny konsyliarz do pomocy  
        'wszystko

        alch(15, 14, 1) = ""
        ' Layout 15/14 has twenty-nine positions. Positions 1 to 23 and 25 to 28 are blank in the
        ' rhythm of "", "" and two spaces on the multiples of 3 (3, 6, … 27). The key for the
        ' first twenty-four sits at 24, and 29 is labelled on its own.
        alch(15, 14, 2) = ""
        alch(15, 14, 3) = "  "
        alch(15, 14, 4) = ""
        alch(15, 14, 5) = ""
        alch(15, 14, 6) = "  "
        alch(15, 14, 7) = ""
        alch(15, 14, 8) = ""
        alch(15, 14, 9) = "  "
        alch(15, 14, 10) = ""
        alch(15, 14, 11) = ""
        alch(15, 14, 12) = "  "
        alch(15, 14, 13) = ""
        alch(15, 14, 14) = ""
        alch(15, 14, 15) = "  "
        alch(15, 14, 16) = ""
        alch(15, 14, 17) = ""
        alch(15, 14, 18) = "  "
        alch(15, 14, 19) = ""
        alch(15, 14, 20) = ""
        alch(15, 14, 21) = "  "
        alch(15, 14, 22) = ""
        alch(15, 14, 23) = ""
        ' The key splits positions 1 to 24 into eight triples (8 × 3 = 24), each stepping by 4.
        ' Position p therefore shares its meaning with p + 4 and p + 8: 2, 6 and 10 concern
        ' family, and 15, 19 and 23 what is. Positions 25 to 28 are not listed, 29 holds what will
        ' be, and the trailing spaces after the last group stay in the value.
        alch(15, 14, 24) = "1, 5, 9 - to, co dotyczy osoby pytającej bezpośrednio
 - 2, 6, 10 - to, co dotyczy spraw rodzinnych
 - 3, 7, 11 - sprawy uczuciowe
 - 4, 8, 12 - to, co było
 - 13, 17, 21 - to, czego osoba pytająca się nie spodziewa
 - 14, 18, 22 - sprawy zawodowe
 - 15, 19, 23 - to, co jest
 - 16, 20, 24 - sprawy finansowe        "
        alch(15, 14, 25) = ""
        alch(15, 14, 26) = ""
        alch(15, 14, 27) = "  "
        alch(15, 14, 28) = ""
        alch(15, 14, 29) = "to, co będzie"

        '45 - Wyjaśnienia a'la Sen Jose - odczyt Huny
        'wszystko

        alch(15, 15, 1) = "do jakich najbliższych wydarzeń odnosi się sen?"
        ' Layout 15/15 has seven labelled questions about a dream and no blanks.
        alch(15, 15, 2) = "czy sen się spełni?"
        alch(15, 15, 3) = "przed czym ten sen ostrzega?"
        alch(15, 15, 4) = "do czego ten sen zachęca?"
        alch(15, 15, 5) = "do jakiej symboliki odnosi się ten sen?"
        alch(15, 15, 6) = "do jakich archetypów odnosi się ten sen?"
        alch(15, 15, 7) = "czy jest to sen proroczy?"

        '46 - Siedem dni tygodnia i ich karty
        'wszystko

        alch(15, 16, 1) = "poniedziałek"
        ' Layout 15/16 maps position to weekday, from Monday at 1 to Sunday at 7, so position n is
        ' the n-th day of a Monday-first week.
        alch(15, 16, 2) = "wtorek"
        alch(15, 16, 3) = "środa"
        alch(15, 16, 4) = "czwartek"
        alch(15, 16, 5) = "piątek"
        alch(15, 16, 6) = "sobota"
        alch(15, 16, 7) = "niedziela"

        '47 - Grecki krzyż - Jestem tu i teraz kim jestem?
        'wszystko

        alch(15, 17, 1) = """ja"" wewnętrzne"
        ' Layout 15/17 has twelve labelled positions; the doubled quotes in position 1 store
        ' quotation marks around ja.
        alch(15, 17, 2) = "bezpieczeństwo i ochrona"
        alch(15, 17, 3) = "plany, idee, filozofia"
        alch(15, 17, 4) = "umiejętność odnalezienia się w życiu fizycznym"
        alch(15, 17, 5) = "nadzieje, pragnienia i możliwości"
        alch(15, 17, 6) = "troski i kłopoty"
        alch(15, 17, 7) = "mistrzowie i nauczyciele"
        alch(15, 17, 8) = "mistyka i ezoteryka"
        alch(15, 17, 9) = "rozwój i sukcesy"
        alch(15, 17, 10) = "praca"
        alch(15, 17, 11) = "przyszłość"
        alch(15, 17, 12) = "ukryte wibracje, których należy się strzec"

        '48 - Celtycki krzyż - plan do wykonania
        'wszystko

        alch(15, 18, 1) = ""
        ' Layout 15/18 has fifteen positions with labels only on the multiples of 3 (3, 6, 9, 12,
        ' 15) and "" elsewhere. None of the blanks are spaces, and no key names them.
        alch(15, 18, 2) = ""
        alch(15, 18, 3) = "nie zamknięte sprawy z przeszłości, które utrudniają postęp"
        alch(15, 18, 4) = ""
        alch(15, 18, 5) = ""
        alch(15, 18, 6) = "zmiany, które przyniesie los"
        alch(15, 18, 7) = ""
        alch(15, 18, 8) = ""
        alch(15, 18, 9) = "zmiany, które może wprowadzić osoba pytająca"
        alch(15, 18, 10) = ""
        alch(15, 18, 11) = ""
        alch(15, 18, 12) = "nowe realia, w jakich znajdzie się osoba pytająca"
        alch(15, 18, 13) = ""
        alch(15, 18, 14) = ""
        alch(15, 18, 15) = "dalsza przyszłość"

        '49 - Grecki krzyż - TU i TERAZ - Czy powinienem dokonywać zmian?
        'wszystko

        alch(15, 19, 1) = "w jaki sposób przyczyniłem się sam do zaistnienia takiej sytuacji?"
        ' Layout 15/19 has fourteen positions. Labels sit on 1–6, 8, 10, 13 and 14, and 7, 9, 11
        ' and 12 are "".
        alch(15, 19, 2) = "w jaki sposób moje otoczenie wpłynęło na obecną sytuację?"
        alch(15, 19, 3) = "co powinienem zmienić w sobie?"
        alch(15, 19, 4) = "co jest wynikiem wydarzeń losowych, czyli na co nie miałem żadnego wpływu?"
        alch(15, 19, 5) = "co powinienem zmienić w relacjach z otoczeniem?"
        alch(15, 19, 6) = "jak powinienem wprowadzać zmiany?"
        alch(15, 19, 7) = ""
        alch(15, 19, 8) = "co uda mi się zmodyfikować samemu?"
        alch(15, 19, 9) = ""
        alch(15, 19, 10) = "na jakie korzystne wydarzenia losowe mogę liczyć?"
        alch(15, 19, 11) = ""
        alch(15, 19, 12) = ""
        alch(15, 19, 13) = "jakim człowiekiem będę po zakończeniu obecnych zmagań z losem?"
        alch(15, 19, 14) = "jaki wpływ na to, co dzieje się obecnie, ma moja karma (duchowość)"

        '50 - Czy powinienem dokonywać zmian?
        'wszystko

        alch(15, 20, 1) = "czy powinienem dokonywać zmian?"
        ' Layout 15/20 has eleven positions with blanks at 2, 3 and 10. Positions 6 to 9 cover
        ' outer and inner factors for the change, hindering ones on even positions and helping
        ' ones on odd positions.
        alch(15, 20, 2) = ""
        alch(15, 20, 3) = ""
        alch(15, 20, 4) = "sfery życia, w których zmiany są możliwe i wskazane"
        alch(15, 20, 5) = "to, czego nie należy zmieniać"
        alch(15, 20, 6) = "czynniki zewnętrzne utrudniające zmianę"
        alch(15, 20, 7) = "czynniki zewnętrzne ułatwiające zmianę"
        alch(15, 20, 8) = "czynniki wewnętrzne utrudniające zmianę"
        alch(15, 20, 9) = "czynniki wewnętrzne ułatwiające zmianę"
        alch(15, 20, 10) = ""
        alch(15, 20, 11) = "sytuacja po wprowadzeniu zmian"

        '51 - Draw A Card
        'wszystko

        alch(16, 1, 1) = "wybrana jedna karta"

        '52 - Past, Present, Future  
        'wszystko

        alch(16, 2, 1) = "przeszłość"
        ' Group 16 holds the two smallest layouts. Heading 51 is alch(16, 1, …) with a single
        ' position, and heading 52 is alch(16, 2, …) with three: past, present and future in that
        ' order. These two headings are English, while the stored texts stay Polish like all the
        ' others.
        alch(16, 2, 2) = "teraźniejszość"
        alch(16, 2, 3) = "przyszłość"

    End Sub


End Module
