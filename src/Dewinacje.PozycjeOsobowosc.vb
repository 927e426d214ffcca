Partial Module Dewinacje
    ''' <summary>
    ''' Fills the Alch table with position texts for card spreads in groups 6 to 12; no other
    ''' first-index value is written here. The index order is (group, spread, position), and
    ''' position numbering always starts at 1. Index 0 is never written in any dimension. Alch must
    ''' accept every index used below; the largest are 12 for the group, 70 for the spread (group
    ''' 10) and 25 for the position (spread 10, 70). There is no error handling, so an exception on
    ''' any line ends the sub and leaves every later entry unwritten. The lines run top to bottom
    ''' with no branching. If one index is written twice, the later text is the one kept. Every
    ''' value is a constant, so calling the sub again writes the same texts.
    ''' </summary>
    Public Sub WczytajUkłady2a()
                                ' The seven chakra texts run from crown at position 1 down to root
                                ' at position 7. The legend at Alch(10, 28, 21) uses the same
                                ' order, so reordering these means rewording that legend too.
                                Alch(6, 1, 1) = "czakra koronna (sahasrara)"
                                ' Spread (6, 1) writes seven entries, positions 1 to 7, with no
                                ' empty slot. The 21 positions of spread (10, 28) fold back onto
                                ' these seven by (p - 1) Mod 7 + 1. Position 15 gives 14 Mod 7 + 1
                                ' = 1, the crown chakra, and position 20 gives 19 Mod 7 + 1 = 6,
                                ' the sexual chakra. That fold assumes exactly seven entries here,
                                ' so adding or removing one breaks the correspondence with the
                                ' legend.
                                Alch(6, 1, 2) = "czakra trzeciego oka (adżina)"
                                Alch(6, 1, 3) = "czakra gardła (wisuddha)"
                                Alch(6, 1, 4) = "czakra serca (anahata)"
                                Alch(6, 1, 5) = "czakra splotu słonecznego (manipura)"
                                Alch(6, 1, 6) = "czakra seksualna (swadhisthana)"
                                Alch(6, 1, 7) = "czakra kości ogonowej (muladhara)"

                                'ciąża

                                Alch(6, 2, 1) = "możliwość poczęcia u partnerki"
                                ' Spread (6, 2) fills positions 1 to 6 with text in each.
                                ' Positions 1 and 2 pair the female and male partner, and 3 and 4
                                ' pair the parents and the child. Positions 5 and 6 are one-word
                                ' questions about a boy or a girl. The section remark above reads
                                ' the same as the one above spread (8, 12), so remarks don't
                                ' identify a spread; the (group, spread) pair does.
                                Alch(6, 2, 2) = "możliwość poczęcia u partnera"
                                Alch(6, 2, 3) = "sprzyjający moment dla rodziców"
                                Alch(6, 2, 4) = "sprzyjający moment dla dziecka"
                                Alch(6, 2, 5) = "chłopiec?"
                                Alch(6, 2, 6) = "dziewczynka?"

                                'depresja

                                Alch(6, 3, 1) = ""
                                ' Spread (6, 3) runs to position 8, but positions 1, 3 and 6 hold
                                ' empty strings, so text sits in five of its eight slots. A caller
                                ' that walks positions until it meets the first empty text would
                                ' stop at position 1 and see nothing. The highest written index,
                                ' 8, is not marked anywhere in the data and has to be known by
                                ' other means.
                                Alch(6, 3, 2) = "przyczyny wewnętrzne zaistnienia depresji"
                                ' Some positions are written as empty strings instead of being
                                ' left out. Deleting such a line leaves the slot at whatever it
                                ' held before, which for an untouched String element is Nothing.
                                ' In Visual Basic, Nothing = "" compares True, but Is Nothing and
                                ' .Length treat the two differently, and .Length on Nothing
                                ' throws.
                                Alch(6, 3, 3) = ""
                                ' Internal causes sit at position 2 and external causes at
                                ' position 4, each followed by an empty slot. The present state at
                                ' 5 comes before the actions at 7 and the later state at 8. Each
                                ' label is tied to its number alone, so moving one of these
                                ' entries changes which card a caller reads as the cause, the
                                ' present or the outcome.
                                Alch(6, 3, 4) = "przyczyny zewnętrzne zaistnienia depresji"
                                Alch(6, 3, 5) = "stan w chwili obecnej"
                                Alch(6, 3, 6) = ""
                                Alch(6, 3, 7) = "działania, które należy podjąć w celu usunięcia depresji"
                                Alch(6, 3, 8) = "stan w dalszej przyszłości"


                                'dieta

                                Alch(6, 4, 1) = "dieta, która  nie wymaga żadnych ograniczeń"
                                ' Position 1, just above, has two spaces between "która" and
                                ' "nie". A search or comparison that expects one space there won't
                                ' match it. Trimming doesn't help, because the spaces are inside
                                ' the text and not at its ends. The spread lists eight diets at
                                ' positions 1 to 8, none of them empty.
                                Alch(6, 4, 2) = "dieta z przewagą nabiału"
                                Alch(6, 4, 3) = "dieta niskokaloryczna"
                                Alch(6, 4, 4) = "dieta wegetariańska"
                                Alch(6, 4, 5) = "dieta wysokokaloryczna"
                                Alch(6, 4, 6) = "dieta z przewagą warzyw i owoców"
                                Alch(6, 4, 7) = "dieta bezcukrowa"
                                Alch(6, 4, 8) = "dieta oczyszczająca organizm"

                                'epilepsja

                                Alch(6, 5, 1) = "czynniki dziedziczne, predyspozycje chorobowe"
                                ' Spread (6, 5) fills positions 1 to 7, and position 3 is an empty
                                ' string. Its last text, "ostateczny rezultat", is identical to
                                ' (7, 1, 4), (7, 10, 7), (8, 16, 8) and (9, 2, 9). A lookup by
                                ' this text therefore finds five spreads, at positions 7, 4, 7, 8
                                ' and 9.
                                Alch(6, 5, 2) = "wpływ psychiki na zdrowie"
                                Alch(6, 5, 3) = ""
                                Alch(6, 5, 4) = "czynniki zewnętrzne, środowiskowe"
                                Alch(6, 5, 5) = "stan na dzień dzisiejszy"
                                Alch(6, 5, 6) = "rozwój choroby bądź jej zahamowanie"
                                Alch(6, 5, 7) = "ostateczny rezultat"

                                'kuracja

                                Alch(6, 6, 1) = "znaczenie kuracji dla organizmu"
                                ' Spread (6, 6) has seven positions, all with text. The last two
                                ' split the results into visible ones at 6 and hidden or side
                                ' effects at 7. Swapping these indexes would swap which card is
                                ' read as the side effect, and the texts give no other clue to
                                ' their order.
                                Alch(6, 6, 2) = "skuteczność doboru terapii"
                                Alch(6, 6, 3) = "podświadome bloki pytającego utrudniające kurację"
                                Alch(6, 6, 4) = "ewentualne wspomaganie dodatkowe"
                                Alch(6, 6, 5) = "gotowość organizmu do przyjęcia terapii"
                                Alch(6, 6, 6) = "rezultaty jawne (widoczne)"
                                Alch(6, 6, 7) = "rezultaty ukryte (uboczne)"

                                'medycyna komplementarna

                                Alch(6, 7, 1) = "mój stan ciała, zdrowia"
                                ' Spread (6, 7) runs to position 8 with positions 6 and 7 empty,
                                ' and its questions are in the first person. Spread (6, 19) has
                                ' the same size and the same two gaps but speaks of "danej osoby".
                                ' Its positions 4 and 5 come in the reverse order: here 4 is what
                                ' is done wrong and 5 what is done well. An index can't be carried
                                ' from one of these spreads to the other without checking the
                                ' text.
                                Alch(6, 7, 2) = "co wzmacnia moje ciało"
                                Alch(6, 7, 3) = "co osłabia moje ciało"
                                Alch(6, 7, 4) = "co robię źle, szkodząc sobie"
                                Alch(6, 7, 5) = "co robię dobrze, wzmacniając siebie"
                                Alch(6, 7, 6) = ""
                                Alch(6, 7, 7) = ""
                                Alch(6, 7, 8) = "co czeka moje zdrowie w dalszej przyszłości"

                                'ogólnie o zdrowiu

                                Alch(6, 8, 1) = "sytuacja zdrowotna w chwili obecnej"
                                ' Spread (6, 8) has nine positions, and position 8 is its one
                                ' empty slot. Its last text, "stan zdrowia w dalszej przyszłości",
                                ' is repeated at (6, 10, 7). The same label thus ends two spreads
                                ' of different sizes, 9 and 7, at different indexes.
                                Alch(6, 8, 2) = "stan układu odpornościowego organizmu"
                                Alch(6, 8, 3) = "ogólna kondycja"
                                Alch(6, 8, 4) = "funkcjonowanie układów wewnętrznych w najbliższej przyszłości"
                                Alch(6, 8, 5) = "funkcjonowanie układów zewnętrznych w najbliższej przyszłości"
                                Alch(6, 8, 6) = "najdelikatniejsza część organizmu"
                                Alch(6, 8, 7) = "co mogę zrobić dla mego zdrowia?"
                                Alch(6, 8, 8) = ""
                                Alch(6, 8, 9) = "stan zdrowia w dalszej przyszłości"

                                'uzaleznienia

                                Alch(6, 9, 1) = "co jest przyczyną mego uzależnienia?"
                                ' Spread (6, 9) fills positions 1 to 6 with first-person questions
                                ' and has no empty slot. A count of its non-empty entries
                                ' therefore equals its highest index, 6, which is not true of
                                ' spreads with blanks such as (6, 3), where the count is 5 and the
                                ' highest index is 8.
                                Alch(6, 9, 2) = "przed czym uciekam w świat uzywek?"
                                Alch(6, 9, 3) = "co utrudnia mi samodzielne uporanie się z nałogiem?"
                                Alch(6, 9, 4) = "jak wyglada mój ogólny stan zdrowia?"
                                Alch(6, 9, 5) = "jaki rodzaj terapii powinienem zastosować?"
                                Alch(6, 9, 6) = "jakie inne problemy powinienem rozwiązać?"

                                'chirurgia

                                Alch(6, 10, 1) = "czy operacja jest konieczna?"
                                ' Spread (6, 10) has seven positions, all filled. The text at
                                ' position 2 is the text of (6, 12, 1) with "pytającego" added. A
                                ' test for exact equality treats the two as different labels,
                                ' while a prefix or "contains" test would match them.
                                Alch(6, 10, 2) = "ogólna kondycja fizyczna pytającego"
                                Alch(6, 10, 3) = "co można innego uczynić dla poprawy stanu zdrowia?"
                                Alch(6, 10, 4) = "warunki i okoliczności wykonania operacji"
                                Alch(6, 10, 5) = "przebieg operacji"
                                Alch(6, 10, 6) = "rekonwalescencja"
                                Alch(6, 10, 7) = "stan zdrowia w dalszej przyszłości"

                                'dzieciństwo do lat 11

                                Alch(6, 11, 1) = "problemy zdrowotne okołoporodowe"
                                ' Spread (6, 11) runs to position 15. Text sits at 1, 2, 3, 7, 11
                                ' and 15, so from position 3 onward the filled slots are four
                                ' apart. Position 14 is two spaces and the other eight slots are
                                ' empty. A test against "" counts 7 non-empty slots (the six texts
                                ' plus position 14), while a whitespace-aware test counts 6.
                                Alch(6, 11, 2) = "czynniki dziedziczne"
                                Alch(6, 11, 3) = "choroby wieku dziecięcego"
                                Alch(6, 11, 4) = ""
                                Alch(6, 11, 5) = ""
                                Alch(6, 11, 6) = ""
                                Alch(6, 11, 7) = "stan narządów wewnętrznych"
                                Alch(6, 11, 8) = ""
                                Alch(6, 11, 9) = ""
                                Alch(6, 11, 10) = ""
                                Alch(6, 11, 11) = "stan zdrowia w przyszłości"
                                Alch(6, 11, 12) = ""
                                Alch(6, 11, 13) = ""
                                ' This text is two spaces, not empty. A test with = "" or
                                ' String.IsNullOrEmpty sees it as a real label, while
                                ' String.IsNullOrWhiteSpace or a trimmed comparison treats it as
                                ' blank.
                                Alch(6, 11, 14) = "  "
                                Alch(6, 11, 15) = "czynniki zewnętrzne wpływające na zdrowie"

                                'rekonwalescencja

                                Alch(6, 12, 1) = "ogólna kondycja fizyczna"
                                ' Spread (6, 12) fills six positions. Its last text is "rezultat
                                ' ostateczny", with the words in the reverse order from the
                                ' "ostateczny rezultat" used in other spreads. Matching by exact
                                ' text keeps the two apart, so a search for one wording misses the
                                ' other.
                                Alch(6, 12, 2) = "ogólny stan psychiczny"
                                Alch(6, 12, 3) = "zdolności regeneracyjne organizmu"
                                Alch(6, 12, 4) = "przebieg procesu rekonwalescencji"
                                Alch(6, 12, 5) = "wpływ stanu psychicznego na rekonwalescencję"
                                Alch(6, 12, 6) = "rezultat ostateczny"

                                'lekowa kuracja

                                Alch(6, 13, 1) = "czy lek jest dobrze dobrany?"
                                ' Spread (6, 13) has three positions, each a question ending in
                                ' "?". Together with (10, 24), it has the fewest positions written
                                ' in this sub. A fixed layout that expects a larger minimum would
                                ' leave slots without a label.
                                Alch(6, 13, 2) = "czy będzie skuteczny?"
                                Alch(6, 13, 3) = "jakie wywoła ewentualne skutki uboczne?"

                                'przeciwwskazania, klopoty ze zdrowiem

                                Alch(6, 14, 1) = "ogólne siły witalne organizmu"
                                ' Spread (6, 14) has five positions, all filled. Position 4 covers
                                ' two cases, surgery or drug treatment, in one text. Position 5 is
                                ' about convalescence, which also has a spread of its own at (6,
                                ' 12), with six positions.
                                Alch(6, 14, 2) = "kondycja układu krwionośnego"
                                Alch(6, 14, 3) = "wskazania lub przeciwskazania do zabiegu"
                                Alch(6, 14, 4) = "rezultat operacji lub podjętego leczenia farmakologicznego"
                                Alch(6, 14, 5) = "przebieg rekonwalescencji"

                                'kuracja - fazy

                                Alch(6, 15, 1) = "czy terapia jest prawidłowo dobrana do potrzeb mojego organizmu?"
                                ' Spread (6, 15) holds five first-person questions at positions 1
                                ' to 5, with no gaps. The phases run in reading order: choice of
                                ' therapy, readiness, early results, effectiveness and long-term
                                ' results. Position number and time order agree, so renumbering
                                ' would also reorder the phases.
                                Alch(6, 15, 2) = "czy jestem gotów do odbycia terapii?"
                                Alch(6, 15, 3) = "jakie będą początkowe rezultaty?"
                                Alch(6, 15, 4) = "czy terapia będzie skuteczna?"
                                Alch(6, 15, 5) = "jakie będą długofalowe rezultaty?"

                                'medycyna niekonwencjonalna

                                Alch(6, 16, 1) = "czy moje schorzenie potrzebuje terapii niekonwencjonalnej?"
                                ' Spread (6, 16) holds five questions, positions 1 to 5. Position
                                ' 5 carries a bracketed aside inside the question text itself. Any
                                ' display that strips or splits on brackets would therefore change
                                ' what that label says.
                                Alch(6, 16, 2) = "jaki rodzaj terapii będzie pomocny?"
                                Alch(6, 16, 3) = "jaka będzie reakcja organizmu?"
                                Alch(6, 16, 4) = "jaka będzie skuteczność?"
                                Alch(6, 16, 5) = "kto może mi pomóc (jaki rodzaj naturoterapeuty)?"

                                'choroby, profilaktyka

                                Alch(6, 17, 1) = "jaki jest mój stosunek do ciała?"
                                ' Spread (6, 17) has 13 positions with no gaps. Positions 5 to 12
                                ' each ask whether a given kind of risk threatens, eight risk
                                ' questions in all (12 - 5 + 1 = 8). Position 13 closes the spread
                                ' with what can be done. Position 11 uses "zagrażają" where the
                                ' others use "grożą", so a search on the shared phrase finds seven
                                ' of the eight.
                                Alch(6, 17, 2) = "czy należycie troszczę się o swoje zdrowie?"
                                Alch(6, 17, 3) = "czy moje zdrowie jest obciążone dziedzicznie?"
                                Alch(6, 17, 4) = "czy moje zdrowie jest narażone na negatywne czynniki środowiskowe?"
                                Alch(6, 17, 5) = "czy grożą mi choroby nagłe?"
                                Alch(6, 17, 6) = "czy grożą mi wypadki?"
                                Alch(6, 17, 7) = "czy grożą mi choroby zakaźne?"
                                Alch(6, 17, 8) = "czy grożą mi choroby przewodu pokarmowego?"
                                Alch(6, 17, 9) = "czy grożą mi choroby układu krążenia?"
                                Alch(6, 17, 10) = "czy grożą mi choroby układu moczopłciowego?"
                                Alch(6, 17, 11) = "czy zagrażają mi problemy zdrowotne związane ze zmysłami?"
                                Alch(6, 17, 12) = "czy grożą mi choroby przewlekłe?"
                                Alch(6, 17, 13) = "co mogę uczynić dla zachowania i poprawy stanu zdrowia?"

                                'stan zdrowia

                                Alch(6, 18, 1) = "ogólny stan organizmu"
                                ' Spread (6, 18) has nine positions. Position 1 is the general
                                ' state of the body, and positions 2 to 9 are eight separate body
                                ' systems, so the number of systems is one less than the number of
                                ' positions.
                                Alch(6, 18, 2) = "stan układu oddechowego"
                                Alch(6, 18, 3) = "stan psychiczno-neurologiczny"
                                Alch(6, 18, 4) = "stan układu krążenia"
                                Alch(6, 18, 5) = "stan kostno mięśniowy"
                                Alch(6, 18, 6) = "stan przewodu pokarmowego"
                                Alch(6, 18, 7) = "stan układu moczopłciowego"
                                Alch(6, 18, 8) = "stan układu hormonalnego"
                                Alch(6, 18, 9) = "stan układu immunologicznego"

                                'aspekty medyczne

                                Alch(6, 19, 1) = "ogólny stan ciała i zdrowia"
                                ' Spread (6, 19) follows the shape of (6, 7): eight positions,
                                ' with 6 and 7 empty and the same topics in third-person wording.
                                ' The match is not exact. Positions 4 and 5 swap good and bad
                                ' habits, and position 8 speaks of the life path, not of future
                                ' health.
                                Alch(6, 19, 2) = "co wzmacnia zdrowie danej osoby"
                                Alch(6, 19, 3) = "co osłabia stan zdrowia danej osoby"
                                Alch(6, 19, 4) = "co dana osoba robi dobrze w tej sferze"
                                Alch(6, 19, 5) = "co dana osoba robi źle, czym sobie szkodzi"
                                Alch(6, 19, 6) = ""
                                Alch(6, 19, 7) = ""
                                Alch(6, 19, 8) = "dokąd prowadzi droga życiowa danej osoby"

                                'biorytm

                                Alch(6, 20, 1) = "czy mój zegar biologiczny jest zgodny z zewnętrznym?"
                                ' Spread (6, 20) has seven positions, all questions. Position 4 is
                                ' the one without a closing "?". A rule that recognises a question
                                ' by its last character would miss that entry alone.
                                Alch(6, 20, 2) = "kiedy zaczyna się mój szczyt aktywności fizycznej?"
                                Alch(6, 20, 3) = "kiedy zaczyna się szczyt mojej aktywności intelektualnej?"
                                Alch(6, 20, 4) = "kiedy zaczyna się szczyt mojej aktywności psychicznej"
                                Alch(6, 20, 5) = "czy jestem skowronkiem (aktywność poranna)?"
                                Alch(6, 20, 6) = "czy jestem sową (aktywność wieczorna)?"
                                Alch(6, 20, 7) = "czy mój zegar biologiczny funkcjonuje tak samo niezależnie od pory roku?"

                                'urzad

                                Alch(7, 1, 1) = "co osoba pytająca może zrobić dla pozytywnego załatwienia sprawy?"
                                ' Group 7 starts here and fills spreads 1 to 10. Spread (7, 1) has
                                ' four positions. Position 3 is word for word the same as (8, 16,
                                ' 4), and position 4 is the shared "ostateczny rezultat", so
                                ' neither text is unique to this spread.
                                Alch(7, 1, 2) = "jaką linię postępowania wybrać w urzędzie?"
                                Alch(7, 1, 3) = "co może pomóc w załatwieniu sprawy?"
                                Alch(7, 1, 4) = "ostateczny rezultat"

                                'podróż

                                Alch(7, 2, 1) = "czy planowany wyjazd dojdzie do skutku?"
                                ' Spread (7, 2) has nine positions, all filled. Its position 4,
                                ' "jak przebiegnie podróż?", appears again as (7, 7, 2) and (7, 8,
                                ' 3). Three spreads place the same question at three different
                                ' indexes, 4, 2 and 3, so a position number carries no meaning
                                ' across spreads. Position 9, "dalsza przyszłość", is likewise
                                ' shared with (8, 6, 9) and (8, 20, 6).
                                Alch(7, 2, 2) = "jakie formalności należy załatwić?"
                                Alch(7, 2, 3) = "co lub kto może mi w tym pomóc?"
                                Alch(7, 2, 4) = "jak przebiegnie podróż?"
                                Alch(7, 2, 5) = "co czeka mnie po przybyciu na miejsce?"
                                Alch(7, 2, 6) = "na jakie warunki mieszkaniowe mogę liczyć?"
                                Alch(7, 2, 7) = "jaka będzie moja sytuacja materialna?"
                                Alch(7, 2, 8) = "czy zasymiluję się do nowych warunków?"
                                Alch(7, 2, 9) = "dalsza przyszłość"

                                'goscie

                                Alch(7, 3, 1) = "spodziewani lub nieoczekiwani goście"
                                ' Spread (7, 3) has seven positions, and position 5 is empty. The
                                ' guests themselves are at position 1 and their departure at 7,
                                ' the first and last written indexes. The visit's effects on home
                                ' and finances sit at 2 and 3.
                                Alch(7, 3, 2) = "wpływ wizyty na sytuację domową"
                                Alch(7, 3, 3) = "wpływ wizyty na sytuację materialną"
                                Alch(7, 3, 4) = "stosunek gości do gospodarzy"
                                Alch(7, 3, 5) = ""
                                Alch(7, 3, 6) = "przebieg wizyty"
                                Alch(7, 3, 7) = "wyjazd gości"

                                'wycieczka

                                Alch(7, 4, 1) = "cel podróży"
                                ' Spread (7, 4) fills ten positions. "przebieg podróży" at
                                ' position 4 appears again as (7, 5, 3) and (7, 9, 4). Benefits
                                ' are split in two, personal at 5 and material at 10, the last
                                ' index.
                                Alch(7, 4, 2) = "formalności, których należy dopełnić"
                                Alch(7, 4, 3) = "stosunek osób urzędowych"
                                Alch(7, 4, 4) = "przebieg podróży"
                                Alch(7, 4, 5) = "korzyści osobiste z podróży"
                                Alch(7, 4, 6) = "stopień zrealizowania planów związanych z podróżą"
                                Alch(7, 4, 7) = "osoby spotkane w podróży"
                                Alch(7, 4, 8) = "osoby, na których pomoc można liczyć"
                                Alch(7, 4, 9) = "sytuacja po przybyciu do miejsca docelowego"
                                Alch(7, 4, 10) = "korzyści materialne z podróży"

                                'urlop

                                Alch(7, 5, 1) = "możliwości urlopowe"
                                ' Spread (7, 5) has eleven positions, all filled. They follow the
                                ' holiday in time order, from the options at 1 and the
                                ' preparations at 2 to the return journey at 10. Acquaintances
                                ' made on the way continue at 11, so position 11 is the one entry
                                ' that looks past the return.
                                Alch(7, 5, 2) = "przygotowania"
                                Alch(7, 5, 3) = "przebieg podróży"
                                Alch(7, 5, 4) = "warunki pobytu"
                                Alch(7, 5, 5) = "atrakcyjność miejsca"
                                Alch(7, 5, 6) = "zawarte znajomości"
                                Alch(7, 5, 7) = "rozrywki"
                                Alch(7, 5, 8) = "utrudnienia"
                                Alch(7, 5, 9) = "odpoczynek"
                                Alch(7, 5, 10) = "podróż powrotna"
                                Alch(7, 5, 11) = "kontynuacja zawartych znajomości"

                                'podroz, wyjazd

                                Alch(7, 6, 1) = "czy powinienem udać się w podróż?"
                                ' Spread (7, 6) holds thirteen questions at positions 1 to 13,
                                ' with no gaps. Positions 3 and 6 both ask about meeting someone
                                ' interesting, once on the way and once on arrival, and differ
                                ' only in their closing phrase. Position 12 asks whether those
                                ' acquaintances will last, and 13 is the return.
                                Alch(7, 6, 2) = "jak przebiegnie droga?"
                                Alch(7, 6, 3) = "czy poznam kogoś interesującego w podróży?"
                                Alch(7, 6, 4) = "czy wyjazd przyniesie mi korzyści materialne?"
                                Alch(7, 6, 5) = "czy grożą mi jakieś niebezpieczeństwa?"
                                Alch(7, 6, 6) = "czy poznam kogoś interesującego po przybyciu na miejsce?"
                                Alch(7, 6, 7) = "jak długo będzie trwał wyjazd?"
                                Alch(7, 6, 8) = "co będzie się działo w domu pod moją nieobecność?"
                                Alch(7, 6, 9) = "jakie korzyści osobiste przyniesie mi ten wyjazd?"
                                Alch(7, 6, 10) = "czy pojawią się jakieś problemy zdrowotne w czasie wyjazdu?"
                                Alch(7, 6, 11) = "czy odniosę jakieś korzyści intelektualne z tego wyjazdu?"
                                Alch(7, 6, 12) = "czy zawarte znajomości będą kontynuowane później?"
                                Alch(7, 6, 13) = "kiedy i jak przebiegnie powrót?"

                                'wyprawa

                                Alch(7, 7, 1) = "czy wyjazd dojdzie do skutku?"
                                ' Spread (7, 7) has eight questions. Position 1 here, (7, 2, 1)
                                ' and (7, 8, 1) all ask whether the trip will take place, each in
                                ' a different wording. The same question is therefore not one
                                ' shared text, and an exact-text match links none of them.
                                Alch(7, 7, 2) = "jak przebiegnie podróż?"
                                Alch(7, 7, 3) = "czy wyjazd sprawi mi przyjemność?"
                                Alch(7, 7, 4) = "czy nie grożą mi wypadki i choroby podczas wyjazdu?"
                                Alch(7, 7, 5) = "jakich wrażeń dostarczy mi wyjazd?"
                                Alch(7, 7, 6) = "czy poznam interesujących ludzi?"
                                Alch(7, 7, 7) = "jak przebiegnie powrót?"
                                Alch(7, 7, 8) = "czy utrzymam kontakty z poznanymi ludźmi?"

                                'wyjazd, podróż

                                Alch(7, 8, 1) = "czy w ogóle dojdzie do wyjazdu?"
                                ' Spread (7, 8) has ten positions. Position 9 has no closing "?",
                                ' while the other nine do. From position 4 onward the questions
                                ' are about life after arrival, and from 5 about the new country,
                                ' with settling there for good at 10.
                                Alch(7, 8, 2) = "jakie przeszkody należy jeszcze pokonać?"
                                Alch(7, 8, 3) = "jak przebiegnie podróż?"
                                Alch(7, 8, 4) = "co czeka mnie od razu po przyjeździe?"
                                Alch(7, 8, 5) = "jakie będą moje warunki mieszkaniowe w nowym kraju?"
                                Alch(7, 8, 6) = "czy będę miał pracę?"
                                Alch(7, 8, 7) = "jakie przeszkody trzeba będzie pokonać za granicą?"
                                Alch(7, 8, 8) = "jak będzie wyglądała moja sytuacja materialna?"
                                Alch(7, 8, 9) = "jak długo pozostanę za granicą"
                                Alch(7, 8, 10) = "czy osiądę tam na stałe?"

                                'zle nastawienie

                                Alch(7, 9, 1) = "intencje zapraszającego"
                                ' Spread (7, 9) has seven positions. Position 5 is empty and sits
                                ' between the outbound journey at 4 and the stay at 6. Positions 1
                                ' to 3 are about the host's intentions, terms and repayment.
                                Alch(7, 9, 2) = "warunki jakie nam zaproponuje"
                                Alch(7, 9, 3) = "sposób, w jaki możemy się zrewanżować"
                                Alch(7, 9, 4) = "przebieg podróży"
                                Alch(7, 9, 5) = ""
                                Alch(7, 9, 6) = "pobyt"
                                Alch(7, 9, 7) = "podróż powrotna"

                                'niebezpieczenstwa podrozuj
                                Alch(7, 10, 1) = "ewentualne niebezpieczeństwa podczas podróży"
                                ' Spread (7, 10) has seven positions and is the last spread of
                                ' group 7. Position 4, "sedno sprawy", has the same text as (10,
                                ' 11, 4), and position 7 is the shared "ostateczny rezultat".
                                Alch(7, 10, 2) = "błędy, jakie można popełnić"
                                Alch(7, 10, 3) = "niepowodzenia i negatywne tendencje"
                                Alch(7, 10, 4) = "sedno sprawy"
                                Alch(7, 10, 5) = "optymalny sposób postępowania"
                                Alch(7, 10, 6) = "co pozwoli uniknąć niepowodzenia?"
                                Alch(7, 10, 7) = "ostateczny rezultat"

                                'żona, mąż, wspólnik

                                Alch(8, 1, 1) = "temperament"
                                ' Group 8 starts here and fills spreads 1 to 20. Spread (8, 1) has
                                ' four positions, all short noun phrases. No text names a person;
                                ' the spouse or partner appears only in the section remark, which
                                ' is a source comment and isn't stored.
                                Alch(8, 1, 2) = "cechy zewnętrzne, łatwo dostrzegalne przez otoczenie"
                                Alch(8, 1, 3) = "cechy wewnętrzne, ukryte"
                                Alch(8, 1, 4) = "predyspozycje i uzdolnienia"

                                'rodzenstwo

                                Alch(8, 2, 1) = "w jaki sposób na rodzeństwo wpływa przeszłość?"
                                ' In spread (8, 2), the distinct texts are those at positions 1,
                                ' 2, 3, 4 and 7. Eight slots minus three repeats leaves 5 distinct
                                ' labels. A display that removes duplicate texts would show five
                                ' rows for this eight-card spread.
                                Alch(8, 2, 2) = "jak w tej chwili wygląda wzajemna relacja?"
                                Alch(8, 2, 3) = "co osoba pytająca może zrobić w celu poprawienia sytuacji?"
                                Alch(8, 2, 4) = "jak będą wyglądać wzajemne stosunki w przyszłości?"
                                ' Positions 5, 6 and 8 carry the same texts as positions 1, 2 and
                                ' 4. Texts such as "ostateczny rezultat" also recur across many
                                ' spreads. A text therefore never identifies its spread or
                                ' position, and code that needs them must keep the indexes.
                                Alch(8, 2, 5) = "w jaki sposób na rodzeństwo wpływa przeszłość?"
                                Alch(8, 2, 6) = "jak w tej chwili wygląda wzajemna relacja?"
                                Alch(8, 2, 7) = "czego można się spodziewać po bracie (siostrze)?"
                                Alch(8, 2, 8) = "jak będą wyglądać wzajemne stosunki w przyszłości?"

                                'konflikt

                                Alch(8, 3, 1) = "to, co spowodowało konflikt"
                                ' Spread (8, 3) has six positions about a family conflict.
                                ' Positions 4 and 5 are a pair of questions, who should give way
                                ' and who should reach out first. The cause is at 1 and what leads
                                ' to agreement at 6, the first and last indexes.
                                Alch(8, 3, 2) = "ukryte pobudki kierujące rodziną"
                                Alch(8, 3, 3) = "stan na daną chwilę"
                                Alch(8, 3, 4) = "kto powinien ustąpić?"
                                Alch(8, 3, 5) = "kto powinien wyciągnąć rękę?"
                                Alch(8, 3, 6) = "to, co przyczyni się do zgody"

                                'dom, mieszkanie

                                Alch(8, 4, 1) = "stosunek osoby pytającej do mieszkania czy domu"
                                ' Spread (8, 4) has eight positions, all filled. They run from the
                                ' questioner's attitude to the home at 1, through its condition
                                ' and equipment at 2 to 4, to moves at 6, unexpected changes at 7
                                ' and the carrying out of planned changes at 8.
                                Alch(8, 4, 2) = "stan materialny w jakim znajduje się mieszkanie"
                                Alch(8, 4, 3) = "ewentualna potrzeba dokonania modernizacji czy remontu"
                                Alch(8, 4, 4) = "stan sprzętów i urządzeń domowych"
                                Alch(8, 4, 5) = "zmiany strukturalne w domu"
                                Alch(8, 4, 6) = "możliwe lub konieczne przeprowadzki"
                                Alch(8, 4, 7) = "nieoczekiwane zmiany"
                                Alch(8, 4, 8) = "realizacja planowanych zmian"

                                'stosunek do rodziny

                                Alch(8, 5, 1) = "podświadomy stosunek do rodziny osoby pytającej"
                                ' Spread (8, 5) has nine positions. The mother at 2 and the father
                                ' at 3 come before other relatives at 4. The two "echa" entries
                                ' split childhood at 5 from youth at 6, and the last three are
                                ' about what to change, what to accept and the result.
                                Alch(8, 5, 2) = "wpływ matki"
                                Alch(8, 5, 3) = "wpływ ojca"
                                Alch(8, 5, 4) = "wpływ innych członków rodziny (rodzeństwa, dziadków itp.)"
                                Alch(8, 5, 5) = "echa dzieciństwa"
                                Alch(8, 5, 6) = "echa młodości"
                                Alch(8, 5, 7) = "co osoba pytająca może zmienić?"
                                Alch(8, 5, 8) = "co osoba pytająca powinna zaakceptować?"
                                Alch(8, 5, 9) = "rezultat wprowadzonych zmian"

                                'rozwoj

                                Alch(8, 6, 1) = "kierunek rozwoju duchowego"
                                ' Spread (8, 6) runs to position 9, with 7 and 8 empty. Its last
                                ' text, "dalsza przyszłość", also ends (7, 2) and (8, 20), at
                                ' indexes 9 and 6. The section remark above reads the same as the
                                ' one above (10, 52).
                                Alch(8, 6, 2) = "zdolności intelektualne"
                                Alch(8, 6, 3) = "optymalny kierunek kształcenia się"
                                Alch(8, 6, 4) = "relacje z najbliższym otoczeniem"
                                Alch(8, 6, 5) = "kontakty koleżeńskie"
                                Alch(8, 6, 6) = "sprawy uczuciowe"
                                Alch(8, 6, 7) = ""
                                Alch(8, 6, 8) = ""
                                Alch(8, 6, 9) = "dalsza przyszłość"

                                'kochankowie

                                Alch(8, 7, 1) = "jaki jest mój stosunek do byłego związku?"
                                ' Spread (8, 7) has seven questions. Positions 1 and 2 pair the
                                ' questioner's and the ex-partner's attitude to the former
                                ' relationship. Positions 3 and 4 pair what still connects them
                                ' and what now divides them.
                                Alch(8, 7, 2) = "jaki jest stosunek do byłego związku mojego ekspartnera?"
                                Alch(8, 7, 3) = "co nas jeszcze łączy?"
                                Alch(8, 7, 4) = "co nas teraz dzieli?"
                                Alch(8, 7, 5) = "na jakiej płaszczyźnie powinniśmy budować swoje relacje?"
                                Alch(8, 7, 6) = "jak będą się rozwijać nasze kontakty?"
                                Alch(8, 7, 7) = "czego należy unikać?"

                                'korzenie

                                Alch(8, 8, 1) = "czy powinienem szukać swoich korzeni?"
                                ' Spread (8, 8) has six questions that build on each other.
                                ' Position 5 asks which country, which depends on position 4
                                ' asking whether the ancestors came from abroad, and position 6
                                ' asks about relatives in that country. Reordering them would
                                ' break the reading sequence the texts assume.
                                Alch(8, 8, 2) = "gdzie powinienem szukać swoich korzeni?"
                                Alch(8, 8, 3) = "jakie znaczenie ma dla mnie moje pochodzenie?"
                                Alch(8, 8, 4) = "czy moi przodkowie przybyli z innego kraju?"
                                Alch(8, 8, 5) = "o jaki kraj chodzi?"
                                Alch(8, 8, 6) = "czy mam tam nadal krewnych?"

                                ' rodzina 

                                Alch(8, 9, 1) = "czy należy oczekiwać powiększenia rodziny?"
                                ' Spread (8, 9) fills thirteen positions. The section remark above
                                ' it is the same word as the one above (8, 20), which has six
                                ' positions. The two spreads under the same remark differ in size
                                ' by 13 - 6 = 7, so the remark is no key for either.
                                Alch(8, 9, 2) = "czy należy spodziewać się wizyty krewnych lub przyjaciół?"
                                Alch(8, 9, 3) = "jako atmosfera panuje w mojej rodzinie?"
                                Alch(8, 9, 4) = "która z bliskich mi osób potrzebuje pomocy?"
                                Alch(8, 9, 5) = "czy wystąpią problemy z dalszymi krewnymi?"
                                Alch(8, 9, 6) = "jak wygląda relacja ze współmałżonkiem?"
                                Alch(8, 9, 7) = "jak wyglądają relacje z dziećmi?"
                                Alch(8, 9, 8) = "w jakim stopniu odpowiedzialność za sprawy rodzinne spoczywa na mnie?"
                                Alch(8, 9, 9) = "czy należy liczyć się ze zmianą miejsca zamieszkania?"
                                Alch(8, 9, 10) = "czy wystąpią jakieś problemy z sąsiadami?"
                                Alch(8, 9, 11) = "jakie uroczystości rodzinne czekają mnie w najbliższym czasie?"
                                Alch(8, 9, 12) = "z jakimi problemami przyjdzie się zmierzyć?"
                                Alch(8, 9, 13) = "jakie radości i sukcesy czekają moją rodzinę?"

                                'dzieci

                                Alch(8, 10, 1) = "stan zdrowia dziecka"
                                ' Spread (8, 10) runs to position 9 with five empty slots, 2, 4,
                                ' 5, 7 and 8. The four texts sit at 1, 3, 6 and 9, so the gaps
                                ' between them are 2, 3 and 3. A test against "" finds 4 filled
                                ' slots out of 9.
                                Alch(8, 10, 2) = ""
                                Alch(8, 10, 3) = "ogólne rysy charakteru"
                                Alch(8, 10, 4) = ""
                                Alch(8, 10, 5) = ""
                                Alch(8, 10, 6) = "zdolności, talenty, predyspozycje do nauki"
                                Alch(8, 10, 7) = ""
                                Alch(8, 10, 8) = ""
                                Alch(8, 10, 9) = "relacje dziecka z najbliższym otoczeniem - z rodzicami, krewnymi, kolegami"

                                'terapiarodowa

                                Alch(8, 11, 1) = "ogólny stosunek osoby pytającej do bliskich jej osób"
                                ' Spread (8, 11) has six positions, all filled. Positions 3 and 4
                                ' pair relations with the female and the male side of family and
                                ' friends. Positions 5 and 6 pair what will improve contacts and
                                ' what will worsen them.
                                Alch(8, 11, 2) = "sposób, w jaki oddziaływuje na osobę pytającą jej środowisko"
                                Alch(8, 11, 3) = "relacje z żeńską częścią rodziny (przyjaciół)"
                                Alch(8, 11, 4) = "relacje z męską częścią rodziny (przyjaciół)"
                                Alch(8, 11, 5) = "co wpłynie na poprawę kontaktów?"
                                Alch(8, 11, 6) = "co spowoduje pogorszenie kontaktów?"

                                'ciąża

                                Alch(8, 12, 1) = "ogólny stan zdrowia osoby pytającej"
                                ' Spread (8, 12) has seven positions in time order: general health
                                ' at 1, conception at 2, possible difficulties at 3, the health of
                                ' mother and foetus at 4 and 5, birth at 6 and the newborn at 7.
                                Alch(8, 12, 2) = "poczęcie"
                                Alch(8, 12, 3) = "ewentualne problemy fizyczne z zajściem w ciążę lub jej utrzymaniem"
                                Alch(8, 12, 4) = "stan zdrowia matki w czasie ciąży"
                                Alch(8, 12, 5) = "stan zdrowia płodu"
                                Alch(8, 12, 6) = "poród"
                                Alch(8, 12, 7) = "zdrowie noworodka"

                                'trzy pokolenia

                                Alch(8, 13, 1) = "pozycja społeczna osiągnięta przez dziadków"
                                ' Spread (8, 13) fills fifteen positions in blocks: social
                                ' position at 1 to 3, relations at 4 to 7, material status at 8 to
                                ' 10, inheritance at 11 and health at 12 to 15. The blocks give 3
                                ' + 4 + 3 + 1 + 4 = 15. Inside the first and third blocks, the
                                ' order is grandparents, parents, adult children.
                                Alch(8, 13, 2) = "pozycja społeczna osiągnięta przez rodziców"
                                Alch(8, 13, 3) = "pozycja społeczna osiągnięta przez dorosłe dzieci"
                                Alch(8, 13, 4) = "relacje pomiędzy dziadkami i rodzicami"
                                Alch(8, 13, 5) = "relacje pomiędzy rodzicami i dorosłymi dziećmi"
                                Alch(8, 13, 6) = "relacje pomiędzy dorosłymi dziećmi i ich dziećmi"
                                Alch(8, 13, 7) = "relacje pomiędzy dziadkami i dorosłymi dziećmi"
                                Alch(8, 13, 8) = "status materialny osiągnięty przez dziadków"
                                Alch(8, 13, 9) = "status materialny osiągnięty przez rodziców"
                                Alch(8, 13, 10) = "status materialny osiągany przez dorosłe dzieci"
                                Alch(8, 13, 11) = "sprawy spadkowe"
                                Alch(8, 13, 12) = "zdrowie najstarszego pokolenia"
                                Alch(8, 13, 13) = "zdrowie średniego pokolenia"
                                Alch(8, 13, 14) = "zdrowie dorosłych dzieci"
                                Alch(8, 13, 15) = "zdrowie najmłodszego pokolenia"

                                'siostra, brat

                                Alch(8, 14, 1) = "jaki jest stosunek osoby pytającej do siostry (brata)?"
                                ' Spread (8, 14) has eight questions. "co ich łączy?" at 3 and "co
                                ' ich dzieli?" at 6 bracket the parents' attitudes at 4 and 5,
                                ' first to the questioner and then to the sibling. The last two
                                ' give what to avoid and what can strengthen the bond.
                                Alch(8, 14, 2) = "jaki jest stosunek rodzeństwa do osoby pytającej?"
                                Alch(8, 14, 3) = "co ich łączy?"
                                Alch(8, 14, 4) = "jaki był stosunek rodziców do osoby pytającej, kiedy była dzieckiem?"
                                Alch(8, 14, 5) = "jaki był stosunek rodziców do brata (siostry) osoby pytającej?"
                                Alch(8, 14, 6) = "co ich dzieli?"
                                Alch(8, 14, 7) = "czego należy się wystrzegać we wzajemnych kontaktach?"
                                Alch(8, 14, 8) = "co może pogłębić braterskie więzi?"

                                'zdrowa rodzina

                                Alch(8, 15, 1) = "stopień wzajemnego zrozumienia pomiędzy członkami rodziny"
                                ' Spread (8, 15) runs to position 12, with 9 and 11 empty, so 10
                                ' of its 12 slots carry text. The family qualities sit at 1 to 8,
                                ' with needs at 10 and outside perception at 12.
                                Alch(8, 15, 2) = "podejście do spraw materialnych"
                                Alch(8, 15, 3) = "lojalność"
                                Alch(8, 15, 4) = "akceptacja i wsparcie"
                                Alch(8, 15, 5) = "umiejętność wspólnego spędzania czasu"
                                Alch(8, 15, 6) = "zaufanie"
                                Alch(8, 15, 7) = "podział obowiązków"
                                Alch(8, 15, 8) = "troska o dom"
                                Alch(8, 15, 9) = ""
                                Alch(8, 15, 10) = "realizacja potrzeb poszczególnych członków rodziny"
                                Alch(8, 15, 11) = ""
                                Alch(8, 15, 12) = "jak rodzina jest odbierana na zewnątrz"

                                'korzystna zmiana w rodzinie

                                Alch(8, 16, 1) = "zarys sprawy"
                                ' Spread (8, 16) has eight positions. Position 4 reuses the text
                                ' of (7, 1, 3), and position 8 is the shared "ostateczny
                                ' rezultat". Obstacles appear three times, from the questioner's
                                ' fears at 2, from outside at 6, and as difficulties to overcome
                                ' at 7.
                                Alch(8, 16, 2) = "przeszkody wynikające z obaw pytającego"
                                Alch(8, 16, 3) = "optymalny sposób załatwienia sprawy"
                                Alch(8, 16, 4) = "co może pomóc w załatwieniu sprawy?"
                                Alch(8, 16, 5) = "co będzie utrudniać załatwienie sprawy?"
                                Alch(8, 16, 6) = "przeszkody zewnętrzne"
                                Alch(8, 16, 7) = "trudności, które należy pokonać"
                                Alch(8, 16, 8) = "ostateczny rezultat"

                                'ślub

                                Alch(8, 17, 1) = "czy zmienię stan cywilny?"
                                ' Spread (8, 17) has six positions, and position 3 is empty,
                                ' between the preparations at 2 and the ceremony at 4. A test
                                ' against "" counts 5 filled slots.
                                Alch(8, 17, 2) = "jak przebiegną przygotowania do uroczystości?"
                                Alch(8, 17, 3) = ""
                                Alch(8, 17, 4) = "przebieg ślubu i uroczystości weselnej"
                                Alch(8, 17, 5) = "moje samopoczucie w trakcie ceremonii"
                                Alch(8, 17, 6) = "prognoza na dalsze życie"

                                'teściowa

                                Alch(8, 18, 1) = "jaki jest stosunek ""nowego"" dziecka do teściów?"
                                ' Spread (8, 18) has nine questions. Positions 1 and 4 use doubled
                                ' quotes: each "" inside the literal stores one quote character,
                                ' so the word "nowego" or "nowe" appears in quotes in the text.
                                ' The errors at 7, 8 and 9 are split between the child-in-law, the
                                ' mother-in-law and the father-in-law.
                                Alch(8, 18, 2) = "jaki jest stosunek teściowej do synowej (zięcia)?"
                                Alch(8, 18, 3) = "jaki jest stosunek teścia do synowej (zięcia)?"
                                Alch(8, 18, 4) = "co ""nowe"" dziecko wyniosło z domu rodzinnego?"
                                Alch(8, 18, 5) = "jaki system wartości prezentuje teściowa?"
                                Alch(8, 18, 6) = "jaki system wartości prezentuje teść?"
                                Alch(8, 18, 7) = "jakie błędy popełnia synowa (zięć)?"
                                Alch(8, 18, 8) = "jakie błędy popełnia teściowa?"
                                Alch(8, 18, 9) = "jakie błędy popełnia teść?"

                                'negatywne uczucia

                                Alch(8, 19, 1) = "co mnie ogranicza?"
                                ' Spread (8, 19) has ten questions. Its first text, "co mnie
                                ' ogranicza?", is identical to (10, 68, 1), so that label belongs
                                ' to two spreads of very different sizes, 10 and 19.
                                Alch(8, 19, 2) = "kto mnie krępuje?"
                                Alch(8, 19, 3) = "dlaczego nie potrafię się z tego wyzwolić?"
                                Alch(8, 19, 4) = "co dla mnie jest najważniejsze w życiu?"
                                Alch(8, 19, 5) = "jaki jest mój system wartości?"
                                Alch(8, 19, 6) = "czy umiem dokonywać wyborów?"
                                Alch(8, 19, 7) = "jakie jest moje podejście do sfery materialnej?"
                                Alch(8, 19, 8) = "jak traktuję swoje obowiązki?"
                                Alch(8, 19, 9) = "czym dla mnie jest poczucie obowiązku?"
                                Alch(8, 19, 10) = "co mogę zrobić, by zmienić sytuację?"

                                'rodzina

                                Alch(8, 20, 1) = "ogólna atmosfera panująca w rodzinie"
                                ' Spread (8, 20) has six positions, all filled, and is the last
                                ' spread of group 8. Its final text, "dalsza przyszłość", is
                                ' shared with (7, 2, 9) and (8, 6, 9).
                                Alch(8, 20, 2) = "sytuacja materialna"
                                Alch(8, 20, 3) = "możliwość powiększenia się rodziny"
                                Alch(8, 20, 4) = "wzajemne zrozumienie"
                                Alch(8, 20, 5) = "jak rodzina jest odbierana w środowisku?"
                                Alch(8, 20, 6) = "dalsza przyszłość"

                                '***************************
                                '*************9*************
                                '***************************

                                'zdolnosci umyslowe-studia

                                Alch(9, 1, 1) = "jak ogólnie wygląda moja sprawność intelektualna?"
                                ' Group 9 starts here and fills spreads 1 to 20. In spread (9, 1),
                                ' positions 2 to 5 repeat one question pattern and differ only in
                                ' the field of study named at the end. Position 6, about choosing
                                ' a school, follows from them.
                                Alch(9, 1, 2) = "czy mam predyspozycje w kierunku nauk ścisłych?"
                                Alch(9, 1, 3) = "czy mam predyspozycje w kierunku nauk biologicznych?"
                                Alch(9, 1, 4) = "czy mam predyspozycje w kierunku nauk społecznych?"
                                Alch(9, 1, 5) = "czy mam predyspozycje w kierunku nauk humanistycznych?"
                                Alch(9, 1, 6) = "czym powinienem kierować się przy wyborze szkoły?"

                                'dokształcanie się, kursy

                                Alch(9, 2, 1) = "jakie mam możliwości podjęcia dokształcania się?"
                                ' Spread (9, 2) has nine positions, and position 4 is empty. Its
                                ' last text is the shared "ostateczny rezultat". Benefits to
                                ' development at 7 and material benefits at 8 precede that final
                                ' outcome.
                                Alch(9, 2, 2) = "czy warto?"
                                Alch(9, 2, 3) = "jak to wpłynie na moją pracę zawodową?"
                                Alch(9, 2, 4) = ""
                                Alch(9, 2, 5) = "przebieg dokształcania się"
                                Alch(9, 2, 6) = "czy ukończę tę formę kształcenia się?"
                                Alch(9, 2, 7) = "w jaki sposób wpłynie to na mój rozwój?"
                                Alch(9, 2, 8) = "czy przyniesie mi to korzyści materialne?"
                                Alch(9, 2, 9) = "ostateczny rezultat"

                                'egzamin

                                Alch(9, 3, 1) = "czy posiadana przeze mnie wiedza jest wystarczająca?"
                                ' Spread (9, 3) has eight questions. The last, "co mi to da w
                                ' przyszłości?", is identical to (9, 12, 5). It ends both spreads,
                                ' but at positions 8 and 5, so it can't be found by a fixed index.
                                Alch(9, 3, 2) = "czy egzaminator nie będzie nastawiony negatywnie?"
                                Alch(9, 3, 3) = "czy powinienem jeszcze poszerzyć moją wiedzę?"
                                Alch(9, 3, 4) = "czy mogę liczyć na ściągi?"
                                Alch(9, 3, 5) = "czy mogę liczyć na kolegów?"
                                Alch(9, 3, 6) = "czy zdam egzamin?"
                                Alch(9, 3, 7) = "jak wysoką notę uzyskam na egzaminie?"
                                Alch(9, 3, 8) = "co mi to da w przyszłości?"

                                'szkola

                                Alch(9, 4, 1) = "czy wybrany typ szkoły jest dla mnie odpowiedni?"
                                ' Spread (9, 4) has six questions. The section remark above it
                                ' reads the same as the one above (9, 14), though the texts of the
                                ' two spreads don't overlap.
                                Alch(9, 4, 2) = "co ja mogę jeszcze uczynić, by zapewnić sobie sukces?"
                                Alch(9, 4, 3) = "co powinienem jeszcze dopracować?"
                                Alch(9, 4, 4) = "jaka będzie moja kondycja psychofizyczna podcza egzaminu?"
                                Alch(9, 4, 5) = "na co powinienem zwrócić najwiekszą uwagę podczas egzaminu?"
                                Alch(9, 4, 6) = "jaki będzie końcowy rezultat?"

                                'naukowe zainteresowania

                                Alch(9, 5, 1) = "mój potencjał twórczy"
                                ' Spread (9, 5) has ten positions, all filled. Its last text,
                                ' "dalsza przyszłość w tej dziedzinie", also ends (9, 19), and
                                ' both spreads have ten positions, so in this case the shared text
                                ' does fall on the same index, 10.
                                Alch(9, 5, 2) = "czy jestem kreatywny?"
                                Alch(9, 5, 3) = "zgodność wybranej dziedziny naukowej z możliwościami"
                                Alch(9, 5, 4) = "możliwości samej dziedziny"
                                Alch(9, 5, 5) = "nowatorstwo i eksperymenty"
                                Alch(9, 5, 6) = "praktyk czy teoretyk"
                                Alch(9, 5, 7) = "najbliższe osiągnięcia i sukcesy"
                                Alch(9, 5, 8) = "na co należy położyć nacisk w przyszłości?"
                                Alch(9, 5, 9) = "na czym należy się skoncentrować?"
                                Alch(9, 5, 10) = "dalsza przyszłość w tej dziedzinie"

                                'konkurs

                                Alch(9, 6, 1) = "czy dziedzina konkursowa, w której chcę wziąć udział jest odpowiednia dla mnie?"
                                ' Spread (9, 6) has six questions in order: fit of the field,
                                ' preparation, help, hindrance, expected place and later effects.
                                Alch(9, 6, 2) = "na co muszę położyć nacisk podcza przygotowań?"
                                Alch(9, 6, 3) = "co może mi pomóc w osiągnięciu sukcesu?"
                                Alch(9, 6, 4) = "co mi będzie przeszkadzać?"
                                Alch(9, 6, 5) = "na jaką lokatę moge liczyć?"
                                Alch(9, 6, 6) = "jakie to będzie miało dalsze skutki?"

                                'egzamin dojrzalosci

                                Alch(9, 7, 1) = "jak wyglada mój stan wiedzy?"
                                ' Spread (9, 7) has five questions. Position 2 has no closing "?".
                                ' The last text, "jaki będzie ostateczny rezultat?", is identical
                                ' to (9, 12, 4) and (12, 10, 7).
                                Alch(9, 7, 2) = "na czym powinienem się obecnie skoncentrować"
                                Alch(9, 7, 3) = "na co powinienem zwrócić największą uwagę podczas samego egzaminu dojrzałości?"
                                Alch(9, 7, 4) = "czy mogę się spodziewać pomocy z zewnątrz?"
                                Alch(9, 7, 5) = "jaki będzie ostateczny rezultat?"

                                'zainteresowania ezoteryczne - o oukultystycznych

                                Alch(9, 8, 1) = "czy znajdę odpowiednią dla mnie szkołę pozwalającą zgłębiać nauki okultystyczne?"
                                ' Spread (9, 8) fills twelve positions with questions. Position 9
                                ' asks how to deepen "go", which refers back to the spiritual
                                ' development at position 8, so those two must stay next to each
                                ' other and in this order for the wording to make sense.
                                Alch(9, 8, 2) = "jakie są moje predyspozycje w tej sferze?"
                                Alch(9, 8, 3) = "jaka jest moja intuicja?"
                                Alch(9, 8, 4) = "czy wystarczy mi energii?"
                                Alch(9, 8, 5) = "jakich rezultatów mogę oczekiwać po podjęciu nauki?"
                                Alch(9, 8, 6) = "czy będę zajmował się wybraną dziedziną ezoteryki w sposób profesjonalny?"
                                Alch(9, 8, 7) = "jaki powinien być mój mistrz?"
                                Alch(9, 8, 8) = "jaki jest poziom mego rozwoju duchowego?"
                                Alch(9, 8, 9) = "co należy uczynić, by go pogłębić?"
                                Alch(9, 8, 10) = "jaka forma nauki najlepiej służy poszerzaniu mojej wiedzy?"
                                Alch(9, 8, 11) = "czy uda mi się zrealizować swoje marzenia w tej sferze?"
                                Alch(9, 8, 12) = "gdzie powinienem szukać inspiracji?"

                                'zasoby energetyczne

                                Alch(9, 9, 1) = "zasoby energetyczne osoby pytającej"
                                ' Spread (9, 9) has ten positions, all filled. Results are split
                                ' by time: the near future at 9 and the further future at 10. The
                                ' innate talents at 2 and the developed ones at 3 form a similar
                                ' pair.
                                Alch(9, 9, 2) = "talenty i uzdolnienia, z którymi pytający przeszedł na świat"
                                Alch(9, 9, 3) = "talenty rozwijane i wypracowywane do chwili obecnej"
                                Alch(9, 9, 4) = "najlepszy sposób ich wykorzystywania"
                                Alch(9, 9, 5) = "potencjalne możliwości rozwoju nowych uzdolnień"
                                Alch(9, 9, 6) = "efekty pełnego wykorzystania posiadanych predyspozycji"
                                Alch(9, 9, 7) = "trudności, jakie mogą wystąpić w zdobywaniu i stosowaniu nowych umiejętności"
                                Alch(9, 9, 8) = "efektywność i skuteczność działania osoby pytającej"
                                Alch(9, 9, 9) = "rezultaty do osiągnięcia w najbliższej przyszłości"
                                Alch(9, 9, 10) = "rezultaty do osiągnięcia w dalszej przyszłości"

                                'nauczyciel, uczen

                                Alch(9, 10, 1) = "do czego potrzebny jest mi nauczyciel (dlaczego chcę być uczniem)?"
                                ' Spread (9, 10) has seven questions. Positions 1 and 2 mirror
                                ' each other, each with a bracketed alternative that swaps the
                                ' roles of teacher and pupil. From position 5 onward the questions
                                ' concern both people together.
                                Alch(9, 10, 2) = "do czego potrzebny mi jest uczeń (dlaczego chcę nauczać)?"
                                Alch(9, 10, 3) = "co mogę uzyskać od tego nauczyciela?"
                                Alch(9, 10, 4) = "czego moge nauczyć?"
                                Alch(9, 10, 5) = "jak będzie wyglądać nasza wzajemna relacja?"
                                Alch(9, 10, 6) = "jakie uzyskamy wspólne rezultaty?"
                                Alch(9, 10, 7) = "jakie będzie to miało dalekosiężne skutki?"

                                'fizyka kosmosu, informatyka

                                Alch(9, 11, 1) = "jaki jest mój największy potencjał umysłowy?"
                                ' Spread (9, 11) has five questions, all filled. They stay general
                                ' and don't name a field, even though the section remark above
                                ' names specific ones.
                                Alch(9, 11, 2) = "czym dla mnie jest nowoczesność?"
                                Alch(9, 11, 3) = "czy jestem człowiekiem nowej ery?"
                                Alch(9, 11, 4) = "czy umiem iść z duchem czasów?"
                                Alch(9, 11, 5) = "czy jestem profesjonalistą?"

                                'obrona pracy

                                Alch(9, 12, 1) = "czy należycie przygotowałem się do obrony?"
                                ' Spread (9, 12) has five questions. Position 4 is identical to
                                ' (9, 7, 5) and (12, 10, 7), and position 5 to (9, 3, 8).
                                Alch(9, 12, 2) = "jak nastawiona będzie do mojej pracy komisja?"
                                Alch(9, 12, 3) = "jak będzie przebiegała obrona?"
                                Alch(9, 12, 4) = "jaki będzie ostateczny rezultat?"
                                Alch(9, 12, 5) = "co mi to da w przyszłości?"

                                'nauka

                                Alch(9, 13, 1) = "czy uda mi się podjąć naukę?"
                                ' Spread (9, 13) fills sixteen positions with no gaps, the most in
                                ' group 9. A display sized for the next largest spread of this
                                ' group, (9, 8) with twelve, would cut off four labels here: 16 -
                                ' 12 = 4.
                                Alch(9, 13, 2) = "jakie są moje ukryte zdolności, które należy rozwijać?"
                                Alch(9, 13, 3) = "co należy uczynić, aby uniknąć problemów w nauce?"
                                Alch(9, 13, 4) = "co hamuje mój rozwój intelektualny?"
                                Alch(9, 13, 5) = "czy powinienem poszerzyć dziedzinę swoich studiów?"
                                Alch(9, 13, 6) = "czy powinienem wprowadzić w życie swoje pomysły?"
                                Alch(9, 13, 7) = "czy moje koncepcje dojrzały już do ujrzenia światła dziennego?"
                                Alch(9, 13, 8) = "czy moja wiedza i intelekt pozwalają na udzielanie porad innym?"
                                Alch(9, 13, 9) = "czy jestem naiwny i łatwowierny?"
                                Alch(9, 13, 10) = "czy umiem się skoncentrować przy analizie problemu?"
                                Alch(9, 13, 11) = "czy umiem podejmować decyzje?"
                                Alch(9, 13, 12) = "czy jestem zdolny do podjęcia kształcenia na kolejnym, wyższym poziomie?"
                                Alch(9, 13, 13) = "jaki będzie wynik najbliższego egzaminu?"
                                Alch(9, 13, 14) = "w jaki sposób powinienem wykorzystywać swój umysł?"
                                Alch(9, 13, 15) = "co najbardziej rozprasza moją uwagę?"
                                Alch(9, 13, 16) = "jaki rodzaj wykształcenia jest dla mnie najodpowiedniejszy?"

                                'szkola

                                Alch(9, 14, 1) = "zdolności w dziedzinie nauk humanistycznych"
                                ' Spread (9, 14) has six positions. The three fields of study sit
                                ' at 1 to 3, general ability at 4, the way of learning at 5 and
                                ' expected results at 6.
                                Alch(9, 14, 2) = "zdolności w dziedzinie nauk ścisłych"
                                Alch(9, 14, 3) = "zdolności w dziedzinie nauk przyrodniczych"
                                Alch(9, 14, 4) = "ogólne możliwości intelektualne"
                                Alch(9, 14, 5) = "najlepszy sposób przyswajania wiedzy"
                                Alch(9, 14, 6) = "przewidywane rezultaty i korzyści w przyszłości"

                                'studia

                                Alch(9, 15, 1) = ""
                                ' Spread (9, 15) runs to position 9, with 1, 2, 7 and 8 empty, so
                                ' text sits in 5 of its 9 slots. A caller that stops at the first
                                ' empty entry would see nothing, because position 1 is already
                                ' empty.
                                Alch(9, 15, 2) = ""
                                Alch(9, 15, 3) = "zgodność wybranego kierunku z możliwościami intelektualnymi osoby pytającej"
                                Alch(9, 15, 4) = "czy pytający dostanie się na ten kierunek?"
                                Alch(9, 15, 5) = "czy studia będą interesujące?"
                                Alch(9, 15, 6) = "czy pojawią się jakieś trudności ze strony wykładowców?"
                                Alch(9, 15, 7) = ""
                                Alch(9, 15, 8) = ""
                                Alch(9, 15, 9) = "przebieg studiów"

                                'zdolnosci artystyczne

                                Alch(9, 16, 1) = "wrodzone zdolności artystyczne"
                                ' Spread (9, 16) has seven positions, all filled. Innate talent at
                                ' 1 and trained talent at 2 come first, and the further artistic
                                ' future at 7 comes last.
                                Alch(9, 16, 2) = "wykształcone zdolności artystyczne"
                                Alch(9, 16, 3) = "możliwość podjęcia kształcenia się w tym kierunku"
                                Alch(9, 16, 4) = "rezultaty, jakie przyniesie nauka"
                                Alch(9, 16, 5) = "możliwości twórczej realizacji"
                                Alch(9, 16, 6) = "prawdopodobieństwo zdobycia sławy i uznania"
                                Alch(9, 16, 7) = "dalsza przyszłość artystyczna"

                                'mozliwosci tworcze

                                Alch(9, 17, 1) = "potencjał wrodzony"
                                ' Spread (9, 17) has nine positions, and 8 is empty. Three kinds
                                ' of potential sit at 1 to 3 and three areas of talent at 5 to 7.
                                ' Position 9 gives what brings satisfaction and success.
                                Alch(9, 17, 2) = "potencjał nabyty w toku życia"
                                Alch(9, 17, 3) = "potencjał, który można wypracować"
                                Alch(9, 17, 4) = "poziom samooceny"
                                Alch(9, 17, 5) = "uzdolnienia w sferze sztuki"
                                Alch(9, 17, 6) = "uzdolnienia w sferze nauki"
                                Alch(9, 17, 7) = "uzdolnienia w sferze socjalnej"
                                Alch(9, 17, 8) = ""
                                Alch(9, 17, 9) = "to, co przyniesie satysfakcję i sukces"

                                'ezoteryka, paranauki

                                Alch(9, 18, 1) = "czy posiadam uzdolnienia w dziedzinie psychotroniki?"
                                ' Spread (9, 18) has nine questions, all filled. Positions 7 and 8
                                ' pair seeking a master with being one.
                                Alch(9, 18, 2) = "czy moje uzdolnienia odnoszą się do sfery sztuk mantycznych?"
                                Alch(9, 18, 3) = "czy moje uzdolnienia odnoszą się do terapii naturalnych?"
                                Alch(9, 18, 4) = "w którą stronę powinienem się rozwijać?"
                                Alch(9, 18, 5) = "nad jakim aspektem duchowości powinienem pracować?"
                                Alch(9, 18, 6) = "jakie mam szanse na zdobycie prawdziwej wiedzy hermetycznej?"
                                Alch(9, 18, 7) = "czy powinienem szukać mistrza?"
                                Alch(9, 18, 8) = "czy sam mogę być mistrzem?"
                                Alch(9, 18, 9) = "czy poznanie wewnętrzne (ezoteryczne) może być moją drogą życiową?"

                                'zdolnosci umyslowe

                                Alch(9, 19, 1) = "wrodzony potencjał intelektualny"
                                ' Spread (9, 19) runs to position 10, with 8 and 9 empty. Its last
                                ' text is shared with (9, 5, 10), at the same index.
                                Alch(9, 19, 2) = "wypracowane możliwości"
                                Alch(9, 19, 3) = "cechy, które sprzyjają pracy intelektualnej"
                                Alch(9, 19, 4) = "cechy, które utrudniają pracę intelektualną"
                                Alch(9, 19, 5) = "to, na czym należy się skoncentrować"
                                Alch(9, 19, 6) = "dziedzina, w której są największe możliwości"
                                Alch(9, 19, 7) = "ukryte, jeszcze nie ujawnione możliwości"
                                Alch(9, 19, 8) = ""
                                Alch(9, 19, 9) = ""
                                Alch(9, 19, 10) = "dalsza przyszłość w tej dziedzinie"

                                'predyspozycje zawodowe

                                Alch(9, 20, 1) = "uzdolnienia literackie"
                                ' Spread (9, 20) has seven positions and is the last spread of
                                ' group 9. Positions 4 and 5 each carry an example in brackets
                                ' inside the text. Position 7 is the hidden talent.
                                Alch(9, 20, 2) = "uzdolnienia muzyczne"
                                Alch(9, 20, 3) = "uzdolnienia plastyczne"
                                Alch(9, 20, 4) = "uzdolnienia w sferze finansowej (np.bankowość)"
                                Alch(9, 20, 5) = "uzdolnienia w sferze społecznej (np.prawo)"
                                Alch(9, 20, 6) = "uzdolnienia naukowe"
                                Alch(9, 20, 7) = "ukryty talent"

                                '***************************
                                '************10*************
                                '***************************

                                'rodzic

                                Alch(10, 1, 1) = "rodzic krytyczny"
                                ' Group 10 starts here and fills spreads 1 to 70, the most spreads
                                ' of any group in this sub. Spread (10, 1) has five positions.
                                ' Positions 1 to 4 are short labels, while the text at position 5
                                ' also carries a note on reading the destructive parent type, so
                                ' showing position 5 shows that note as well.
                                Alch(10, 1, 2) = "rodzic dający"
                                Alch(10, 1, 3) = "rodzic niezadowolony"
                                Alch(10, 1, 4) = "rodzic rozczarowany"
                                ' This literal spans three source lines, so its line breaks are
                                ' part of the stored text, and so is everything at the start of
                                ' each continuation line. Re-indenting or reflowing those lines
                                ' changes what the label shows. Any display of these texts must
                                ' allow for more than one line.
                                Alch(10, 1, 5) = "rodzic wychowujący
