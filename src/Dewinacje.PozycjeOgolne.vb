' Fills the three-index table alch with short Polish texts that say what each card position means
' in a large set of tarot layouts, one assignment per position. The first index picks a theme
' group. Judging by the texts, 1 holds general readings, 2 problems and decisions, 3 love and
' partnership, 4 work and 5 money and business. The second index picks a layout within the group,
' and the third picks a card position counted from 1. WczytajUkłady2 only writes: it computes
' nothing and reads no state, so readers of alch see these texts only after it has run. Many
' positions hold an empty string or spaces, and a later position in the same layout carries the
' text, sometimes with a multi-line key that groups position numbers.
Partial Module Dewinacje

    ''' <summary>
    ''' The method is a flat run of assignments with no branch, loop or error handling, so its
    ''' result is fixed. After it returns, each slot named here holds exactly the literal shown, and
    ''' any slot it does not name keeps whatever it held before. Calling it again rewrites the same
    ''' values. alch must already be an array large enough for every index used here: up to 5 in the
    ''' first dimension, up to 48 in the second (alch(1, 48, ...)) and up to 54 in the third
    ''' (alch(1, 41, 54)). A smaller bound throws IndexOutOfRangeException at the first slot beyond
    ''' it, and every later assignment is then left undone.
    ''' </summary>
    Public Sub WczytajUkłady2()

        ' First index 0 gets only these three writes, position 1 under second indices 1, 2 and 3,
        ' each set to the empty string. No other slot with first index 0 is written by this
        ' method, so a lookup there sees "" for these three and leaves every other slot as it was.
        alch(0, 1, 1) = ""
        alch(0, 2, 1) = ""
        alch(0, 3, 1) = ""

        'Układy Tarota ( 1-1 do 99-99 )

        '1-1
        ' *1-1* Trzy lata*
        alch(1, 1, 1) = "jakie zmiany nastąpią w ciągu nadchodzących trzech lat w moim najbliższym otoczeniu?"
        ' Layout 1-1 has eleven positions, 1 to 11, each phrased as a question and none empty.
        ' Each heading comment such as '1-1 names the pair (first index, second index) its block
        ' writes. In group 1, in group 2 up to 2-35, and in groups 4 and 5, the label and the
        ' indices agree, so the label can be used to find a layout. In group 3, and in group 2
        ' after 2-35, they do not, as noted at those blocks.
        alch(1, 1, 2) = "jakie zmiany nastąpią w zawodowej sferze życia?"
        alch(1, 1, 3) = "jakie zmiany nastąpią w finansach?"
        alch(1, 1, 4) = "jakie zmiany nastąpią w miłości?"
        alch(1, 1, 5) = "jakie zmiany nastąpią w relacjach z przyjaciółmi?"
        alch(1, 1, 6) = "czy pojawią się dzieci (wnuki)?"
        alch(1, 1, 7) = "jakie będzie moje zdrowie?"
        alch(1, 1, 8) = "czy zmienię miejsce zamieszkania?"
        alch(1, 1, 9) = "czy często będę podróżować?"
        alch(1, 1, 10) = "czy powiększę moją majętność?"
        alch(1, 1, 11) = "jakie będą moje jeszcze dalsze perspektywy?"

        '1-2
        ' *1-2* Sytuacja psychiczna*
        alch(1, 2, 1) = "sfera psychiczna, stresy i napięcia"
        ' Layout 1-2 uses only four positions, 1 to 4. This method does not touch higher third
        ' indices under alch(1, 2, ...), so they keep their earlier contents rather than being
        ' cleared.
        alch(1, 2, 2) = "miłość i partnerstwo"
        alch(1, 2, 3) = "kłótnie i konflikty"
        alch(1, 2, 4) = "praca i pieniądze"

        '1-3
        ' *1-3* Tydzień życia od obecnej daty*
        alch(1, 3, 1) = ""
        ' Layout 1-3 has 36 positions, but only every sixth one (6, 12, 18, 24, 30, 36) has text.
        ' Positions 3, 9, 15, 21, 27 and 33 hold two spaces and the others hold "". The two kinds
        ' of blank differ under exact comparison: "  " = "" is False, while Trim("  ") = "" is
        ' True. Any test for an unlabelled position therefore has to choose between the two forms
        ' knowingly.
        alch(1, 3, 2) = ""
        alch(1, 3, 3) = "  "
        alch(1, 3, 4) = ""
        alch(1, 3, 5) = ""
        alch(1, 3, 6) = "to co dzieje się w chwili obecnej"
        alch(1, 3, 7) = ""
        alch(1, 3, 8) = ""
        alch(1, 3, 9) = "  "
        alch(1, 3, 10) = ""
        alch(1, 3, 11) = ""
        alch(1, 3, 12) = "najbliższy rok życia"
        alch(1, 3, 13) = ""
        alch(1, 3, 14) = ""
        alch(1, 3, 15) = "  "
        alch(1, 3, 16) = ""
        alch(1, 3, 17) = ""
        alch(1, 3, 18) = "następny rok życia"
        alch(1, 3, 19) = ""
        alch(1, 3, 20) = ""
        alch(1, 3, 21) = "  "
        alch(1, 3, 22) = ""
        alch(1, 3, 23) = ""
        alch(1, 3, 24) = "kolejny rok życia"
        alch(1, 3, 25) = ""
        alch(1, 3, 26) = ""
        alch(1, 3, 27) = "  "
        alch(1, 3, 28) = ""
        alch(1, 3, 29) = ""
        ' The text at position 30 ends with a trailing space. An exact comparison against the same
        ' words without that space fails, and trimming first makes it match.
        alch(1, 3, 30) = "dalszy rok życia "
        alch(1, 3, 31) = ""
        alch(1, 3, 32) = ""
        alch(1, 3, 33) = "  "
        alch(1, 3, 34) = ""
        alch(1, 3, 35) = ""
        alch(1, 3, 36) = "dalsza przyszłość"

        '1-4
        ' *1-4* Uproszczanie zbyt skomplikowanych zagadnień *
        alch(1, 4, 1) = "cele i aspiracje oraz to, co czeka dobrego"
        ' Layout 1-4 fills ten positions in one unbroken run, 1 to 10, with no blanks, ending in
        ' the final outcome at 10. The third index is the only link between a text and its card
        ' position. Inserting or removing an entry in the middle would shift the meaning of every
        ' position after it.
        alch(1, 4, 2) = "wartości, które maja duże znaczenie i których może on wymagać od innych"
        alch(1, 4, 3) = "przeszkody, trudności lub ograniczenia natury ogólnej, które należy przezwyciężyć"
        alch(1, 4, 4) = "pozytywne wpływy i pomoc, którą można otrzymać"
        alch(1, 4, 5) = "to, co zależy wyłącznie od siebie"
        alch(1, 4, 6) = "czynnik kluczowy - istota sprawy"
        alch(1, 4, 7) = "świadome działania, które mogą przynieść pozytywne rezultaty"
        alch(1, 4, 8) = "działania, których trzeba unikać, żeby nie zaszkodzić sprawie"
        alch(1, 4, 9) = "nadzieje i życzenia drzemiące w podświadomości"
        alch(1, 4, 10) = "ostateczny rezultat sprawy będącej przedmiotem rozważań"

        '1-5
        ' *1-5* Obecne wpływy planetarne *
        alch(1, 5, 1) = "jak na mnie oddziaływuje w chwili obecnej pozycja ascendentu?"
        ' Layout 1-5 has twelve positions. The ascendant is at 1 and the MC at 2, then one transit
        ' question per body in the order Sun, Moon, Mercury, Venus, Mars, Jupiter, Saturn, Uranus,
        ' Neptune and Pluto, at 3 to 12. The body for position p (3 to 12) is the (p - 2)th in
        ' that list; for example, p = 7 gives the fifth, Mars.
        alch(1, 5, 2) = "jak na mnie w tej chwili oddziaływuje pozycja MC?"
        alch(1, 5, 3) = "jak na mnie oddziaływuje w chwili obecnej tranzyt Słońca?"
        alch(1, 5, 4) = "jak na mnie oddziaływuje w chwili obecnej tranzyt Księżyca?"
        alch(1, 5, 5) = "jak na mnie oddziaływuje w chwili obecnej tranzyt Merkurego?"
        alch(1, 5, 6) = "jak na mnie oddziaływuje w chwili obecnej tranzyt Wenus?"
        alch(1, 5, 7) = "jak na mnie oddziaływuje w chwili obecnej tranzyt Marsa?"
        alch(1, 5, 8) = "jak na mnie oddziaływuje w chwili obecnej tranzyt Jowisza?"
        alch(1, 5, 9) = "jak na mnie oddziaływuje w chwili obecnej tranzyt Saturna?"
        alch(1, 5, 10) = "jak na mnie oddziaływuje w chwili obecnej tranzyt Urana?"
        alch(1, 5, 11) = "jak na mnie oddziaływuje w chwili obecnej tranzyt Neptuna?"
        alch(1, 5, 12) = "jak na mnie oddziaływuje w chwili obecnej tranzyt Plutona?"

        '1-6
        ' *1-6* Stan psychiki *
        alch(1, 6, 1) = "to, co straciło władzę nad osobą pytającą i nie będzie miało wpływu na jej życie"
        ' Position 2 of layout 1-6 has no meaning of its own: its text says it reads the same as
        ' card [ 1 ]. The number inside the brackets is the third index 1 of this same layout.
        ' Renumbering positions here would leave that cross-reference pointing at the wrong card.
        alch(1, 6, 2) = "znaczenie jak karta [ 1 ]"
        alch(1, 6, 3) = "to, co ma władzę nad osoba pytającą"
        alch(1, 6, 4) = "jak wpływają na osobę pytającą czynniki środowiskowe"
        alch(1, 6, 5) = "jaki układ sił będzie w przyszłości"
        alch(1, 6, 6) = "kto lub co będzie dominować w życiu"
        alch(1, 6, 7) = "co wymknęło się spod kontroli"
        alch(1, 6, 8) = "nad czym osoba pytającą ma pełną władzę"
        alch(1, 6, 9) = "zebrane doświadczenia"

        '1-7
        ' *1-7* Aktualna sytuacja - nowy*
        alch(1, 7, 1) = "osobowość osoby pytającej"
        ' Layout 1-7 has nine positions, and position 4 is the only empty one, so eight of the
        ' nine carry a label. The order runs from the asker's personality (1) through worries and
        ' the main problem to lesser problems at 5.
        alch(1, 7, 2) = "co ją niepokoi"
        alch(1, 7, 3) = "co jest jej najważniejszym problemem"
        alch(1, 7, 4) = ""
        alch(1, 7, 5) = "mniej istotne problemy"
        alch(1, 7, 6) = "w jaki sposób osoba pytająca przyczyniła się do zaistnienia problemów"
        alch(1, 7, 7) = "w jaki sposób stan psychiki wpływa na sytuację problemową"
        alch(1, 7, 8) = "w jaki sposób osoba pytająca przyczyniła się do zaistnienia problemów"
        alch(1, 7, 9) = "w jaki sposób stan psychiki wpływa na sytuację problemową"

        '1-8
        ' *1-8* Analiza układów tarota, układ mocy*
        alch(1, 8, 1) = "to, co z zewnątrz wywiera wpływ na osobę pytającą"
        ' Layout 1-8 fills nine positions, 1 to 9, none empty. The likely result sits at 4 and the
        ' final result at 5, before the supplementary positions 6 to 9, so the outcome texts are
        ' not at the end of the index range.
        alch(1, 8, 2) = "uczucia, myśli, potrzeby i osobowość"
        alch(1, 8, 3) = "wpływy z przeszłości mające znaczenie w obecnej sytuacji"
        alch(1, 8, 4) = "prawdopodobny wynik sprawy"
        alch(1, 8, 5) = "ostateczny wynik"
        alch(1, 8, 6) = "dodatkowe informacje o sprawie"
        alch(1, 8, 7) = "ukazuje wpływ osoby pytającej na sytuację i otaczających ją ludzi"
        alch(1, 8, 8) = "to, co osoba pytająca stara się ukryć"
        alch(1, 8, 9) = "wpływ sprawy na osobowość"

        '1-9
        ' *1-9* Sfera uczuć i relacji*
        alch(1, 9, 1) = "moja emocjonalność"
        ' Layout 1-9 fills thirteen positions, none empty. Positions 1 to 4 are about the person's
        ' own feelings, 5 to 10 about family and partner expectations, 11 and 12 about fears and
        ' strength, and 13 about the future.
        alch(1, 9, 2) = "moje potrzeby uczuciowe"
        alch(1, 9, 3) = "jak kocham?"
        alch(1, 9, 4) = "jak chcę być kochany?"
        alch(1, 9, 5) = "moja rodzina"
        alch(1, 9, 6) = "moje przywiązanie do rodziny"
        alch(1, 9, 7) = "czego oczekuję od bliskich?"
        alch(1, 9, 8) = "to, co dla mnie jest ważne w kontaktach z bliskimi"
        alch(1, 9, 9) = "to, czego oczekuje ode mnie moja rodzina"
        alch(1, 9, 10) = "to, czego oczekuje (będzie oczekiwał) ode mnie mój partner"
        alch(1, 9, 11) = "moje lęki"
        alch(1, 9, 12) = "moja siła"
        alch(1, 9, 13) = "przyszłość"

        '1-10
        ' *1-10* Przyszłość (niezobowiążąco)*
        alch(1, 10, 1) = ""
        ' Layout 1-10 has fifteen positions. From 1 to 10 the odd positions are "" and the even
        ' ones carry texts. From 11 to 15 every position is filled, so the alternation stops at 10
        ' and each later position has its own meaning.
        alch(1, 10, 2) = "to, co mnie czeka w życiu osobistym"
        alch(1, 10, 3) = ""
        alch(1, 10, 4) = "moja kariera"
        alch(1, 10, 5) = ""
        alch(1, 10, 6) = "moja rodzina"
        alch(1, 10, 7) = ""
        alch(1, 10, 8) = "zmiana miejsca zamieszkania"
        alch(1, 10, 9) = ""
        alch(1, 10, 10) = "sprawy materialne"
        alch(1, 10, 11) = "nieoczekiwane wydarzenia osobiste"
        alch(1, 10, 12) = "moje dzieci (wnuki)"
        alch(1, 10, 13) = "straty"
        alch(1, 10, 14) = "zyski"
        alch(1, 10, 15) = "to, czego się najmniej spodziewam"

        '1-11
        ' *1-11* Jaka jest człowieka rzeczywista natura  (skomplikowane sytuacje) *
        alch(1, 11, 1) = "jaką twarz pokazuję światu?"
        ' Layout 1-11 fills thirteen positions, none empty. They run from the face shown to the
        ' world (1) to the tarot's advice at 13.
        alch(1, 11, 2) = "dlaczego to robię (czego się obawiam)?"
        alch(1, 11, 3) = "co chcę dzięki temu uzyskać?"
        alch(1, 11, 4) = "jak chcę dalej postepować (co chcę zrobić, by zmienic sytuację)?"
        alch(1, 11, 5) = "kim naprawdę chciałbym być?"
        alch(1, 11, 6) = "co mi przeszkadza w byciu tym, kim chciałbym być?"
        alch(1, 11, 7) = "co tracę dlatego, że nie jestem tym, kim chciałbym być?"
        alch(1, 11, 8) = "co powinienem zrobić, by stać się tym, kim chciałbym być?"
        ' Inside a Visual Basic string literal, a doubled quote stands for one quote character.
        ' The stored text is therefore moje prawdziwe "ja", with a single pair of quotes around
        ' ja. The same device appears wherever a stored text needs quotes.
        alch(1, 11, 9) = "moje prawdziwe ""ja"""
        alch(1, 11, 10) = "jaki jest obecnie cel mojego życia?"
        alch(1, 11, 11) = "czego jeszcze muszę się nauczyć?"
        alch(1, 11, 12) = "jakich cech powinienem się pozbyć?"
        alch(1, 11, 13) = "rada Tarota"

        '1-12
        ' *1-12* Sytuacja konieczna do darzenia zmian na lepsze  *
        alch(1, 12, 1) = "indywidualność, osobowość i stan umysłu"
        ' Layout 1-12 fills nine positions, none empty. Its heading text is word for word the same
        ' as the heading of 2-22, but the two layouts hold different texts. Headings are not
        ' unique keys; only the index pair identifies a layout.
        alch(1, 12, 2) = "wpływy zewnętrzne, wydarzenia, których się nie spodziewamy"
        alch(1, 12, 3) = "czynniki środowiskowe: rodzina, przyjaciele i znajomi"
        alch(1, 12, 4) = "nadzieje i obawy, najważniejszy problem"
        alch(1, 12, 5) = "możliwości: wybór, zmiana, wyzwanie itp."
        alch(1, 12, 6) = "aspiracje i przekonania"
        alch(1, 12, 7) = "aspekty negatywne, czynniki ograniczające lub wrogie"
        alch(1, 12, 8) = "aspekty pozytywne, czynniki konstruktywne lub sprzyjające"
        alch(1, 12, 9) = "mocne strony, zdolności i umiejętności"

        '1-13
        ' *1-13* Co mi przynosi przyszłość  *
        alch(1, 13, 1) = "problem, sytuacja"
        ' Layout 1-13 has nine positions with 3 and 5 empty, so seven carry text. They run from
        ' the problem through past influences and the present state to the final result at 9.
        alch(1, 13, 2) = "wpływy z przeszłości"
        alch(1, 13, 3) = ""
        alch(1, 13, 4) = "stan obecny"
        alch(1, 13, 5) = ""
        alch(1, 13, 6) = "rozwój wypadków"
        alch(1, 13, 7) = "przyszłość"
        alch(1, 13, 8) = "możliwy wynik"
        alch(1, 13, 9) = "ostateczny rezultat"

        '1-14
        ' *1-14* Pogodzenie emocji z faktami *
        alch(1, 14, 1) = ""
        ' Layout 1-14 has 23 positions, with texts only at 3, 5, 8, 10, 13, 15, 18, 20 and 23.
        ' These fall into three triples: past, present and future matters (3, 5, 8), past, present
        ' and future feelings (10, 13, 15), and release in past, present and future (18, 20, 23).
        ' Every other position holds "".
        alch(1, 14, 2) = ""
        alch(1, 14, 3) = "sprawy minione"
        alch(1, 14, 4) = ""
        alch(1, 14, 5) = "sprawy obecne"
        alch(1, 14, 6) = ""
        alch(1, 14, 7) = ""
        alch(1, 14, 8) = "sprawy przyszłe"
        alch(1, 14, 9) = ""
        alch(1, 14, 10) = "uczucia minione"
        alch(1, 14, 11) = ""
        alch(1, 14, 12) = ""
        alch(1, 14, 13) = "uczucia obecne"
        alch(1, 14, 14) = ""
        alch(1, 14, 15) = "uczucia przyszłe"
        alch(1, 14, 16) = ""
        alch(1, 14, 17) = ""
        alch(1, 14, 18) = "wyzwolenie w przeszłości, czyli co uczynić, by przeszłość nie wpływała negatywnie"
        alch(1, 14, 19) = ""
        alch(1, 14, 20) = "wyzwolenie w teraźniejszości, czyli co uczynić, by bieżące sprawy nie układały się negatywnie"
        alch(1, 14, 21) = ""
        alch(1, 14, 22) = ""
        alch(1, 14, 23) = "wyzwolenie w przyszłości, czyli co uczynić, by uniknąć problemów w przyszłości"

        '1-15
        ' *1-15* Analiza ogólna  *
        alch(1, 15, 1) = "stan fizyczny i psychiczny pytającego"
        ' Layout 1-15 fills twelve positions, 1 to 12, with no blanks. Position 12, the surprise
        ' the asker does not expect, closes the run.
        alch(1, 15, 2) = "potencjał duchowy"
        alch(1, 15, 3) = "kontakt z otoczeniem"
        alch(1, 15, 4) = "sytuacja rodzinna"
        alch(1, 15, 5) = "kreatywność"
        alch(1, 15, 6) = "to, co powinno być realizowane w pierwszej kolejności"
        alch(1, 15, 7) = "relacje z najbliższymi osobami"
        alch(1, 15, 8) = "przepracowanie negatywnych doświadczeń"
        alch(1, 15, 9) = "rozwój duchowy i praca na planie wewnętrznym"
        alch(1, 15, 10) = "praca, kariera i osoby wspomagające lub utrudniające ją"
        alch(1, 15, 11) = "wpływy zewnętrzne, wrogowie"
        alch(1, 15, 12) = "niespodzianka, to, czego osoba pytająca nie spodziewa się"

        '1-16
        ' *1-16* Rok i miesiące  (nad wyraz skomplikowana problematyka) *
        alch(1, 16, 1) = ""
        ' Layout 1-16 has 25 positions, but only 12, 24 and 25 carry text. Positions 3, 6, 9, 15,
        ' 18 and 21 hold two spaces and the rest hold "". Position 24 gives the best course of
        ' action and 25 the main event of the whole year, so the two last positions stand apart
        ' from the single monthly text at 12.
        alch(1, 16, 2) = ""
        alch(1, 16, 3) = "  "
        alch(1, 16, 4) = ""
        alch(1, 16, 5) = ""
        alch(1, 16, 6) = "  "
        alch(1, 16, 7) = ""
        alch(1, 16, 8) = ""
        alch(1, 16, 9) = "  "
        alch(1, 16, 10) = ""
        alch(1, 16, 11) = ""
        alch(1, 16, 12) = "główne wydarzenie w danym miesiącu"
        alch(1, 16, 13) = ""
        alch(1, 16, 14) = ""
        alch(1, 16, 15) = "  "
        alch(1, 16, 16) = ""
        alch(1, 16, 17) = ""
        alch(1, 16, 18) = "  "
        alch(1, 16, 19) = ""
        alch(1, 16, 20) = ""
        alch(1, 16, 21) = "  "
        alch(1, 16, 22) = ""
        alch(1, 16, 23) = ""
        alch(1, 16, 24) = "najlepsze rozwiązanie czy sposób postępowania"
        alch(1, 16, 25) = "najważniejsze wydarzenie całego roku"

        '1-17
        ' *1-17* Analiza podstawowych tendencji, które ulegną zmianie *
        alch(1, 17, 1) = ""
        ' Layout 1-17 has 42 positions, with text on every seventh one (7, 14, 21, 28, 35, 42).
        ' Three kinds of blank occur: "" on most positions, two spaces on 3, 10, 17, 20, 24, 27,
        ' 31, 34 and 38, and a single space on 6, 13 and 41. The blanks do not repeat one fixed
        ' pattern per group, so a check on exact content rather than on trimmed content treats
        ' them three different ways.
        alch(1, 17, 2) = ""
        alch(1, 17, 3) = "  "
        alch(1, 17, 4) = ""
        alch(1, 17, 5) = ""
        alch(1, 17, 6) = " "
        alch(1, 17, 7) = "przeszłość"
        alch(1, 17, 8) = ""
        alch(1, 17, 9) = ""
        alch(1, 17, 10) = "  "
        alch(1, 17, 11) = ""
        alch(1, 17, 12) = ""
        alch(1, 17, 13) = " "
        alch(1, 17, 14) = "to, co się dzieje obecnie"
        alch(1, 17, 15) = ""
        alch(1, 17, 16) = ""
        alch(1, 17, 17) = "  "
        alch(1, 17, 18) = ""
        alch(1, 17, 19) = ""
        alch(1, 17, 20) = "  "
        alch(1, 17, 21) = "charakterystyka tych obecnych wydarzeń, które zdeterminują przyszłość"
        alch(1, 17, 22) = ""
        alch(1, 17, 23) = ""
        alch(1, 17, 24) = "  "
        alch(1, 17, 25) = ""
        alch(1, 17, 26) = ""
        alch(1, 17, 27) = "  "
        alch(1, 17, 28) = "marzenia, oczekiwania i skłonności, zarys osobowości"
        alch(1, 17, 29) = ""
        alch(1, 17, 30) = ""
        alch(1, 17, 31) = "  "
        alch(1, 17, 32) = ""
        alch(1, 17, 33) = ""
        alch(1, 17, 34) = "  "
        alch(1, 17, 35) = "co nastąpi w wyniku zderzenia się owych pragnień, z tym, co niesie świat zewnętrzny"
        alch(1, 17, 36) = ""
        alch(1, 17, 37) = ""
        alch(1, 17, 38) = "  "
        alch(1, 17, 39) = ""
        alch(1, 17, 40) = ""
        alch(1, 17, 41) = " "
        alch(1, 17, 42) = "dalsza przyszłość"

        '1-18
        ' *1-18* Sytuacje kryzysowe *
        alch(1, 18, 1) = "obecna sytuacja"
        ' Layout 1-18 fills five positions in time order. The present is at 1, the expected and
        ' the unexpected at 2 and 3, then the near and further future at 4 and 5.
        alch(1, 18, 2) = "to, co oczekiwane"
        alch(1, 18, 3) = "to, co nieoczekiwane"
        alch(1, 18, 4) = "bliska przyszłość"
        alch(1, 18, 5) = "dalsza przyszłość"

        '1-19
        ' *1-19* Analiza sytuacji w danej sferze życia*
        alch(1, 19, 1) = ""
        ' Layout 1-19 has 36 positions, with text on 6, 12, 18, 24, 30 and 36 and two spaces on 3,
        ' 9, 15, 21, 27 and 33. This is the same arrangement of texts and blanks as layout 1-3.
        alch(1, 19, 2) = ""
        alch(1, 19, 3) = "  "
        alch(1, 19, 4) = ""
        alch(1, 19, 5) = ""
        alch(1, 19, 6) = "wpływy z przeszłości"
        alch(1, 19, 7) = ""
        alch(1, 19, 8) = ""
        alch(1, 19, 9) = "  "
        alch(1, 19, 10) = ""
        alch(1, 19, 11) = ""
        alch(1, 19, 12) = "sytuacja w chwili obecnej"
        alch(1, 19, 13) = ""
        alch(1, 19, 14) = ""
        alch(1, 19, 15) = "  "
        alch(1, 19, 16) = ""
        alch(1, 19, 17) = ""
        alch(1, 19, 18) = "wpływy zewnętrzne"
        alch(1, 19, 19) = ""
        alch(1, 19, 20) = ""
        alch(1, 19, 21) = "  "
        alch(1, 19, 22) = ""
        alch(1, 19, 23) = ""
        alch(1, 19, 24) = "wpływ samej osoby pytającej na daną sferę życia"
        alch(1, 19, 25) = ""
        alch(1, 19, 26) = ""
        alch(1, 19, 27) = "  "
        alch(1, 19, 28) = ""
        alch(1, 19, 29) = ""
        alch(1, 19, 30) = "możliwości wprowadzenia zmian i modyfikacji"
        alch(1, 19, 31) = ""
        alch(1, 19, 32) = ""
        alch(1, 19, 33) = "  "
        alch(1, 19, 34) = ""
        alch(1, 19, 35) = ""
        ' Position 36 joins its own text and a six-line key with vbNewLine, a carriage return and
        ' line feed pair, so the stored value has seven lines. Each key line pairs position
        ' numbers of this layout with a sphere of life; for example, 4, 10, 16, 22, 28, 34 is
        ' finances. These numbers are third indices of alch(1, 19, ...) and would go stale if
        ' positions were renumbered. The trailing underscores only continue the statement: the
        ' whole expression is built and assigned once.
        alch(1, 19, 36) = "dalsza przyszłośc w danej sferze życia" & vbNewLine _
        & " - 1, 7, 13, 19, 25, 31  - sprawy związane z rodziną i domem" & vbNewLine _
        & " - 2, 8, 14, 20, 26, 32 - sprawy dotyczące sfery uczuciowej i emocjonalnej" & vbNewLine _
        & " - 3, 9, 15, 21, 27, 33 - sprawy zawodowe" & vbNewLine _
        & " - 4, 10, 16, 22, 28, 34 - kwestie finansowe" & vbNewLine _
        & " - 5, 12, 18, 24, 30, 35 - zdrowie osoby pytającej" & vbNewLine _
        & " - 6, 11, 17, 23, 29, 36 - sprawy związane z wykształceniem i podróżami"

        '1-20
        ' *1-20* Rozwój osoby pytającej*
        alch(1, 20, 1) = ""
        ' Layout 1-20 has 24 positions. Positions 1 to 18 have no text of their own: two spaces on
        ' 3, 6, 9, 12 and 15, one space on 18, and "" elsewhere. Positions 19 to 24 each name one
        ' kind of inspiration.
        alch(1, 20, 2) = ""
        alch(1, 20, 3) = "  "
        alch(1, 20, 4) = ""
        alch(1, 20, 5) = ""
        alch(1, 20, 6) = "  "
        alch(1, 20, 7) = ""
        alch(1, 20, 8) = ""
        alch(1, 20, 9) = "  "
        alch(1, 20, 10) = ""
        alch(1, 20, 11) = ""
        alch(1, 20, 12) = "  "
        alch(1, 20, 13) = ""
        alch(1, 20, 14) = ""
        alch(1, 20, 15) = "  "
        alch(1, 20, 16) = ""
        alch(1, 20, 17) = ""
        alch(1, 20, 18) = " "
        alch(1, 20, 19) = "moje inspiracje emocjonalne"
        alch(1, 20, 20) = "moje inspiracje zawodowe"
        alch(1, 20, 21) = "moje inspiracje materialne"
        alch(1, 20, 22) = "moje inspiracje wewnętrzne"
        alch(1, 20, 23) = "moje inspiracje ludźmi"
        ' Position 24 appends a six-line key, separated by vbNewLine, that gives meaning to blank
        ' positions 1 to 18 by grouping them. Each line pairs one of 1 to 6 with two of 7 to 18;
        ' for example, 1, 7, 8 is the sphere of feelings and 6, 17, 18 the direction of expansion.
        ' Position k (1 to 6) goes with 2k + 5 and 2k + 6, so k = 3 gives 11 and 12, as in the
        ' third key line.
        alch(1, 20, 24) = "moja pasja " & vbNewLine _
        & " 1, 7, 8 - co nowego czeka mnie w sferze uczuć?" & vbNewLine _
        & " 2, 9, 10 - co nowego czeka mnie w sferze zawodowej?" & vbNewLine _
        & " 3, 11, 12 - co nowego czeka mnie w sprawach materialnych?" & vbNewLine _
        & " 4, 13, 14 - jak będzie kształtować się mój rozwój osobisty?" & vbNewLine _
        & " 5, 15, 16 - jak będą układać się kontakty z ludźmi?" & vbNewLine _
        & " 6, 17, 18 - jak powinienem ukierunkować swoją ekspansję?"

        '1-21
        ' *1-21* Uzyskanie „rady” od Tarota*
        alch(1, 21, 1) = "aktualna sytuacja"
        ' Layout 1-21 fills seven positions, 1 to 7, none empty. It runs from the current
        ' situation through past influence and character traits to the best course of action at 6
        ' and the further future at 7.
        alch(1, 21, 2) = "to, co z przeszłości wpływa na obecną sytuację"
        alch(1, 21, 3) = "przyszłość i jak można na nią wpływać"
        alch(1, 21, 4) = "cechy charakteru, które mogą zwiększyć korzystne perspektywy"
        alch(1, 21, 5) = "przyczyny ewentualnych problemów, na co trzeba zwrócić uwagę"
        alch(1, 21, 6) = "najkorzystniejszy kierunek działań"
        alch(1, 21, 7) = "dalsza przyszłość"

        '1-22
        ' *1-22* Reakcja pytającego na określony problem*
        alch(1, 22, 1) = ""
        ' Layout 1-22 has fifteen positions, with text only at 3 and 15. Positions 6, 9 and 12
        ' hold two spaces and the rest hold "", so twelve of the fifteen positions get their
        ' meaning only from the key at 15.
        alch(1, 22, 2) = ""
        alch(1, 22, 3) = "osobowośc pytającego, charakter jego problemów oraz sytuacja, w jakiej znajduje się on w chwili obecnej"
        alch(1, 22, 4) = ""
        alch(1, 22, 5) = ""
        alch(1, 22, 6) = "  "
        alch(1, 22, 7) = ""
        alch(1, 22, 8) = ""
        alch(1, 22, 9) = "  "
        alch(1, 22, 10) = ""
        alch(1, 22, 11) = ""
        alch(1, 22, 12) = "  "
        alch(1, 22, 13) = ""
        alch(1, 22, 14) = ""
        ' The key covers positions 4 to 15 in four groups of three, each stepping by 4: 4, 8, 12;
        ' 5, 9, 13; 6, 10, 14; and 7, 11, 15. Position p from 4 to 15 belongs to group ((p - 4)
        ' Mod 4) + 1; for example, p = 10 gives (6 Mod 4) + 1 = 3. Space(21) returns 21 spaces
        ' that indent the wrapped end of the last line. The first key line has no leading " - ",
        ' while the later lines do.
        alch(1, 22, 15) = "4, 8, 12 - naturalny bieg wydarzeń, o ile pytający nie będzie w żaden sposób na niego oddziaływał" & vbNewLine _
            & " - 5, 9, 13 - alternatywny bieg wydarzeń, możliwy rozwój sytuacji, jeśli pytający będzie na nią oddziaływał" & vbNewLine _
            & " - 6, 10, 14 - siły pomocnicze zależne od pytającego, które pozytywnie wpłyną na sytuację pytającego" & vbNewLine _
            & " - 7, 11, 15 - siły niezależne od pytającego, ale wpływające na niego, których on nie może pokonać," & vbNewLine _
            & Space(21) & "dlatego lepiej się do nich przystosować"

        '1-23
        ' *1-23* Uzyskanie szczegółowej rady odnoszącej się do życia osoby pytającej *
        alch(1, 23, 1) = "kim jestem?"
        ' Layout 1-23 has 38 positions. Every position from 1 to 35 carries a question or theme,
        ' 36 and 37 hold "", and 38 is the last text. This makes it the longest layout in the
        ' method without a single blank before position 36.
        alch(1, 23, 2) = "dokąd zmierzam?"
        alch(1, 23, 3) = "co jest moją misją?"
        alch(1, 23, 4) = "jak będę się realizował?"
        alch(1, 23, 5) = "kim się stanę?"
        alch(1, 23, 6) = "co osiagnę?"
        alch(1, 23, 7) = "jak wygląda mój rozwój duchowy?"
        alch(1, 23, 8) = "jakie będą moje późniejsze cele?"
        alch(1, 23, 9) = "jakie przeszkody napotkam?"
        alch(1, 23, 10) = "czego mnie one nauczą?"
        alch(1, 23, 11) = "czego jeszcze nie dostrzegam?"
        alch(1, 23, 12) = "czego potrzebuje moje serce?"
        alch(1, 23, 13) = "co może dać mi świat?"
        alch(1, 23, 14) = "co ja mogę dać światu?"
        alch(1, 23, 15) = "jak rozwinie się moja sytuacja zawodowa?"
        alch(1, 23, 16) = "czy odniosę sukces materialny?"
        alch(1, 23, 17) = "w jaki sposób przejawi się moja ekspansja?"
        alch(1, 23, 18) = "jacy ludzie pojawią się w moim życiu?"
        alch(1, 23, 19) = "z kim powinienem utrzymywać kontakty?"
        alch(1, 23, 20) = "czego potrzebuje moja dusza?"
        alch(1, 23, 21) = "jak będą wygladały moje relacje z partnerem?"
        alch(1, 23, 22) = "jak będą się układały moje relacje z rodzicami?"
        alch(1, 23, 23) = "jak będą się układały moje relacje z dziećmi?"
        alch(1, 23, 24) = "jak ułożę kontakty z dalszą rodziną?"
        alch(1, 23, 25) = "jak ułożę kontakty z wnukami?"
        alch(1, 23, 26) = "czy będę podróżować?"
        alch(1, 23, 27) = "czy zmienię miejsce zamieszkania?"
        alch(1, 23, 28) = "czy mam szanse na zrobienie kariery?"
        alch(1, 23, 29) = "czy mogę spodziewać się kontaktów z obcokrajowcami?"
        alch(1, 23, 30) = "czy mogę liczyć na spadek?"
        alch(1, 23, 31) = "jakie cechy charakteru powinienem kształtować w sobie?"
        alch(1, 23, 32) = "jakie cechy charakteru kształtuje we mnie życie?"
        alch(1, 23, 33) = "najbardziej nieoczekiwane zmiany"
        alch(1, 23, 34) = "najbardziej niespokojna sfera życia"
        alch(1, 23, 35) = "moje zdrowie"
        alch(1, 23, 36) = ""
        alch(1, 23, 37) = ""
        alch(1, 23, 38) = "trzy podstawowe filary mego życia"

        '1-24
        ' *1-24* Proces podjęcia trudnej decyzji *
        alch(1, 24, 1) = "nastawienie osoby pytającej do problemu"
        ' Layout 1-24 has seven positions with 2 and 5 empty. The rest form two parallel branches:
        ' arguments for (3) and the result of deciding for (4), then arguments against (6) and the
        ' result of deciding against (7). Doubled quotes store one quote character on each side of
        ' za and przeciw.
        alch(1, 24, 2) = ""
        alch(1, 24, 3) = "argumenty przemawiające ""za"""
        alch(1, 24, 4) = "wynik po podjęciu decyzji ""za"""
        alch(1, 24, 5) = ""
        alch(1, 24, 6) = "argumenty przemawiające ""przeciw"""
        alch(1, 24, 7) = "wynik po podjęciu decyzji ""przeciw"""

        '1-25
        ' *1-25* Obraz obecnej sytuacji*
        alch(1, 25, 1) = "to, co wpływa z przeszłości na obecną sytuację"
        ' Layout 1-25 fills seven positions, 1 to 7, none empty. It runs from past influence (1)
        ' through the present, development, advice, surroundings and difficulties to the final
        ' result at 7.
        alch(1, 25, 2) = "sytuacja w chwili obecnej"
        alch(1, 25, 3) = "sposób w jaki będą rozwijać się sprawy"
        alch(1, 25, 4) = "rada, jak należy postępować"
        alch(1, 25, 5) = "wpływ środowiska na sytuację"
        alch(1, 25, 6) = "trudności, na które można napotkać"
        alch(1, 25, 7) = "ostateczny rezultat"

        '1-26
        ' *1-26* Sytuacja wymagająca zmian – zatrzymanie i przejście  *
        alch(1, 26, 1) = ""
        ' Layout 1-26 has fourteen positions, with text at 3, 6, 8 and 14, two spaces at 11, and
        ' "" elsewhere. The gaps between texts are uneven (3, 3, 2, 6), so the labelled positions
        ' cannot be derived by a fixed step as they can in 1-3 or 1-17.
        alch(1, 26, 2) = ""
        alch(1, 26, 3) = "to, co na sytuację wpływa z przeszłości"
        alch(1, 26, 4) = ""
        alch(1, 26, 5) = ""
        alch(1, 26, 6) = "obecna sytuacja"
        alch(1, 26, 7) = ""
        alch(1, 26, 8) = "przejście, czyli to, co wydarzy się w najbliższym czasie"
        alch(1, 26, 9) = ""
        alch(1, 26, 10) = ""
        alch(1, 26, 11) = "  "
        alch(1, 26, 12) = ""
        alch(1, 26, 13) = ""
        alch(1, 26, 14) = "dalsza przyszłość"

        '1-27
        ' *1-27* Przeanalizowanie wszystkich możliwości *
        alch(1, 27, 1) = "jakie sprawy wymagają przemyśleń?"
        ' Layout 1-27 fills thirteen questions, 1 to 13, none empty. Positions 11, 12 and 13 ask
        ' about one, two and three years ahead, so the number of years for p in that range is p -
        ' 10.
        alch(1, 27, 2) = "jakie sprawy należy zmodyfikować?"
        alch(1, 27, 3) = "na czym należy się skoncentrować?"
        alch(1, 27, 4) = "do czego powinienem dążyć?"
        alch(1, 27, 5) = "jakie zmiany czekają mnie w osobistej sferze życia?"
        alch(1, 27, 6) = "jakich zmian moge oczekiwać w zawodowej sferze życia?"
        alch(1, 27, 7) = "co nowego czeka mnie w najbliższym czasie?"
        alch(1, 27, 8) = "co przyniosą mi nowe znajomości?"
        alch(1, 27, 9) = "czego mogę się spodziewać później?"
        alch(1, 27, 10) = "co będzie wymagało przemyśleń później?"
        alch(1, 27, 11) = "jak będzie wygladała moja sytuacja za rok?"
        alch(1, 27, 12) = "jak będzie wygladała moja sytuacja za dwa lata?"
        alch(1, 27, 13) = "jak będzie wygladała moja sytuacja za trzy lata?"

        '1-28
        ' *1-28* Determinizm i wolna wola *
        alch(1, 28, 1) = "czy mam motywację do realizacji marzeń?"
        ' Layout 1-28 fills nine questions, 1 to 9, none empty. They move from motivation and
        ' realism of dreams to emotional and material results and end with the situation a year
        ' ahead.
        alch(1, 28, 2) = "czy moje marzenia są realne?"
        alch(1, 28, 3) = "jakie przyniosą mi one rezultaty w sferze emocjonalnej?"
        alch(1, 28, 4) = "jakie przyniosą mi rezultaty w sferze materialnej?"
        alch(1, 28, 5) = "na co mogę liczyć w najbliższej przyszłości?"
        alch(1, 28, 6) = "co w moich marzeniach jest nierealne?"
        alch(1, 28, 7) = "na czym należy się skoncentrować?"
        alch(1, 28, 8) = "o czym mogę jeszcze marzyć?"
        alch(1, 28, 9) = "jak będzie kształtować się moja sytuacja za rok?"

        '1-29
        ' *1-29* Przedstawienie perspektyw na dany rok - szesnaście kart *
        alch(1, 29, 1) = ""
        ' Layout 1-29 has twenty positions. From 1 to 12 the odd positions are "", and each even
        ' one names a sphere (feelings, material, work) for the first half-year (2, 4, 6) or the
        ' second (8, 10, 12). Positions 13 to 16 are all filled; 17 and 19 are "", while 18 and 20
        ' name family and work.
        alch(1, 29, 2) = "sytuacja w sferze uczuciowej w czasie pierwszego półrocza"
        alch(1, 29, 3) = ""
        alch(1, 29, 4) = "sytuacja w sferze materialnej w czasie pierwszego półrocza"
        alch(1, 29, 5) = ""
        alch(1, 29, 6) = "sytuacja w sferze zawodowej w czasie pierwszego półrocza"
        alch(1, 29, 7) = ""
        alch(1, 29, 8) = "sytuacja w sferze uczuciowej w czasie drugiego półrocza"
        alch(1, 29, 9) = ""
        alch(1, 29, 10) = "sytuacja w sferze materialnej w czasie drugiego półrocza"
        alch(1, 29, 11) = ""
        alch(1, 29, 12) = "sytuacja w sferze zawodowwej w czasie drugiego półrocza"
        alch(1, 29, 13) = "to, co zależy od osoby pytającej"
        alch(1, 29, 14) = "to, co nie zależy od osoby pytającej"
        alch(1, 29, 15) = "sprawy, które będą się rozwijać planowo"
        alch(1, 29, 16) = "nagłe wydarzenia, nieoczekiwane zwroty losu"
        alch(1, 29, 17) = ""
        alch(1, 29, 18) = "sytuacja rodzinna"
        alch(1, 29, 19) = ""
        alch(1, 29, 20) = "sprawy zawodowe"

        '1-30
        alch(1, 30, 1) = ""
        ' Layout 1-30 has eighteen positions, with text on every third one (3, 6, 9, 12, 15, 18)
        ' and "" elsewhere. Each text therefore closes a run of three positions.
        alch(1, 30, 2) = ""
        alch(1, 30, 3) = "to, co wpływa na osobę pytającą z przeszłości; to, co było"
        alch(1, 30, 4) = ""
        alch(1, 30, 5) = ""
        alch(1, 30, 6) = "chwila obecna; to, co teraz jest najważniejsze"
        alch(1, 30, 7) = ""
        alch(1, 30, 8) = ""
        alch(1, 30, 9) = "czego osoba pytająca się nie spodziewa"
        alch(1, 30, 10) = ""
        alch(1, 30, 11) = ""
        alch(1, 30, 12) = "jak rozwiną się sprawy osobiste?"
        alch(1, 30, 13) = ""
        alch(1, 30, 14) = ""
        alch(1, 30, 15) = "co przyniesie przyszłość?"
        alch(1, 30, 16) = ""
        alch(1, 30, 17) = ""
        alch(1, 30, 18) = "czym się obecne sprawy zakończą?" & vbNewLine _
        & "I rząd pionowy (karty 1, 4, 7, 10, 13, 16) - osobowość osoby pytającej, jej świadome dążenie i pragnienia" & vbNewLine _
        & "II rząd pionowy (karty 2, 5, 8, 11, 14, 17) - nieświadomość osoby pytającej, jej ukryte dążenia i pragnienia" & vbNewLine _
        & "III rząd pionowy (karty 3, 6, 9, 12, 15, 18) - relacje osoby pytajacej ze światem zewnętrznym, wpływ innych ludzi na nią"

        '1-31
        alch(1, 31, 1) = "Twoje ""ja"""
        ' Layout 1-31 fills seven positions, none empty. The texts address the reader directly
        ' with the capitalised Ciebie, and position 1 uses doubled quotes to store ja in quotes.
        alch(1, 31, 2) = "co (lub kto) Ciebie kocha?"
        alch(1, 31, 3) = "co (lub kto) Ciebie niszczy?"
        alch(1, 31, 4) = "co (lub kto) Ciebie uczy?"
        alch(1, 31, 5) = "co (lub kto) Ciebie męczy?"
        alch(1, 31, 6) = "co Ciebie czeka?"
        alch(1, 31, 7) = "co jest nieuniknione?"

        '1-32
        alch(1, 32, 1) = "jednoznacznie wyrażone ""ja"", wola, energia"
        ' Layout 1-32 fills thirteen positions, 1 to 13, each a set of traits or inclinations,
        ' none empty. Position 1 again stores ja in quote characters through doubled quotes in the
        ' literal.
        alch(1, 32, 2) = "takt, dyplomacja, pokojowość"
        alch(1, 32, 3) = "talent, uzdolnienia artystyczne, pomoc innym"
        alch(1, 32, 4) = "zdrowy rozsądek, sprawy materialne"
        alch(1, 32, 5) = "dążenie do wolności, ruchliwość, kontaktowość"
        alch(1, 32, 6) = "dom, rodzina, zajęcia wymagające cierpliwości"
        alch(1, 32, 7) = "nauka, medytacja, okultyzm"
        alch(1, 32, 8) = "dążenie do władzy, sukcesów, sport"
        alch(1, 32, 9) = "miłość do ludzi, dążenie do doskonałości"
        alch(1, 32, 10) = "altruizm, zainteresowanie różnego rodzaju fenomenami"
        alch(1, 32, 11) = "uzdolnienia przywódcze i naukowe"
        alch(1, 32, 12) = "mistycyzm"
        alch(1, 32, 13) = "sfera doskonałości"

        '1-33
        alch(1, 33, 1) = "to, co sprawia w chwili obecnej najwięcej kłopotów"
        ' Layout 1-33 has twelve positions with 5, 7 and 11 empty. Positions 6 and 8 follow up 2
        ' and 3, how the emotional and the work and finance spheres will develop. Positions 9 and
        ' 10 cover relatives and friends.
        alch(1, 33, 2) = "sytuacja w sferze uczuciowej"
        alch(1, 33, 3) = "sytuacja w sferze zawodowo-finansowej"
        alch(1, 33, 4) = "to, na co osoba pytająca ma największy wpływ"
        alch(1, 33, 5) = ""
        alch(1, 33, 6) = "jak będzie rozwijać się sfera uczuciowa?"
        alch(1, 33, 7) = ""
        alch(1, 33, 8) = "jak będzie rozwijać się sfera zawodowo-finansowa?"
        alch(1, 33, 9) = "relacje z krewnymi"
        alch(1, 33, 10) = "relacje z przyjaciółmi"
        alch(1, 33, 11) = ""
        alch(1, 33, 12) = "sprawy nieoczekiwane, nagłe zwroty życiowe"

        '1-34
        alch(1, 34, 1) = "finanse i energia psychiczna"
        ' Layout 1-34 fills 24 positions, 1 to 24, every one non-empty. No other fully filled
        ' layout in this method is as long. Its themes range from finances and health to
        ' partnership, intuition and the home at 24.
        alch(1, 34, 2) = "zdrowie i energia witalna (siły życiowe)"
        alch(1, 34, 3) = "siły karmiczne tworzące podstawy fizyczne"
        alch(1, 34, 4) = "sposób samorealizacji intelektualnej, źródło natchnienia"
        alch(1, 34, 5) = "podróże fizyczne i wędrówki duchowe"
        alch(1, 34, 6) = "partnerstwo"
        alch(1, 34, 7) = "twórczość, dar"
        alch(1, 34, 8) = "otoczenie, życzliwe osoby, przyjaciele"
        alch(1, 34, 9) = "trudności, które prowadzą do zmian i transformacji"
        alch(1, 34, 10) = "to, co nie satysfakcjonuje"
        alch(1, 34, 11) = "stan umysłu, materialny, duchowy i kulturalny potencjał"
        alch(1, 34, 12) = "relacje z osobami z najbliższego otoczenia"
        alch(1, 34, 13) = "ukryte siły, sfera intuicji"
        alch(1, 34, 14) = "poszukiwanie źródła radości"
        alch(1, 34, 15) = "to, co wymaga uwagi"
        alch(1, 34, 16) = "droga do łączności z Bogiem"
        alch(1, 34, 17) = "ideały, sfera poznania"
        alch(1, 34, 18) = "pomoc, kierunek rozwoju"
        alch(1, 34, 19) = "partnerstwo, związek, seks"
        alch(1, 34, 20) = "stan psychiczny i ewentualne kryzysy w tej sferze"
        alch(1, 34, 21) = "to, co jest konieczne do osiągnięcia równowagi duchowej"
        alch(1, 34, 22) = "to, nad czym warto się zastanowić"
        alch(1, 34, 23) = "współoddziaływanie sił mających wpływ na życie osoby pytającej"
        alch(1, 34, 24) = "dom, sytuacja w rodzinie"

        '1-35
        alch(1, 35, 1) = ""
        ' Layout 1-35 has twenty positions, with text at 2, 5, 7, 9, 11, 13, 15, 18 and 20 and ""
        ' elsewhere. Position 13 refers by number to positions 10 and 11, and position 20 to 16,
        ' 17 and 18, all third indices of this same layout. Of those, 10, 16 and 17 are empty
        ' here, so their meaning comes only through these references.
        alch(1, 35, 2) = "to, co wpływa z przeszłości na teraźniejszość"
        alch(1, 35, 3) = ""
        alch(1, 35, 4) = ""
        alch(1, 35, 5) = "rozwój bieżących spraw"
        alch(1, 35, 6) = ""
        alch(1, 35, 7) = "nowe ważne wydarzenia, które nastąpią w najbliższym roku"
        alch(1, 35, 8) = ""
        alch(1, 35, 9) = "bieżące sprawy, które będą kontynuowane w przyszłym roku"
        alch(1, 35, 10) = ""
        alch(1, 35, 11) = "to, co będzie najmocniej obchodzić osobę pytającą w przyszłym roku"
        alch(1, 35, 12) = ""
        alch(1, 35, 13) = "dalszy rozwój spraw określonych przez karty na pozycji 10, 11"
        alch(1, 35, 14) = ""
        alch(1, 35, 15) = "sprawy, które zostaną przeniesione na kolejny (trzeci) rok"
        alch(1, 35, 16) = ""
        alch(1, 35, 17) = ""
        alch(1, 35, 18) = "najważniejsze wydarzenia trzeciego roku"
        alch(1, 35, 19) = ""
        alch(1, 35, 20) = "rozwój spraw wskazanych przez karty leżące na pozycji 16, 17, 18"

        '1-36
        alch(1, 36, 1) = "co ważnego wydarzy się w pierwszym miesiącu?"
        ' Layout 1-36 fills twelve positions, none empty, in three runs of four, one run per
        ' month. Positions 1, 5 and 9 open the first, second and third month, so the month of
        ' position p (1 to 12) is ((p - 1) \ 4) + 1. Position 12 takes the mood of the whole
        ' quarter instead of a monthly question.
        alch(1, 36, 2) = "jakie sprawy potoczą się po mojej mysli?"
        alch(1, 36, 3) = "co mnie czeka w sferze uczuć?"
        alch(1, 36, 4) = "co mnie czeka w finansach?"
        alch(1, 36, 5) = "najważniejsze wydarzenie drugiego miesiąca"
        alch(1, 36, 6) = "co mnie czeka w relacjach rodzinnych?"
        alch(1, 36, 7) = "czego mogę oczekiwać w pracy?"
        alch(1, 36, 8) = "w jakich sprawach napotkam na przeszkody?"
        alch(1, 36, 9) = "co ważnego wydarzy się w trzecim miesiącu?"
        alch(1, 36, 10) = "co przyniesie mi radość?"
        alch(1, 36, 11) = "co mnie zasmuci?"
        alch(1, 36, 12) = "ogólna atmosfera kwartału"

        '1-37
        alch(1, 37, 1) = ""
        ' Layout 1-37 has 21 positions, with text on every third one (3 to 21) and "" elsewhere.
        ' Five texts cover a life area and its development (3 to 15), 18 covers hopes and 21 the
        ' further future.
        alch(1, 37, 2) = ""
        alch(1, 37, 3) = "osobowość i stan umysłu osoby pytającej"
        alch(1, 37, 4) = ""
        alch(1, 37, 5) = ""
        alch(1, 37, 6) = "sytuacja w sprawach rodzinnych i jej dalszy rozwój"
        alch(1, 37, 7) = ""
        alch(1, 37, 8) = ""
        alch(1, 37, 9) = "sytuacja w sprawach materialnych oraz zawodowych i jej dalszy rozwój"
        alch(1, 37, 10) = ""
        alch(1, 37, 11) = ""
        alch(1, 37, 12) = "sytuacja w sprawach uczuciowych i jej dalszy rozwój"
        alch(1, 37, 13) = ""
        alch(1, 37, 14) = ""
        alch(1, 37, 15) = "sytuacja zdrowotna osoby pytającej i jej dalszy rozwój"
        alch(1, 37, 16) = ""
        alch(1, 37, 17) = ""
        alch(1, 37, 18) = "nadzieje i oczekiwania"
        alch(1, 37, 19) = ""
        alch(1, 37, 20) = ""
        alch(1, 37, 21) = "dalsza przyszłość"

        '1-38
        alch(1, 38, 1) = "co mnie cieszy w uczuciach?"
        ' Layout 1-38 fills twelve positions as three triples for feelings (1 to 3), family (4 to
        ' 6) and friends (7 to 9). In each triple the second and third questions have identical
        ' wording, so a text alone does not identify its position; only the index does. Positions
        ' 10 and 11 link pairs of those areas, and 12 is personal growth.
        alch(1, 38, 2) = "jak będzie rozwijać się ta sfera życia?"
        alch(1, 38, 3) = "co mnie czeka w tej dziedzinie w dalszej przyszłości?"
        alch(1, 38, 4) = "co mnie cieszy w życiu rodzinnym?"
        alch(1, 38, 5) = "jak będzie rozwijać się ta sfera życia?"
        alch(1, 38, 6) = "co mnie czeka w tej dziedzinie w dalszej przyszłości?"
        alch(1, 38, 7) = "co mnie cieszy w kontaktach z przyjaciółmi?"
        alch(1, 38, 8) = "jak będzie rozwijać się ta sfera życia?"
        alch(1, 38, 9) = "co mnie czeka w tej dziedzinie w dalszej przyszłości?"
        alch(1, 38, 10) = "co wspólnego połączy sferę uczuciową i rodzinną?"
        alch(1, 38, 11) = "co wspólnego połączy sferę rodzinną i kontaktów towarzyskich?"
        alch(1, 38, 12) = "jak będzie przebiegać mój osobisty rozwój?"

        '1-39
        alch(1, 39, 1) = ""
        ' Layout 1-39 has 32 positions, with text at 6, 12, 16, 21, 25 and 32, two spaces at 3, 9,
        ' 15, 19, 24, 28 and 31, and "" elsewhere. The texts are not in time order by index: the
        ' present in the outer world sits at 32, after the inner-life texts at 16, 21 and 25.
        alch(1, 39, 2) = ""
        alch(1, 39, 3) = "  "
        alch(1, 39, 4) = ""
        alch(1, 39, 5) = ""
        alch(1, 39, 6) = "przeszłość osoby pytającej - świat zewnętrzny"
        alch(1, 39, 7) = ""
        alch(1, 39, 8) = ""
        alch(1, 39, 9) = "  "
        alch(1, 39, 10) = ""
        alch(1, 39, 11) = ""
        alch(1, 39, 12) = "przyszłość - świat zewnętrzny"
        alch(1, 39, 13) = ""
        alch(1, 39, 14) = ""
        alch(1, 39, 15) = "  "
        alch(1, 39, 16) = "przeszłość osoby pytającej - przeżycia wewnętrzne"
        alch(1, 39, 17) = ""
        alch(1, 39, 18) = ""
        alch(1, 39, 19) = "  "
        alch(1, 39, 20) = ""
        alch(1, 39, 21) = "teraźniejszość - przeżycia wewnętrzne"
        alch(1, 39, 22) = ""
        alch(1, 39, 23) = ""
        alch(1, 39, 24) = "  "
        alch(1, 39, 25) = "przyszłość - przeżycia wewnętrzne"
        alch(1, 39, 26) = ""
        alch(1, 39, 27) = ""
        alch(1, 39, 28) = "  "
        alch(1, 39, 29) = ""
        alch(1, 39, 30) = ""
        alch(1, 39, 31) = "  "
        alch(1, 39, 32) = "teraźniejszość - świat zewnętrzny"

        '1-40
        alch(1, 40, 1) = "to co wpływa z przeszłości na daną sprawę"
        ' Layout 1-40 has three positions, past influence, present state and final result. That is
        ' fewer than any other layout in group 1.
        alch(1, 40, 2) = "stan sprawy w chwili obecnej"
        alch(1, 40, 3) = "rezultat końcowy"

        '1-41
        alch(1, 41, 1) = ""
        ' Layout 1-41 is the largest in the method, with 54 positions, and so sets the minimum
        ' size of the table's third dimension. Text sits at 7, 13, 20, 26, 32, 37, 43, 48 and 54
        ' and runs from birth to the end of life, with gaps of 5 to 7. The blanks mix "", two
        ' spaces, and single spaces (6, 19, 36, 47), so positions 35 and 36 sit side by side with
        ' two spaces and one space.
        alch(1, 41, 2) = ""
        alch(1, 41, 3) = "  "
        alch(1, 41, 4) = ""
        alch(1, 41, 5) = ""
        alch(1, 41, 6) = " "
        alch(1, 41, 7) = "to, od czego się zaczęło, rodzice, okres prenatalny, narodziny"
        alch(1, 41, 8) = ""
        alch(1, 41, 9) = ""
        alch(1, 41, 10) = "  "
        alch(1, 41, 11) = ""
        alch(1, 41, 12) = ""
        alch(1, 41, 13) = "wczesne dzieciństwo, okres przedszkolny"
        alch(1, 41, 14) = ""
        alch(1, 41, 15) = ""
        alch(1, 41, 16) = "  "
        alch(1, 41, 17) = ""
        alch(1, 41, 18) = ""
        alch(1, 41, 19) = " "
        alch(1, 41, 20) = "szkoła, okres dojrzewania, wejście w dorosłość"
        alch(1, 41, 21) = ""
        alch(1, 41, 22) = ""
        alch(1, 41, 23) = "  "
        alch(1, 41, 24) = ""
        alch(1, 41, 25) = ""
        alch(1, 41, 26) = "dorosłe życie do chwili obecnej"
        alch(1, 41, 27) = ""
        alch(1, 41, 28) = ""
        alch(1, 41, 29) = "  "
        alch(1, 41, 30) = ""
        alch(1, 41, 31) = ""
        alch(1, 41, 32) = "najbliższa przyszłość"
        alch(1, 41, 33) = ""
        alch(1, 41, 34) = ""
        alch(1, 41, 35) = "  "
        alch(1, 41, 36) = " "
        ' The texts here and at position 48 end with a trailing space. Under exact comparison they
        ' differ from the same words without it.
        alch(1, 41, 37) = "dalsza przyszłość "
        alch(1, 41, 38) = ""
        alch(1, 41, 39) = ""
        alch(1, 41, 40) = "  "
        alch(1, 41, 41) = ""
        alch(1, 41, 42) = ""
        alch(1, 41, 43) = "zadania życiowe, misja"
        alch(1, 41, 44) = ""
        alch(1, 41, 45) = ""
        alch(1, 41, 46) = "  "
        alch(1, 41, 47) = " "
        alch(1, 41, 48) = "sposób realizacji "
        alch(1, 41, 49) = ""
        alch(1, 41, 50) = ""
        alch(1, 41, 51) = "  "
        alch(1, 41, 52) = ""
        alch(1, 41, 53) = ""
        alch(1, 41, 54) = "schyłek życia"

        '1-42
        alch(1, 42, 1) = ""
        ' Layout 1-42 has nineteen positions, with text at 5, 10, 18 and 19, two spaces at 3, 8,
        ' 13 and 16, and "" elsewhere.
        alch(1, 42, 2) = ""
        alch(1, 42, 3) = "  "
        alch(1, 42, 4) = ""
        ' Position 5 holds two lines: its meaning, then a key that names positions 1 to 5 by area
        ' (1 health, 2 material goods, 3 destiny, 4 relationships, 5 activity), with trailing
        ' spaces at both line ends. Positions 1 to 4 have blank slots, so this key is the only
        ' place they get a meaning.
        alch(1, 42, 5) = "plany lub obecne położenie osoby konsultującej się:" & vbNewLine _
        & "   1 - zdrowie  2 - dobra materialne  3 - przeznaczenie  4 - związki  5 - działalność  "
        alch(1, 42, 6) = ""
        alch(1, 42, 7) = ""
        alch(1, 42, 8) = "  "
        alch(1, 42, 9) = ""
        ' Position 10 wraps one sentence over two lines with vbNewLine and a three-space indent.
        ' The stored value has a line break in the middle of the sentence and trailing spaces at
        ' the end.
        alch(1, 42, 10) = "przeciwieństwa jakie mogą napotkać pragnienia lub zamierzenia osoby konsultującej się," & vbNewLine _
        & "   czyli przeszkody, które napotka podczas realizacji swoich planów czy marzeń  "
        alch(1, 42, 11) = ""
        alch(1, 42, 12) = ""
        alch(1, 42, 13) = "  "
        alch(1, 42, 14) = ""
        alch(1, 42, 15) = ""
        alch(1, 42, 16) = "  "
        alch(1, 42, 17) = ""
        ' Position 18 gives the meanings of 11 to 18 as two interleaved sets. The odd positions
        ' 11, 13, 15 and 17 are the goals of the first five cards in the further future, and the
        ' even positions 12, 14, 16 and 18 are the opposing influences. Parity decides the set;
        ' for example, 16 Mod 2 = 0 places 16 in the second.
        alch(1, 42, 18) = "11, 13, 15, 17 - cele i ideały wyrażone w pierwszych pięciu kartach, ale w dalszej przyszłości - sposób ich rozwijania się" & vbNewLine _
        & " - 12, 14, 16, 18 - wpływy przeciwne i przeszkody w stosunku do tych samych, odległych w czasie celów i ideałów  "
        ' Position 19 stands outside both interleaved sets and sums up the whole surrounding
        ' atmosphere, so it is the only text in the layout that refers to no other position.
        alch(1, 42, 19) = "synteza ogólnej atmosfery otaczającej osobę konsultującą się"

        '1-43
        alch(1, 43, 1) = "osobowość osoby pytającej"
        ' Layout 1-43 fills sixteen positions, 1 to 16, none empty. Positions 1 to 12 go through a
        ' list of life areas from personality to obstacles, and 13 to 16 deal with time and the
        ' final outcome.
        alch(1, 43, 2) = "sprawy materialne"
        alch(1, 43, 3) = "otoczenie"
        alch(1, 43, 4) = "sprawy dotyczące rodziców i rodziny"
        alch(1, 43, 5) = "rozrywki i przyjemności"
        alch(1, 43, 6) = "zdrowie"
        alch(1, 43, 7) = "wrogowie i rywale"
        alch(1, 43, 8) = "znaczące zmiany"
        alch(1, 43, 9) = "podróże"
        alch(1, 43, 10) = "sprawy zawodowe"
        alch(1, 43, 11) = "przyjaciele, współpracownicy"
        alch(1, 43, 12) = "przeszkody i utrudnienia"
        alch(1, 43, 13) = "wpływy przeszłości na teraźniejszość"
        alch(1, 43, 14) = "wpływ teraźniejszości na przyszłość"
        alch(1, 43, 15) = "to, co nieuniknione"
        alch(1, 43, 16) = "ostateczny wynik rozwoju sytuacji"

        '1-44
        alch(1, 44, 1) = ""
        ' Layout 1-44 has 32 positions, with text at 7, 13, 18, 22, 24, 31 and 32, two spaces at
        ' 3, 6, 10, 16, 27 and 30, and "" elsewhere. The last two positions are both filled,
        ' unlike the one-text-per-run shape of layouts such as 1-17.
        alch(1, 44, 2) = ""
        alch(1, 44, 3) = "  "
        alch(1, 44, 4) = ""
        alch(1, 44, 5) = ""
        alch(1, 44, 6) = "  "
        alch(1, 44, 7) = "wydarzenia minione, które doprowadziły do obecnej sytuacji"
        alch(1, 44, 8) = ""
        alch(1, 44, 9) = ""
        alch(1, 44, 10) = "  "
        alch(1, 44, 11) = ""
        alch(1, 44, 12) = ""
        alch(1, 44, 13) = "opis sytuacji w chwili obecnej"
        alch(1, 44, 14) = ""
        alch(1, 44, 15) = ""
        alch(1, 44, 16) = "  "
        alch(1, 44, 17) = ""
        alch(1, 44, 18) = "co inni ludzie robią dla osoby pytającej lub przeciwko niej, ich wpływ na sytuację"
        alch(1, 44, 19) = ""
        alch(1, 44, 20) = ""
        alch(1, 44, 21) = ""
        alch(1, 44, 22) = "to, co najlepszego można osiągnąć w sprawie"
        alch(1, 44, 23) = ""
        alch(1, 44, 24) = "najbliższa niespodzianka związana ze sprawą"
        alch(1, 44, 25) = ""
        alch(1, 44, 26) = ""
        alch(1, 44, 27) = "  "
        alch(1, 44, 28) = ""
        alch(1, 44, 29) = ""
        alch(1, 44, 30) = "  "
        alch(1, 44, 31) = "przyszłe wydarzenia prowadzące do ostatecznego rezultatu"
        alch(1, 44, 32) = "wynik sprawy"

        '1-45
        alch(1, 45, 1) = ""
        ' Layout 1-45 has 21 positions: two spaces at every third position from 3 to 18, ""
        ' elsewhere, and one text at 21 that holds the whole key.
        alch(1, 45, 2) = ""
        alch(1, 45, 3) = "  "
        alch(1, 45, 4) = ""
        alch(1, 45, 5) = ""
        alch(1, 45, 6) = "  "
        alch(1, 45, 7) = ""
        alch(1, 45, 8) = ""
        alch(1, 45, 9) = "  "
        alch(1, 45, 10) = ""
        alch(1, 45, 11) = ""
        alch(1, 45, 12) = "  "
        alch(1, 45, 13) = ""
        alch(1, 45, 14) = ""
        alch(1, 45, 15) = "  "
        alch(1, 45, 16) = ""
        alch(1, 45, 17) = ""
        alch(1, 45, 18) = "  "
        alch(1, 45, 19) = ""
        alch(1, 45, 20) = ""
        ' The key lists seven groups of three positions, each stepping by 7, so position p belongs
        ' to group ((p - 1) Mod 7) + 1. For example, p = 16 gives (15 Mod 7) + 1 = 2, the home
        ' group 2, 9, 16. Layout 2-30 uses the same arrangement and stepping with different
        ' meanings.
        alch(1, 45, 21) = "1, 8, 15 - obecna sytuacja" & vbNewLine _
        & " - 2, 9, 16 - sytuacja w domu" & vbNewLine _
        & " - 3, 10, 17 - nadzieje i ambicje osoby pytającej" & vbNewLine _
        & " - 4, 11, 18 - oczekiwania osoby pytającej" & vbNewLine _
        & " - 5, 12, 19 - nieoczekiwane zdarzenia" & vbNewLine _
        & " - 6, 13, 20 - najbliższa przyszłość" & vbNewLine _
        & " - 7, 14, 21- dalsza przyszłość"

        '1-46
        alch(1, 46, 1) = "styczeń"
        ' Layout 1-46 stores the twelve month names, January at 1 through December at 12. The
        ' third index here therefore matches the 1-based month numbering of DateTime.Month, and
        ' adding a position before January would break that match.
        alch(1, 46, 2) = "luty"
        alch(1, 46, 3) = "marzec"
        alch(1, 46, 4) = "kwiecień"
        alch(1, 46, 5) = "maj"
        alch(1, 46, 6) = "czerwiec"
        alch(1, 46, 7) = "lipiec"
        alch(1, 46, 8) = "sierpień"
        alch(1, 46, 9) = "wrzesień"
        alch(1, 46, 10) = "październik"
        alch(1, 46, 11) = "listopad"
        alch(1, 46, 12) = "grudzień"

        '1-47
        alch(1, 47, 1) = "samopoczucie osoby pytającej w chwili obecnej"
        ' Layout 1-47 fills ten positions, 1 to 10, none empty. Positions 2 and 3 differ only in
        ' will versus should: where change will happen and where it ought to happen.
        alch(1, 47, 2) = "w jakie sferze życia nastąpią zmiany?"
        alch(1, 47, 3) = "w jakie sferze życia powinny zajść zmiany?"
        alch(1, 47, 4) = "ogólny stosunek osoby pytającej do zmian"
        alch(1, 47, 5) = "na co należy zwrócić największą uwagę?"
        alch(1, 47, 6) = "w jaki sposób należy przygotować się do zmian?"
        alch(1, 47, 7) = "czego należy unikać?"
        alch(1, 47, 8) = "na czym trzeba się skoncentrować?"
        alch(1, 47, 9) = "co pozytywnego przyniosą zmiany?"
        alch(1, 47, 10) = "co może wydarzyć się negatywnego?"

        '1-48
        alch(1, 48, 1) = ""
        ' Layout 1-48, the last of group 1, has seven positions: 1, 3 and 5 empty, text at 2, 4, 6
        ' and 7. Its second index, 48, is the largest used under first index 1.
        alch(1, 48, 2) = "obecna sytuacja"
        alch(1, 48, 3) = ""
        alch(1, 48, 4) = "najbliższa przyszłość"
        alch(1, 48, 5) = ""
        alch(1, 48, 6) = "dalsza przyszłość"
        alch(1, 48, 7) = "podsumowanie"

        '2-1
        ' *2-1* Jak uniknąć powtarzania popełnionych błędów *
        alch(2, 1, 1) = "sytuacja obecna"
        ' Group 2 starts here. Layout 2-1 fills five positions, 1 to 5, none empty, from the
        ' present situation through the mistake and its causes to the result of the remedy.
        alch(2, 1, 2) = "gdzie popełniłem błąd"
        alch(2, 1, 3) = "czynniki, które się na to złożyły"
        alch(2, 1, 4) = "jak można go poprawić?"
        alch(2, 1, 5) = "rezultat podjętych działań"

        '2-2
        ' *2-2* Eliminacja niekorzystnego wpływu obecnej sytuacji *
        alch(2, 2, 1) = "wpływ sytuacji na mój stan emocjonalny"
        ' Layout 2-2 fills eight positions, none empty. Positions 1 to 6 weigh different
        ' influences, and the closing pair, 7 and 8, gives what not to do and what to do.
        alch(2, 2, 2) = "element prowokacji"
        alch(2, 2, 3) = "wpływ reakcji instynktownych"
        alch(2, 2, 4) = "aspekt moralny"
        alch(2, 2, 5) = "zasady i etyka"
        alch(2, 2, 6) = "wpływ otoczenia"
        alch(2, 2, 7) = "tego nie należy robić"
        alch(2, 2, 8) = "to należy uczynić"

        '2-3
        ' *2-3* Ocena aktualnej sytuacji i wpływ przeznaczenia *
        alch(2, 3, 1) = "czy realnie oceniam swoją sytuację?"
        ' Layout 2-3 fills ten questions, 1 to 10, none empty. They run from how realistically the
        ' asker judges the situation to how it ends.
        alch(2, 3, 2) = "co na nią wpływa z przeszłości?"
        alch(2, 3, 3) = "w czym tkwi sedno problemu?"
        alch(2, 3, 4) = "czego ta sytuacja ma mnie nauczyć?"
        alch(2, 3, 5) = "na czyją pomoc mogę liczyć?"
        alch(2, 3, 6) = "co muszę uczynić sam?"
        alch(2, 3, 7) = "jaki będzie wpływ przeznaczenia?"
        alch(2, 3, 8) = "jakie z tej sytuacji mogę wyciągnąć korzyści?"
        alch(2, 3, 9) = "jaki będzie rozwój wypadków w najbliższym czasie?"
        alch(2, 3, 10) = "jak skończy się obecna sytuacja?"

        '2-4
        ' *2-4* Obraz obecnej sytuacji  *
        alch(2, 4, 1) = "co sprowokowało zaistnienie problemu?"
        ' Layout 2-4 fills nine questions, none empty. Its heading repeats those of 1-25 and 2-18,
        ' another case where only the index pair tells layouts apart.
        alch(2, 4, 2) = "jakie sprawy odsłania ta sytuacja?"
        alch(2, 4, 3) = "jakie sprawy ukrywa?"
        alch(2, 4, 4) = "co jest istotą problemu?"
        alch(2, 4, 5) = "jak nad nią należy pracować?"
        alch(2, 4, 6) = "co mogę zrobić w pierwszej kolejności (doraźnie)?"
        alch(2, 4, 7) = "nad czym należy pracować?"
        alch(2, 4, 8) = "jakich rezultatów mogę się spodziewać?"
        alch(2, 4, 9) = "co przyniesie dalsza przyszłość?"

        '2-5
        ' *2-5* Rada od Tarota - bieżąca sytuacja*
        alch(2, 5, 1) = "w jakim kierunku powinienem zmierzać?"
        ' Layout 2-5 fills eight questions, none empty. Positions 3 and 6 set the near and the
        ' wider surroundings side by side, and 8 gives the final result.
        alch(2, 5, 2) = "co przyniesie mi obrana droga?"
        alch(2, 5, 3) = "jak odbierze to moje najbliższe otoczenie?"
        alch(2, 5, 4) = "czy wpłynie to na mój rozwój osobisty?"
        alch(2, 5, 5) = "czy wpłynie to na moją sytuację materialną?"
        alch(2, 5, 6) = "jak odbierze to moje dalsze otoczenie?"
        alch(2, 5, 7) = "jakie należy wprowadzić modyfikacje?"
        alch(2, 5, 8) = "jaki będzie ostateczny rezultat?"

        '2-6
        ' *2-6* Obraz aktualnej sytuacji*
        alch(2, 6, 1) = "w czym tkwi sedno pytania, jaki będzie dalszy rozwój obecnej sytuacji"
        ' Layout 2-6 has seven positions, with text only at 1, 4 and 7; positions 2, 3, 5 and 6
        ' hold "".
        alch(2, 6, 2) = ""
        alch(2, 6, 3) = ""
        alch(2, 6, 4) = "jak doszło się do tego punktu"
        alch(2, 6, 5) = ""
        alch(2, 6, 6) = ""
        ' Position 7 appends a key that pairs positions from the outside in: 2 with 7, 3 with 6
        ' and 4 with 5. Each pair sums to 9, so the partner of position p (2 to 7) is 9 - p; for
        ' example, 3 pairs with 6, the astral level. Position 1 stays outside the pairs.
        alch(2, 6, 7) = "jak należy postępować dalej" & vbNewLine _
        & " 2, 7 - poziom mentalny, umysł, świadomość" & vbNewLine _
        & " 3, 6 - poziom astralny, duch, emocje" & vbNewLine _
        & " 4, 5 - poziom fizyczny, ciało, zachowania społeczne"

        '2-7
        ' *2-7* Analiza obecnego położenia i kierunki rozwoju okoliczności*
        alch(2, 7, 1) = "czego nie dostrzegam w obecnej sytuacji?"
        ' Layout 2-7 fills ten questions, none empty. Positions 8, 9 and 10 compare waiting, one's
        ' own initiatives, and fate or a passive stance.
        alch(2, 7, 2) = "co wyolbrzymiam?"
        alch(2, 7, 3) = "jak na zaistniałą sytuację wpływa moje otoczenie?"
        alch(2, 7, 4) = "w jakim stopniu są to skutki moich wcześniejszych działań?"
        alch(2, 7, 5) = "pod jakim kątem powinienem spojrzeć na swoją obecną sytuację?"
        alch(2, 7, 6) = "na czym należy się skoncentrować?"
        alch(2, 7, 7) = "czy możliwe jest wprowadzenie konstruktywnych zmian?"
        alch(2, 7, 8) = "jaki rezultat przyniesie przeczekanie?"
        alch(2, 7, 9) = "jaki rezultat przyniosą moje inicjatywy?"
        alch(2, 7, 10) = "jak los (moja bierna postawa) wpłynie na sytuację?"

        '2-8
        ' *2-8* Analiza problemu  *
        alch(2, 8, 1) = "osobowość w odniesieniu do konkretnej sytuacji"
        ' Layout 2-8 fills eight positions, none empty, from personality in the situation (1)
        ' through roots, circumstances and obstacles to the final result at 8.
        alch(2, 8, 2) = "sens sytuacji i stan spraw w danym momencie"
        alch(2, 8, 3) = "przyczyna zaistnienia danej sytuacji, jej korzenie"
        alch(2, 8, 4) = "okoliczności towarzyszące, od których zależy rozwój sytuacji"
        alch(2, 8, 5) = "kierunek rozwoju sytuacji"
        alch(2, 8, 6) = "ewentualne przeszkody"
        alch(2, 8, 7) = "wnioski, które należy wyciągnąć"
        alch(2, 8, 8) = "ostateczny rezultat"

        '2-9
        ' *2-9* Analiza przyczyn problemu*
        alch(2, 9, 1) = "gdzie tkwi przyczyna moich problemów?"
        ' Layout 2-9 fills nine questions, none empty. Positions 7 and 8 contrast what the asker
        ' can do alone with what fate will help with.
        alch(2, 9, 2) = "czego nie umiem dostrzec?"
        alch(2, 9, 3) = "z czego nie chcę zrezygnować?"
        alch(2, 9, 4) = "czy umiem powierzyć się sile wyższej?"
        alch(2, 9, 5) = "czy wyciągam wnioski z tego, czego doświadczam?"
        alch(2, 9, 6) = "co powinienem zmienić?"
        alch(2, 9, 7) = "co mogę zrobić sam?"
        alch(2, 9, 8) = "w czym pomoże mi los?"
        alch(2, 9, 9) = "jakich rezultatów mogę się spodziewać?"

        '2-10
        ' *2-10* Rada Tarota  *
        alch(2, 10, 1) = "problem"
        ' Layout 2-10 fills seven positions, none empty. The present situation sits at 5 and the
        ' way out at 6, after the causes at 3 and 4.
        alch(2, 10, 2) = "ogólna aura problemu"
        alch(2, 10, 3) = "wpływ osoby pytającej na zaistnienie problemu"
        alch(2, 10, 4) = "wpływ losu na zaistniałą sytuację"
        alch(2, 10, 5) = "sytuacja w chwili obecnej"
        alch(2, 10, 6) = "sposób wyjścia z trudnej sytuacji"
        alch(2, 10, 7) = "sytuacja w przyszłości"

        '2-11
        ' *2-11* Uporządkowanie myśli  *
        alch(2, 11, 1) = "obecny stan psychofizyczny klienta"
        ' Layout 2-11 has twelve positions: 4, 5, 9 and 10 are "" and 11 holds two spaces. The
        ' filled ones run from the client's present state (1) to side effects on the further
        ' future (12).
        alch(2, 11, 2) = "przeszłe doświadczenia wpływające na teraźniejszość"
        alch(2, 11, 3) = "dążenia i marzenia klienta związane z problemem"
        alch(2, 11, 4) = ""
        alch(2, 11, 5) = ""
        alch(2, 11, 6) = "co nastąpi, jak będzie przebiegał rozwój wypadków"
        alch(2, 11, 7) = "wynik przedsięwziętych działań"
        alch(2, 11, 8) = "ostateczny rezultat podjętych wysiłków"
        alch(2, 11, 9) = ""
        alch(2, 11, 10) = ""
        alch(2, 11, 11) = "  "
        alch(2, 11, 12) = "skutki uboczne podjętych działań oraz ich wpływ na dalszą przyszłość"

        '2-12
        ' *2-12* Analiza przebiegu i wyniku załatwiania spraw biurowych, formalności itp. *
        alch(2, 12, 1) = "jak wygląda sytuacja w chwili obecnej?"
        ' Layout 2-12 has ten positions with 5, 8 and 9 empty. Its questions cover the handling of
        ' formal matters, from the present state to prestige at 10.
        alch(2, 12, 2) = "czy powinienem zmodyfikować własne działania?"
        alch(2, 12, 3) = "czy mogę liczyć na poparcie wpływowych osób?"
        alch(2, 12, 4) = "na co powinienem położyć nacisk?"
        alch(2, 12, 5) = ""
        alch(2, 12, 6) = "w jaki sposób wpłynie to na moją sytuację materialną?"
        alch(2, 12, 7) = "w jaki sposób wpłynie to na moją psychikę?"
        alch(2, 12, 8) = ""
        alch(2, 12, 9) = ""
        alch(2, 12, 10) = "czy osiągnę prestiż i uznanie?"

        '2-13
        ' *2-13* Rozwikłanie zagadki  *
        alch(2, 13, 1) = ""
        ' Layout 2-13 has twelve positions: two spaces at 3, 6 and 9, "" elsewhere, and the whole
        ' key at 12.
        alch(2, 13, 2) = ""
        alch(2, 13, 3) = "  "
        alch(2, 13, 4) = ""
        alch(2, 13, 5) = ""
        alch(2, 13, 6) = "  "
        alch(2, 13, 7) = ""
        alch(2, 13, 8) = ""
        alch(2, 13, 9) = "  "
        alch(2, 13, 10) = ""
        alch(2, 13, 11) = ""
        ' The key splits positions 1 to 12 into three sets of four, each stepping by 3: 2, 5, 8,
        ' 11 (causes, the past), 1, 4, 7, 10 (the present) and 3, 6, 9, 12 (the solution, the
        ' future). p Mod 3 picks the set: 2 gives the past, 1 the present, 0 the future. For
        ' example, 7 Mod 3 = 1 places 7 in the present. The key lists the past set first, not in
        ' index order.
        alch(2, 13, 12) = "2, 5, 8, 11 - źródła i przyczyny problemu, przeszłość" & vbNewLine _
        & " - 1, 4, 7, 10  - sytuacja w chwili obecnej, atmosfera jaka panuje teraz" & vbNewLine _
        & " - 3, 6, 9, 12 - rozwiązanie problemu, przyszłość"

        '2-14
        ' *2-14* Analiza przyczyn problemu  *
        alch(2, 14, 1) = "co zostało już zrobione w kierunku rozwiązania problemu"
        ' Layout 2-14 fills seven positions, none empty. Positions 4 and 6 weigh the emotional and
        ' the material side, and 7 gives the final result.
        alch(2, 14, 2) = "jakie sprawy nie zostały uwzględnione przy analizie problemu"
        alch(2, 14, 3) = "co należy zrobić teraz"
        alch(2, 14, 4) = "w jaki sposób na sprawę wpływają emocje"
        alch(2, 14, 5) = "co należy jeszcze przemyśleć lub zmienić"
        alch(2, 14, 6) = "w jaki sposób sprawy materialne wpływają na sytuację"
        alch(2, 14, 7) = "ostateczny rezultat"

        '2-15
        ' *2-15* Rozwizanie problemu finansowego  *
        alch(2, 15, 1) = "aktualna sytuacja"
        ' Layout 2-15 fills nine positions, none empty. Its texts match 2-32 except at 6 and 7,
        ' where 2-15 says osoba konsultująca się and 2-32 says osoba pytająca.
        alch(2, 15, 2) = "nadzieje i obawy"
        alch(2, 15, 3) = "przeszkody zewnętrzne i wewnętrzne"
        alch(2, 15, 4) = "punkt wyjścia"
        alch(2, 15, 5) = "rozwój danej sytuacji"
        alch(2, 15, 6) = "co to da osobie konsultującej się"
        alch(2, 15, 7) = "nastawienie do osoby konsultującej się tego, o co ona pyta"
        alch(2, 15, 8) = "możliwy rezultat"
        alch(2, 15, 9) = "ostateczny rezultat"

        '2-16
        ' *2-16* Reakcja na wydarzenia oczekiwane lub nieprzewidywane*
        alch(2, 16, 1) = "ogólna sytuacja w chwili obecnej"
        ' Layout 2-16 has thirteen positions with 2, 3, 5, 6, 8 and 10 empty, and text at 1, 4, 7,
        ' 9, 11, 12 and 13. Positions 4 and 7 set the negative and positive unexpected events side
        ' by side.
        alch(2, 16, 2) = ""
        alch(2, 16, 3) = ""
        alch(2, 16, 4) = "nieoczekiwane, negatywne wydarzenia"
        alch(2, 16, 5) = ""
        alch(2, 16, 6) = ""
        alch(2, 16, 7) = "nieoczekiwane, pozytywne wydarzenia"
        alch(2, 16, 8) = ""
        alch(2, 16, 9) = "jak te wydarzenia odbiją się na sferze materialnej"
        alch(2, 16, 10) = ""
        alch(2, 16, 11) = "jak te wydarzenia odbiją się na sferze emocjonalnej"
        alch(2, 16, 12) = "w jaki sposób można ustrzec się negatywnych niespodzianek"
        alch(2, 16, 13) = "jak będzie wyglądała sytuacja ogólna w przyszłości"

        '2-17
        ' *2-17* Przyczyny i konsekwencje*
        alch(2, 17, 1) = "ukryte przyczyny zaistnienia problemu"
        ' Layout 2-17 fills six positions, none empty, in three pairs: hidden and open causes (1,
        ' 2), what to watch and what to ignore (3, 4), and lesson and experience (5, 6).
        alch(2, 17, 2) = "jawne, choć niezrozumiałe dla pytającego przyczyny problemu"
        alch(2, 17, 3) = "na co należy zwrócić większą uwagę"
        alch(2, 17, 4) = "co można zignorować lub pominąć"
        alch(2, 17, 5) = "nauka płynąca z problemu"
        alch(2, 17, 6) = "zdobyte dzięki niemu doświadczenia, które później się przydadzą"

        '2-18
        ' *2-18* Obraz obecnej sytuacji  *
        alch(2, 18, 1) = "sytuacja w chwili obecnej"
        ' Layout 2-18 has twelve positions with 7, 10 and 11 empty. It ends with the asker's
        ' further future at 12.
        alch(2, 18, 2) = "rola osoby pytającej w tej sytuacji"
        alch(2, 18, 3) = "wpływ osób bliskich na sytuację"
        alch(2, 18, 4) = "co należy zmienić w postępowaniu osoby pytającej"
        alch(2, 18, 5) = "na czyją pomoc można liczyć"
        alch(2, 18, 6) = "wpływ osób postronnych na sytuację"
        alch(2, 18, 7) = ""
        alch(2, 18, 8) = "rozwój sytuacji w najbliższym czasie"
        alch(2, 18, 9) = "wpływ czynników losowych na sytuację"
        alch(2, 18, 10) = ""
        alch(2, 18, 11) = ""
        alch(2, 18, 12) = "dalsza przyszłość osoby pytającej"

        '2-19
        ' *2-19* Postańmy ostateczne decyzje  *
        alch(2, 19, 1) = "w czym tkwi problem?"
        ' Layout 2-19 fills eleven positions: the problem at 1, then ten aspects of the matter at
        ' 2 to 11, each text ending in aspekt sprawy.
        alch(2, 19, 2) = "moralny aspekt sprawy"
        alch(2, 19, 3) = "etyczny aspekt sprawy"
        alch(2, 19, 4) = "materialny aspekt sprawy"
        alch(2, 19, 5) = "społeczny aspekt sprawy"
        alch(2, 19, 6) = "ukryty aspekt sprawy"
        alch(2, 19, 7) = "podświadomy aspekt sprawy"
        alch(2, 19, 8) = "rodzinny aspekt sprawy"
        alch(2, 19, 9) = "towarzyski aspekt sprawy"
        alch(2, 19, 10) = "zawodowy aspekt sprawy"
        alch(2, 19, 11) = "uczuciowy aspekt sprawy"

        '2-20
        ' *2-20* Analiza problemu  *
        alch(2, 20, 1) = "problem lub nadrzędna sprawa dotycząca osoby pytającej"
        ' Layout 2-20 fills ten positions, none empty. Positions 5 and 6 pair what to change with
        ' what to leave as it is, and 10 gives the final solution.
        alch(2, 20, 2) = "możliwości, jakie w tej chwili stoją przed osobą pytającą"
        alch(2, 20, 3) = "czynniki zewnętrzne, które wpłynęły na daną sytuację"
        alch(2, 20, 4) = "przeszkody, które należy pokonać, aby pomyślnie rozwiązać problem"
        alch(2, 20, 5) = "to, co należy zmienić"
        alch(2, 20, 6) = "to, co należy pozostawić bez zmian"
        alch(2, 20, 7) = "najlepszy sposób opanowania sytuacji"
        alch(2, 20, 8) = "możliwe dodatkowe trudności"
        alch(2, 20, 9) = "przewidywany rozwój sytuacji"
        alch(2, 20, 10) = "ostateczne rozwiązanie problemu"

        '2-21
        ' *2-21* Analiza dotychczasowej drogi postępowania z obecnej sytuacji*
        alch(2, 21, 1) = "czy obrana droga postępowania jest słuszna?"
        ' Layout 2-21 has six positions with 4 empty. It runs from whether the chosen path is
        ' right to the final result at 6.
        alch(2, 21, 2) = "sytuacja w chwili obecnej"
        alch(2, 21, 3) = "czy trzeba wprowadzić modyfikacje?"
        alch(2, 21, 4) = ""
        alch(2, 21, 5) = "rozwój sytuacji w przyszłości"
        alch(2, 21, 6) = "ostateczny rezultat"

        '2-22
        ' *2-22* Sytuacja konieczna do darzenia zmian na lepsze  *
        alch(2, 22, 1) = "co na sytuację wpływa z przeszłości?"
        ' Layout 2-22 fills twelve questions, none empty. Position 7 stores odpuścić inside quote
        ' characters by means of doubled quotes in the literal.
        alch(2, 22, 2) = "jaki jest stan obecny"
        alch(2, 22, 3) = "co mogę zrobić teraz?"
        alch(2, 22, 4) = "co mogę zrobić potem?"
        alch(2, 22, 5) = "co mogę kontrolować?"
        alch(2, 22, 6) = "co mogę zmienić?"
        alch(2, 22, 7) = "co powinienem ""odpuścić""?"
        alch(2, 22, 8) = "czego nie powinienem zmieniać?"
        alch(2, 22, 9) = "jak na sytuację wpływa najbliższe otoczenie?"
        alch(2, 22, 10) = "jak na sytuację wpływa dalsze otoczenie?"
        alch(2, 22, 11) = "co przyniesie najbliższa przyszłość?"
        alch(2, 22, 12) = "co będzie później?"

        '2-23
        ' *2-23* Co skłoniło osobę pytającą do uzyskania porady Tarota *
        alch(2, 23, 1) = "ewentualne wpływy z przeszłości, które wpływają na sprawę"
        ' Layout 2-23 has seven positions: text at 1, two spaces at 4, "" at 2, 3, 5 and 6, and
        ' the key at 7.
        alch(2, 23, 2) = ""
        alch(2, 23, 3) = ""
        alch(2, 23, 4) = "  "
        alch(2, 23, 5) = ""
        alch(2, 23, 6) = ""
        ' The key pairs 2 with 5, 3 with 6 and 4 with 7, so the second member of each pair is the
        ' first plus 3; for example, 3 + 3 = 6 covers obstacles or help along the way. Position 1
        ' stays alone as the influence from the past.
        alch(2, 23, 7) = "2, 5 - początek sprawy" & vbNewLine _
            & " - 3, 6 - przeszkody lub ułatwienia w trakcie rozwiązywania problemu" & vbNewLine _
            & " - 4, 7 - zakończenie sprawy i jej ostateczny rezultat"

        '2-24
        ' *2-24* Analiza możliwości wprowadzenia zmian *
        alch(2, 24, 1) = ""
        ' Layout 2-24 has ten positions, with text at 3, 5, 7, 9 and 10 and "" at 1, 2, 4, 6 and
        ' 8. The last two positions are consecutive, with the card of fate at 10.
        alch(2, 24, 2) = ""
        alch(2, 24, 3) = "główne siły napędowe zmian"
        alch(2, 24, 4) = ""
        alch(2, 24, 5) = "czynniki, które znacząco wpłyną na sytuację"
        alch(2, 24, 6) = ""
        alch(2, 24, 7) = "to, co w tej chwili wpływa na sytuację"
        alch(2, 24, 8) = ""
        alch(2, 24, 9) = "to, co wpływa na sytuację w chwili obecnej, ale nie będzie miało znaczącego wpływu na ostateczny rezultat"
        alch(2, 24, 10) = "karta losu, czyli ostatecznego rozwiązania"

        '2-25
        ' *2-25* Co dzieje się pod naszym wpływem a co jest nieuniknione*
        alch(2, 25, 1) = ""
        ' Layout 2-25 has eleven positions, with text at 3, 5, 8, 10 and 11. The texts alternate
        ' between the unavoidable (3, 8) and what depends on us (5, 10) and end in destiny at 11.
        alch(2, 25, 2) = ""
        alch(2, 25, 3) = "najbliższe nieuniknione wydarzenia"
        alch(2, 25, 4) = ""
        alch(2, 25, 5) = "to, co będzie się działo pod naszym wpływem"
        alch(2, 25, 6) = ""
        alch(2, 25, 7) = ""
        alch(2, 25, 8) = "nieuniknione wydarzenia w dalszej przyszłości"
        alch(2, 25, 9) = ""
        alch(2, 25, 10) = "późniejsze wydarzenia zależne od nas"
        alch(2, 25, 11) = "przeznaczenie"

        '2-26
        ' *2-26* Analiza sytuacji decyzyjnej i jej skutków *
        alch(2, 26, 1) = "co w obecnej sytuacji budzi najwięcej wątpliwości?"
        ' Layout 2-26 fills eleven questions, none empty. Positions 4 and 5 hold the yes and no
        ' branches of the decision.
        alch(2, 26, 2) = "jak na obecną sytuację wpływają moje poprzednie decyzje?"
        alch(2, 26, 3) = "jaki nieprzewidywalny racjonalnie aspekt powinienem jeszcze uwzględnić?"
        alch(2, 26, 4) = "jakie skutki przyniesie decyzja na tak?"
        alch(2, 26, 5) = "jakie skutki przyniesie decyzja na nie?"
        alch(2, 26, 6) = "jak potoczy się moje życie po podjęciu decyzji?"
        alch(2, 26, 7) = "jak ona odbije się na moim otoczeniu?"
        alch(2, 26, 8) = "jak odbije się ona na moim samopoczuciu?"
        alch(2, 26, 9) = "jakich dalszych działań będzie ona wymagać?"
        alch(2, 26, 10) = "jakie zmiany wprowadzi podjęcie decyzji?"
        alch(2, 26, 11) = "jaki będzie późniejszy rezutat?"

        '2-27
        ' *2-27* Kierunek i wynik dalszych działań *
        alch(2, 27, 1) = "czy podejmować jakiekolwiek nowe działania?"
        ' Layout 2-27 fills thirteen questions, none empty. Positions 2 and 3 set physical against
        ' intellectual action, 4 and 5 acting alone against acting with others, and 7 and 8 repeat
        ' that split for the best kind of action.
        alch(2, 27, 2) = "czy działania powinny koncentrować się na sferze fizycznej?"
        alch(2, 27, 3) = "czy działania powinny odnosić się do sfery intelektualnej?"
        alch(2, 27, 4) = "czy osoba pytająca powinna działać sama?"
        alch(2, 27, 5) = "czy należy znaleźć towarzyszy lub wspólników do swoich działań?"
        alch(2, 27, 6) = "czy działania dadzą szybkie rezultaty?"
        alch(2, 27, 7) = "jaki rodzaj działań fizycznych jest najlepszy?"
        alch(2, 27, 8) = "jaki rodzaj działań umysłowych jest najlepszy?"
        alch(2, 27, 9) = "czy działania przyniosą korzyści materialne?"
        alch(2, 27, 10) = "czy działania przyniosą uznanie?"
        alch(2, 27, 11) = "czy działania dadzą mi satysfakcję?"
        alch(2, 27, 12) = "jak do działań ustosunkują się bliscy?"
        alch(2, 27, 13) = "co podjęte teraz działania przyniosą później?"

        '2-28
        ' *2-28* Analiza okoliczności*
        alch(2, 28, 1) = "wpływy z przeszłości"
        ' Layout 2-28 fills seven positions: past, present and future at 1 to 3, then surrounding
        ' energies, obstacles, fears or wishes, and the final answer at 7.
        alch(2, 28, 2) = "stan obecny"
        alch(2, 28, 3) = "przyszłość"
        alch(2, 28, 4) = "energie otaczające pytającego (zarówno pozytywne, jak i negatywne)"
        alch(2, 28, 5) = "ewentualne przeciwności"
        alch(2, 28, 6) = "największe lęki lub najsilniejsze pragnienia"
        alch(2, 28, 7) = "ostateczna odpowiedź"

        '2-29
        ' *2-29* Analiza związanych z problemem okoliczności *
        alch(2, 29, 1) = "tło problemu, jego uwarunkowanie, czyli to co ukrywa się pod sprawą"
        ' Layout 2-29 fills seven positions, none empty, from the background of the problem (1) to
        ' the overall outcome and its effect on the client's future (7).
        alch(2, 29, 2) = "okreslenie aktualnego stanu problemu"
        alch(2, 29, 3) = "zakończenie, rozwiązanie problemu"
        alch(2, 29, 4) = "zakończenie, rozwiązanie problemu"
        alch(2, 29, 5) = "najbliższa przyszłość związana z problemem"
        alch(2, 29, 6) = "siły przeszadzające w rozwiązaniu problemu, które trzeba będzie przezwyciężyć"
        alch(2, 29, 7) = "ogólny rezultat koncowy i jaki będzie jego wpływ na przyszłość klienta"

        '2-30
        ' *2-30* Przyczyny, przebieg i skutki sytuacji problemowej z bliskiego otoczenia przy 4  rozłożeniach *
        alch(2, 30, 1) = ""
        ' Layout 2-30 has 21 positions laid out like 1-45: two spaces at every third position from
        ' 3 to 18, "" elsewhere, and the key at 21.
        alch(2, 30, 2) = ""
        alch(2, 30, 3) = "  "
        alch(2, 30, 4) = ""
        alch(2, 30, 5) = ""
        alch(2, 30, 6) = "  "
        alch(2, 30, 7) = ""
        alch(2, 30, 8) = ""
        alch(2, 30, 9) = "  "
        alch(2, 30, 10) = ""
        alch(2, 30, 11) = ""
        alch(2, 30, 12) = "  "
        alch(2, 30, 13) = ""
        alch(2, 30, 14) = ""
        alch(2, 30, 15) = "  "
        alch(2, 30, 16) = ""
        alch(2, 30, 17) = ""
        alch(2, 30, 18) = "  "
        alch(2, 30, 19) = ""
        alch(2, 30, 20) = ""
        ' The key groups positions in sevens, each stepping by 7, so position p falls in group ((p
        ' - 1) Mod 7) + 1. For example, p = 19 gives (18 Mod 7) + 1 = 5, the group 5, 12, 19, what
        ' to do. Only the meanings differ from layout 1-45.
        alch(2, 30, 21) = "1, 8, 15 - co spowodowało zaistnienie problemu (sytuacji)?" & vbNewLine _
            & " - 2, 9, 16 - jak sytuacja wygląda w chwili obecnej?" & vbNewLine _
            & " - 3, 10, 17 - w jaki sposób osoba pytająca może wpłynąć na sytuację?" & vbNewLine _
            & " - 4, 11, 18 - w jaki sposób czynniki zewnętrzne wpływają na sytuację?" & vbNewLine _
            & " - 5, 12, 19 - co należy w tej sytuacji uczynić?" & vbNewLine _
            & " - 6, 13, 20 - czego nie należy robić?" & vbNewLine _
            & " - 7, 14, 21- jak będzie wyglądała przyszłość?"

        '2-31
        ' *2-31* Najważniejsze płaszczyzny życia  *
        alch(2, 31, 1) = "jak wygląda moja sytuacja w sferze uczuciowej?"
        ' Layout 2-31 fills seven questions, none empty: six life areas (feelings, family, work,
        ' finances, health, social life) and the closing advice at 7.
        alch(2, 31, 2) = "jak wygląda moja sytuacja rodzinna?"
        alch(2, 31, 3) = "jak wygląda moja sytuacja zawodowa?"
        alch(2, 31, 4) = "jak wygląda moja sytuacja finansowa?"
        alch(2, 31, 5) = "jak wygląda moje zdrowie?"
        alch(2, 31, 6) = "jak wyglądają moje kontakty towarzyskie?"
        alch(2, 31, 7) = "co czynić?"

        '2-32
        ' *2-32* Analiza obecnej okoliczności*
        alch(2, 32, 1) = "aktualna sytuacja"
        ' Layout 2-32 fills nine positions, none empty, worded for osoba pytająca where 2-15 uses
        ' the consulting-person wording.
        alch(2, 32, 2) = "nadzieje i obawy"
        alch(2, 32, 3) = "przeszkody zewnętrzne i wewnętrzne"
        alch(2, 32, 4) = "punkt wyjścia"
        alch(2, 32, 5) = "rozwój danej sytuacji"
        alch(2, 32, 6) = "co to da osobie pytającej"
        alch(2, 32, 7) = "nastawienie do osoby pytającej tego, o co ona pyta"
        alch(2, 32, 8) = "możliwy rezultat"
        alch(2, 32, 9) = "ostateczny rezultat"

        '2-33
        ' *2-33* Dziewięć przyczyn zakłóceń  *
        alch(2, 33, 1) = "przyczyny zaistnienia problemu wynikające z wychowania osoby pytającej"
        ' Layout 2-33 fills twelve positions, none empty: kinds of cause at 1 to 11 and the way
        ' out of the situation at 12.
        alch(2, 33, 2) = "przyczyny wynikające ze sposobu myślenia"
        alch(2, 33, 3) = "przyczyny wynikające z lęków i obaw"
        alch(2, 33, 4) = "wpływy środowiska zewnętrznego"
        alch(2, 33, 5) = "wpływy bliskich osób"
        alch(2, 33, 6) = "przyczyny ambicjonalne i prestiżowe"
        alch(2, 33, 7) = "to, co osoba pytająca zrobiła wbrew sobie"
        alch(2, 33, 8) = "to, co osoba pytająca zrobiła dla kaprysu"
        alch(2, 33, 9) = "to, co wypłynęło z podświadomości"
        alch(2, 33, 10) = "to, co było reakcją impulsywną"
        alch(2, 33, 11) = "to, co było reakcją obronną"
        alch(2, 33, 12) = "sposób wyjścia z sytuacji"

        '2-34
        ' *2-34* Współpraca z siłą nieokreśloną*
        alch(2, 34, 1) = "czy nadarzająca się sposobność jest dla mnie korzystna?"
        ' Layout 2-34 fills four questions, none empty: whether the opportunity helps, what it
        ' demands, what to do, and the final result.
        alch(2, 34, 2) = "czego będzie wymagać ode mnie?"
        alch(2, 34, 3) = "jakie działania trzeba będzie podjąć?"
        alch(2, 34, 4) = "jaki będzie ostateczny rezultat?"

        '2-35
        ' *2-35* Wspomaganie w ujawnianiu informacji (tajemnice itp.) *
        alch(2, 35, 1) = ""
        ' Layout 2-35 has nine positions, and only position 1 is empty. Position 9 stores
        ' dlaczego? inside quote characters through doubled quotes.
        alch(2, 35, 2) = "ujawniają temat objęty tajemnicą"
        alch(2, 35, 3) = "podstawowe wpływy związane z tajemnicą, odczuwane tu i teraz"
        alch(2, 35, 4) = "siły, które posłużą pomocą w ujawnieniu tajemnicy"
        alch(2, 35, 5) = "siły, które będą oddziaływać negatywnie"
        alch(2, 35, 6) = "to, co znajduje się w cieniu, czyli jest ukryte"
        alch(2, 35, 7) = "to, co zostanie ujawnione"
        alch(2, 35, 8) = "droga, którą należy iść"
        alch(2, 35, 9) = "odpowiedź na pytanie ""dlaczego?"""

        ' This block fills second index 36 of group 2 with thirteen positions: text at 1, 4, 7,
        ' 10, 12 and 13 and "" at 2, 3, 5, 6, 8, 9 and 11. Position 1 spans two lines. It says
        ' cards 2, 3 and 4 are not revealed when the secret should not be known, and the reading
        ' moves on to the second part. Positions 2 and 3 have no text of their own, so that rule
        ' lives only in this text.
        alch(2, 36, 1) = "karta informująca czy daną tajemnicę osoba pytająca powinna poznać, o ile nie," & vbNewLine _
        & "to kart 2, 3, 4 nie odkrywamy (nie ujawniamy osobie pytającej), a przechodzimy od razu do drugiej części układu  "
        alch(2, 36, 2) = ""
        alch(2, 36, 3) = ""
        alch(2, 36, 4) = "ujawnienie tajemnicy, to znaczy informacje wyjaśniające to, co jest niejasne lub niezrozumiałe w sprawie"
        alch(2, 36, 5) = ""
        alch(2, 36, 6) = ""
        alch(2, 36, 7) = "to, co osoba pytająca może uczynić sama"
        alch(2, 36, 8) = ""
        alch(2, 36, 9) = ""
        alch(2, 36, 10) = "najlepszy sposób rozwiązania problemu"
        alch(2, 36, 11) = ""
        alch(2, 36, 12) = "ostateczny rezultat"
        ' Adding "" changes nothing, so position 13 is its sentence followed by one vbNewLine. The
        ' stored value ends with a carriage return and line feed, which adds 2 to its Length and
        ' shows as an empty last line wherever line breaks are honoured.
        alch(2, 36, 13) = "karta ostrzeżenie, o ile tajemnicy nie należało zgłębiać" & vbNewLine _
        & ""

        '2-36
        ' *2-36* Wspomaganie podświadomości (spełnienie pragnień) *
        alch(2, 37, 1) = ""
        ' From here to the end of group 2, the heading labels run one below the second index. The
        ' block headed 2-36 writes alch(2, 37, ...), the one headed 2-37 writes 38, and so on up
        ' to 2-44, which writes alch(2, 45, ...). Lookups must use the index, not the label. This
        ' layout has seven positions with 1 and 5 empty.
        alch(2, 37, 2) = "przyczyny zaistnienia problemu"
        alch(2, 37, 3) = "sytuacja w chwili obecnej"
        alch(2, 37, 4) = "rozwój sytuacji w najbliższym czasie"
        alch(2, 37, 5) = ""
        alch(2, 37, 6) = "sposoby rozwiązania problemu"
        alch(2, 37, 7) = "ostateczny rezultat"

        '2-37
        ' *2-37* Zaspokojenie tęsknoty za pewną osobą lub rzeczą *
        alch(2, 38, 1) = "czy przedmiot mojej tęsknoty jest w ogóle dla mnie dostępny?"
        ' Layout alch(2, 38) fills five questions, none empty. They run from whether the object of
        ' longing is within reach to the final result.
        alch(2, 38, 2) = "czy dojdzie do zaspokojenia mojej tęsknoty?"
        alch(2, 38, 3) = "co mogę uczynić, aby ukoić swoją tęsknotę?"
        alch(2, 38, 4) = "czy ktoś może mi w tym pomóc?"
        alch(2, 38, 5) = "jaki będzie ostateczny rezultat?"

        '2-38
        ' *2-38* Przyczyny, przebieg i skutki sytuacji problemowej z pomocą lub pod wpływem rady Tarota *
        alch(2, 39, 1) = "podejście osoby pytającej do problemu"
        ' Layout alch(2, 39) fills six positions, none empty. Positions 4 and 5 contrast following
        ' the tarot's advice with taking another option.
        alch(2, 39, 2) = "co wpływa z przeszłości, a czego osoba pytająca nie uwzględnia"
        alch(2, 39, 3) = "to, co należy w danej sytuacji uczynić"
        alch(2, 39, 4) = "rozwój sytuacji po zastosowaniu rady Tarota"
        alch(2, 39, 5) = "rezultat przyjęcia innego wariantu niż proponują karty"
        alch(2, 39, 6) = "rezultat ostateczny"

        '2-39
        ' *2-39* Czy podjąć właściwą decyzję  *
        alch(2, 40, 1) = ""
        ' Layout alch(2, 40) has fifteen positions, with a question on every third one (3, 6, 9,
        ' 12, 15) and "" elsewhere, so position 3k holds the k-th question.
        alch(2, 40, 2) = ""
        alch(2, 40, 3) = "czy jest to dobra decyzja?"
        alch(2, 40, 4) = ""
        alch(2, 40, 5) = ""
        alch(2, 40, 6) = "co ta decyzja przyniesie mi w najbliższym czasie?"
        alch(2, 40, 7) = ""
        alch(2, 40, 8) = ""
        alch(2, 40, 9) = "co ta decyzja przyniesie mi później"
        alch(2, 40, 10) = ""
        alch(2, 40, 11) = ""
        alch(2, 40, 12) = "jakie ukryte aspekty zawiera w sobie ta decyzja?"
        alch(2, 40, 13) = ""
        alch(2, 40, 14) = ""
        alch(2, 40, 15) = "jakie korzyści odniosę dzięki tej decyzji?"

        '2-40
        ' *2-40* Jak odnieść sukces  *
        alch(2, 41, 1) = "jakie ukryte siły wpływają na problem?"
        ' Layout alch(2, 41) has eighteen positions with 14 and 16 empty. Positions 15 and 17 give
        ' the outcome if the problem is solved and if it is not.
        alch(2, 41, 2) = "jaka jest aktualna sytuacja pytającego?"
        alch(2, 41, 3) = "co ulegnie zmianie w najbliższym czasie?"
        alch(2, 41, 4) = "co można uczynić, by sprawy przybrały pożądany obrót?"
        alch(2, 41, 5) = "gdzie można szukać pomoc?"
        alch(2, 41, 6) = "jak należy się w tej sytuacji zachować?"
        alch(2, 41, 7) = "czy jest to sytuacja z góry przesądzona?"
        alch(2, 41, 8) = "w jaki sposób na sprawę wpływają emocje osoby pytającej?"
        alch(2, 41, 9) = "czego należy się najbardziej obawiać?"
        alch(2, 41, 10) = "czego można się nie obawiać?"
        alch(2, 41, 11) = "w jaki sposób otoczenie wpływa na sprawę?"
        alch(2, 41, 12) = "jakie czynniki i siły pojawią się później?"
        alch(2, 41, 13) = "jakie przeszkody zostaną pokonane?"
        alch(2, 41, 14) = ""
        alch(2, 41, 15) = "co przyniesie rozwiązanie problemu?"
        alch(2, 41, 16) = ""
        alch(2, 41, 17) = "co stanie się, jeśli problem nie zostanie rozwiązany?"
        alch(2, 41, 18) = "jaki będzie ostateczny rezultat?"

        '2-41
        ' *2-41* Co ja czuję a co wyrocznia *
        alch(2, 42, 1) = "problem"
        ' Layout alch(2, 42) fills seven positions, none empty. It moves from the problem and its
        ' origin to the oracle's warning at 6 and the advice card at 7.
        alch(2, 42, 2) = "tak powstał ten problem lub sytuacja"
        alch(2, 42, 3) = "tak czuję się dzisiaj"
        alch(2, 42, 4) = "tego boję się najbardziej"
        alch(2, 42, 5) = "to wyniknie w przyszłości"
        alch(2, 42, 6) = "przed tym ostrzega wyrocznia"
        alch(2, 42, 7) = "karta - rada, rozwiązanie"

        '2-42
        ' *2-42* Analiza sytuacji kryzysowych *
        alch(2, 43, 1) = "wpływ osobowości osoby pytającej na sprawę"
        ' Layout alch(2, 43) fills sixteen positions, none empty. Positions 13 and 14 are the
        ' worst and best case, 15 the advice, and 16 the final result.
        alch(2, 43, 2) = "aspekt materialny sprawy"
        alch(2, 43, 3) = "wpływ bliskiego otoczenia"
        alch(2, 43, 4) = "stosunek rodziny do sprawy"
        alch(2, 43, 5) = "czy osoba pytająca jest w stanie twórczo podejść do sprawy?"
        alch(2, 43, 6) = "czy sprawa wpłynie na ogólny stan psychofizyczny osoby pytającej?"
        alch(2, 43, 7) = "wpływ wspólników lub współpracowników na sprawę"
        alch(2, 43, 8) = "co ulegnie największej zmianie?"
        alch(2, 43, 9) = "własne pomysły pomagające w rozwiązaniu sprawy"
        alch(2, 43, 10) = "rozwój sytuacji w czasie"
        alch(2, 43, 11) = "wpływ dalszego otoczenia na sprawę"
        alch(2, 43, 12) = "zebrane doświadczenia"
        alch(2, 43, 13) = "to, co może stać się najgorszego"
        alch(2, 43, 14) = "to, co może stać się najlepszego"
        alch(2, 43, 15) = "karta - rada"
        alch(2, 43, 16) = "ostateczny rezultat"

        '2-43
        ' *2-43* Analiza obecnej sytuacji  *
        alch(2, 44, 1) = ""
        ' Layout alch(2, 44) has ten positions with 1, 3, 4, 8 and 9 empty. The texts at 5, 6 and
        ' 7 cover the near future, its timing and social background, and what cannot be avoided.
        alch(2, 44, 2) = "sytuacja obecna; to, co dzieje się obecnie w życiu klienta"
        alch(2, 44, 3) = ""
        alch(2, 44, 4) = ""
        alch(2, 44, 5) = "to, co wydarzy się w najbliższym czasie"
        alch(2, 44, 6) = "precyzuje czas nadchodzących wydarzeń i ich tło społeczne"
        alch(2, 44, 7) = "przeznaczenie, czyli to, czego nie sposób uniknąć"
        alch(2, 44, 8) = ""
        alch(2, 44, 9) = ""
        alch(2, 44, 10) = "mówią o ostatecznym rezultacie zaistniałych zmian"

        '2-44
        ' *2-44* Kiedy należy zmienić bieg zdarzeń *
        alch(2, 45, 1) = "to, co zainicjowało zmianę"
        ' Layout alch(2, 45), the last of group 2, fills eight positions, none empty. Its second
        ' index, 45, is the largest used under first index 2.
        alch(2, 45, 2) = "niebezpieczeństwa, jakie niesie zmiana"
        alch(2, 45, 3) = "korzyści, jakie niesie zmiana"
        alch(2, 45, 4) = "czynniki dominujące"
        alch(2, 45, 5) = "znaczące elementy odchodzące w przeszłość"
        alch(2, 45, 6) = "mniej istotne czynniki teraźniejszości"
        alch(2, 45, 7) = "nowe tendencje, które pojawią się jeszcze później"
        alch(2, 45, 8) = "zmiany, które nastąpią jeszcze później"

        '3-2
        ' *3-2* Charakterystyka osoby do której mamy zaufanie  *
        alch(3, 1, 1) = ""
        ' In group 3 the labels at first run one above the second index: the block headed 3-2
        ' writes alch(3, 1, ...), and so on up to the one headed 3-26, which writes 25. The label
        ' then jumps to 3-39 while the index goes on to 26, so labels 3-39 to 3-48 map to indices
        ' 26 to 35. This layout has twenty positions, with "" at 1, 3, 5, 7, 9, 13, 15 and 17.
        alch(3, 1, 2) = "jak postrzegam siebie jako kobietę lub jak postrzegam siebie jako mężczyznę?"
        alch(3, 1, 3) = ""
        ' Positions 4, 12 and 18 each append, after vbNewLine, a heading for the next run: 5 to 12
        ' about the partner, 13 to 18 about the path to a partnership, and 19 to 20 about the
        ' future. A run's heading is stored at the end of the run before it, so reading position
        ' 5, 13 or 19 alone does not show it.
        alch(3, 1, 4) = "dla kobiety: męski pierwowzór związany z energią ojca, dla mężczyzny: kobiecy pierwowzór związany z energią matki" & vbNewLine _
        & "5 - 12 odnoszą się do partnera osoby pytającej:  "
        alch(3, 1, 5) = ""
        alch(3, 1, 6) = "określają ogólnie jakie cechy powinien on posiadać"
        alch(3, 1, 7) = ""
        alch(3, 1, 8) = "czym powinien się charakteryzować w sferze emocjonalnej"
        alch(3, 1, 9) = ""
        alch(3, 1, 10) = "co powinno go cechować w sferze intelektualnej"
        alch(3, 1, 11) = "określa sferę materialną"
        alch(3, 1, 12) = "określenie związku w ostatecznym rozwiązaniu" & vbNewLine _
        & "13 - 18 przedstawiają drogę jaką musi przejść osoba pytająca aby odnaleźć swą bratnią duszę i stworzyć związek partnerski:  "
        alch(3, 1, 13) = ""
        alch(3, 1, 14) = "wpływ jaki wywarła na osobę pytającą pierwsza miłość"
        alch(3, 1, 15) = ""
        alch(3, 1, 16) = "psychiczne lęki i obawy, które należy przezwyciężyć"
        alch(3, 1, 17) = ""
        alch(3, 1, 18) = "sposób postępowania, którego należy unikać" & vbNewLine _
        & "19 - 20 odnoszą się do przyszłości:  "
        alch(3, 1, 19) = "jak postępować, by związek satysfakcjonował oboje partnerów"
        alch(3, 1, 20) = "jak postępować, by związek się rozwijał"

        '3-3
        ' *3-3* Stan emocjonalny przedstawiciela rozpatrywanej płci  *
        alch(3, 2, 1) = "stan emocjonalny osoby, o którą pytamy"
        ' Layout alch(3, 2) has nine positions with 2, 4 and 7 empty. It moves from the other
        ' person's emotional state through a turning point at 6 to the final result at 9.
        alch(3, 2, 2) = ""
        alch(3, 2, 3) = "jej nastawienie do osoby pytającej"
        alch(3, 2, 4) = ""
        alch(3, 2, 5) = "czego osoba pytająca może oczekiwać ze strony partnera?"
        alch(3, 2, 6) = "przełom, ewentualne zmiany"
        alch(3, 2, 7) = ""
        alch(3, 2, 8) = "co te zmiany przyniosą dla osoby pytającej?"
        alch(3, 2, 9) = "ostateczny rezultat"

        '3-4
        ' *3-4* Rozwój sytuacji uczuciowej  *
        alch(3, 3, 1) = "jak w chwili obecnej wygląda moja sytuacja uczuciowa?"
        ' Layout alch(3, 3) fills seven questions, none empty. Position 5 holds both branches in
        ' one text, when if yes and why if no, separated by a slash.
        alch(3, 3, 2) = "co jest dla mnie najważniejsze w tej dziedzinie?"
        alch(3, 3, 3) = "czy mam zdrowe podejście do uczuć?"
        alch(3, 3, 4) = "czy mam szansę spotkać nowego partnera?"
        alch(3, 3, 5) = "jeśli tak , to kiedy? / jeśli nie, to dlaczego?"
        alch(3, 3, 6) = "co mogę zrobić, by doszło do tego spotkania?"
        alch(3, 3, 7) = "jaki będzie ostateczny rezultat?"

        '3-5
        ' *3-5* Analiza możliwości wejścia w związek  *
        alch(3, 4, 1) = "jak odnoszę się do tego partnera na poziomie podświadomym?"
        ' Layout alch(3, 4) fills seven positions in mirrored pairs: me toward the partner and the
        ' partner toward me (1, 2), what joins and what divides (3, 4), and gains for me and for
        ' the partner (5, 6).
        alch(3, 4, 2) = "jak partner odnosi się do mnie na poziomie podświadomym?"
        alch(3, 4, 3) = "sprawy, które łączą"
        alch(3, 4, 4) = "sprawy, które dzielą"
        alch(3, 4, 5) = "jakie korzyści przyniesie mi ten związek?"
        alch(3, 4, 6) = "jakie korzyści przyniesie ten związek partnerowi?"
        alch(3, 4, 7) = "dalsza przyszłość związku"

        '3-6
        ' *3-6* Korzyści dwojga osób zainteresowanych  *
        alch(3, 5, 1) = "aktualna sytuacja, uczucia i skłonności osoby pytającej"
        ' Layout alch(3, 5) fills eight positions. Positions 3 to 6 each compare two partners and
        ' refer by number to cards 7 and 8, the positions that name the first and the second
        ' partner. Those two indices must stay 7 and 8 for the references to hold.
        alch(3, 5, 2) = "co z przeszłości wpływa na sferę uczuciową osoby pytającej?"
        alch(3, 5, 3) = "jak ułoży się sfera intymna z jednym i drugim partnerem (patrz powiązania z kartą 7 i 8)?"
        alch(3, 5, 4) = "jak ułoży się sfera materialna z jednym i drugim partnerem (patrz powiązania z kartą 7 i 8)?"
        alch(3, 5, 5) = "który z partnerów lepiej pasuje do osoby pytającej pod względem charakteru (patrz powiązania z kartą 7 i 8)?"
        alch(3, 5, 6) = "co może utrudniać harmonię związku (patrz powiązania z kartą 7 i 8)?"
        alch(3, 5, 7) = "karta określająca pierwszego partnera"
        alch(3, 5, 8) = "karta określająca drugiego partnera"

        '3-7
        ' *3-7* Emocjonalność  *
        alch(3, 6, 1) = "czy umiem nawiązać kontakt ze swoimi emocjami?"
        ' Layout alch(3, 6) fills ten questions about emotions, none empty. They run from contact
        ' with one's feelings to using them well at 10.
        alch(3, 6, 2) = "czy potrafię określić to, co czuję?"
        alch(3, 6, 3) = "czy umiem okazywać emocje?"
        alch(3, 6, 4) = "czy potrafię nad nimi panować"
        alch(3, 6, 5) = "jaki wpływ na moje życie mają przeżywane przeze mnie emocje?"
        alch(3, 6, 6) = "jak moje emocje są odbierane przez innych?"
        alch(3, 6, 7) = "czy moje stany emocjonalne odbijają się na zdrowiu fizycznym?"
        alch(3, 6, 8) = "w jaki sposób tłumię swoje emocje?"
        alch(3, 6, 9) = "nad czym powinienem pracować w tej sferze?"
        alch(3, 6, 10) = "jak mogę pozytywnie wykorzystywać swoją emocjonalność?"

        '3-8
        ' *3-8* Rozwiązanie problemu samotności  *
        alch(3, 7, 1) = "moja samotność"
        ' Layout alch(3, 7) has six positions with 2 and 4 empty. The four texts run from the
        ' loneliness itself to how life in this sphere will go on.
        alch(3, 7, 2) = ""
        alch(3, 7, 3) = "jakie są możliwości jej usunięcia"
        alch(3, 7, 4) = ""
        alch(3, 7, 5) = "czy znajdę interesującego partnera?"
        alch(3, 7, 6) = "jak potoczy się moje dalsze życie w tej sferze"

        '3-9
        ' *3-9* Analiza kłamstw  *
        alch(3, 8, 1) = "czy faktycznie miało miejsce kłamstwo?"
        ' Layout alch(3, 8) fills four questions. Position 2 holds both branches, the cause if yes
        ' and the reason for the suspicion if no, in one text.
        alch(3, 8, 2) = "jeśli tak, to co było przyczyną, jeśli nie, to dlaczego miałem takie podejrzenia?"
        alch(3, 8, 3) = "czy mój partner kłamie patologicznie?"
        alch(3, 8, 4) = "jak powinienem się zachować?"

        '3-10
        ' *3-10* Relacje z partnerem i życzenia osoby pytającej  *
        alch(3, 9, 1) = "jak przeżywam miłość"
        ' Layout alch(3, 9) fills eight positions as two halves, the asker at 1 to 4 and the
        ' partner at 5 to 8. In the second half the middle two themes come in swapped order:
        ' attraction at 6 and needs at 7, against needs at 2 and attraction at 3.
        alch(3, 9, 2) = "jakie potrzeby zewnętrzne chcę, aby zaspokoił je mój partner"
        alch(3, 9, 3) = "co mnie najbardziej pociąga w partnerze"
        alch(3, 9, 4) = "jak chcę, aby rozwijał się nasz związek"
        alch(3, 9, 5) = "jak mój partner przeżywa miłość"
        alch(3, 9, 6) = "co we mnie jest najbardziej pociągające dla partnera"
        alch(3, 9, 7) = "jakie potrzeby zewnętrzne partner chciałby, abym je zaspokoił(a)"
        alch(3, 9, 8) = "jak partner widzi rozwój naszego związku"

        '3-11
        ' *3-11* Analiza własnej postawy w stosunku do miłości  *
        alch(3, 10, 1) = "jak rozumiem miłość?"
        ' Layout alch(3, 10) fills five positions, none empty, ending with the pair of giving at 4
        ' and taking at 5.
        alch(3, 10, 2) = "jak przeżywam miłość?"
        alch(3, 10, 3) = "moje serce"
        alch(3, 10, 4) = "czy potrafię dawać?"
        alch(3, 10, 5) = "czy potrafię brać"

        '3-12
        ' *3-12* Samotność  *
        alch(3, 11, 1) = "jakie jest moje życzenie?"
        ' Layout alch(3, 11) fills five positions. Positions 3 and 4 each hold a yes branch and a
        ' no branch separated by " - ", and both branches answer the question at 2.
        alch(3, 11, 2) = "czy poznam nowego partnera?"
        alch(3, 11, 3) = "jeśli tak, to czy będę zadowolony(a)? - jeśli nie, to czy lepiej, abym w tym okresie życia był(a) sam(a)?"
        alch(3, 11, 4) = "jeśli tak, to co dobrego mogę zrobić dla tego partnerstwa? - jeśli nie, to co mogę zrobić, by poznać nowego partnera?"
        alch(3, 11, 5) = "karta-rada na dalsze życie w poszukiwaniach partnera lub na wspólne życie z nowym partnerem"

        '3-13
        ' *3-13* Kondycja związku partnerskiego  *
        alch(3, 12, 1) = "jak widzę siebie w tym związku"
        ' Layout alch(3, 12) fills five positions: self, partner, then the relationship's past,
        ' present and future at 3 to 5.
        alch(3, 12, 2) = "jak widzę partnera w tym związku"
        alch(3, 12, 3) = "co nas połączyło w przeszłości"
        alch(3, 12, 4) = "co trzyma nas obecnie w związku"
        alch(3, 12, 5) = "co czeka nas związek w przyszłości"

        '3-14
        ' *3-14* Relacje łączące partnerów  *
        alch(3, 13, 1) = "relacje łączące partnerów"
        ' Layout alch(3, 13) fills five positions, none empty. Position 1 uses the same words as
        ' the heading above it.
        alch(3, 13, 2) = "sytuacja w związku w chwili obecnej"
        alch(3, 13, 3) = "czego można się spodziewać ze strony partnera?"
        alch(3, 13, 4) = "najkorzystniejsza postawa, jaką powinna przyjąć osoba pytająca"
        alch(3, 13, 5) = "rezultaty możliwe do osiągnięcia"

        '3-15
        ' *3-15* Analiza wzajemnego stosunku dwojga osób  *
        alch(3, 14, 1) = "osobowość osoby pytającej"
        ' Layout alch(3, 14) fills thirteen positions: five about the asker (1 to 5), five
        ' matching ones about the partner (6 to 10) in the same theme order, then what joins, what
        ' divides and the shared future. For k from 1 to 5, position k + 5 mirrors k; for example,
        ' 4 (the asker's material situation) pairs with 9.
        alch(3, 14, 2) = "otoczenie osoby pytającej"
        alch(3, 14, 3) = "stosunek osoby pytającej do partnera"
        alch(3, 14, 4) = "sytuacja materialna osoby pytającej"
        alch(3, 14, 5) = "aspiracje osoby pytającej"
        alch(3, 14, 6) = "korelacja osobowości osoby pytającej z osobowością partnera"
        alch(3, 14, 7) = "korelacja z otoczeniem partnera"
        alch(3, 14, 8) = "stosunek partnera do osoby pytającej"
        alch(3, 14, 9) = "stosunek partnera do spraw materialnych"
        alch(3, 14, 10) = "aspiracje partnera"
        alch(3, 14, 11) = "to, co łączy tę parę"
        alch(3, 14, 12) = "to, co dzieli tę parę"
        alch(3, 14, 13) = "ewentualna dalsza wspólna przyszłość"

        '3-16
        ' *3-16* Przyczyny problemowych sytuacji w związku  *
        alch(3, 15, 1) = "jaki (jaka) jestem w tym związku"
        ' Layout alch(3, 15) fills ten positions, none empty. Positions 4 and 5 weigh what
        ' strengthens and what weakens the relationship, and 8 and 9 give the asker's and the
        ' partner's task.
        alch(3, 15, 2) = "jak widzę swojego partnera"
        alch(3, 15, 3) = "jak widzę nasz związek"
        alch(3, 15, 4) = "to, co wzmacnia związek"
        alch(3, 15, 5) = "to, co osłabia związek"
        alch(3, 15, 6) = "nadzieje, jakie żywię"
        alch(3, 15, 7) = "obawy, które mnie niepokoją"
        alch(3, 15, 8) = "moje zadanie w tym związku"
        alch(3, 15, 9) = "zadanie partnera w tym związku"
        alch(3, 15, 10) = "co z tego wyniknie ostatecznie"

        '3-17
        ' *3-17* Analiza sytuacji  *
        alch(3, 16, 1) = "czy czeka mnie nowe uczucie?"
        ' Layout alch(3, 16) fills ten questions, none empty. They move from new feelings and the
        ' current relationship to what strengthens and what harms it at 9 and 10.
        alch(3, 16, 2) = "co czeka mnie w obecnym związku?"
        alch(3, 16, 3) = "czy czekają mnie sprzeczki?"
        alch(3, 16, 4) = "czy mam powód do zazdrości?"
        alch(3, 16, 5) = "czy mogę spodziewać się zmiany stanu cywilnego?"
        alch(3, 16, 6) = "czy grożą mi plotki?"
        alch(3, 16, 7) = "czy znajdę szczęście w miłości?"
        alch(3, 16, 8) = "na jakim etapie znajduje się mój związek?"
        alch(3, 16, 9) = "co wzmacnia mój związek?"
        alch(3, 16, 10) = "co wpływa negatywnie na mój związek?"

        '3-18
        ' *3-18* Konflikt partnerski  *
        alch(3, 17, 1) = "ukryta przyczyna nieporozumień"
        ' Layout alch(3, 17) has nine positions with 7 empty. Positions 1 and 2 give the hidden
        ' and the open cause of the disagreement.
        alch(3, 17, 2) = "jawna przyczyna nieporozumień"
        alch(3, 17, 3) = "sytuacja w chwili obecnej"
        alch(3, 17, 4) = "sytuacja w najbliższej przyszłości"
        alch(3, 17, 5) = "kroki, które należy podjąć dla złagodzenia sytuacji"
        alch(3, 17, 6) = "to, czego czynić nie należy"
        alch(3, 17, 7) = ""
        alch(3, 17, 8) = "stopień dobrania się partnerów"
        alch(3, 17, 9) = "ewentualna dalsza przyszłość"

        '3-19
        ' *3-19* Analiza partnerskich związków  *
        alch(3, 18, 1) = ""
        ' Layout alch(3, 18) has six positions: 1, 2, 4 and 5 are "", 3 holds two spaces, and 6
        ' holds the key. The key pairs 1 with 4 (body), 2 with 5 (soul) and 3 with 6 (mind), so
        ' position p pairs with p + 3 for p from 1 to 3.
        alch(3, 18, 2) = ""
        alch(3, 18, 3) = "  "
        alch(3, 18, 4) = ""
        alch(3, 18, 5) = ""
        alch(3, 18, 6) = "1, 4 - ciało" & vbNewLine _
        & " - 2, 5 - dusza" & vbNewLine _
        & " - 3, 6 - umysł"

        '3-20
        ' *3-20* Przeszkody i udana droga do celu  *
        alch(3, 19, 1) = ""
        ' Layout alch(3, 19) has ten positions, with text only at 4, 8 and 10; 1 to 3, 5 to 7 and
        ' 9 are "".
        alch(3, 19, 2) = ""
        alch(3, 19, 3) = ""
        alch(3, 19, 4) = "sam problem i tło, na którym on powstał"
        alch(3, 19, 5) = ""
        alch(3, 19, 6) = ""
        alch(3, 19, 7) = ""
        alch(3, 19, 8) = "sposób działania, prowadzący do pozytywnego rozwiązania"
        alch(3, 19, 9) = ""
        alch(3, 19, 10) = "nauka, jaką należy wyciągnąć na przyszłość"

        '3-21
        ' *3-21* Ocena związków partnerskich  *
        alch(3, 20, 1) = "czy ten związek ma rację bytu?"
        ' Layout alch(3, 20) has eight positions with 3 and 7 empty. Positions 4 and 8 set the
        ' near and the further future of the relationship side by side.
        alch(3, 20, 2) = "jakie uczucia żywi do mnie mój kochanek (kochanka)?"
        alch(3, 20, 3) = ""
        alch(3, 20, 4) = "co czeka ten związek w najbliższej przyszłości?"
        alch(3, 20, 5) = "jak ta sytuacja odbije się na życiu rodzinnym?"
        alch(3, 20, 6) = "czy zostanie zachowana dyskrecja?"
        alch(3, 20, 7) = ""
        alch(3, 20, 8) = "co czeka ten związek w dalszej przyszłości?"

        '3-22
        ' *3-22* Rozłąka z partnerem a stan jego uczuć  *
        alch(3, 21, 1) = ""
        ' Layout alch(3, 21) has seven positions with 1 and 4 empty. The partner's present (2, 3)
        ' and future (5, 6) come in pairs, and 7 asks when the separation ends.
        alch(3, 21, 2) = "jego stan uczuć w chwili obecnej"
        alch(3, 21, 3) = "to, co się z nim dzieje teraz"
        alch(3, 21, 4) = ""
        alch(3, 21, 5) = "to, co się z nim będzie działo w przyszłości"
        alch(3, 21, 6) = "obraz jego uczuć w przyszłości"
        alch(3, 21, 7) = "kiedy nastąpi koniec rozłąki"

        '3-23
        ' *3-23* Czy po prostu się rozstać  *
        alch(3, 22, 1) = "jak wygląda obecna sytuacja w związku?"
        ' Layout alch(3, 22) fills six positions, none empty. Position 3 holds reasons for leaving
        ' and 4 reasons for staying, followed by what to do and the outcome.
        alch(3, 22, 2) = "czego sobie życzę?"
        alch(3, 22, 3) = "co przemawia za rozstaniem?"
        alch(3, 22, 4) = "co przemawia za pozostaniem?"
        alch(3, 22, 5) = "co należy zrobić?"
        alch(3, 22, 6) = "ostateczny rezultat, wyrocznia"

        '3-24
        ' *3-24* Dwoje kochanków  *
        alch(3, 23, 1) = "nastawienie osoby pytającej"
        ' Layout alch(3, 23) has eight positions with 2 and 4 empty. Positions 3 and 5 describe
        ' the two possible partners, and 6 and 7 give advice for each, so the first partner is at
        ' 3 and 6 and the second at 5 and 7.
        alch(3, 23, 2) = ""
        alch(3, 23, 3) = "relacje i powiązania osoby pytającej z pierwszym z ewentualnych partnerów"
        alch(3, 23, 4) = ""
        alch(3, 23, 5) = "relacje i powiązania osoby pytającej z drugim z ewentualnych partnerów"
        alch(3, 23, 6) = "karta-rada dotycząca pierwszego partnera"
        alch(3, 23, 7) = "karta-rada dotycząca drugiego partnera"
        alch(3, 23, 8) = "rezultat podjętej decyzji"

        '3-25
        ' *3-25* Określanie, z jakich przyczyn klient nie jest usatysfakcjonowany związkiem  *
        alch(3, 24, 1) = "co powoduje, że osoba pytająca nie czuje się usatysfakcjonowana związkiem?"
        ' Layout alch(3, 24) fills eight positions as mirrored pairs, asker then partner:
        ' dissatisfaction (1, 2), hidden grudges (3, 4) and initiatives (5, 6). It closes with the
        ' gains and the overall effect.
        alch(3, 24, 2) = "co nie satysfakcjonuje partnera osoby pytającej?"
        alch(3, 24, 3) = "podświadome żale i urazy pytającego"
        alch(3, 24, 4) = "podświadome żale i urazy partnera"
        alch(3, 24, 5) = "z jakimi pozytywnymi dla związku inicjatywami może wyjść osoba pytająca?"
        alch(3, 24, 6) = "jakich inicjatyw można oczekiwać od partnera?"
        alch(3, 24, 7) = "jakie korzysci z wprowadzonych zmian może odnieść osoba pytająca?"
        alch(3, 24, 8) = "jak zmiany odbiją się na całokształcie związku?"

        '3-26
        ' *3-26* Z jakich powodów związek, w którym uczestniczę nie daje satysfakcji? *
        alch(3, 25, 1) = "co spowodowało, że znalazłem się w takim związku?"
        ' Layout alch(3, 25) fills ten questions, none empty. They end with where to seek help at
        ' 9 and how the relationship could end at 10.
        alch(3, 25, 2) = "jakie są ukryte pobudki trwania w takim związku?"
        alch(3, 25, 3) = "czego naprawdę się boję?"
        alch(3, 25, 4) = "czym grozi pozostanie w takim zwiazku?"
        alch(3, 25, 5) = "czy jest szansa na to, że mogę coś zmienić?"
        alch(3, 25, 6) = "w jaki sposób przejawia się destrukcja mojego partnera?"
        alch(3, 25, 7) = "jaki jest jego faktyczny stosunek do mnie?"
        alch(3, 25, 8) = "jaki wpływ wywarł na mnie ten związek?"
        alch(3, 25, 9) = "gdzie mogę uzyskać pomoc?"
        alch(3, 25, 10) = "w jaki sposób można zakończyć ten związek?"

        '3-39
        alch(3, 26, 1) = "jak realizuje się w tym związku osoba pytająca?"
        ' The block headed 3-39 writes second index 26, right after 25, so the index sequence in
        ' group 3 has no gap even though the labels jump. It has eight positions with 2 and 4
        ' empty, and 1 and 8 cover how the asker and the partner each fare in the relationship.
        alch(3, 26, 2) = ""
        alch(3, 26, 3) = "co łączy osobę pytającą i jej partnera?"
        alch(3, 26, 4) = ""
        alch(3, 26, 5) = "co dzieli osobę pytającą i jej partnera?"
        alch(3, 26, 6) = "nad czym powinno się teraz pracować?"
        alch(3, 26, 7) = "czego należy unikać?"
        alch(3, 26, 8) = "jak realizuje się w tym związku partner osoby pytającej?"

        '3-40
        ' *3-40* Wybór właściwego dla klienta partnera  *
        alch(3, 27, 1) = "nadzieje, jakie wiążę z tym związkiem"
        ' Layout alch(3, 27) has nine positions with 5 and 6 empty. Positions 8 and 9 give each
        ' family's view of the relationship.
        alch(3, 27, 2) = "nadzieje, jakie partner wiąże z tym związkiem"
        alch(3, 27, 3) = "zgodność charakterów"
        alch(3, 27, 4) = "dobór seksualny"
        alch(3, 27, 5) = ""
        alch(3, 27, 6) = ""
        alch(3, 27, 7) = "wspólna przyszłość"
        alch(3, 27, 8) = "stosunek mojej rodziny do tego związku"
        alch(3, 27, 9) = "stosunek rodziny partnera do tego związku"

        '3-41
        ' *3-41* Rozstanie z dotychczasowym partnerem  *
        alch(3, 28, 1) = "co trzyma mnie przy starym partnerze?"
        ' Layout alch(3, 28) fills five questions, none empty. Position 1 holds what keeps the
        ' asker with the old partner and 2 what draws them to the new one.
        alch(3, 28, 2) = "co pociąga mnie do nowego partnera?"
        alch(3, 28, 3) = "co powinienem(am) zrobić?"
        alch(3, 28, 4) = "jak powinienem(am) to zrobić?"
        alch(3, 28, 5) = "co mi to przyniesie w ostatecznym efekcie?"

        '3-42
        ' *3-42* Zgodność charakterów  *
        alch(3, 29, 1) = "co nas łączy?"
        ' Layout alch(3, 29) fills five questions, none empty, from what joins and divides to the
        ' shared future.
        alch(3, 29, 2) = "co nas dzieli?"
        alch(3, 29, 3) = "czy pasujemy do siebie?"
        alch(3, 29, 4) = "na co należy zwrócić uwagę?"
        alch(3, 29, 5) = "jaka czeka nas przyszłość?"

        '3-43
        ' *3-43* Wzajemne ustosunkowanie do siebie partnerów  *
        alch(3, 30, 1) = "jakie podejście do partnera ma osoba pytająca?"
        ' Layout alch(3, 30) fills ten positions in two parallel runs of five, the asker at 1 to 5
        ' and the partner at 6 to 10, theme by theme, so position k + 5 mirrors k; for example, 3
        ' (the asker's plans) mirrors 8. The text at 6 starts with a space.
        alch(3, 30, 2) = "stosunek do świata zewnętrznego osoby pytającej"
        alch(3, 30, 3) = "plany osoby pytającej odnośnie związku"
        alch(3, 30, 4) = "stosunek rodziny osoby pytającej do związku"
        alch(3, 30, 5) = "to, co osoba pytająca powinna zmienić w sobie, aby poprawić wzajemne relacje"
        alch(3, 30, 6) = " jakie podejście ma partner do osoby pytającej?"
        alch(3, 30, 7) = "stosunek do świata zewnętrznego partnera"
        alch(3, 30, 8) = "plany partnera odnośnie związku"
        alch(3, 30, 9) = "stosunek rodziny partnera do związku"
        alch(3, 30, 10) = "to, co powinien zmienić w sobie partner, aby poprawić wzajemne relacje"

        '3-44
        ' *3-44* Analiza intensywności uczuć partnerów  *
        alch(3, 31, 1) = "takimi uczuciami darzy osobę pytającą nadświadomość obiektu uczuć"
        ' Layout alch(3, 31) has only three positions, one for each level of the other person's
        ' mind the texts name.
        alch(3, 31, 2) = "takimi uczuciami darzy osobę pytającą świadomość obiektu uczuć"
        alch(3, 31, 3) = "takimi uczuciami darzy osobę pytającą podświadomość obiektu uczuć"

        '3-45
        ' *3-45* Doświadczenie miłosne dziewczyny (dla chłopaków też) *
        alch(3, 32, 1) = "na jaki typ mężczyzn powinnam zwracać uwagę?"
        ' Layout alch(3, 32) fills six questions, written in the feminine first person, none
        ' empty.
        alch(3, 32, 2) = "jakie cechy charakteru powinnam preferować?"
        alch(3, 32, 3) = "gdzie mam szansę poznać swego przyszłego męża (w jakich okolicznościach)?"
        alch(3, 32, 4) = "gdzie będzie ku temu najbardziej sprzyjający moment?"
        alch(3, 32, 5) = "na co powinnam zwrócić uwagę podczas narzeczeństwa?"
        alch(3, 32, 6) = "jak będzie wyglądał mój związek?"

        '3-46
        ' *3-46* Analiza wzajemnego stosunku partnerów  *
        alch(3, 33, 1) = "stosunek osoby pytającej do partnera w chwili obecnej"
        ' Layout alch(3, 33) has eight positions with 4 and 5 empty. Position 3 asks whether
        ' betrayal happened, and 6 gives its circumstances or the grounds for suspicion.
        alch(3, 33, 2) = "stosunek partnera do osoby pytającej w chwili obecnej"
        alch(3, 33, 3) = "czy faktycznie doszło do zdrady?"
        alch(3, 33, 4) = ""
        alch(3, 33, 5) = ""
        alch(3, 33, 6) = "okoliczności tego faktu lub przyczyny, z powodu których doszło do podejrzeń o zdradę"
        alch(3, 33, 7) = "jak powinna postąpić osoba pytająca?"
        alch(3, 33, 8) = "czego można się spodziewać w przyszłości"

        '3-47
        ' *3-47* Rozwijanie przyszłości związku partnerskiego  *
        alch(3, 34, 1) = "czy można poprawić ten związek?"
        ' Layout alch(3, 34) has nine positions with 7 and 8 empty. The final decision sits at 9.
        alch(3, 34, 2) = "jak wygląda sytuacja w chwili obecnej?"
        alch(3, 34, 3) = "co jest przyczyną trudnej sytuacji?"
        alch(3, 34, 4) = "co przyniesie mi zerwania?"
        alch(3, 34, 5) = "jak odbije się to na mojej kondycji psychicznej?"
        alch(3, 34, 6) = "jakie nowe możliwości wówczas się pojawią?"
        alch(3, 34, 7) = ""
        alch(3, 34, 8) = ""
        alch(3, 34, 9) = "ostateczna decyzja"

        '3-48
        ' *3-48* Analiza problemu  *
        alch(3, 35, 1) = "gdzie tkwi problem?"
        ' Layout alch(3, 35), the last of group 3, fills six questions. Its second index, 35, is
        ' the largest used under first index 3.
        alch(3, 35, 2) = "dlaczego czuję się źle traktowany(a)?"
        alch(3, 35, 3) = "jaka jest tego głębsza przyczyna?"
        alch(3, 35, 4) = "czy partner ma rację?"
        alch(3, 35, 5) = "czy i jak powinienem(am) zmienić swoje zachowanie?"
        alch(3, 35, 6) = "jak wprowadzone zmiany wpłyną na związek?"

        '4-1
        ' *4-1*  sytuacji ekonomiczna i polityczna i społeczna Efekty  *
        alch(4, 1, 1) = "jaka ogólna atmosfera panuje w mojej firmie?"
        ' In group 4 the labels agree with the indices again: the block headed 4-1 writes alch(4,
        ' 1, ...), and so on to 4-20. This layout fills seven questions about the atmosphere at
        ' work, none empty.
        alch(4, 1, 2) = "kto ma najsilniejszy wpływ na atmosferę w pracy?"
        alch(4, 1, 3) = "jaki przykład idzie z góry (od szefa)?"
        alch(4, 1, 4) = "jaki jest mój wkład w ogólną atmosferę?"
        alch(4, 1, 5) = "kto jest moim wrogiem?"
        alch(4, 1, 6) = "na czyje wsparcie i pomoc mogę liczyć?"
        alch(4, 1, 7) = "co mogę zmienić w ogólnej atmosferze w pracy?"

        '4-2
        ' *4-2* Analiza zatrudnienia  *
        alch(4, 2, 1) = "jak przedstawiają się moje możliwości awansu?"
        ' Layout alch(4, 2) fills five questions about promotion, none empty.
        alch(4, 2, 2) = "jakich zmian w działaniu zawodowym wymaga uzyskanie awansu?"
        alch(4, 2, 3) = "w jakich okolicznościach uzyskam awans?"
        alch(4, 2, 4) = "jak to wpłynie na moje dochody?"
        alch(4, 2, 5) = "co przyczyni się do wzrostu prestiżu?"

        '4-3
        ' *4-3* Usatysfakcjonowanie się zawodowe*
        alch(4, 3, 1) = "obecna sytuacja zawodowa"
        ' Layout alch(4, 3) has nine positions with 5 and 7 empty. Positions 6 and 8 hold the
        ' arguments for changing jobs and for staying.
        alch(4, 3, 2) = "to, co przynosi satysfakcję"
        alch(4, 3, 3) = "to, co przynosi niezadowolenie"
        alch(4, 3, 4) = "wewnętrzne życzenia"
        alch(4, 3, 5) = ""
        alch(4, 3, 6) = "to, co przemawia za zmianą pracy"
        alch(4, 3, 7) = ""
        alch(4, 3, 8) = "to, co przemawia za pozostaniem"
        alch(4, 3, 9) = "to, co należy uczynić"

        '4-4
        ' *4-4* Ocena obecnych działań  *
        alch(4, 4, 1) = "czy podjęte przeze mnie działania przyniosą zadawalający efekt dla mnie?"
        ' Layout alch(4, 4) fills six questions, none empty. Positions 1 and 2 judge the effect of
        ' the asker's actions for themselves and for the company.
        alch(4, 4, 2) = "czy podjęte przeze mnie działania przyniosą pozytywne efekty dla firmy?"
        alch(4, 4, 3) = "na co należy położyć szczególny nacisk?"
        alch(4, 4, 4) = "co jeszcze można dopracować (ulepszyć)?"
        alch(4, 4, 5) = "czy znajdzie to jakieś odbicie w środowisku?"
        alch(4, 4, 6) = "czy wpłynie na całokształt mojej pozycji zawodowej?"

        '4-5
        ' *4-5* Przejście na rentę*
        alch(4, 5, 1) = "co uzyskałaby osoba pytająca pozostając w pracy?"
        ' Layout alch(4, 5) fills six positions, none empty. They run from staying at work to the
        ' further future after a pension.
        alch(4, 5, 2) = "jak przejście na rentę lub emeryturę odbije się na sytuacji materialnej?"
        alch(4, 5, 3) = "możliwości przejścia na rentę lub emeryturę"
        alch(4, 5, 4) = "co należy w tym celu uczynić?"
        alch(4, 5, 5) = "jakich formalności trzeba będzie dopełnić?"
        alch(4, 5, 6) = "dalsza przyszłość"

        '4-6
        ' *4-6* Ocena firmy  *
        alch(4, 6, 1) = "jak przedstawia się ogólna kondycja firmy?"
        ' Layout alch(4, 6) fills five positions, none empty, moving from the company as a whole
        ' to the asker's role in it.
        alch(4, 6, 2) = "jak w firmie traktuje się pracowników?"
        alch(4, 6, 3) = "jakie jest szefostwo"
        alch(4, 6, 4) = "czy potrafię wpisać się w strukturę firmy?"
        alch(4, 6, 5) = "jaka będzie moja faktyczna rola w firmie?"

        '4-7
        ' *4-7* Rozwój zawodowy  *
        alch(4, 7, 1) = "ogólna sytuacja zawodowa w chwili obecnej"
        ' Layout alch(4, 7) has eight positions with 3 and 6 empty.
        alch(4, 7, 2) = "potencjalne możliwości kariery"
        alch(4, 7, 3) = ""
        alch(4, 7, 4) = "co powinienem zrobić, aby osiągnąć sukces?"
        alch(4, 7, 5) = "na czym należy się skoncentrować?"
        alch(4, 7, 6) = ""
        alch(4, 7, 7) = "czego należy unikać?"
        alch(4, 7, 8) = "dalsza przyszłość zawodowa"

        '4-8
        ' *4-8* Analiza nowej pracy  *
        alch(4, 8, 1) = "czy jest do dobry moment na podjęcie nowej pracy?"
        ' Layout alch(4, 8) fills six questions about a new job, none empty.
        alch(4, 8, 2) = "czy oferowane warunki spełnią moje oczekiwania?"
        alch(4, 8, 3) = "jak będzie kształtować się płaca?"
        alch(4, 8, 4) = "jak ułożą się moje relacje ze współpracownikami?"
        alch(4, 8, 5) = "czy praca dostarczy mi satysfakcji?"
        alch(4, 8, 6) = "jakie będą moje dalsze perspektywy zawodowe?"

        '4-9
        ' *4-9* Kariera*
        alch(4, 9, 1) = "jak wygląda moja sytuacja zawodowa w chwili obecnej?"
        ' Layout alch(4, 9) fills eight questions, none empty, from the present work situation to
        ' the further future.
        alch(4, 9, 2) = "jakie mam możliwości rozwoju?"
        alch(4, 9, 3) = "na co mogę liczyć?"
        alch(4, 9, 4) = "czego powinienem się obawiać?"
        alch(4, 9, 5) = "na czym powinienem się skoncentrować?"
        alch(4, 9, 6) = "czy powinienem się dokształcać?"
        alch(4, 9, 7) = "jakie są moje perspektywy materialne?"
        alch(4, 9, 8) = "co mnie czeka w dalszej przyszłości?"

        '4-10
        ' *4-10* Podjęcie pracy*
        alch(4, 10, 1) = "możliwości podjęcia pracy"
        ' Layout alch(4, 10) has eight positions with 3 and 5 empty. Positions 4 and 6 cover pay
        ' and working relations.
        alch(4, 10, 2) = "decyzja o podjęciu pracy"
        alch(4, 10, 3) = ""
        alch(4, 10, 4) = "warunki pracy i płacy"
        alch(4, 10, 5) = ""
        alch(4, 10, 6) = "układy międzyludzkie w pracy"
        alch(4, 10, 7) = "inne ewentualności zawodowe"
        alch(4, 10, 8) = "możliwości awansu lub wzrostu dochodów"

        '4-11
        ' *4-11* Realizacja pomysłu  *
        alch(4, 11, 1) = "czy mój pomysł jest realny?"
        ' Layout alch(4, 11) fills four questions about one idea, none empty: whether it is
        ' realistic, how it is put in place, its result, and its effect on work as a whole.
        alch(4, 11, 2) = "jak przebiegnie jego wdrażanie?"
        alch(4, 11, 3) = "jaki rezultat przyniesie?"
        alch(4, 11, 4) = "jak odbije się to na całokształcie mojej pracy zawodowej?"

        '4-12
        ' *4-12* Analiza zmiany miejsca zatrudnienia  *
        alch(4, 12, 1) = "to, co wpływa na obecną sytuację z przeszłości"
        ' Layout alch(4, 12) fills eight positions, none empty. Positions 1 to 4 describe the
        ' present job and 5 to 8 the change.
        alch(4, 12, 2) = "jak sytuacja wygląda w chwili obecnej?"
        alch(4, 12, 3) = "czy obecna praca jest satysfakcjonująca?"
        alch(4, 12, 4) = "dochody i profity możliwe do osiągnięcia w chwili obecnej"
        alch(4, 12, 5) = "czy w przyszłości zmiana sytuacji jest możliwa?"
        alch(4, 12, 6) = "co przyniesie zmiana?"
        alch(4, 12, 7) = "jak odbije się to na dochodach?"
        alch(4, 12, 8) = "w jaki sposób zmiana odbije się na całokształcie życia?"

        '4-13
        ' *4-13* Propozycja otrzymania nowego stanowiska - rentę*
        alch(4, 13, 1) = "ogólny obraz sytuacji zawodowej w danym momencie"
        ' Layout alch(4, 13) fills eight positions, none empty, from the overall work picture to
        ' later possibilities.
        alch(4, 13, 2) = "cele i dążenia zawodowe"
        alch(4, 13, 3) = "zgodność celów z polityką firmy"
        alch(4, 13, 4) = "możliwości awansu"
        alch(4, 13, 5) = "wymagania"
        alch(4, 13, 6) = "predyspozycje i możliwości do objęcia danego stanowiska"
        alch(4, 13, 7) = "aspekt materialny"
        alch(4, 13, 8) = "późniejsze możliwości"

        '4-14
        ' *4-14* Zbadanie postępu i poziomu  *
        alch(4, 14, 1) = "czy dobrze wybrałem swój zawód?"
        ' Layout alch(4, 14) fills seventeen questions, none empty, the longest layout in group 4.
        ' Positions 3, 4 and 5 ask about superiors, coworkers and subordinates in that order.
        alch(4, 14, 2) = "czy osiągnę w wybranym zawodzie sukces?"
        alch(4, 14, 3) = "jak powinienem postępować z moimi zwierzchnikami?"
        alch(4, 14, 4) = "jak powinienem postępować z moimi współpracownikami?"
        alch(4, 14, 5) = "jak powinienem postępować z moimi podwładnymi?"
        alch(4, 14, 6) = "czy powinienem jeszcze się dokształcać"
        alch(4, 14, 7) = "jakie czynniki zewnętrzne utrudniają mi karierę?"
        alch(4, 14, 8) = "jakie czynniki wewnętrzne utrudniają mi karierę?"
        alch(4, 14, 9) = "jaki jest stosunek bliskich mi osób do mojej kariery?"
        alch(4, 14, 10) = "czego powinienem się wystrzegać na mojej drodze zawodowej?"
        alch(4, 14, 11) = "czy czeka mnie awans?"
        alch(4, 14, 12) = "czy czeka mnie wzrost dochodów?"
        alch(4, 14, 13) = "czy czeka mnie sława i uznanie?"
        alch(4, 14, 14) = "jakie znaczenie dla mojej kariery ma reklama?"
        alch(4, 14, 15) = "czy powinienem coś zmienić w wystroju mego miejsca pracy?"
        alch(4, 14, 16) = "czy moje aspiracje i ambicje zostaną zaspokojone?"
        alch(4, 14, 17) = "jak wyglądają dalsze perspektywy mojej kariery zawodowej?"

        '4-15
        ' *4-15* Konflikt w pracy  *
        alch(4, 15, 1) = "co wpłynęło na zaistnienie obecnej sytuacji? "
        ' Layout alch(4, 15) fills eight questions, none empty. The text at position 1 ends with a
        ' trailing space, which matters only to exact comparison.
        alch(4, 15, 2) = "jakie nieświadome błędy popełnia pytający?"
        alch(4, 15, 3) = "jakie podejście do pełnionych obowiązków ma osoba pytająca?"
        alch(4, 15, 4) = "co jest głównym źródłem konfliktu?"
        alch(4, 15, 5) = "co należy zmienić natychmiast?"
        alch(4, 15, 6) = "jaki powinien być kierunek działań długofalowych?"
        alch(4, 15, 7) = "czy jest możliwość znalezienia innej pracy?"
        alch(4, 15, 8) = "jak należy postąpić?"

        '4-16
        ' *4-16* Ustalenie dogodnego momentu na rozwiązanie umowy, kontraktu, stosunku pracy, itd.*
        alch(4, 16, 1) = ""
        ' Layout alch(4, 16) has nine positions with 1, 3, 6 and 8 empty. Positions 2 and 4 give
        ' favourable and unfavourable factors, and 5 the moment to sign.
        alch(4, 16, 2) = "czynniki sprzyjające zawarciu umowy"
        alch(4, 16, 3) = ""
        alch(4, 16, 4) = "czynniki niesprzyjające zawarciu umowy"
        alch(4, 16, 5) = "moment, w którym należałoby zawrzeć umowę"
        alch(4, 16, 6) = ""
        alch(4, 16, 7) = "przebieg realizacji umowy"
        alch(4, 16, 8) = ""
        alch(4, 16, 9) = "skutki jakie umowa przyniesie w przyszłości"

        '4-17
        ' *4-17* Ocena wizerunku osoby pytającej  *
        alch(4, 17, 1) = "w jaki sposób świadomie kreuję swój wizerunek?"
        ' Layout alch(4, 17) fills six questions, none empty. Positions 1 and 2 split the image
        ' into conscious and subconscious shaping.
        alch(4, 17, 2) = "w jaki sposób podświadomie kreuję swój wizerunek?"
        alch(4, 17, 3) = "czy mój image jest zgodny z potrzebami?"
        alch(4, 17, 4) = "co utrudnia stworzenie adekwatnego do potrzeb wizerunku?"
        alch(4, 17, 5) = "w jaki sposób powinienem zmodyfikować swój image?"
        alch(4, 17, 6) = "co mi to da?"

        '4-18
        ' *4-18* Odejście z zawodu - wolna droga*
        alch(4, 18, 1) = "zawód"
        ' Layout alch(4, 18) fills eight positions, none empty. Positions 3 and 5 contrast
        ' conscious thought with subconscious feeling on either side of 4, reality.
        alch(4, 18, 2) = "inna możliwość"
        alch(4, 18, 3) = "to, co myślę świadomie"
        alch(4, 18, 4) = "jak wygląda rzeczywistość?"
        alch(4, 18, 5) = "to, co czuję podświadomie?"
        alch(4, 18, 6) = "przyszłość, jaka czeka w tym zawodzie"
        alch(4, 18, 7) = "czy możliwa jest satysfakcja?"
        alch(4, 18, 8) = "czy zostaną zrealizowane marzenia?"

        '4-19
        ' *4-19* Analiza możliwości zmiany zawodu  *
        alch(4, 19, 1) = ""
        ' Layout alch(4, 19) has eight positions with 1, 2, 6 and 7 empty. Positions 3 and 8
        ' compare growth in the present job and in a new one.
        alch(4, 19, 2) = ""
        alch(4, 19, 3) = "możliwości rozwoju w obecnie wykonywanej pracy"
        alch(4, 19, 4) = "co należy uwzględnić przy podejmowaniu decyzji?"
        alch(4, 19, 5) = "jaka powinna być decyzja?"
        alch(4, 19, 6) = ""
        alch(4, 19, 7) = ""
        alch(4, 19, 8) = "możliwości rozwoju w nowej pracy"

        '4-20
        ' *4-20* Możliwości rozwoju zawodowego*
        alch(4, 20, 1) = "jakie mam szanse awansu i rozwoju przy wykonywaniu obecnego zawodu?"
        ' Layout alch(4, 20), the last of group 4, fills seven questions. Its second index, 20, is
        ' the largest used under first index 4.
        alch(4, 20, 2) = "w jakim kierunku powinna nastąpić zmiana?"
        alch(4, 20, 3) = "czy będzie ona skuteczna finansowo?"
        alch(4, 20, 4) = "czy przyniesie satysfakcję?"
        alch(4, 20, 5) = "czy będzie ona wymagać podjęcia kształcenia się?"
        alch(4, 20, 6) = "kiedy mam szanse na dokonanie zmiany?"
        alch(4, 20, 7) = "jakie będą perspektywy rozwoju w nowym zawodzie?"

        '5-1
        ' *5-1* Konsultacja przed inicjacją działalności  *
        alch(5, 1, 1) = "realne możliwości realizacji pomysłu"
        ' In group 5 the labels also agree with the indices, from 5-1 to 5-20. This layout has
        ' eleven positions with 4 and 7 empty.
        alch(5, 1, 2) = "zewnętrzne trudności na jakie można napotkać"
        alch(5, 1, 3) = "predyspozycje osoby pytającej do tego typu działalności"
        alch(5, 1, 4) = ""
        alch(5, 1, 5) = "sposób, w jaki należy postępować przy inicjowaniu działalności"
        alch(5, 1, 6) = "możliwości późniejszego rozwoju"
        alch(5, 1, 7) = ""
        alch(5, 1, 8) = "sytuacja finansowa, zyski lub straty"
        alch(5, 1, 9) = "niezbędne inwestycje"
        alch(5, 1, 10) = "pracownicy i współpracownicy"
        alch(5, 1, 11) = "dalsza przyszłość"

        '5-2
        ' *5-2* Ocena prowadzonej działalności  *
        alch(5, 2, 1) = "to, co z przeszłości wpływa na sytuację"
        ' Layout alch(5, 2) fills eight positions, none empty, in time order: the past at 1, what
        ' is ending at 2, the present at 3, what is starting at 4, and the further future at 8.
        alch(5, 2, 2) = "to, co się kończy"
        alch(5, 2, 3) = "teraźniejszość"
        alch(5, 2, 4) = "to, co właśnie się rozpoczyna"
        alch(5, 2, 5) = "co należy czynić?"
        alch(5, 2, 6) = "pozytywne lub negatywne wpływy zewnętrzne"
        alch(5, 2, 7) = "możliwe straty lub zyski"
        alch(5, 2, 8) = "dalsza przyszłość"

        '5-3
        ' *5-3* Analiza sytuacji materialnej  *
        alch(5, 3, 1) = "czy mogę liczyć na nieoczekiwany uśmiech losu?"
        ' Layout alch(5, 3) fills eleven questions about material luck, none empty.
        alch(5, 3, 2) = "czy powinienem obawiać się przykrych rozczarowań?"
        alch(5, 3, 3) = "czy mogę liczyć na spadek?"
        alch(5, 3, 4) = "co przeszkadza mi w osiągnięciu powodzenia materialnego?"
        alch(5, 3, 5) = "czy są jacyś ludzie, którzy pomogą mi finansowo?"
        alch(5, 3, 6) = "czy mogę liczyć na korzystną pożyczkę lub kredyt?"
        alch(5, 3, 7) = "czy czekają mnie wygrane losowe?"
        alch(5, 3, 8) = "czy czekają mnie wygrane hazardowe?"
        alch(5, 3, 9) = "czy mogę liczyć na pieniądze z urzędu?"
        alch(5, 3, 10) = "czy moje inwestycje pomnożą mój stan posiadania?"
        alch(5, 3, 11) = "czy ryzykowne działania (inwestycje, ) będą dla mnie korzystne?"

        '5-4
        ' *5-4* Weryfikacja przed włożeniem pieniędzy w nowe przedsięwzięcie  *
        alch(5, 4, 1) = "ogólna sytuacja finansowa w chwili obecnej"
        ' Layout alch(5, 4) fills eleven positions, none empty, from the present financial state
        ' to the final development at 11.
        alch(5, 4, 2) = "rozwój sytuacji finansowej w najbliższym czasie"
        alch(5, 4, 3) = "rodzaj inwestycji"
        alch(5, 4, 4) = "jej opłacalność"
        alch(5, 4, 5) = "możliwy rozwój sytuacji"
        alch(5, 4, 6) = "zyski lub straty, jakie przyniesie"
        alch(5, 4, 7) = "ogólna sytuacja finansowa po dokonaniu inwestycji"
        alch(5, 4, 8) = "przewidywany czas uzyskania dochodu"
        alch(5, 4, 9) = "na co należy zwrócić szczególną uwagę"
        alch(5, 4, 10) = "problemy, które mogą wystąpić"
        alch(5, 4, 11) = "ostateczny rozwój sytuacji"

        '5-5
        ' *5-5* Analiza sytuacji polityczno-gospodarczej  *
        alch(5, 5, 1) = "jak w chwili obecnej faktycznie wyglada sytuacja firmy?"
        ' Layout alch(5, 5) fills eight questions about a firm's state, none empty.
        alch(5, 5, 2) = "jakie dziedziny działalności można udoskonalić?"
        alch(5, 5, 3) = "jak wygląda stan osobowy firmy?"
        alch(5, 5, 4) = "jak wyglada jej sytuacja urzędowo-prawna?"
        alch(5, 5, 5) = "jakie nowe działania należy przedsięwziąć?"
        alch(5, 5, 6) = "jak będzie układać się współpraca z innymi?"
        alch(5, 5, 7) = "jakie rezultaty finansowe można osiągnąć?"
        alch(5, 5, 8) = "na co należy położyć największy nacisk?"

        '5-6
        ' *5-6* Oszczędności i kupowanie  *
        alch(5, 6, 1) = "czy transakcja jest możliwa?"
        ' Layout alch(5, 6) fills five questions about a purchase, none empty.
        alch(5, 6, 2) = "czy to, co kupuję jest w dobrym stanie?"
        alch(5, 6, 3) = "czy jest to dobry moment na kupowanie?"
        alch(5, 6, 4) = "czy zakup jest wart żądanej ceny?"
        alch(5, 6, 5) = "czy będę zadowolony z zakupu?"

        '5-7
        ' *5-7* Ulokowanie funduszy  *
        alch(5, 7, 1) = "czy jest to odpowiedni moment na dokonywanie lokaty?"
        ' Layout alch(5, 7) fills four questions about a deposit, none empty.
        alch(5, 7, 2) = "jaki rodzaj lokaty jest dla mnie najkorzystniejszy?"
        alch(5, 7, 3) = "czy moja lokata będzie bezpieczna?"
        alch(5, 7, 4) = "czy przyniesie mi zyski?"

        '5-8
        ' *5-8* Charakterystyka poszukiwanego pracownika  *
        alch(5, 8, 1) = "czy decyzja o zatrudnieniu nowego pracownika jest słuszna?"
        ' Layout alch(5, 8) fills six questions about hiring, none empty.
        alch(5, 8, 2) = "jaki typ pracownika potrzebny jest mojej firmie?"
        alch(5, 8, 3) = "czym powinienem kierować się przy wyborze nowego pracownika?"
        alch(5, 8, 4) = "na jakie cechy charakteru powinienem zwrócić uwagę?"
        alch(5, 8, 5) = "jaki typ wykształcenia powinienem preferować?"
        alch(5, 8, 6) = "jaki rodzaj motywacji powinienem stosować?"

        '5-9
        ' *5-9* Spadek i podział majątku  *
        alch(5, 9, 1) = "w jaki sposób do sprawy podziału majątku podchodzi osoba pytająca?"
        ' Layout alch(5, 9) fills ten positions, none empty. Positions 1 and 2 give each side's
        ' approach to dividing property, and 3 and 4 what each side can do.
        alch(5, 9, 2) = "w jaki sposób do sprawy podziału majątku podchodzi partner osoby?"
        alch(5, 9, 3) = "co powinna uczynić osoba pytająca?"
        alch(5, 9, 4) = "co może uczynić jej partner?"
        alch(5, 9, 5) = "jak wyglada w chwili obecnej sytuacja materialna osoby pytającej?"
        alch(5, 9, 6) = "jak będzie wyglądać sytuacja materialna po dokonaniu podziału?"
        alch(5, 9, 7) = "na czyją pomoc można liczyć przy załatwianiu sprawy?"
        alch(5, 9, 8) = "czego należy się wystrzegać?"
        alch(5, 9, 9) = "jak długo będzie trwała sprawa?"
        alch(5, 9, 10) = "jaki będzie jej ostateczny rezultat?"

        '5-10
        ' *5-10* Ocena charakteru osoby, która ma zostać partnerem w biznesie (bo pasuje mi?, czy warto?)  *
        alch(5, 10, 1) = "jakie cechy charakteru będą mi pomagać w biznesie?"
        ' Layout alch(5, 10) fills eight questions, none empty. Helpful traits at 1 and hindering
        ' traits at 5 frame the middle questions.
        alch(5, 10, 2) = "jaki rodzaj działalności jest najbardziej wskazany dla mnie?"
        alch(5, 10, 3) = "czy potrafię współpracować z ludźmi?"
        alch(5, 10, 4) = "czy moje przedsięwzięcie przyniesie mi satysfakcję?"
        alch(5, 10, 5) = "jakie cechy charakteru mogą być utrudnieniem?"
        alch(5, 10, 6) = "gdzie nie wolno mi ryzykować?"
        alch(5, 10, 7) = "jakich ludzi powinienem się wystrzegać?"
        alch(5, 10, 8) = "na jakie zyski mogę liczyć?"

        '5-11
        ' *5-11* Szanse rozszerzenia wpływów  *
        alch(5, 11, 1) = "jakie są moje szanse na awans (rozszerzenie wpływów)?"
        ' Layout alch(5, 11) fills eight questions, none empty. Positions 7 and 8 give the near
        ' and far results of promotion.
        alch(5, 11, 2) = "czy odnajdę się na nowym stanowisku?"
        alch(5, 11, 3) = "jakie korzyści mi to przyniesie?"
        alch(5, 11, 4) = "czym dla mnie jest władza?"
        alch(5, 11, 5) = "jak ją wykorzystuję?"
        alch(5, 11, 6) = "czy nie grozi mi autokratyzm?"
        alch(5, 11, 7) = "jakie będą najbliższe skutki awansu (rozszerzenia wpływów)?"
        alch(5, 11, 8) = "jakie będą dalekosiężne rezultaty?"

        '5-12
        ' *5-12*  przyszłość spadek do Effektów  *
        alch(5, 12, 1) = "czy możesz liczyć na nieoczekiwane pieniądze?"
        ' Layout alch(5, 12) fills twelve questions, none empty, written in the second person,
        ' unlike the first-person questions of most layouts in this group.
        alch(5, 12, 2) = "czy możesz liczyć na nagrodę lub premię?"
        alch(5, 12, 3) = "czy możesz spodziewać się zysku w biznesie?"
        alch(5, 12, 4) = "czy należy spodziewać się straty gotówki lub innych dóbr materialnych?"
        alch(5, 12, 5) = "czy możesz liczyć na pomoc materialną od krewnych lub przyjaciół?"
        alch(5, 12, 6) = "czy wydarzy się coś niespodziewanego?"
        alch(5, 12, 7) = "czy to, co straciłeś wróci do ciebie?"
        alch(5, 12, 8) = "czy możesz liczyć na podwyżkę lub wzrost dochodów?"
        alch(5, 12, 9) = "czy możesz liczyć na pomnożenie majątku lub stanu posiadania?"
        alch(5, 12, 10) = "czy powinieneś obawiać się strat?"
        alch(5, 12, 11) = "w jaki sposób informacje zewnętrzne mogą wpłynąć na twoje dochody?"
        alch(5, 12, 12) = "co powinieneś robić, by nie zagroził ci finansowy zastój?"

        '5-13
        ' *5-13* Analiza dokonania transakcji kupna - sprzedaży  *
        alch(5, 13, 1) = "czy powinienem dokonać tej transakcji?"
        ' Layout alch(5, 13) fills five positions about a sale, none empty.
        alch(5, 13, 2) = "czy to, co sprzedaję trafi w dobre ręce?"
        alch(5, 13, 3) = "czy jest to sprzyjający moment do sprzedaży?"
        alch(5, 13, 4) = "czy proponowana cena jest współmierna do wartości tego, co sprzedaję?"
        alch(5, 13, 5) = "ostateczny rezultat transakcji"

        '5-14
        ' *5-14* Odnalezienie zgubionej lub skradzionej rzeczy  *
        alch(5, 14, 1) = "to, co zostało zagubione lub skradzione"
        ' Layout alch(5, 14) has eight positions with 3 and 6 empty.
        alch(5, 14, 2) = "miejsce, w którym się to znajdowało"
        alch(5, 14, 3) = ""
        alch(5, 14, 4) = "kto to uczynił"
        alch(5, 14, 5) = "w czyich rękach się to teraz znajduje?"
        alch(5, 14, 6) = ""
        alch(5, 14, 7) = "możliwości odzyskania straconych rzeczy"
        alch(5, 14, 8) = "ostateczny wynik sprawy"

        '5-15
        ' *5-15* Zapewnienie sobie sukcesów w działalności biznesowej  *
        alch(5, 15, 1) = "czym dla mnie jest sukces?"
        ' Layout alch(5, 15) fills five positions, none empty. It runs from what success means to
        ' the final result.
        alch(5, 15, 2) = "czy na obranej drodze mogę go osiągnąć?"
        alch(5, 15, 3) = "jakie działania go przyspieszą?"
        alch(5, 15, 4) = "czego należy unikać?"
        alch(5, 15, 5) = "ostateczny rezultat"

        '5-16
        ' *5-16* Osiągnięcie finansowej stabilizacji  *
        alch(5, 16, 1) = ""
        ' Layout alch(5, 16) has twelve positions: two spaces at 3, 6 and 9, "" elsewhere, and the
        ' key at 12.
        alch(5, 16, 2) = ""
        alch(5, 16, 3) = "  "
        alch(5, 16, 4) = ""
        alch(5, 16, 5) = ""
        alch(5, 16, 6) = "  "
        alch(5, 16, 7) = ""
        alch(5, 16, 8) = ""
        alch(5, 16, 9) = "  "
        alch(5, 16, 10) = ""
        alch(5, 16, 11) = ""
        ' The key pairs position p with p + 6 for p from 1 to 6; for example, 4 and 10 give the
        ' final result. Position 12 itself belongs to the last pair, 6 and 12, so its slot carries
        ' the key rather than its own meaning.
        alch(5, 16, 12) = "1, 7 - co z przeszłości wpływa na obecną sytuację materialną" & vbNewLine _
        & " - 2, 8 - jak obecnie wygląda sytuacja?" & vbNewLine _
        & " - 3, 9 - czego należy unikać?" & vbNewLine _
        & " - 4, 10 - jaki będzie ostateczny rezultat?" & vbNewLine _
        & " - 5, 11 - kto może pomóc?" & vbNewLine _
        & " - 6, 12 - kto może zaszkodzić?"

        '5-17
        ' *5-17* Analiza perspektyw zawodowych i wstępne działania  *
        alch(5, 17, 1) = "moja obecna sytuacja zawodowa?"
        ' Layout alch(5, 17) fills eight positions, none empty. It moves from the present work
        ' situation through limits and mistakes to the result after changes.
        alch(5, 17, 2) = "to, co wywiera na nia wpływ z przeszłości"
        alch(5, 17, 3) = "moje ograniczenia"
        alch(5, 17, 4) = "gdzie popełniam błąd?"
        alch(5, 17, 5) = "inne możliwości zawodowe"
        alch(5, 17, 6) = "sprawy, które należy zmodyfikować"
        alch(5, 17, 7) = "lęki, które ograniczają"
        alch(5, 17, 8) = "rezultat po modyfikacji"

        '5-18
        ' *5-18* Potrzeba założenia spółki, przyjęcia wspólnika, etc.  *
        alch(5, 18, 1) = "czy faktycznie sytuacja wymaga założenia spółki (przyjęcia wspólnika)?"
        ' Layout alch(5, 18) fills eight questions about taking on a partner, none empty.
        ' Positions 7 and 8 give the near and the further future of the cooperation.
        alch(5, 18, 2) = "w jaki sposób wpłynie to na sytuację firmy?"
        alch(5, 18, 3) = "jak ułożą się nasze relacje?"
        alch(5, 18, 4) = "jakim człowiekiem jest potencjalny wspólnik?"
        alch(5, 18, 5) = "jakie są jego oczekiwania?"
        alch(5, 18, 6) = "jakie są jego potancjały finansowo-zawodowe?"
        alch(5, 18, 7) = "jak ułoży się nasza współpraca w najbliższej przyszłości?"
        alch(5, 18, 8) = "jak ułoży się nasza współpraca w dalszej przyszłości?"

        '5-19
        ' *5-19* Gry losowe  *
        alch(5, 19, 1) = "czy w ogóle mam możliwość wygrania?"
        ' Layout alch(5, 19) fills five questions about games of chance, none empty.
        alch(5, 19, 2) = "co przyniosą mi gry losowe?"
        alch(5, 19, 3) = "co przyniosą mi gry hazardowe?"
        alch(5, 19, 4) = "czy mogę liczyć na wygrane rzeczowe?"
        alch(5, 19, 5) = "czy mogę liczyć na wygranie dużych sum?"

        '5-20
        ' *5-20* Co powinienem uczynić ze swoimi pieniędzmi i gdzie je inwestować  *
        alch(5, 20, 1) = "stosunek osoby pytającej do pieniędzy"
        ' Layout alch(5, 20), the last layout written, fills eight positions, none empty. Group 5
        ' ends at second index 20, and the method returns right after this block.
        alch(5, 20, 2) = "stosunek osoby pytającej do pracy"
        alch(5, 20, 3) = "obecna sytuacja materialna"
        alch(5, 20, 4) = "to, co osoba pytająca może zainwestować na poziomie finansowym"
        alch(5, 20, 5) = "to, co osoba pytająca powinna zainwestować na poziomie emocjonalnym"
        alch(5, 20, 6) = "skąd może pytający oczekiwać wsparcia?"
        alch(5, 20, 7) = "ewentualne utrudnienia i problemy"
        alch(5, 20, 8) = "rezultaty i możliwości, jakie pojawią się na skutek podjętych działań"
    End Sub

End Module