Typ rodzica destrukcyjnego wskazuje każda karta odwrócona oraz Najwyzsza Kapłanka, Arcykapłan, Diabeł
i Wieża Boga nawet w pozycji prostej."

                                'sukces,kariera

                                Alch(10, 2, 1) = "jakie było podejście do pieniędzy w domu rodzinnym osoby pytającej?"
                                ' Spread (10, 2) has eight positions about money. They move from
                                ' the family home at 1 and 2 to present beliefs at 3, and then to
                                ' rights, security, barriers, the meaning of wealth and the
                                ' management of goods.
                                Alch(10, 2, 2) = "jakie przekonania na ten temat osoba pytająca wyniosła z domu rodzinnego?"
                                Alch(10, 2, 3) = "aktualne przekonania na ten temat"
                                Alch(10, 2, 4) = "jakie prawa w tej dziedzinie życia przyznaje sobie osoba pytająca?"
                                Alch(10, 2, 5) = "poczucie bezpieczeństwa materialnego"
                                Alch(10, 2, 6) = "bariery w pomnażaniu dochodów"
                                Alch(10, 2, 7) = "czym dla osoby pytającej jest bogactwo?"
                                Alch(10, 2, 8) = "umiejętność zarządzania posiadanymi dobrami"

                                'dziecinstwo

                                Alch(10, 3, 1) = ""
                                ' Spread (10, 3) runs to position 8, with text at 4 and 8 only and
                                ' the other six slots empty. Positions 1 to 3 and 5 to 7 have no
                                ' label of their own, so a test against "" finds 2 filled slots
                                ' out of 8.
                                Alch(10, 3, 2) = ""
                                Alch(10, 3, 3) = ""
                                Alch(10, 3, 4) = "wczesne dzieciństwo do 3-4 roku życia"
                                Alch(10, 3, 5) = ""
                                Alch(10, 3, 6) = ""
                                Alch(10, 3, 7) = ""
                                Alch(10, 3, 8) = "wiek przedszkolny i początki nauki w szkole"

                                'sukces

                                Alch(10, 4, 1) = "lęki i niepokoje osoby pytającej"
                                ' Spread (10, 4) has eight questions, all filled. Position 1 is a
                                ' statement, the questioner's fears and worries, and positions 2
                                ' to 8 are questions.
                                Alch(10, 4, 2) = "czy osoba pytająca potrafi cieszyć się odniesionym sukcesem?"
                                Alch(10, 4, 3) = "czy osoba pytająca umie wykorzystywać nadarzające się okazje do odniesienia sukcesu?"
                                Alch(10, 4, 4) = "jaki był stosunek do sukcesów i kariery w domu rodzinnym osoby pytającej?"
                                Alch(10, 4, 5) = "jakie kody dotyczące sukcesu i kariery utrwaliły się u osoby pytającej?"
                                Alch(10, 4, 6) = "czy osoba pytająca potrafi byc asertywna?"
                                Alch(10, 4, 7) = "jaki jest stosunek osoby pytającej do zmian?"
                                Alch(10, 4, 8) = "jak osoba pytająca reaguje na próby wykorzystywania jej?"

                                'zycie w zgodzie zesoba 

                                Alch(10, 5, 1) = "jaki wpływ na osobę pytającą ma jej przeszłość?"
                                ' Spread (10, 5) has seven questions, all filled. Positions 6 and
                                ' 7 are close in wording: one asks what allows fuller presence in
                                ' the present, the other what the questioner should do to live
                                ' more in it.
                                Alch(10, 5, 2) = "czy osoba pytająca umie się odciąć od negatywnych wpływów z przeszłości?"
                                Alch(10, 5, 3) = "w jaki sposób osoba pytająca podchodzi do swoich niepowodzeń?"
                                Alch(10, 5, 4) = "czy osoba pytająca umie kończyć stare sprawy?"
                                Alch(10, 5, 5) = "co osoba pytająca ma zrobić, by zakończyć negatywne wpływy z przeszłości?"
                                Alch(10, 5, 6) = "co osobie pytającej umożliwi pełniejsze zaistnienie w chwili obecnej?"
                                Alch(10, 5, 7) = "co osoba pytająca powinna zrobić, by pełniej żyć chwilą obecną?"

                                'cel

                                Alch(10, 6, 1) = "mój cel"
                                ' Spread (10, 6) has four positions: the goal, the means, the
                                ' errors and the way to the goal.
                                Alch(10, 6, 2) = "co mogę wykorzystać do osiągnięcia celu?"
                                Alch(10, 6, 3) = "jakie błędy przeszkadzają mi w jego zdobyciu?"
                                Alch(10, 6, 4) = "jak osiągnąć ten cel?"

                                'depresja

                                Alch(10, 7, 1) = "to, co naprawdę czuję"
                                ' Spread (10, 7) has six positions. Its section remark reads the
                                ' same as the one above (6, 3), but the texts differ and the sizes
                                ' are 6 and 8. Position 5 has no closing "?", and position 1 is a
                                ' statement.
                                Alch(10, 7, 2) = "w jaki sposób wspierają mnie moje emocje?"
                                Alch(10, 7, 3) = "co jest przyczyną depresji?"
                                Alch(10, 7, 4) = "co mnie zniechęca do życia?"
                                Alch(10, 7, 5) = "jak mogę poradzić sobie z depresją"
                                Alch(10, 7, 6) = "co może zmotywować mnie do działania?"

                                'systemy wartosci

                                Alch(10, 8, 1) = "młodzieńcze marzenia osoby pytającej"
                                ' Spread (10, 8) has twelve positions, all filled. Youthful dreams
                                ' at 1 and 2 and ideals at 3 and 4 come first. Intuition at 5 and
                                ' imagination at 6 are single words.
                                Alch(10, 8, 2) = "jak osoba pytająca ma się do nich w chwili obecnej"
                                Alch(10, 8, 3) = "ideały pytającego"
                                Alch(10, 8, 4) = "zgodność chwili obecnej z ideałami"
                                Alch(10, 8, 5) = "intuicja"
                                Alch(10, 8, 6) = "wyobraźnia"
                                Alch(10, 8, 7) = "droga, którą należy podążać"
                                Alch(10, 8, 8) = "siły duchowe"
                                Alch(10, 8, 9) = "rezerwuar, z którego można uzupełniać siły"
                                Alch(10, 8, 10) = "stan umysłu"
                                Alch(10, 8, 11) = "doświadczenie, które należy zdobyć"
                                Alch(10, 8, 12) = "stan, do którego należy dążyć"

                                'uklad biogramiczny

                                Alch(10, 9, 1) = "ogólny zarys osobowości osoby pytającej, jej styl działania, zamiary w sferze osobistej (niematerialnej), jej samoocena"
                                ' Spread (10, 9) has twelve positions. Several of its texts are
                                ' long, comma-separated lists, so a display needs room or wrapping
                                ' for them; position 10 is the longest.
                                Alch(10, 9, 2) = "stan posiadania, zasoby materialne, dochody, ale i też wartości moralne oraz etyczne wyniesione z domu rodzinnego"
                                Alch(10, 9, 3) = "relacje z najbliższym położeniem, rodziną, sposoby komunikowania się z innymi"
                                Alch(10, 9, 4) = "sytuacja w domu rodzinnym, stosunek do bezpieczeństwa oraz ogólne poczucie bezpieczeństwa w życiu"
                                Alch(10, 9, 5) = "sposoby spędzania czasu wolnego, szersze kontakty z ludźmi, flirty, związki pozamałżeńskie, relacje z własnymi dziećmi"
                                Alch(10, 9, 6) = "zdrowie i praca, relacje pomiędzy sprawami domowymi i życiem zawodowym"
                                Alch(10, 9, 7) = "osoba pytająca w układach partnerskich, w małżeństwie, wśród ludzi, z którymi styka się codziennie"
                                Alch(10, 9, 8) = "nieświadomość, to co wpływa na osobę pytającą bez jej udziału, sprawy ukryte"
                                Alch(10, 9, 9) = "wykształcenie, podróże, życie umysłowe, postawa życiowa"
                                Alch(10, 9, 10) = "status społeczny i zawodowy, aspiracje życiowe, plany i dążenia, rokowania dotyczące kariery zawodowej, sposób odbierania przez innych"
                                Alch(10, 9, 11) = "układy przyjacielskie, sposoby i zakres pomagania innym ludziom"
                                Alch(10, 9, 12) = "wrażliwość, uzdolnienia i predyspozycje, sprawy karmiczne, przeznaczenie"

                                'uklad magiczny

                                Alch(10, 10, 1) = "podstawa, czyli to, co jest konieczne, żeby iśc do przodu; uwaga: łatwo się na tym potknąć"
                                ' Spread (10, 10) has five positions. Position 1 has a semicolon
                                ' inside the text, followed by a warning, so the label contains
                                ' two clauses and any code that splits on ";" would cut it in two.
                                Alch(10, 10, 2) = "to, co należy przeanalizować z praktycznego, racjonalnego lub logicznego punktu widzenia"
                                Alch(10, 10, 3) = "to, co może być pomocne przy pokonywaniu trudności"
                                Alch(10, 10, 4) = "to, co należy rozwikłać przy pomocy swojej intuicji, kreatywności i metod niekonwencjonalnych"
                                ' A multi-line literal, so the break after "po" and the start of
                                ' the next source line belong to the text. The same care applies
                                ' as for the other multi-line entries.
                                Alch(10, 10, 5) = "klucz, czyli rezultat działania zgodnego z czterema żywiołami i osiągnięcie tego, co leży po
drugiej stronie drzwi, również nieoczekiwane możliwości"

                                'koncze zyczenia

                                Alch(10, 11, 1) = "myśli i uczucia osoby pytającej w chwili obecnej"
                                ' Spread (10, 11) has seven positions, all filled. Position 4
                                ' shares "sedno sprawy" with (7, 10, 4), and position 7 reads
                                ' "ostateczny rezultat" followed by more words, so an exact match
                                ' on the shorter text doesn't find it.
                                Alch(10, 11, 2) = "uczucia, emocje i związki osoby pytającej"
                                Alch(10, 11, 3) = "plany i kariera"
                                Alch(10, 11, 4) = "sedno sprawy"
                                Alch(10, 11, 5) = "to, co pojawi się nowego"
                                Alch(10, 11, 6) = "świadome życzenia i pragnienia"
                                Alch(10, 11, 7) = "ostateczny rezultat podjętych wysiłków"

                                'z czego wyrastamy

                                Alch(10, 12, 1) = "czy hierarchia wartości osoby pytającej przystaje do realiów, w jakich ona żyje?"
                                ' Spread (10, 12) has eight questions about values and the family.
                                ' Positions 5 and 6 pair the questioner's attitude to the younger
                                ' and to the older generation.
                                Alch(10, 12, 2) = "jaki wpływ na osobę pytającą wywiera rodzina?"
                                Alch(10, 12, 3) = "co jest główną wartością w życiu osoby pytającej?"
                                Alch(10, 12, 4) = "co obecnie wpływa na kształtowanie się systemu wartości osoby pytającej?"
                                Alch(10, 12, 5) = "jaki jest stosunek osoby pytającej do młodszego pokolenia?"
                                Alch(10, 12, 6) = "jaki jest stosunek osoby pytającej do starszego pokolenia?"
                                Alch(10, 12, 7) = "co należałoby zmodyfikować w systemie wartości osoby pytającej?"
                                ' This text ends with a space after the "?", so it is one
                                ' character longer than it looks. A comparison against the same
                                ' words without the space fails, and a trimmed comparison
                                ' succeeds.
                                Alch(10, 12, 8) = "co należałoby zmienić w relacjach rodzinnych osoby pytającej? "

                                'piekno kobiety, mezczyzny

                                Alch(10, 13, 1) = "jak teraz postrzegam siebie w kategoriach atrakcyjności erotycznej?"
                                ' Spread (10, 13) has seven questions. Position 4 just below is a
                                ' multi-line text with two phrasings, and the other six are
                                ' single-line questions.
                                Alch(10, 13, 2) = "co wpłynęło na ukształtowanie mego wzorca własnej płci?"
                                Alch(10, 13, 3) = "czy akceptuję swoją płeć?"
                                ' A multi-line literal holding two alternative phrasings separated
                                ' by " / ". The second source line begins with three spaces and
                                ' ends with two before the closing quote, and all of these are
                                ' part of the stored text.
                                Alch(10, 13, 4) = "co powoduje, że nie doceniam (przeceniam) własną kobiecość? /
   co powoduje, że jestem zbyt kobiecy?  "
                                Alch(10, 13, 5) = "jakie urazy spowodowały moje zaburzenia?"
                                Alch(10, 13, 6) = "czy umiem dostrzegać piękno wokół siebie?"
                                Alch(10, 13, 7) = "co mogę zrobić, by lepiej utożsamiać się z własną płcią?"

                                'materialny kod

                                Alch(10, 14, 1) = "do jakiej sfery życia odnosi się najgłębszy kod?"
                                ' Spread (10, 14) has five questions. Positions 1 to 3 concern the
                                ' deepest code, and positions 4 and 5 widen to all codes of the
                                ' questioner and their removal.
                                Alch(10, 14, 2) = "w jakich okolicznościach został wprowadzony?"
                                Alch(10, 14, 3) = "kto go wprowadził?"
                                Alch(10, 14, 4) = "w jakich dziedzinach występują u osoby pytającej kody?"
                                Alch(10, 14, 5) = "jak można je usunąć?"

                                'poprawa kontaktow z najblizszymi

                                Alch(10, 15, 1) = "czy potrafię autentycznie zainteresować się innymi ludźmi?"
                                ' Spread (10, 15) has nine questions, all filled. Positions 1 to 8
                                ' are self-checks and position 9 asks how others see the
                                ' questioner.
                                Alch(10, 15, 2) = "czy potrafię szczerze się uśmiechać?"
                                Alch(10, 15, 3) = "czy pamiętam imiona ludzi, z którymi się kontaktuję?"
                                Alch(10, 15, 4) = "czy umiem słuchać i rozmawiać?"
                                Alch(10, 15, 5) = "czy umiem sprawić, by ludzie w moim towarzystwie czuli się ważni?"
                                Alch(10, 15, 6) = "czy potrafię innych motywować do działania?"
                                Alch(10, 15, 7) = "czy szanuję postawy i przekonania innych?"
                                Alch(10, 15, 8) = "czy umiem przyznać się do błędu?"
                                Alch(10, 15, 9) = "jak jestem postrzegany przez innych?"

                                'sytuacja materialna

                                Alch(10, 16, 1) = "stan duchowy osoby pytającej"
                                ' Spread (10, 16) runs to position 14. Text sits at 1, 4, 5, 8, 11
                                ' and 14, and the other eight slots are empty. A test against ""
                                ' counts 6 filled slots out of 14, and a caller that stops at the
                                ' first empty entry would stop after position 1.
                                Alch(10, 16, 2) = ""
                                Alch(10, 16, 3) = ""
                                Alch(10, 16, 4) = "wpływy z przeszłości"
                                Alch(10, 16, 5) = "stan zewnętrzny osoby pytającej"
                                Alch(10, 16, 6) = ""
                                Alch(10, 16, 7) = ""
                                Alch(10, 16, 8) = "co przyniesie przyszłość"
                                Alch(10, 16, 9) = ""
                                Alch(10, 16, 10) = ""
                                Alch(10, 16, 11) = "stan obecny"
                                Alch(10, 16, 12) = ""
                                Alch(10, 16, 13) = ""
                                Alch(10, 16, 14) = "wpływy środowiska"

                                'starzenie sie, umieranie

                                Alch(10, 17, 1) = "jaki stosunek do starzenia się, ludzi starszych i śmierci osoba pytająca wyniosła z domu rodzinnego?"
                                ' Spread (10, 17) has seven questions, all filled. The attitude
                                ' taken from the family home is at 1, and the last two ask why
                                ' death is feared and what could lower that fear.
                                Alch(10, 17, 2) = "czy osoba pytająca umie mądrze troszczyć się o swój organizm?"
                                Alch(10, 17, 3) = "jak osoba pytająca obecnie podchodzi do procesów starzenia się?"
                                Alch(10, 17, 4) = "czym dla osoby pytającej jest śmierć?"
                                Alch(10, 17, 5) = "czy osoba pytająca czuje się odpowiedzialna za siebie?"
                                Alch(10, 17, 6) = "dlaczego osoba pytająca boi się śmierci?"
                                Alch(10, 17, 7) = "co mogłoby pomóc w obniżeniu poziomu lęku?"

                                'fantazje, zludzenia

                                Alch(10, 18, 1) = "jak wygląda świat marzeń osoby pytającej?"
                                ' Spread (10, 18) has seven questions, all filled. Positions 3 and
                                ' 4 pair contact with the subconscious and contact with reality.
                                Alch(10, 18, 2) = "w jaki sposób świat fantazji odbija się na życiu osoby pytającej?"
                                Alch(10, 18, 3) = "czy osoba pytająca ma kontakt z własną podświadomością?"
                                Alch(10, 18, 4) = "czy osoba pytająca ma dobry kontakt z rzeczywistością?"
                                Alch(10, 18, 5) = "czy osoba pytająca potrafi zachować się adekwatnie do zaistniałej sytuacji?"
                                Alch(10, 18, 6) = "czy osoba pytająca umie panować nad swoimi reakcjami?"
                                Alch(10, 18, 7) = "w jaki sposób na reakcje osoby pytającej wpływa jej wrażliwość?"

                                'sen

                                Alch(10, 19, 1) = "czy sen został wywołany wydarzeniem, które już miało miejsce?"
                                ' Spread (10, 19) has eight questions about a dream. Positions 1
                                ' and 2 pair the past and the future, 5 and 6 pair the
                                ' subconscious and the superconscious, and 7 and 8 pair warning
                                ' and encouragement.
                                Alch(10, 19, 2) = "czy ten sen odnosi się do tego, co dopiero ma się wydarzyć?"
                                Alch(10, 19, 3) = "jak należy rozumieć symbolikę snu?"
                                Alch(10, 19, 4) = "jak można odnieść ten sen do aktualnej sytuacji pytającego?"
                                Alch(10, 19, 5) = "co chce przekazać pytającemu jego podświadomość?"
                                Alch(10, 19, 6) = "co chce przekazać pytającemu jego nadświadomość?"
                                Alch(10, 19, 7) = "przed czym ostrzega sen?"
                                Alch(10, 19, 8) = "do czego zachęca sen?"

                                'nadswiadomosc

                                Alch(10, 20, 1) = "na czym obecnie skoncentrowana jest moja nadświadomość?"
                                ' Spread (10, 20) has five questions. It runs parallel to (10, 22)
                                ' and (10, 58), which also have five positions, with the
                                ' superconscious here, the subconscious there and consciousness in
                                ' (10, 58). Position 2 of each asks what that layer thinks "tu i
                                ' teraz", in slightly different word orders.
                                Alch(10, 20, 2) = "co tu i teraz myśli moja nadświadomość?"
                                Alch(10, 20, 3) = "jakie uczucia pomagają mi w kontakcie z nadświadomością?"
                                Alch(10, 20, 4) = "jakie bodźce teraz do niej docierają?"
                                Alch(10, 20, 5) = "co pomogłoby w lepszym kontakcie z nadświadomością?"

                                'wina i kara

                                Alch(10, 21, 1) = "wyobrażenia osoby pytającej o winie i karze"
                                ' Spread (10, 21) has seven positions. Position 1 is a statement
                                ' about ideas of guilt and punishment, and positions 2 to 7 are
                                ' questions.
                                Alch(10, 21, 2) = "w jakich sytuacjach osoba pytająca czuje się winna?"
                                Alch(10, 21, 3) = "kto i w jaki sposób kształtował w osobie pytającej wyobrażenia na temat poczucia winy?"
                                Alch(10, 21, 4) = "dlaczego osoba pytająca ma (lub nie ma) skłonność do samooskarżeń?"
                                Alch(10, 21, 5) = "czy osoba pytająca umie realnie ocenić swoją winę?"
                                Alch(10, 21, 6) = "czym w pojęciu osoby pytającej jest grzech?"
                                Alch(10, 21, 7) = "jak osoba pytająca radzi sobie z popełnionymi błędami?"

                                'podswiadomosc

                                Alch(10, 22, 1) = "na co obecnie zwraca największą uwagę podświadomość?"
                                ' Spread (10, 22) is the five-position subconscious counterpart of
                                ' (10, 20). Position 5 here asks how this shows in real life,
                                ' while (10, 20, 5) asks what would improve contact.
                                Alch(10, 22, 2) = "co podświadomość tu i teraz myśli?"
                                Alch(10, 22, 3) = "jakie uczucia w niej dominują?"
                                Alch(10, 22, 4) = "jakie bodźce odbiera obecnie?"
                                Alch(10, 22, 5) = "jakie odbicie znajdzie to w realnym życiu?"

                                'seksualna strona życia

                                Alch(10, 23, 1) = "czy na seksualną sferę życia osoby pytającej wpływają wydarzenia z wczesnego dzieciństwa?"
                                ' Spread (10, 23) has seven positions. Positions 1 to 3 repeat one
                                ' question and differ only in the period of life: early childhood,
                                ' the preschool and early school years, and adolescence.
                                Alch(10, 23, 2) = "czy na seksualną sferę życia osoby pytającej wpływają wydarzenia z okresu przed i wczesnoszkolnego?"
                                Alch(10, 23, 3) = "czy na seksualną sferę życia osoby pytającej wpływają wydarzenia z okresu dojrzewania?"
                                Alch(10, 23, 4) = "wpływ uzależnień na życie osoby pytającej"
                                Alch(10, 23, 5) = "w jaki sposób osoba pytająca zachowuje się w obliczu pokus?"
                                Alch(10, 23, 6) = "w stronę jakich energii skłania się osoba pytająca?"
                                Alch(10, 23, 7) = "co należałoby zmienic w tej sferze zycia?"

                                'duchowa potrzeba

                                Alch(10, 24, 1) = "kim jestem?"
                                ' Spread (10, 24) has three questions, tying with (6, 13) for the
                                ' fewest positions written in this sub.
                                Alch(10, 24, 2) = "czego potrzebuję?"
                                Alch(10, 24, 3) = "jak mogę to uzyskać?"

                                'nowe wyzwania

                                Alch(10, 25, 1) = ""
                                ' Spread (10, 25) runs to position 15, with 1, 2 and 6 empty, so
                                ' 12 of its 15 slots carry text. The labels from 8 to 15 are short
                                ' and name parts of the personality, health and mental strength.
                                Alch(10, 25, 2) = ""
                                Alch(10, 25, 3) = "podstawowy system wartości oparty o tradycję, to, co odziedziczyła osoba pytająca po przodkach"
                                Alch(10, 25, 4) = "posłannictwo, misja osoby pytającej"
                                Alch(10, 25, 5) = "cechy wykształcone poprzez wychowanie"
                                Alch(10, 25, 6) = ""
                                Alch(10, 25, 7) = "cechy wykształcone poprzez zdobyte doświadczenie"
                                Alch(10, 25, 8) = "intelekt"
                                Alch(10, 25, 9) = "wyobraźnia, kreatywność"
                                Alch(10, 25, 10) = "uczucia, emocjonalność"
                                Alch(10, 25, 11) = "logiczna, racjonalna część osobowości"
                                Alch(10, 25, 12) = "intuicyjna, instynktowna część osobowości"
                                Alch(10, 25, 13) = "kontakt z Siłą Wyższą, poziom duchowy"
                                Alch(10, 25, 14) = "zdrowie fizyczne"
                                Alch(10, 25, 15) = "siły psychiczne"

                                'autopercepcja

                                Alch(10, 26, 1) = "czy jestem obiektywny w stosunku do innych?"
                                ' Spread (10, 26) has seven questions, all filled and all in the
                                ' first person.
                                Alch(10, 26, 2) = "czy umiem realnie ocenić sytuację?"
                                Alch(10, 26, 3) = "czego nie chcę dostrzec?"
                                Alch(10, 26, 4) = "czy łatwo ulegam iluzjom?"
                                Alch(10, 26, 5) = "jaką wartość ma dla mnie prawda?"
                                Alch(10, 26, 6) = "czy umiem spojrzeć na siebie z boku?"
                                Alch(10, 26, 7) = "czy jestem szczery wobec siebie?"

                                'wyzwania w przyszlosci

                                Alch(10, 27, 1) = "czy trudności życiowe mają swoje źródło w okresie 9-12 lat?"
                                ' Spread (10, 27) runs to position 8, with 3, 5 and 7 empty.
                                ' Positions 1 and 2 name age ranges as text inside the label, 9-12
                                ' and 13-16, and code reading these labels gets them only as text.
                                Alch(10, 27, 2) = "czy trudności życiowe mają swoje źródło w okresie 13-16 lat?"
                                Alch(10, 27, 3) = ""
                                Alch(10, 27, 4) = "relacje z rówieśnikami w tym czasie"
                                Alch(10, 27, 5) = ""
                                Alch(10, 27, 6) = "ewentualne problemy w samoakceptacji"
                                Alch(10, 27, 7) = ""
                                Alch(10, 27, 8) = "relacje w rodzinie"

                                'analiza przeszlosci

                                Alch(10, 28, 1) = ""
                                ' In this spread, positions 1 to 20 have no text of their own.
                                ' Positions 3, 6, 9, 12, 15 and 18 are two spaces, and the rest
                                ' are empty. The meaning of every position is carried by the
                                ' single legend at position 21.
                                Alch(10, 28, 2) = ""
                                Alch(10, 28, 3) = "  "
                                Alch(10, 28, 4) = ""
                                Alch(10, 28, 5) = ""
                                Alch(10, 28, 6) = "  "
                                Alch(10, 28, 7) = ""
                                Alch(10, 28, 8) = ""
                                Alch(10, 28, 9) = "  "
                                Alch(10, 28, 10) = ""
                                Alch(10, 28, 11) = ""
                                Alch(10, 28, 12) = "  "
                                Alch(10, 28, 13) = ""
                                Alch(10, 28, 14) = ""
                                Alch(10, 28, 15) = "  "
                                Alch(10, 28, 16) = ""
                                Alch(10, 28, 17) = ""
                                Alch(10, 28, 18) = "  "
                                Alch(10, 28, 19) = ""
                                Alch(10, 28, 20) = ""
                                ' This legend names positions by number: positions p, p + 7 and p
                                ' + 14 share one chakra. For example, position 16 gives (16 - 1)
                                ' Mod 7 = 1, the second line, which is the third-eye chakra. Its
                                ' chakra order matches Alch(6, 1, 1) to Alch(6, 1, 7). Renumbering
                                ' positions or changing the spread size means rewriting this text
                                ' by hand, since nothing checks it. It is a multi-line literal, so
                                ' the line breaks and each line's leading " - " are stored as
                                ' written.
                                Alch(10, 28, 21) = "1, 8, 15 - czakra koronna, czyli związek człowieka z kosmosem, wartości wyższe, wiara, świadomość kosmiczna
 - 2 ,9 , 16 - czakra trzeciego oka, czyli intuicja, duchowe przebudzenie, empatia, zdolności paranormalne
 - 3, 10, 17 - czakra gardła, czyli komunikacja, zdolności artystyczne, kreatywność, głos wewnętrzny
 - 4, 11, 18 - czakra serca, czyli miłość, wrażliwość, otwarcie się na potrzeby innych, głębsza więź duchowa
 - 5, 12, 19 - czakra splotu słonecznego, czyli władza, siła, działanie, realizacja, wytrzymałość
 - 6, 13, 20 - czakra seksualna, czyli instynkt, seksualność, emocjonalność, impulsywność, pragnienia
 - 7, 14, 21 - czakra kości ogonowej, czyli sprawy materialne, stan posiadania, zdolność do przeżycia"

                                'przemoc we wczesnym dzieciństwie

                                Alch(10, 29, 1) = "czy osoba pytająca doświadczała przemocy we wczesnym dzieciństwie (do trzeciego roku życia)"
                                ' Spread (10, 29) has six positions. Positions 1 to 3 split the
                                ' question by age, and position 1 has no closing "?". Position 6
                                ' is a statement, the way of solving the problem.
                                Alch(10, 29, 2) = "czy osoba pytająca doświadczała przemocy od trzeciego roku życia do okresu dojrzewania?"
                                Alch(10, 29, 3) = "czy osoba pytająca doświadczała przemocy w okresie dojrzewania?"
                                Alch(10, 29, 4) = "jaki jest stosunek osoby pytającej do przemocy fizycznej w chwili obecnej?"
                                Alch(10, 29, 5) = "czy swoim zachowaniem osoba pytająca prowokuje przemoc fizyczną (mentalność ofiary)?"
                                Alch(10, 29, 6) = "sposób rozwiązania problemu"

                                'zwiazek pytajacego z partnerem

                                Alch(10, 30, 1) = "jaki jest stosunek osoby pytającej do uczuć w ogóle?"
                                ' Spread (10, 30) has six positions. Positions 3 and 4 mirror each
                                ' other, the questioner's attitude to the partner and the
                                ' partner's attitude to the questioner.
                                Alch(10, 30, 2) = "czy osoba pytająca ma kontakt z własnymi uczuciami?"
                                Alch(10, 30, 3) = "stosunek osoby pytającej do jej obecnego partnera"
                                Alch(10, 30, 4) = "stosunek obecnego partnera do osoby pytającej"
                                Alch(10, 30, 5) = "co w przeszłości kształtowało potrzeby uczuciowe osoby pytającej (wcześniejsze związki)"
                                Alch(10, 30, 6) = "jaki wzorzec relacji partnerskich wyniosła osoba pytająca z domu?"

                                'mateczny domek

                                Alch(10, 31, 1) = "wpływ wywierany na osobę pytającą przez matkę w okresie wczesnego dzieciństwa"
                                ' Spread (10, 31) has seven positions about the mother and runs
                                ' parallel to (10, 32) about the father, which also has seven.
                                ' Positions 1 and 2 of both split the influence between childhood
                                ' and adolescence.
                                Alch(10, 31, 2) = "wpływ wywierany na osobę pytającą przez matkę w okresie dojrzewania"
                                Alch(10, 31, 3) = "relacje między rodzicami osoby pytającej"
                                Alch(10, 31, 4) = "stosunek osoby pytającej do matki"
                                Alch(10, 31, 5) = "kompleksy wynikające z relacji pomiędzy matką a osobą pytającą"
                                Alch(10, 31, 6) = "wpływ postaw matki na samoocenę osoby pytającej"
                                Alch(10, 31, 7) = "stosunek osoby pytającej do kobiet (gdy pyta mężczyzna) lub do macierzyństwa (gdy pyta kobieta)"

                                'wplyw ojca na dziecko

                                Alch(10, 32, 1) = "jaki wpływ wywierał ojciec na osobę pytającą w dzieciństwie?"
                                ' Spread (10, 32) is the seven-position father counterpart of (10,
                                ' 31). Its positions 5 to 7 turn to authorities, susceptibility to
                                ' influence and moral standards, not to parents' relations as in
                                ' (10, 31, 3).
                                Alch(10, 32, 2) = "jaki wpływ wywierał ojciec w okresie dojrzewania?"
                                Alch(10, 32, 3) = "jak w tej chwili kształtują się relacje między osobą pytającą, a jej ojcem?"
                                Alch(10, 32, 4) = "jaki jest stosunek osoby pytającej do jej ojca?"
                                Alch(10, 32, 5) = "w jaki sposób osoba pytająca poszukuje autorytetów?"
                                Alch(10, 32, 6) = "czy łatwo osoba pytająca ulega wpływom innych?"
                                Alch(10, 32, 7) = "jaki jest wzorzec moralny osoby pytającej?"

                                'wewnetrzne dziecko

                                Alch(10, 33, 1) = "czego wymagam od siebie?"
                                ' Spread (10, 33) has eight questions. Rodzic, Dorosły and Dziecko
                                ' are capitalised inside the texts, so a case-sensitive search for
                                ' the lower-case words misses them. Position 7 asks which of the
                                ' three dominates, and 8 asks how to balance them.
                                Alch(10, 33, 2) = "jakim jestem dla siebie Rodzicem?"
                                Alch(10, 33, 3) = "jak przystosowuję się do nowych sytuacji?"
                                Alch(10, 33, 4) = "czy umiem zachowywać się dojrzale (być Dorosłym)?"
                                Alch(10, 33, 5) = "jaki jest mój stosunek do emocji?"
                                Alch(10, 33, 6) = "czy potrafie byc spontaniczny jak Dziecko?"
                                Alch(10, 33, 7) = "co przeważa w mojej osobowości: Dorosły, Rodzic czy Dziecko?"
                                Alch(10, 33, 8) = "co pomoże mi uzyskać równowagę pomiędzy nimi?"

                                'mam bardzo uczuciowe dzieciństwo

                                Alch(10, 34, 1) = "czy czujesz się związany z ludźmi tylko wtedy, gdy dajesz im coś z siebie?"
                                ' Spread (10, 34) has four questions. Spreads (10, 34) to (10, 38)
                                ' each have four positions, 5 × 4 = 20 entries in all, and unlike
                                ' most spreads here they address the reader with "ty" forms.
                                Alch(10, 34, 2) = "czy skrycie czujesz się urażony i wyczerpany dawaniem?"
                                Alch(10, 34, 3) = "czy proszony o pomoc umiesz odmówić?"
                                Alch(10, 34, 4) = "czy pozwalasz sobie na gniewanie się na innych?"

                                'mam nieuczuciowe dziecinstwo

                                Alch(10, 35, 1) = "czy tłumisz strach, aż zamieni się w gniew lub depresję?"
                                ' Spread (10, 35) has four questions in the "ty" form, like its
                                ' neighbours from (10, 34) to (10, 38).
                                Alch(10, 35, 2) = "czy znacznie ograniczasz emocje?"
                                Alch(10, 35, 3) = "czy dążysz do perfekcjonizmu we wszystkim?"
                                Alch(10, 35, 4) = "czy zdarza Ci się szukać pocieszenia w używkach?"

                                'czas p powstana

                                Alch(10, 36, 1) = "czy czujesz ogólne niezadowolenie z życia?"
                                ' Spread (10, 36) has four questions in the "ty" form, all filled.
                                Alch(10, 36, 2) = "czy często czujesz dreszcz oczekiwania?"
                                Alch(10, 36, 3) = "czy masz skłonność do zamartwiania się?"
                                Alch(10, 36, 4) = "czy popadasz w depresję, kiedy masz podjąć decyzję?"

                                'czas p wyczerpania

                                Alch(10, 37, 1) = "czy czujesz się zniechęcony i nieefektywny w obliczu niebezpieczeństw lub możliwości awansu?"
                                ' Spread (10, 37) has four questions in the "ty" form. Position 1
                                ' is the longest of the four.
                                Alch(10, 37, 2) = "czy czujesz, że twoje zycie jest rozczarowaniem?"
                                Alch(10, 37, 3) = "czy stajesz się nerwowym gdy podjąłeś decyzję, która ma przynieść zmiany?"
                                Alch(10, 37, 4) = "czy masz skłonność do ucieczki w używki, gdy czujesz się rozczarowany?"

                                'akceptacja i rozwoj

                                Alch(10, 38, 1) = "czy przeżywasz swoje emocje szczerze, nie ukrywając ich przed innymi?"
                                ' Spread (10, 38) has four questions in the "ty" form and closes
                                ' the run of four-position spreads that began at (10, 34).
                                Alch(10, 38, 2) = "czy okazujesz swoje emocje innym z ufnością?"
                                Alch(10, 38, 3) = "czy szukasz pomocy u innych, kiedy jej potrzebujesz?"
                                Alch(10, 38, 4) = "czy umiesz bawić się i odpoczywać, gdy czujesz, że jest Ci to potrzebne?"

                                'nowy swiat, na ktory trafi pytajacy po wykorzystaniu

                                Alch(10, 39, 1) = "to, czego osoba pytajaca się nie spodziewa, nowe sprawy, osoby, możliwości, które umożliwią
   przejście do nowego etapu w życiu  "
                                ' This text refers to the card at position one. Position 1 of this
                                ' spread must keep its meaning for this label to stay correct.
                                Alch(10, 39, 2) = "to, jak osoba pytająca zareaguje na nowe wyzwania wynikające z karty leżącej na pozycji pierwszej"
                                ' A multi-line literal whose second source line starts and ends
                                ' with spaces that are kept in the text. Position 1 above is built
                                ' the same way.
                                Alch(10, 39, 3) = "osoba, na której pomoc można liczyć, a jednocześnie człowiek, na którego najmocniej wpłyną
   zmiany, jakie zajdą w życiu osoby pytającej  "
                                ' Spread (10, 39) has five positions. Positions 1 and 3 are
                                ' multi-line texts, and positions 2, 4 and 5 are single-line.
                                Alch(10, 39, 4) = "stopień zależności osoby pytającej od rodziny i jej wpływ na nią"
                                Alch(10, 39, 5) = "kulminacyjny moment na tym etapie życia, to co można osiągnąć, potencjalnie możliwy do zrealizowania cel"

                                'uklad psychologiczny

                                Alch(10, 40, 1) = "jak komunikuje się z innymi?"
                                ' Spread (10, 40) has ten questions. Positions 1 and 8 are close
                                ' in meaning, communicating with others and contacting others.
                                ' Position 1 is in the third person and position 8 in the first,
                                ' so they are distinct texts.
                                Alch(10, 40, 2) = "jak prezentuje siebie światu?"
                                Alch(10, 40, 3) = "czym zniechęcam do siebie innych?"
                                Alch(10, 40, 4) = "jak odbieram sam siebie?"
                                Alch(10, 40, 5) = "czego powinienem się uczyć, by rozwijać się wewnętrznie?"
                                Alch(10, 40, 6) = "co jest najgłębszą treścią mojej istoty?"
                                Alch(10, 40, 7) = "jak świat odbiera moje działania i zachowania?"
                                Alch(10, 40, 8) = "jak kontaktuję się z innymi?"
                                Alch(10, 40, 9) = "co mogę uczynić, by moje kontakty z innymi były harmonijne?"
                                Alch(10, 40, 10) = "co szkodzi moim relacjom z innymi?"

                                'samoocena

                                Alch(10, 41, 1) = "jak osoba pytająca ocenia samą siebie?"
                                ' Spread (10, 41) has seven questions about self-esteem, all
                                ' filled.
                                Alch(10, 41, 2) = "czy osoba pytająca zna swoje najmocniejsze strony?"
                                Alch(10, 41, 3) = "jak wygląda w chwili obecnej życie osoby pytającej?"
                                Alch(10, 41, 4) = "jakie są aspiracje osoby pytającej?"
                                Alch(10, 41, 5) = "czy osoba pytająca wierzy w siebie?"
                                Alch(10, 41, 6) = "jak wygląda poczucie wartości własnej osoby pytającej?"
                                Alch(10, 41, 7) = "co należy zrobić, aby poprawić własny wizerunek osoby pytającej?"

                                'poczucie samotnosci

                                Alch(10, 42, 1) = "czym dla osoby pytającej jest samotność?"
                                ' Spread (10, 42) has nine positions. Positions 1 to 5 are about
                                ' loneliness, and 6 to 9 turn to the intellect, learning and
                                ' perfection. Position 3 is a statement, not a question.
                                Alch(10, 42, 2) = "w jaki sposób osoba pytająca radzi sobie z poczuciem samotności?"
                                Alch(10, 42, 3) = "otoczenie a poczucie samotności"
                                Alch(10, 42, 4) = "jakie przekonania na temat samotności żywi osoba pytająca?"
                                Alch(10, 42, 5) = "w jakich sytuacjach osoba pytająca nie czuje się samotna?"
                                Alch(10, 42, 6) = "jak osoba pytająca ocenia swój intelekt?"
                                Alch(10, 42, 7) = "faktyczne możliwości intelektualne"
                                Alch(10, 42, 8) = "stosunek osoby pytającej do nauki"
                                Alch(10, 42, 9) = "co to znaczy być doskonałym w odczuciu osoby pytającej?"

                                'wszechstronny potencjal duchowy, mentalny, fizyczny osobista

                                Alch(10, 43, 1) = "ideały życiowe, plany i marzenia; to, co interesująca klienta osoba chciałaby osiągnąć"
                                ' Spread (10, 43) has thirteen positions. The legend at position
                                ' 13 groups only 8 to 13, so positions 1 to 7 have no grouping and
                                ' their meaning comes from their own texts alone.
                                Alch(10, 43, 2) = "sprawy najważniejsze dla niego teraz i w najbliższej przyszłości"
                                Alch(10, 43, 3) = "sposób realizowania celów życiowych, ekspresji osobowości, uzewnętrzniania stanu umysłu"
                                Alch(10, 43, 4) = "stan emocjonalny, uczucia obiektu"
                                ' The final three quotes are a doubled quote followed by the
                                ' closing one. The stored text ends with the word "w sercu" inside
                                ' quotes.
                                Alch(10, 43, 5) = "sposób wyrażania uczuć, ekspresja tego, co ""w sercu"""
                                Alch(10, 43, 6) = "ogólny stan zdrowia i samopoczucia"
                                Alch(10, 43, 7) = "ogólny stan odczuć związanych z popędem seksualnym, czyli energia seksualna, temperament"
                                Alch(10, 43, 8) = "określa, jaki jest ewentualny problem"
                                Alch(10, 43, 9) = "określa stan obecny i relacje danej osoby w tej dziedzinie w stosunku do osoby konsultującej się"
                                Alch(10, 43, 10) = "omawia najbliższe zdarzenia związane z problemem"
                                Alch(10, 43, 11) = "mówi o rozwoju wydarzeń i przebiegu ewentualnej współpracy"
                                Alch(10, 43, 12) = "okazuje ich ostateczne rozwiązanie"
                                ' This legend splits positions 8 to 13 by parity: 8, 10 and 12
                                ' relate to the emotional state, and 9, 11 and 13 to the material
                                ' side. The bracketed numbers are padded to two characters ("[
                                ' 8]", "[ 9]"). The legend must follow any renumbering of those
                                ' positions. It is a multi-line literal that includes an empty
                                ' line, so the blank line is part of the text.
                                Alch(10, 43, 13) = "okazuje efekty końcowe

[ 8] [10] [12] - umożliwiają określenie aktualnego stanu emocjonalnego w odniesieniu do osoby pytającej o obiekt:
[ 9] [11] [13] - pozwalaja ocenić stan życia materialnego; tego, co kojarzy się z pracą, interesami i sprawami finansowymi"

                                '16 widzenie siebie

                                Alch(10, 44, 1) = "czy jest we mnie miłość i ciepło?"
                                ' Spread (10, 44) has ten questions, all filled and all in the
                                ' first person. The section remark above begins with a number,
                                ' which is a source comment and is not stored.
                                Alch(10, 44, 2) = "czy potrafię wyrażać wdzięczność ludziom i Bogu?"
                                Alch(10, 44, 3) = "czy jestem ciekawy świata i umiem unikać nudy?"
                                Alch(10, 44, 4) = "czy żyję z pasją?"
                                Alch(10, 44, 5) = "czy umiem wzbudzić w sobie determinację i kierować się wolą?"
                                Alch(10, 44, 6) = "czy potrafię zachowywać się elastycznie?"
                                Alch(10, 44, 7) = "jak wygląda moja wiara w siebie?"
                                Alch(10, 44, 8) = "czy potrafię się śmiać i cieszyć?"
                                Alch(10, 44, 9) = "czy dbam o swoje zdrowie i siły życiowe?"
                                Alch(10, 44, 10) = "czy umiem dawać innym to, czego potrzebują i brać to, co jest mi potrzebne?"

                                'selection toasts   em* cykl 10-16

                                Alch(10, 45, 1) = "to, co odbiera moja podświadomość"
                                ' Spread (10, 45) runs to position 10, with 2 and 6 empty.
                                ' Positions 7 to 9 are mind, soul and body, and position 10 is an
                                ' advice card. Its section remark reads like the one above (10,
                                ' 61), whose texts differ.
                                Alch(10, 45, 2) = ""
                                Alch(10, 45, 3) = "moje uczucia"
                                Alch(10, 45, 4) = "czynniki, które wpłynęły na zaistnienie sytuacji"
                                Alch(10, 45, 5) = "wpływ mojej osoby na zachodzące procesy"
                                Alch(10, 45, 6) = ""
                                Alch(10, 45, 7) = "stan mojego umysłu"
                                Alch(10, 45, 8) = "stan mojej duszy"
                                Alch(10, 45, 9) = "stan mojego ciała"
                                Alch(10, 45, 10) = "karta-rada"

                                'stres

                                Alch(10, 46, 1) = "co jest przyczyną stresu?"
                                ' Spread (10, 46) has six questions about stress, all filled.
                                Alch(10, 46, 2) = "jakie emocje towarzyszą mu naprawdę?"
                                Alch(10, 46, 3) = "co chcę ukryć pod stresem?"
                                Alch(10, 46, 4) = "co z tego mam, że przeżywam stres (jakie osiągam gratyfikacje)?"
                                Alch(10, 46, 5) = "co mogę zrobić, aby rozładować stres?"
                                Alch(10, 46, 6) = "nad czym powinienem pracować, aby nie poddawać się stresowi?"

                                'smutek

                                Alch(10, 47, 1) = "kto lub co przyczyniło się do wystąpienia tego uczucia?"
                                ' Spread (10, 47) has four questions, all filled.
                                Alch(10, 47, 2) = "czy rzeczywiście coś straciłem?"
                                Alch(10, 47, 3) = "w jaki sposób mogę zmienić punkt widzenia?"
                                Alch(10, 47, 4) = "co może ukoić ból?"

                                'zazdrość

                                Alch(10, 48, 1) = "co jest przyczyną tego stanu?"
                                ' Spread (10, 48) has four questions. None of them names the
                                ' emotion; it appears only in the section remark, so the texts
                                ' read as general on their own.
                                Alch(10, 48, 2) = "jak można ten stan zmienić?"
                                Alch(10, 48, 3) = "co jest potrzebne do przeprowadzenia zmiany?"
                                Alch(10, 48, 4) = "jak w przyszłości unikać takiej emocji?"

                                'frustracja

                                Alch(10, 49, 1) = "co jest przyczyną frustracji?"
                                ' Spread (10, 49) has five questions, all filled.
                                Alch(10, 49, 2) = "jak zmienić swoje podejście do życia, żeby jej unikać?"
                                Alch(10, 49, 3) = "na co chce mnie uczulić moja frustracja?"
                                Alch(10, 49, 4) = "do czego mnie motywuje?"
                                Alch(10, 49, 5) = "jak nie poddawać się rutynie dnia codziennego?"

                                'na wlasne zycze

                                Alch(10, 50, 1) = "co daje mi przekonanie o niskiej wartości własnej?"
                                ' Spread (10, 50) has five questions, all filled.
                                Alch(10, 50, 2) = "czy faktycznie jestem mało wart?"
                                Alch(10, 50, 3) = "jak mogę podnieść swoją samoocenę?"
                                Alch(10, 50, 4) = "co pomoże mi dążyć do ideału?"
                                Alch(10, 50, 5) = "w czym jestem naprawdę dobry?"

                                'samotnosc

                                Alch(10, 51, 1) = "czy rzeczywiście chcę nawiązać bliski kontakt z innymi ludźmi?"
                                ' Spread (10, 51) has four questions, all filled.
                                Alch(10, 51, 2) = "z kim mogę taki kontakt nawiązać w najbliższym czasie?"
                                Alch(10, 51, 3) = "jakie kontakty będą mi służyć najlepiej?"
                                Alch(10, 51, 4) = "co ja mogę zaofiarować innym ludziom?"

                                'rozwoj

                                Alch(10, 52, 1) = "co w tej sytuacji jest najważniejsze?"
                                ' Spread (10, 52) has six questions. The section remark above
                                ' reads the same as the one above (8, 6), whose texts differ.
                                ' Positions 5 and 6 split results into the near and the further
                                ' future.
                                Alch(10, 52, 2) = "na jakich celach powinieniem się skoncentrować?"
                                Alch(10, 52, 3) = "co mi w tym pomoże?"
                                Alch(10, 52, 4) = "jakie działania powinienem teraz podjąć?"
                                Alch(10, 52, 5) = "co mogę osiągnąć w najbliższej przyszłości?"
                                Alch(10, 52, 6) = "jakich rezultatów mogę spodziewać się w dalszej przyszłości?"

                                'rozczarowanie

                                Alch(10, 53, 1) = "co jest przyczyną rozczarowania?"
                                ' Spread (10, 53) has five questions. Positions 3 and 4 are close:
                                ' one asks what would happen if the goal were reached, the other
                                ' what will happen if it is reached.
                                Alch(10, 53, 2) = "czy potrafię czekać na realizację celu?"
                                Alch(10, 53, 3) = "co by było, gdybym osiągnął cel?"
                                Alch(10, 53, 4) = "co będzie, jeśli go osiągnę?"
                                Alch(10, 53, 5) = "w jaki sposób pozytywne myślenie i działanie wpłynie na mój stan?"

                                'lek

                                Alch(10, 54, 1) = "czego boję się naprawdę?"
                                ' Spread (10, 54) has five positions, and position 4 is empty,
                                ' between the question on what happens if fear is not avoided and
                                ' the one on coping.
                                Alch(10, 54, 2) = "co mogę zrobić, by tego uniknąć?"
                                Alch(10, 54, 3) = "co się stanie, jeśli tego nie uniknę?"
                                Alch(10, 54, 4) = ""
                                Alch(10, 54, 5) = "jak poradzę sobie z sytuacją?"

                                'poczucie winy i zal

                                Alch(10, 55, 1) = "jakie zasady moralne naruszyłem?"
                                ' Spread (10, 55) has four questions. Position 2, "co było tego
                                ' przyczyną?", is identical to (11, 6, 4).
                                Alch(10, 55, 2) = "co było tego przyczyną?"
                                Alch(10, 55, 3) = "nad czym powinienem pracować, aby się to więcej nie powtórzyło?"
                                Alch(10, 55, 4) = "co pomoże mi w pozbyciu się poczucia winy (żalu)?"

                                'złosc

                                Alch(10, 56, 1) = "która z moich zasad życiowych została złamana?"
                                ' Spread (10, 56) has five questions, all filled.
                                Alch(10, 56, 2) = "dlaczego tak mnie to wzburzyło?"
                                Alch(10, 56, 3) = "jakie ukryte korzyści czerpię z tego uczucia?"
                                Alch(10, 56, 4) = "czy nie jestem sam przyczyną tego, co czuję?"
                                Alch(10, 56, 5) = "jak neutralnie rozładować tę emocję?"

                                'uklad tsiolkowskiego

                                Alch(10, 57, 1) = ""
                                ' Only positions 3 and 6 have text in this spread; the other four
                                ' are empty strings.
                                Alch(10, 57, 2) = ""
                                Alch(10, 57, 3) = "świadomość"
                                Alch(10, 57, 4) = ""
                                Alch(10, 57, 5) = ""
                                Alch(10, 57, 6) = "podświadomość"

                                'obrazgraliulgan

                                Alch(10, 58, 1) = "na co świadomość zwraca w tej chwili największa uwagę?"
                                ' Spread (10, 58) has five questions and runs parallel to (10, 20)
                                ' and (10, 22). Position 2 has no closing "?", unlike positions 2
                                ' of those two spreads.
                                Alch(10, 58, 2) = "co świadomość tu i teraz myśli"
                                Alch(10, 58, 3) = "co czuje?"
                                Alch(10, 58, 4) = "jakie bodźce odbiera z zewnątrz?"
                                Alch(10, 58, 5) = "jak sobie z nimi radzi?"

                                'swiadomosc,stany zwiekszonej swiadomosci

                                Alch(10, 59, 1) = "czy osoba pytająca łatwo osiąga odmienne stany świadomości?"
                                ' Spread (10, 59) has seven questions, all filled.
                                Alch(10, 59, 2) = "jak osoba pytająca reaguje na używki zmieniające świadomość?"
                                Alch(10, 59, 3) = "na ile osoba pytająca jest otwarta?"
                                Alch(10, 59, 4) = "jak osoba pytająca reaguje na zranienie?"
                                Alch(10, 59, 5) = "w jaki sposób wychowanie wpłynęło na kształtowanie się poczucia wstydu?"
                                Alch(10, 59, 6) = "jak osoba pytająca odczuwa wstyd?"
                                Alch(10, 59, 7) = "jak osoba pytająca podchodzi do własnych emocji?"

                                'system mozgu

                                Alch(10, 60, 1) = ""
                                ' Positions 1 to 8 have no text of their own here. Positions 3 and
                                ' 6 are two spaces and the rest are empty. All meanings sit in the
                                ' legend at position 9.
                                Alch(10, 60, 2) = ""
                                Alch(10, 60, 3) = "  "
                                Alch(10, 60, 4) = ""
                                Alch(10, 60, 5) = ""
                                Alch(10, 60, 6) = "  "
                                Alch(10, 60, 7) = ""
                                Alch(10, 60, 8) = ""
                                ' This legend groups positions by row: 1, 4 and 7 describe the
                                ' present, 2, 5 and 8 the past, and 3, 6 and 9 the future. The row
                                ' follows from (p - 1) Mod 3; for example, position 5 gives 4 Mod
                                ' 3 = 1, the second row, which is the past. The position numbers
                                ' are written into the text, so any change to the layout means
                                ' editing this string. It is a multi-line literal, and its line
                                ' breaks and leading spaces are stored.
                                Alch(10, 60, 9) = "obraz w chwili obecnej:
  - 1 - to, na czym należy się skoncentrować w chwili obecnej
 - 4 - cechy intelektu
 - 7 - jakie cechy charakteru są pomocne
 - przeszłość i jej wpływ na teraźniejszość:
 - 2 - wpływy z przeszłości, którym nadal ulega osoba pytająca
 - 5 - pomoc, którą może otrzymać od rodziny lub znajomych
 - 8 - to, co hamuje jej rozwój
 - rezultaty w przyszłości:
 - 3 - jakie zmiany nastąpią w najbliższej przyszłości
 - 6 - temperament
 - 9 - w którą stronę powinien pójść rozwój"

                                'selection toasts

                                Alch(10, 61, 1) = "stan emocjonalny osoby pytajacej w ostatnim czasie"
                                ' Spread (10, 61) has eight questions, all filled. Its section
                                ' remark partly matches the one above (10, 45), while its texts
                                ' and size differ.
                                Alch(10, 61, 2) = "co zablokowało uczucia osoby pytającej?"
                                Alch(10, 61, 3) = "czy osoba pytająca potrafi być twórcza?"
                                Alch(10, 61, 4) = "czy osoba pytająca umie dostrzec piękno życia?"
                                Alch(10, 61, 5) = "czy osoba pytająca potrafi odpowiednio panować nad swoimi uczuciami?"
                                Alch(10, 61, 6) = "czy osoba pytająca ma kontakt ze swoimi uczuciami?"
                                Alch(10, 61, 7) = "czy osoba pytająca umie żyć z pasją?"
                                Alch(10, 61, 8) = "w jaki sposób osoba pytająca może odreagować negatywne emocje?"

                                ' podejscie do zycia

                                Alch(10, 62, 1) = "jakie jest ogólne podejście do życia osoby pytającej?"
                                ' Spread (10, 62) has eight questions. Position 4 has no closing
                                ' "?", while the other seven do.
                                Alch(10, 62, 2) = "czego osoba pytająca oczekuje od życia?"
                                Alch(10, 62, 3) = "co osoba pytająca jest gotowa dać z siebie?"
                                Alch(10, 62, 4) = "co osoba pytająca powinna zmienić w swojej postawie"
                                Alch(10, 62, 5) = "w czym tkwi przyczyna niezadowolenia osoby pytającej?"
                                Alch(10, 62, 6) = "czy osoba pytająca umie być sobą i zachować równowagę?"
                                Alch(10, 62, 7) = "jak bardzo osoba pytająca chce zaangażować się w zmiany?"
                                Alch(10, 62, 8) = "co należy uczynić, by przezwyciężyć zastój życiowy?"

                                'status quo

                                Alch(10, 63, 1) = "co jest głównym problemem?"
                                ' Spread (10, 63) has six questions, all filled.
                                Alch(10, 63, 2) = "co mówi na jego temat wewnętrzne dziecko?"
                                Alch(10, 63, 3) = "która z dróg do wewnętrznego dziecka została zablokowana?"
                                Alch(10, 63, 4) = "jak można otworzyć tą drogę?"
                                Alch(10, 63, 5) = "w jaki sposób pomoże to w rozwiązaniu bieżących problemów?"
                                Alch(10, 63, 6) = "co w konsekwencji mi to przyniesie?"

                                'zycie na co dzien

                                Alch(10, 64, 1) = "jak realizuję się na co dzień?"
                                ' Spread (10, 64) runs to position 12, with 10 and 11 empty, so 10
                                ' of its 12 slots carry text.
                                Alch(10, 64, 2) = "jakie sprawy mnie irytują?"
                                Alch(10, 64, 3) = "co wywołuje dyskomfort?"
                                Alch(10, 64, 4) = "co może ten dyskomfort usunąć?"
                                Alch(10, 64, 5) = "co mnie cieszy?"
                                Alch(10, 64, 6) = "jak troszczę się o siebie?"
                                Alch(10, 64, 7) = "jak przyjmuję troskę innych?"
                                Alch(10, 64, 8) = "co jest dla mnie najważniejsze?"
                                Alch(10, 64, 9) = "co powinienem zmienić?"
                                Alch(10, 64, 10) = ""
                                Alch(10, 64, 11) = ""
                                Alch(10, 64, 12) = "co przyniesie mi satysfakcję?"

                                'wlasne zasoby

                                Alch(10, 65, 1) = "jakie znaczenie ma dla mnie władza?"
                                ' Spread (10, 65) runs to position 8, and position 4 is empty.
                                ' Positions 1 to 3 concern power and control, and 5 to 8 turn to
                                ' gender traits and the partner.
                                Alch(10, 65, 2) = "czy mam skłonność do manipulowania innymi ludźmi?"
                                Alch(10, 65, 3) = "czy mam skłonności do nadmiernego kontrolowania siebie i innych?"
                                Alch(10, 65, 4) = ""
                                Alch(10, 65, 5) = "skąd wypływa moja zbytnia męskość (kobiecość) w charakterze?"
                                Alch(10, 65, 6) = "w jaki sposób podchodzę do partnera?"
                                Alch(10, 65, 7) = "skąd wynikają moje problemy w tej sferze?"
                                Alch(10, 65, 8) = "jak poprawić istniejącą sytuację?"

                                'meskosc

                                Alch(10, 66, 1) = "to, czym dla mnie jest bycie mężczyzną"
                                ' Spread (10, 66) has five positions about being a man and runs
                                ' parallel to (10, 67) about being a woman. Each index carries the
                                ' matching topic in both: the father or mother at 2, others of the
                                ' same sex at 3, the sexual aspect at 4 and the spiritual aspect
                                ' at 5.
                                Alch(10, 66, 2) = "moje kontakty z ojcem"
                                Alch(10, 66, 3) = "moje kontakty z innymi mężczyznami"
                                Alch(10, 66, 4) = "seksualny aspekt bycia mężczyzną"
                                Alch(10, 66, 5) = "duchowy aspekt bycia mężczyzną"

                                'kobiecosc

                                Alch(10, 67, 1) = "to, czym dla mnie jest bycie kobietą"
                                ' Spread (10, 67) is the five-position female counterpart of (10,
                                ' 66), with the same topic at each index.
                                Alch(10, 67, 2) = "moje kontakty z matką"
                                Alch(10, 67, 3) = "moje kontakty z innymi kobietami"
                                Alch(10, 67, 4) = "seksualny aspekt bycia kobietą"
                                Alch(10, 67, 5) = "duchowy aspekt bycia kobietą"

                                'gdzie jestem

                                Alch(10, 68, 1) = "co mnie ogranicza?"
                                ' Spread (10, 68) fills nineteen positions with no gaps. Positions
                                ' 2 to 4 name injuries from three periods of life, and positions 7
                                ' to 9 ask how to work on those same three, in the same order.
                                ' Position 1 is identical to (8, 19, 1).
                                Alch(10, 68, 2) = "jakie urazy wyniosłem z wczesnego dzieciństwa?"
                                Alch(10, 68, 3) = "jakie urazy wyniosłem z okresu wczesnoszkolnego?"
                                Alch(10, 68, 4) = "jakich kompleksów nabawiłem się w okresie dojrzewania?"
                                Alch(10, 68, 5) = "co stanowi moją siłę?"
                                Alch(10, 68, 6) = "co mnie rozwija?"
                                Alch(10, 68, 7) = "jak powinienem pracować nad urazami z wczesnego dzieciństwa?"
                                Alch(10, 68, 8) = "jak powinienem pracować nad urazami z okresu wczesnoszkolnego?"
                                Alch(10, 68, 9) = "jak powinienem pracować nad kompleksami z okresu dojrzewania?"
                                Alch(10, 68, 10) = "jak mogę umacniać swoją siłę?"
                                Alch(10, 68, 11) = "na co powinienem położyć szczególny nacisk?"
                                Alch(10, 68, 12) = "jakich swoich wad powinienem się pozbyć?"
                                Alch(10, 68, 13) = "jakie urazy niepotrzebnie pielęgnuję?"
                                Alch(10, 68, 14) = "co stanowi dla mnie najwiekszą pokusę?"
                                Alch(10, 68, 15) = "jakie zalety powinienem rozwijać?"
                                Alch(10, 68, 16) = "czy umiem zachować autodyscyplinę?"
                                Alch(10, 68, 17) = "czy lubię siebie?"
                                Alch(10, 68, 18) = "czy lubię innych?"
                                Alch(10, 68, 19) = "jak wygląda mój rozwój duchowy?"

                                'blokady wewnetrzne

                                Alch(10, 69, 1) = "blokady wewnętrzne osoby pytającej"
                                ' Spread (10, 69) has five positions. Position 1 and position 5
                                ' are statements, and 2 to 4 are questions.
                                Alch(10, 69, 2) = "czego osoba pytająca boi się w sposób irracjonalny?"
                                Alch(10, 69, 3) = "czy osoba pytająca ulega jakiejś fobii lub natręctwu?"
                                Alch(10, 69, 4) = "jakie zachowanie kompulsywne może grozić osobie pytającej?"
                                Alch(10, 69, 5) = "najlepszy sposób na opanowanie chandry"

                                'psychoukl skutek przyczyny

                                Alch(10, 70, 1) = "prawdziwa wewnętrzna natura pytającego"
                                ' Spread (10, 70) has twenty-five positions, the most in this sub.
                                ' Positions 6 and 9 pair the use of female and male energy.
                                ' Positions 12, 13 and 16 give the past, the present and the near
                                ' future, and 18 to 21 give ways to harmony on four levels.
                                Alch(10, 70, 2) = "to, co świadomie ukazuje osoba pytająca na zewnątrz"
                                Alch(10, 70, 3) = "to, co nieświadomie ukazuje osoba pytająca na zewnątrz"
                                Alch(10, 70, 4) = "sposób, w jaki osoba pytająca realizuje się w społeczeństwie"
                                Alch(10, 70, 5) = "sposób, w jaki pytający realizuje się w rodzinie"
                                Alch(10, 70, 6) = "umiejętność korzystania z żeńskiej energii (niezależnie od płci pytającego)"
                                Alch(10, 70, 7) = "intuicja i działanie instynktowne"
                                Alch(10, 70, 8) = "umiejętność posługiwania się wyobraźnią"
                                Alch(10, 70, 9) = "umiejetność korzystania z męskiej energii (niezależnie od płci pytającego)"
                                Alch(10, 70, 10) = "aktywność i inicjatywa"
                                Alch(10, 70, 11) = "umiejetność posługiwania się posiadanymi zasobami duchowymi i fizycznymi"
                                Alch(10, 70, 12) = "to, co najsilniej w chwili obecnej wpływa na osobę pytającą z przeszłości"
                                Alch(10, 70, 13) = "chwila obecna"
                                Alch(10, 70, 14) = "cechy, które można wykorzystać do porawy sytuacji"
                                Alch(10, 70, 15) = "ukryte talenty i uzdolnienia"
                                Alch(10, 70, 16) = "najbliższa przyszłość"
                                Alch(10, 70, 17) = "cechy, które umożliwią korzystne modyfikacje przyszłości"
                                Alch(10, 70, 18) = "sposób na osiągnięcie jedności na poziomie materii"
                                Alch(10, 70, 19) = "sposób na osiągnięcie harmonii w relacjach między ludźmi"
                                Alch(10, 70, 20) = "sposób na osiągnięcie harmonii na poziomie mentalnym"
                                Alch(10, 70, 21) = "sposób na osiągnięcie harmonii na poziomie duchowym"
                                Alch(10, 70, 22) = "droga do pełniejszego kontaktu z Bogiem"
                                Alch(10, 70, 23) = "to, co pomoże zjednoczyć pierwiastek męski i żeński, a tym samym wzmocnić kreatywność"
                                Alch(10, 70, 24) = "kierunek rozwoju ewolucyjnego duszy"
                                ' Position 25 is the highest third index written anywhere in this
                                ' sub. Alch must accept at least 25 in that place.
                                Alch(10, 70, 25) = "głęboko ukryte kompleksy osoby pytającej"

                                '11. EGZORCYZM

                                'agresja energetyczna
                                Alch(11, 1, 1) = "czy miała miejsce agresja energetyczna?"
                                ' Group 11 starts here and fills spreads 1 to 10. Spread (11, 1)
                                ' has four questions. Position 2, "kiedy to miało miejsce?", is
                                ' identical to (11, 10, 3).
                                Alch(11, 1, 2) = "kiedy to miało miejsce?"
                                Alch(11, 1, 3) = "kto tego dokonał?"
                                Alch(11, 1, 4) = "jak się przed nią bronić?"

                                'manipulacja
                                Alch(11, 2, 1) = "w jakim stopniu moja sytuacja odnosi się do psychomanipulacji?"
                                ' Spread (11, 2) has eight questions, all filled. Position 8, "jak
                                ' mogę się bronić?", is identical to (12, 10, 5).
                                Alch(11, 2, 2) = "w jakim stopniu sam generuję tę sytuację?"
                                Alch(11, 2, 3) = "w jakim stopniu moje otoczenie wywołuje tę sytuację?"
                                Alch(11, 2, 4) = "czy ktoś próbuje zaszkodzić mi energetycznie?"
                                Alch(11, 2, 5) = "czy ktoś żeruje na mojej energii?"
                                Alch(11, 2, 6) = "czy nie próbuję zrzucić odpowiedzialności za swoje życie na los lub innych?"
                                Alch(11, 2, 7) = "jak będzie postępował rozwój wydarzeń?"
                                Alch(11, 2, 8) = "jak mogę się bronić?"

                                ' diagnoza agresji

                                Alch(11, 3, 1) = "stan ciała fizycznego"
                                ' Spread (11, 3) has eight positions. Positions 1 to 7 name seven
                                ' bodies, and position 8 gives energy threats. These seven are
                                ' separate entries from the seven chakras of (6, 1), and nothing
                                ' in this sub links the two lists.
                                Alch(11, 3, 2) = "stan ciała eterycznego"
                                Alch(11, 3, 3) = "stan ciała mentalnego"
                                Alch(11, 3, 4) = "stan ciała astralnego"
                                Alch(11, 3, 5) = "stan ciała kauzalnego (przyczynowego)"
                                Alch(11, 3, 6) = "stan ciała budhialnego"
                                Alch(11, 3, 7) = "stan ciała atmanicznego"
                                Alch(11, 3, 8) = "zagrożenia energetyczne"

                                'tetroksen/gwatemala/nikaraga

                                Alch(11, 4, 1) = "jaka jest moja podatność na czarną magię?"
                                ' Spread (11, 4) has seven questions, all filled.
                                Alch(11, 4, 2) = "dlaczego wybrano mnie na ofiarę?"
                                Alch(11, 4, 3) = "jak intensywne działania zastosowano wobec mnie?"
                                Alch(11, 4, 4) = "na ile ich skutki są jeszcze odwracalne?"
                                Alch(11, 4, 5) = "w co konkretnie są wymierzone te działania?"
                                Alch(11, 4, 6) = "jak mogę ich skutki zniwelować sam?"
                                Alch(11, 4, 7) = "do kogo powinienem zwrócic się po pomoc?"

                                'czary miłosne

                                Alch(11, 5, 1) = "czy pociąg, który odczuwam do osoby X jest wywołany sztucznie?"
                                ' Spread (11, 5) has five questions. Position 1 contains the
                                ' letter X as literal text, and nothing in this sub replaces it
                                ' with a name.
                                Alch(11, 5, 2) = "czy miały miejsce czary miłosne?"
                                Alch(11, 5, 3) = "jaki rodzaj magii zastosowano?"
                                Alch(11, 5, 4) = "jak jej przeciwdziałać?"
                                Alch(11, 5, 5) = "jak chronić się przed takimi działaniami?"

                                'klątwa rodowa

                                Alch(11, 6, 1) = "czy faktycznie na moim rodzie ciąży klątwa?"
                                ' Spread (11, 6) runs to position 7, and position 6 is empty.
                                ' Position 4 is identical to (10, 55, 2).
                                Alch(11, 6, 2) = "od ilu pokoleń?"
                                Alch(11, 6, 3) = "kto ją rzucił?"
                                Alch(11, 6, 4) = "co było tego przyczyną?"
                                Alch(11, 6, 5) = "jak odbija się to na moim życiu?"
                                Alch(11, 6, 6) = ""
                                Alch(11, 6, 7) = "co mogę zrobić, by ją zdjąć z siebie i swoich bliskich?"

                                'egzorcyzm

                                Alch(11, 7, 1) = "skuteczność ochrony mentalnej"
                                ' Spread (11, 7) has six positions, each beginning with
                                ' "skuteczność ochrony". They differ only in the means named after
                                ' that phrase.
                                Alch(11, 7, 2) = "skuteczność ochrony energią kryształów (kamieni)"
                                Alch(11, 7, 3) = "skuteczność ochrony energią ziół"
                                Alch(11, 7, 4) = "skuteczność ochrony energią kolorów"
                                Alch(11, 7, 5) = "skuteczność ochrony energią żywiołów"
                                Alch(11, 7, 6) = "skuteczność ochrony rytuałami"

                                'wampir energetyczny

                                Alch(11, 8, 1) = "czy faktycznie ktoś ""kradnie"" mi energię?"
                                ' Spread (11, 8) has five questions. Position 1 uses doubled
                                ' quotes, so the stored text has one quote character on each side
                                ' of the quoted word.
                                Alch(11, 8, 2) = "jeśli tak, to kto jest tą osobą, zaś jeśli nie, to co jest przyczyną utraty energii?"
                                Alch(11, 8, 3) = "czy ta osoba robi to świadomie?"
                                Alch(11, 8, 4) = "jak powinienem się w stosunku do tej osoby zachować?"
                                Alch(11, 8, 5) = "jak mogę się bronić przed tego rodzaju osobami?"

                                'oko

                                Alch(11, 9, 1) = "czy ""złe oko"" spoczęło na tym co posiadam?"
                                ' Spread (11, 9) has eight questions. Position 1 quotes a two-word
                                ' phrase with doubled quotes, and position 3, "kto to zrobił?", is
                                ' identical to (12, 2, 2).
                                Alch(11, 9, 2) = "kiedy to było?"
                                Alch(11, 9, 3) = "kto to zrobił?"
                                Alch(11, 9, 4) = "co nim powodowało?"
                                Alch(11, 9, 5) = "jaki faktyczny skutek to przyniosło?"
                                Alch(11, 9, 6) = "jak usunąć negatywną energię?"
                                Alch(11, 9, 7) = "jak uchronić się przed tą osobą w przyszłości?"
                                Alch(11, 9, 8) = "jak chronić swój stan posiadania?"

                                'odczynianie uroku

                                Alch(11, 10, 1) = "kto rzucił urok?"
                                ' Spread (11, 10) has five questions and is the last spread of
                                ' group 11. Position 3 shares its text with (11, 1, 2).
                                Alch(11, 10, 2) = "co było przyczyną?"
                                Alch(11, 10, 3) = "kiedy to miało miejsce?"
                                Alch(11, 10, 4) = "jakie są tego skutki?"
                                Alch(11, 10, 5) = "jak temu przeciwdziałać?"

                                '***************************
                                '************12*************
                                '***************************

                                'trudna rozmowa

                                Alch(12, 1, 1) = "czy potrafię wyrażać się precyzyjnie?"
                                ' Group 12 starts here and fills spreads 1 to 10. Spread (12, 1)
                                ' has eight questions. Position 3 uses doubled quotes around a
                                ' two-word phrase, which are stored as single quote characters.
                                Alch(12, 1, 2) = "czy umiem słuchać?"
                                Alch(12, 1, 3) = "czy moje wypowiedzi są zgodne z ""grą ciała""?"
                                Alch(12, 1, 4) = "czy umiem pokojowo przekonywać innych do swoich poglądów?"
                                Alch(12, 1, 5) = "czy potrafię być asertywny?"
                                Alch(12, 1, 6) = "na co powinienem przede wszystkim zwracać uwagę podczas rozmowy?"
                                Alch(12, 1, 7) = "czy rzeczywiście potrafię prowadzić dialog?"
                                Alch(12, 1, 8) = "co jest moją mocną stroną podczas rozmowy?"

                                'donoscicielstwo

                                Alch(12, 2, 1) = "kiedy został złożony donos?"
                                ' Spread (12, 2) has eight questions. Positions 6 and 7 differ
                                ' only in their verb, what can be done and what should be done, so
                                ' they are separate labels.
                                Alch(12, 2, 2) = "kto to zrobił?"
                                Alch(12, 2, 3) = "co nim kierowało?"
                                Alch(12, 2, 4) = "do jakiej osoby lub urzędu został skierowany?"
                                Alch(12, 2, 5) = "czym mi to grozi w najbliższym czasie?"
                                Alch(12, 2, 6) = "co mogę zrobić?"
                                Alch(12, 2, 7) = "co powinienem zrobić?"
                                Alch(12, 2, 8) = "jakie będą późniejsze skutki?"

                                'plotki

                                Alch(12, 3, 1) = "kto rozsiewa o mnie plotki?"
                                ' Spread (12, 3) has six questions, all filled.
                                Alch(12, 3, 2) = "co jest tego powodem?"
                                Alch(12, 3, 3) = "na jakie korzyści liczy plotkarz?"
                                Alch(12, 3, 4) = "kto uwierzy w rozsiewane oszczerstwa?"
                                Alch(12, 3, 5) = "jaki będzie to miało dalszy skutek?"
                                Alch(12, 3, 6) = "co powinienem zrobić w tej sytuacji?"

                                'kontakt z przyjacielem

                                Alch(12, 4, 1) = "jaki jest mój faktyczny stosunek do przyjaciela?"
                                ' Spread (12, 4) runs to position 9, with 3 and 5 empty. Positions
                                ' 7 and 8 mirror each other, what the questioner expects and what
                                ' the friend expects.
                                Alch(12, 4, 2) = "jaki jest stosunek przyjaciela do mnie?"
                                Alch(12, 4, 3) = ""
                                Alch(12, 4, 4) = "głęboko ukryte motywy tej przyjaźni"
                                Alch(12, 4, 5) = ""
                                Alch(12, 4, 6) = "to, jak tę przyjaźń postrzega otoczenie"
                                Alch(12, 4, 7) = "czego od tej relacji oczekuję ja"
                                Alch(12, 4, 8) = "czego od tej relacji oczekuje mój przyjaciel"
                                Alch(12, 4, 9) = "jak dalej będzie rozwijać się nasza przyjaźń"

                                'party

                                Alch(12, 5, 1) = "na jaki aspekt organizacji przyjęcia należy zwrócic uwagę?"
                                ' Spread (12, 5) has eight questions, all filled.
                                Alch(12, 5, 2) = "czym należy się kierować przy doborze sąsiedztwa za stołem?"
                                Alch(12, 5, 3) = "o czym nie wolno zapomnieć?"
                                Alch(12, 5, 4) = "jakie nieprzewidziane okoliczności mogą wystąpić?"
                                Alch(12, 5, 5) = "na które osoby należy zwrócić szczególną uwagę?"
                                Alch(12, 5, 6) = "jaka będzie atmosfera przyjęcia?"
                                Alch(12, 5, 7) = "co będzie jego największą atrakcją?"
                                Alch(12, 5, 8) = "jakie kontakty pomoże ono nawiązać?"

                                'kontakt z ludzmi

                                Alch(12, 6, 1) = "jak jestem przyjmowany w towarzystwie?"
                                ' Spread (12, 6) has nine questions. Position 6 quotes one word
                                ' with doubled quotes.
                                Alch(12, 6, 2) = "czy jestem taktowny?"
                                Alch(12, 6, 3) = "czy powinienem zwracać uwagę na dyskrecję?"
                                Alch(12, 6, 4) = "co jest moją mocną stroną w kontaktach z ludźmi?"
                                Alch(12, 6, 5) = "na co powinienem zwracać uwagę podczas rozmowy?"
                                Alch(12, 6, 6) = "czy umiem ""wyczuć"" człowieka?"
                                Alch(12, 6, 7) = "czy potrafię rozwijać i podtrzymywać kontakty?"
                                Alch(12, 6, 8) = "czy umiem omijać towarzyskie pułapki?"
                                Alch(12, 6, 9) = "czym dla mnie jest popularność?"

                                'sasiedzi

                                Alch(12, 7, 1) = "jak pojmuję rolę sąsiadów?"
                                ' Spread (12, 7) has eight questions. Positions 3 and 4 pair how
                                ' the neighbours treat the questioner and how the questioner looks
                                ' in their eyes.
                                Alch(12, 7, 2) = "co jestem gotów dać z siebie?"
                                Alch(12, 7, 3) = "jak sąsiedzi traktują mnie?"
                                Alch(12, 7, 4) = "jaki wyglądam w ich oczach?"
                                Alch(12, 7, 5) = "czy możliwe są harmonijne stosunki między nami?"
                                Alch(12, 7, 6) = "co mogę w tym kierunku uczynić?"
                                Alch(12, 7, 7) = "w jakich sprawach powinienem być ostrożny?"
                                Alch(12, 7, 8) = "na co mogę liczyć?"

                                'zdrada

                                Alch(12, 8, 1) = "jak pojmuję lojalność?"
                                ' Spread (12, 8) has six questions, all filled.
                                Alch(12, 8, 2) = "czy moje oczekiwania wobec przyjaciela są adekwatne do mojego zaangażowania?"
                                Alch(12, 8, 3) = "czy to, co czuję wynika z postawy i zachowania mojego przyjaciela?"
                                Alch(12, 8, 4) = "czy można wyjaśnić zaistniałą sytuację?"
                                Alch(12, 8, 5) = "czy moje reakcje nie są zbyt impulsywne?"
                                Alch(12, 8, 6) = "co powinienem uczynić?"

                                'rozwajka

                                Alch(12, 9, 1) = "czy jest to odpowiedni dla mnie rodzaj rozrywki?"
                                ' Spread (12, 9) has five questions, all filled.
                                Alch(12, 9, 2) = "czy będę dobrze się bawił?"
                                Alch(12, 9, 3) = "na spotkanie z jakimi ludźmi mogę liczyć?"
                                Alch(12, 9, 4) = "czy powinienem na coś zwrócić większą uwagę?"
                                Alch(12, 9, 5) = "jakie będą następstwa tej zabawy?"

                                'zemsta

                                Alch(12, 10, 1) = "co jest przyczyną zemsty?"
                                ' Spread (12, 10) has seven questions. Position 5 shares its text
                                ' with (11, 2, 8), and position 7 below with (9, 7, 5) and (9, 12,
                                ' 4).
                                Alch(12, 10, 2) = "kto chce się na mnie zamścić?"
                                Alch(12, 10, 3) = "jakie straty mi grożą?"
                                Alch(12, 10, 4) = "w jaki punkt będzie wymierzony cios?"
                                Alch(12, 10, 5) = "jak mogę się bronić?"
                                Alch(12, 10, 6) = "czy mam szansę na pojednanie?"
                                ' Last write of the sub. Group 12 is the highest first index it
                                ' fills.
                                Alch(12, 10, 7) = "jaki będzie ostateczny rezultat?"

    End Sub

End Module
