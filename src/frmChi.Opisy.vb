' Partial form code that turns small numbers into descriptive Polish text and records some layout
' and calendar state for the form. A value from 1 to 9 picks the house text shown in txtChiDom,
' and two more such values pick the year text in txtChiRok and the month text in txtChiMiesiac;
' all three use the same element, colour and direction header for a given number. The layout part
' copies position, size and font size of 34 controls into the class-level karta arrays, only while
' the blokuj flag is True. The calendar part reads the class-level y, m and d, sets juld from the
' 1582 calendar cut-over, then stores the month length in wd, so y, m and d must be set before
' verdatA is called.
Partial Public Class frmChi
    Inherits System.Windows.Forms.Form
    '==================
    Private Sub OpiszChiDomu(ByVal par As Short)
        ' The text is chosen by a chain of If tests on par. Each branch first assigns Text, which
        ' discards whatever the box held, and then appends further pieces with &=. The header
        ' block ends in two vbCrLf, so one empty line separates it from the description.
        If par = 1 Then
            ' For par = 1 the box ends up with three header lines (element, colour, direction), an
            ' empty line, and then the pieces below joined into a single paragraph.
            txtChiDom.Text = "Element: Woda" & vbCrLf & "Kolor: Biały" & vbCrLf & "Kierunek: Północ" & vbCrLf & vbCrLf
            ' Each appended piece brings its own leading space and none adds a line break, so the
            ' sentences run on as one paragraph under the header.
            txtChiDom.Text &= "Dom Jedynki mozna nazwać domem wyzwania stawianego sobie - sprawdź siebie, ucz się samego siebie, poznaj swoje możliwości i ograniczenia."
            txtChiDom.Text &= " Jest to okres sprzyjający medytacji. Pozwól wydarzeniom przybrać naturalny obrót,"
            txtChiDom.Text &= " bądź pokorny, staraj sie unikać ludzi z negatywnym nastawieniem lub zbyt krytycznych."
            txtChiDom.Text &= " Postaraj zapewnić sobie serdeczne i wspierające otoczenie. Bądź konsekentny i wytrwały w pracy."
        ElseIf par = 2 Then
            ' Numbers 2, 5 and 8 all use the Ziemia element, so the element line alone does not
            ' tell which house was chosen; only colour and direction differ between them.
            txtChiDom.Text = "Element: Ziemia" & vbCrLf & "Kolor: Czarny" & vbCrLf & "Kierunek: Południowy Zachód" & vbCrLf & vbCrLf
            txtChiDom.Text &= "Jest to czas powolnego dochodzenia do pozytywnych rezultatów. Tylko ciężka praca i cierpliwość mogą doprowadzić do sukcesu."
            txtChiDom.Text &= " Pomimo to iż nikt im tego nie radził, wiele osób intuicyjnie dostosowuje się do tych reguł."
            txtChiDom.Text &= " W roku tym trzeba mierzyć możliwości według posiadanych sił a w związku z tym nieraz z czegoś zrezygnować."
            txtChiDom.Text &= " Zaciśnięcie trasa jest gwarancją sukcesów w przyszłości. Jest typowe, że pod wpływem tego Domu powstanie"
            txtChiDom.Text &= " zainteresowanie zakupem nieruchomości. U wielu wystąpi skłonność do ustabilizowania swojej sytuacji"
        ElseIf par = 3 Then
            ' Houses 3 and 4 both use Drzewo and are told apart only by colour (Turkusowy,
            ' Zielony) and direction.
            txtChiDom.Text = "Element: Drzewo" & vbCrLf & "Kolor: Turkusowy" & vbCrLf & "Kierunek: Wschód" & vbCrLf & vbCrLf
            txtChiDom.Text &= "Nadszedł czas na osiągnięcie długo oczekiwanego sukcesu. Twoja rola polega na wybraniu właściwego momentu i wykorzystaniu pojawiającej się szansy."
            txtChiDom.Text &= " Rozmiar sukcesów zależy oczywiście od pracy jaką włożyłeś w poprzednim okresie. W obecnym okresie będziesz zadziwiająco aktywny."
            txtChiDom.Text &= " Twoja postawa będzie nacechowana stanowczością. Szanse na sukces nie jest łatwo znaleźć, dlatego uważaj aby ich nie zaprzepaścić przez swoją nieuwagę."
            txtChiDom.Text &= " Bądź szczególnie ostrożny, kieruj się zawsze zdrowym rozsądkiem."
        ElseIf par = 4 Then
            txtChiDom.Text = "Element: Drzewo" & vbCrLf & "Kolor: Zielony" & vbCrLf & "Kierunek: Południowy Wschód" & vbCrLf & vbCrLf
            txtChiDom.Text &= "Będziesz miał dużo do zrobienia. Twoje interesy będą kwitły. Z różnych przyczyn będziesz w drodze, niejednokrotnie będą to dalekie podróże."
            txtChiDom.Text &= " Otrzymasz wiadomość z odległych stron; także wizyty zagranicznych gości nie są wykluczone. Niejeden zakocha się lub wstąpi w związki małżeńskie."
            txtChiDom.Text &= " Jeżeli nie jest to Czas Pustki to można uważać ten rok za pomyślny; okres, w którym wiele spraw ma korzystny przebieg."
            txtChiDom.Text &= " Jednakże w druga połowa roku możę niespodziewanie zachwiać fundamentami tego co tak długo było budowane"
        ElseIf par = 5 Then
            txtChiDom.Text = "Element: Ziemia" & vbCrLf & "Kolor: Żółty" & vbCrLf & "Kierunek: Centrum" & vbCrLf & vbCrLf
            ' Unlike the other cases, this body piece starts with a space, so the first line of
            ' the description shows one leading blank after the empty line.
            txtChiDom.Text &= " Wszystko co czynisz powinieneś wykonywać ze szczególną ostrożnością. Unikaj wszelkiego ryzyka"
            txtChiDom.Text &= " Wszystkie nowe przedsięwzięcia, które zaczynasz w tym roku mogą się nie udać i powinienes z nich zrezygnować."
            txtChiDom.Text &= " Twoje siły i wpływy starczą jedynie na utrzymanie tego co posiadasz. Im więcej podejmujesz prób zmian, tym bardziej się pogrążasz."
            txtChiDom.Text &= " Będzie to dla Ciebie szczególnie nawowy okres, pełen różnych stresów, powinieneś zrezygnować z nadmiernej dumy i pewności siebie oraz uwolnić się od arogancji. "
        ElseIf par = 6 Then
            ' Houses 6 and 7 share Metal, and colour Biały appears for houses 1, 6 and 8, so no
            ' single header line is unique across the nine cases.
            txtChiDom.Text = "Element: Metal" & vbCrLf & "Kolor: Biały" & vbCrLf & "Kierunek: Północny Zachód" & vbCrLf & vbCrLf
            txtChiDom.Text &= "Odczujesz silną potrzebę uporządkowania swych spraw rodzinnych i finansowych."
            txtChiDom.Text &= " Jeżeli kierujesz jakimś przedsiębiorstwem to będziesz nastawiony na ekspansję, inwestowanie, tworzenie nowych filii."
            txtChiDom.Text &= " Jest prawdopodobne, że będziesz się starać osiągnąć duże pieniądze przy pomocy państwa lub dużych banków."
            txtChiDom.Text &= " Jeżeli jesteś urządnikiem, to będziesz na różne sposoby starał się ułożyć w korzystny dla Ciebie sposób, stosunki ze swoimi przełożonymi."
            txtChiDom.Text &= " Jeżeli masz zamiar pozyskać dla siebie wpływowego przyjaciela to jest to najlepszy okres ku temu. Jest to okres aktywności i częstych podróży."
            txtChiDom.Text &= " Szczęśliwe przypadki oraz powodzenie finansowe są bardzo prawdopodobne. Jednocześnie jednak musisz zachować pewną ostrożność — istnieje ryzyko wypadków drogowych i urazów głowy."
        ElseIf par = 7 Then
            ' Because Text is reassigned at the start of every branch, two calls with different
            ' numbers show only the second description, never a mix of both.
            txtChiDom.Text = "Element: Metal" & vbCrLf & "Kolor: Czerwony" & vbCrLf & "Kierunek: Zachód" & vbCrLf & vbCrLf
            txtChiDom.Text &= "Dom ten przyniesie Ci wiele przyjemności. Nie bądź zbyt optymistyczny w swoich przedsięwzięciach finansowych."
            txtChiDom.Text &= " Wykaż rozsądek i zaciśnij pasa. Żadnych wzmożonych wydatków! Nie stawiaj na przypadkowy, szczęśliwy zbieg okoliczności!"
            txtChiDom.Text &= " Wiele radości w małżeństwie, nie możesz jednak spuszczać z oczu stanu swojego konta w banku oraz musisz dbać o swoje zdrowie."
            txtChiDom.Text &= " W przeciwnym razie będziesz miał kłopoty. Nie możesz zbyt wiele jeść i pić. Zrezygnuj z zakupu na raty drogich mebli albo eleganckich ubrań."
            txtChiDom.Text &= " Dla wielu ludzi będzie to czas ze smutnymi historiami miłosnymi."
        ElseIf par = 8 Then
            txtChiDom.Text = "Element: Ziemia" & vbCrLf & "Kolor: Biały" & vbCrLf & "Kierunek: Północny Wschód" & vbCrLf & vbCrLf
            txtChiDom.Text &= "Dom ten może przynieść zmiany na dobre lub złe. Może być tak, że pasmo niepowodzeń zamienia się w ciąg sukcesów albo na odwrót."
            txtChiDom.Text &= " Jeżeli zmiany są nieodwracalne to może to oznaczać granicę żyda i śmierci. Z tego powodu istnieje duży lęk przed tym Domem."
            txtChiDom.Text &= " Trzeba dużo mądrości, wielu przemyśleń, aby ten czas przetrwać w dobrej kondycji."
            txtChiDom.Text &= " Korzystaj z przetartych ścieżek, ponieważ nowe przygody mogą być bardzo niebezpieczne."
            txtChiDom.Text &= " Sprawy dziedziczenia będą na porządku dziennym, być może zaistnieje konieczność ustalenia następców."
            txtChiDom.Text &= " Z dużym prawdopodobieństwem powstaną problemy związane z dziećmi, wnukami lub krewnymi."
        ElseIf par = 9 Then
            ' This is the last test: 0, a negative value or anything above 9 falls through every
            ' ElseIf, and the method returns with txtChiDom unchanged.
            txtChiDom.Text = "Element: Ogień" & vbCrLf & "Kolor: Purpura" & vbCrLf & "Kierunek: Południe" & vbCrLf & vbCrLf
            txtChiDom.Text &= "Głównym motywem tego Domu jest rozłączenie. Ludzie i rzeczy będą tylko po to połączeni żeby znowu ulec rozdzieleniu."
            txtChiDom.Text &= " Typowe będą gorące afery miłosne, a rozłączenie z ukochaną osobą będzie na porządku dziennym."
            txtChiDom.Text &= " Jest to także czas, w którym zostaną ujawnione pewne tajemnice. Chroń się przed oszustwami."
            txtChiDom.Text &= " Fałszywi przyjaciele ukażą swoje prawdziwe oblicze. Rozwody i rozłąki różnego rodzaju będą częste."
            txtChiDom.Text &= " Z drugiej strony niektórzy wstąpią szybko i niespodziewanie w związki małżeńskie. Można powiedzieć, że jest to czas, w którym każdy otrzyma to na co zasłużył."
            txtChiDom.Text &= " Naukowcy, badacze i artyści mogą zdobyć wiele nagród a urzędnicy, szczególne wyróżnienia i premie od swoich pracodawców."
        End If

    End Sub

    '==================
    Private Sub opiszChiOsoby(ByVal par1 As Short, ByVal par2 As Short)
        ' Two separate If chains run one after the other: par1 selects the text for txtChiRok and
        ' par2 the text for txtChiMiesiac. They do not depend on each other, so for example par1 =
        ' 3 with par2 = 0 rewrites txtChiRok and leaves txtChiMiesiac as it was.
        If par1 = 1 Then
            ' The header lines of each branch match those OpiszChiDomu shows for the same number,
            ' so a change to the number-to-element, colour or direction mapping has to be made in
            ' all three tables to keep the boxes consistent.
            txtChiRok.Text = "Element: Woda" & vbCrLf & "Kolor: Biały" & vbCrLf & "Kierunek: Północ" & vbCrLf & vbCrLf
            ' Doubled quotes inside the literal produce real quote characters around głowę in the
            ' displayed text.
            txtChiRok.Text &= "Masz ""głowę"" i dużo wyobraźni, a Twoja siła twórcza umożliwi Ci stworzenie zupełnie nowych, oryginalnych projektów. Obok dużej inteligencji masz także dobra pamięć."
            txtChiRok.Text &= " Logiczne myślenie jest Twoją dobrą stroną. Dzięki precyzji i zamiłowaniu do detalu wnosisz porządek w wiele spraw."
            txtChiRok.Text &= " Dzięki spokojowi oraz umiejętności przystosowania się do swojego rozmówcy, potrafisz zrozumieć się prawie z każdym. Można Ci powierzyć bez namysłu wiele tajemnic."
            txtChiRok.Text &= " Lubisz stonowane barwy, dlatego nie ubierasz się zbyt kolorowo. Masz słabość do koloru wiśniowego. stosunkowo często zmieniasz miejsce pobytu i pracy. Dużo podróżujesz."
        ElseIf par1 = 2 Then
            txtChiRok.Text = "Element: Ziemia" & vbCrLf & "Kolor: Czarny" & vbCrLf & "Kierunek: Południowy Zachód" & vbCrLf & vbCrLf
            txtChiRok.Text &= "Jesteś łagodny, przyjacielski i uprzejmy, a jednocześnie ostrożny i pod wieloma względami konserwatywny. W Twoim stylu jest pozostać skromnie na drugim planie."
            txtChiRok.Text &= " Twoim atutem jest być niezawodną podporą dla kogoś innego. Jesteś uczciwy i umiarkowany."
            txtChiRok.Text &= " Potrafisz dobrze gospodarować, niechętnie coś wyrzucasz. Nie masz zwyczaju odkładania czegoś na później. Lubisz aby w Twoim otoczeniu, zarówno w domu jak i w pracy, panował ład i porządek."
        ElseIf par1 = 3 Then
            txtChiRok.Text = "Element: Drzewo" & vbCrLf & "Kolor: Turkusowy" & vbCrLf & "Kierunek: Wschód" & vbCrLf & vbCrLf
            txtChiRok.Text &= "Szybko się denerwujesz ale tak samo szybko mija Ci złość. Z natury jesteś przyjacielski i serdeczny, w gruncie rzeczy filantrop. Nienawidzsz fałszu, hipokryzji, masz skłonnośc do idealizmu, dbasz o czystość języka."
            txtChiRok.Text &= " Ponieważ wartości duchowe i idee są dla Ciebie najważniejsze, niezbyt chętnie poświęcasz się sprawom materialnym. Masz wstręt do kompromisów."
            txtChiRok.Text &= " Bardzo nie lubisz przegrywać, długo drąży Cię myśl o rewanżu. Pomimo ponoszonych od czasu do czasu porażek nigdy nie popadasz w rezygnację i zawsze przesz do przodu."
        ElseIf par1 = 4 Then
            txtChiRok.Text = "Element: Drzewo" & vbCrLf & "Kolor: Zielony" & vbCrLf & "Kierunek: Południowy Wschód" & vbCrLf & vbCrLf
            txtChiRok.Text &= "Jesteś precyzyjny i nadwrażliwy. Wierzysz przy tym, że ludzie mogą żyć w harmonii. Nie odgradzasz się od ich problemów. Wprost przeciwnie - uważasz że jesteś stworzony do udzielania im pomocy."
            txtChiRok.Text &= " Twoja kariera jest często uzależniona od protekcji innych osób. Jesteś towarzyski. W swoim życiu przeżywasz wzloty i upadki."
            txtChiRok.Text &= " W trwałość Twoich sukcesów nie bardzo można wierzyć, ale nie martw się tym za bardzo - potrafisz szybko podnieśc się z upadku."
        ElseIf par1 = 5 Then
            txtChiRok.Text = "Element: Ziemia" & vbCrLf & "Kolor: Żółty" & vbCrLf & "Kierunek: Centrum" & vbCrLf & vbCrLf
            txtChiRok.Text &= "Jeżeli przyjrzymy się historii, to wielu wodzów, generałów i przywódców państwowych urodziło się pod wpływem tej siły astralnej. Niestety równie wielu przestępców było lub jest synami tej niszczycielskiej gwiazdy."
            txtChiRok.Text &= " Jesteś urodzonym przywódcą, zarówno w dobrym jak i złym. Bardzo źle znosisz rutynową prace, zbyt wiele jest w Tobie skłonności do buntu."
            txtChiRok.Text &= " Możesz dokonać wielkich rzeczy ale tylko wtedy, kiedy przezwyciężysz swój egocentryzm. Jeśli chodzi o seks to mówi się, że mężczyznom spod tej gwiazdy nie sposób się oprzeć..."
        ElseIf par1 = 6 Then
            ' The profession list continues into the next piece: the comma ending this literal and
            ' the leading space of the next one must stay paired for the joined sentence to read
            ' correctly.
            txtChiRok.Text = "Element: Metal" & vbCrLf & "Kolor: Biały" & vbCrLf & "Kierunek: Północny Zachód" & vbCrLf & vbCrLf
            txtChiRok.Text &= "Otacza Cię powiew elegancji i szlachetności. Masz rzeczywiście szlachetny charakter i wysokie ideały. To co ma dla Ciebie wartość otaczasz troskliwą opieką. Obłuda i pochlebstwo budzą w Tobie wstręt."
            txtChiRok.Text &= " W głębi serca jesteś religijny i bardzo nie lubisz zakłamania i pruderii. Szczególne sukcesy będziesz odnosił jako osoba niezależna, działająca w tak specyficznych profesjach jak: duchowny, wychowawca,"
            txtChiRok.Text &= " nauczyciel, pisarz, doradca socjalny itp."
        ElseIf par1 = 7 Then
            txtChiRok.Text = "Element: Metal" & vbCrLf & "Kolor: Czerwony" & vbCrLf & "Kierunek: Zachód" & vbCrLf & vbCrLf
            txtChiRok.Text &= "Potrafisz w przyciągający, ujmujący nie pozbawiony pochlebstwa sposób mówić. Jest wielu, którzy biorą to za dobrą monetę, chętnie Cię słuchają uwazając, że jesteś interesującą osobą. Znajdujesz się w centrum zainteresowania."
            txtChiRok.Text &= " Masz bardzo rozwiniętą intuicję, dosłownie szósty zmysł. Potrafisz czytać w myślach innych ludzi."
            txtChiRok.Text &= " Jesteś koneserem życia, dlatego chętnie odwiedzasz eksluzywne lokale lub uczestniczysz w długich i kosztownych podróżach. A przy tym nie jesteś materialistą. Wprost przeciwnie, życie duchowe ma dla Ciebie bardzo duże znaczenie."
        ElseIf par1 = 8 Then
            txtChiRok.Text = "Element: Ziemia" & vbCrLf & "Kolor: Biały" & vbCrLf & "Kierunek: Północny Wschód" & vbCrLf & vbCrLf
            txtChiRok.Text &= "Jesteś uczciwy, konsekwentny, lojalny, cierpliwy i dokładny. Spokojny i niezawodny - tak można Cię najlepiej scharakteryzować. Wyglądasz poważnie, co stwarza wrażenie że jesteś niedostępny."
            txtChiRok.Text &= " Do wypełnienia powierzonych Ci zadań przygotowujesz się bardzo starannie i nic nie zostawiasz przypadkowi. Niezbyt chętnie odgrywasz rolę szefa, wolisz być na drugim planie jako tzw. niezawodna podpora."
            txtChiRok.Text &= " Stwarzasz sobie zbyt wiele problemów. Twoją słabością jest często brak zdecydowania."
        ElseIf par1 = 9 Then
            txtChiRok.Text = "Element: Ogień" & vbCrLf & "Kolor: Purpura" & vbCrLf & "Kierunek: Południe" & vbCrLf & vbCrLf
            txtChiRok.Text &= "Masz bardzo przenikliwy umysł, tzw. szósty zmysł. Masz dużą wiedzę i jesteś oczytany. Możesz udzielać bardzo dokładnych prognoz. Masz szlachetny charakter."
            txtChiRok.Text &= " W gruncie rzeczy jesteś urodzonym artystą. Masz bardzo rozwinięty zmysł estetyczny. Duma i wierność są dla Ciebie ważne. Krytyki pod swoim adresem bardzo nie lubisz. Można łatwo Cię urazić"
            txtChiRok.Text &= " Nie jesteś domatorem, wolisz bliższe lub dalsze wypady od przesiadywania w domu. Jesteś popularny i lubiany ale jest możliwe, że żyjesz teraz w samotności, oddzielony od tych których kochasz."

        End If
        ' The month table repeats the year table's headers and nearly the same wording for each
        ' number, so an edit to one description usually needs the same edit in the other.
        If par2 = 1 Then
            ' With par1 = par2 = 1 both boxes show the same header block and practically the same
            ' paragraph.
            txtChiMiesiac.Text = "Element: Woda" & vbCrLf & "Kolor: Biały" & vbCrLf & "Kierunek: Północ" & vbCrLf & vbCrLf
            txtChiMiesiac.Text &= "Masz ""głowę"" i dużo wyobraźni, a Twoja siła twórcza umożliwi Ci stworzenie zupełnie nowych, oryginalnych projektów. Obok dużej inteligencji masz także dobra pamięć."
            txtChiMiesiac.Text &= " Logiczne myślenie jest Twoją dobrą stroną. Dzięki precyzji i zamiłowaniu do detalu wnosisz porządek w wiele spraw."
            txtChiMiesiac.Text &= " Dzięki spokojowi oraz umiejętności przystosowania się do swojego rozmówcy, potrafisz zrozumieć się prawie z każdym. można Ci powierzyć bez namysłu wiele tajemnic."
            txtChiMiesiac.Text &= " Lubisz stonowane barwy, dlatego nie ubierasz się zbyt kolorowo. Masz słabość do koloru wiśniowego. stosunkowo często zmieniasz miejsce pobytu i pracy. Dużo podróżujesz."
        ElseIf par2 = 2 Then
            txtChiMiesiac.Text = "Element: Ziemia" & vbCrLf & "Kolor: Czarny" & vbCrLf & "Kierunek: Południowy Zachód" & vbCrLf & vbCrLf
            txtChiMiesiac.Text &= "Jesteś łagodny, przyjacielski i uprzejmy, a jednoczesnie ostrożny i pod wieloma względami konserwatywny. W Twoim stylu jest pozostać skromnie na drugim planie."
            txtChiMiesiac.Text &= " Twoim atutem jest być niezawodną podporą dla kogoś innego. Jesteś uczciwy i umiarkowany."
            txtChiMiesiac.Text &= " Potrafisz dobrze gospodarować, niechętnie coś wyrzucasz. Nie masz zwyczaju odkładania czegoś na później. Lubisz aby w Twoim otoczeniu, zarówno w domu jak i w pracy, panował ład i porządek."
        ElseIf par2 = 3 Then
            txtChiMiesiac.Text = "Element: Drzewo" & vbCrLf & "Kolor: Turkusowy" & vbCrLf & "Kierunek: Wschód" & vbCrLf & vbCrLf
            ' Here the split between pieces falls after idealizmu, rather than after języka as in
            ' the year table; the joined text reads the same either way.
            txtChiMiesiac.Text &= "Szybko się denerwujesz ale tak samo szybko mija Ci złość. Z natury jesteś przyjacielski i serdeczny, w gruncie rzeczy filantrop. Nienawidzsz fałszu, hipokryzji, masz skłonnośc do idealizmu,"
            txtChiMiesiac.Text &= " dbasz o czystość języka. Ponieważ wartości duchowe i idee są dla Ciebie najważniejsze, niezbyt chętnie poświęcasz się sprawom materialnym. Masz wstręt do kompromisów."
            txtChiMiesiac.Text &= " Bardzo nie lubisz przegrywać, długo drąży Cię myśl o rewanżu. Pomimo ponoszonych od czasu do czasu porażek nigdy nie popadasz w rezygnację i zawsze przesz do przodu."
        ElseIf par2 = 4 Then
            txtChiMiesiac.Text = "Element: Drzewo" & vbCrLf & "Kolor: Zielony" & vbCrLf & "Kierunek: Południowy Wschód" & vbCrLf & vbCrLf
            txtChiMiesiac.Text &= "Jesteś precyzyjny i nadwrażliwy. Wierzysz przy tym, że ludzie mogą żyć w harmonii. Nie odgradzasz się od ich problemów. Wprost przeciwnie - uważasz że jesteś stworzony do udzielania im pomocy."
            txtChiMiesiac.Text &= " Twoja kariera jest często uzależniona od protekcji innych osób. Jesteś towarzyski. W swoim życiu przeżywasz wzloty i upadki."
            txtChiMiesiac.Text &= " W trwałość Twoich sukcesów nie bardzo można wierzyć, ale nie martw się tym za bardzo - potrafisz szybko podnieśc się z upadku."
        ElseIf par2 = 5 Then
            txtChiMiesiac.Text = "Element: Ziemia" & vbCrLf & "Kolor: Żółty" & vbCrLf & "Kierunek: Centrum" & vbCrLf & vbCrLf
            txtChiMiesiac.Text &= "Jeżeli przyjrzymy się historii, to wielu wodzów, generałów i przywódców państwowych urodziło się pod wpływem tej siły astralnej. Niestety równie wielu przestępców było lub jest synami tej niszczycielskiej gwiazdy."
            txtChiMiesiac.Text &= " Jesteś urodzonym przywódcą, zarówno w dobrym jak i złym. Bardzo źle znosisz rutynową prace, zbyt wiele jest w Tobie skłonności do buntu."
            txtChiMiesiac.Text &= " Możesz dokonać wielkich rzeczy ale tylko wtedy, kiedy przezwyciężysz swój egocentryzm. Jeśli chodzi o seks to mówi się, że mężczyznom spod tej gwiazdy nie sposób się oprzeć..."

        ElseIf par2 = 6 Then
            txtChiMiesiac.Text = "Element: Metal" & vbCrLf & "Kolor: Biały" & vbCrLf & "Kierunek: Północny Zachód" & vbCrLf & vbCrLf
            txtChiMiesiac.Text &= "Otacza Cię powiew elegancji i szlachetności. Masz rzeczywiście szlachetny charakter i wysokie ideały. To co ma dla Ciebie wartość otaczasz troskliwą opieką. Obłuda i pochlebstwo budzą w Tobie wstręt."
            ' As in case 6 of the year table, the sentence crosses into the next piece, only
            ' broken at a different comma.
            txtChiMiesiac.Text &= " W głębi serca jesteś religijny i bardzo nie lubisz zakłamania i pruderii. Szczególne sukcesy będziesz odnosił jako osoba niezależna,"
            txtChiMiesiac.Text &= " działająca w tak specyficznych profesjach jak: duchowny, wychowawca, nauczyciel, pisarz, doradca socjalny itp."
        ElseIf par2 = 7 Then
            txtChiMiesiac.Text = "Element: Metal" & vbCrLf & "Kolor: Czerwony" & vbCrLf & "Kierunek: Zachód" & vbCrLf & vbCrLf
            txtChiMiesiac.Text &= "Potrafisz w przyciągający, ujmujący nie pozbawiony pochlebstwa sposób mówić. Jest wielu, którzy biorą to za dobrą monetę, chętnie Cię słuchają uwazając, że jesteś interesującą osobą. Znajdujesz się w centrum zainteresowania."
            txtChiMiesiac.Text &= " Masz bardzo rozwiniętą intuicję, dosłownie szósty zmysł. Potrafisz czytać w myślach innych ludzi."
            txtChiMiesiac.Text &= " Jesteś koneserem życia, dlatego chętnie odwiedzasz eksluzywne lokale lub uczestniczysz w długich i kosztownych podróżach. A przy tym nie jesteś materialistą. Wprost przeciwnie, życie duchowe ma dla Ciebie bardzo duże znaczenie."
        ElseIf par2 = 8 Then
            txtChiMiesiac.Text = "Element: Ziemia" & vbCrLf & "Kolor: Biały" & vbCrLf & "Kierunek: Północny Wschód" & vbCrLf & vbCrLf
            txtChiMiesiac.Text &= "Jesteś uczciwy, konsekwentny, lojalny, cierpliwy i dokładny. Spokojny i niezawodny - tak można Cię najlepiej scharakteryzować. Wyglądasz poważnie, co stwarza wrażenie że jesteś niedostępny."
            txtChiMiesiac.Text &= " Do wypełnienia powierzonych Ci zadań przygotowujesz się bardzo starannie i nic nie zostawiasz przypadkowi. Niezbyt chętnie odgrywasz rolę szefa, wolisz być na drugim planie jako tzw. niezawodna podpora."
            txtChiMiesiac.Text &= " Stwarzasz sobie zbyt wiele problemów. Twoją słabością jest często brak zdecydowania."
        ElseIf par2 = 9 Then
            txtChiMiesiac.Text = "Element: Ogień" & vbCrLf & "Kolor: Purpura" & vbCrLf & "Kierunek: Południe" & vbCrLf & vbCrLf
            txtChiMiesiac.Text &= "Masz bardzo przenikliwy umysł, tzw. szósty zmysł. Masz dużą wiedzę i jesteś oczytany. Możesz udzielać bardzo dokładnych prognoz. Masz szlachetny charakter."
            txtChiMiesiac.Text &= " W gruncie rzeczy jesteś urodzonym artystą. Masz bardzo rozwinięty zmysł estetyczny. Duma i wierność są dla Ciebie ważne. Krytyki pod swoim adresem bardzo nie lubisz. Można łatwo Cię urazić"
            txtChiMiesiac.Text &= " Nie jesteś domatorem, wolisz bliższe lub dalsze wypady od przesiadywania w domu. Jesteś popularny i lubiany ale jest możliwe, że żyjesz teraz w samotności, oddzielony od tych których kochasz."
        End If
    End Sub
    '=========================
    Private Sub sprawdzTablice(ByVal yp As Integer, ByVal mp As Integer, ByVal dp As Integer, ByVal gp As Integer, ByVal fp As Integer)

    End Sub
    '=================
    Private Sub wczytajChiLocal()
        ' The order of the 18 controls in lbl fixes each one's slot in the karta arrays:
        ' lblPodtytuł goes to index 0 and txtChiDom to index 17, so inserting or reordering
        ' entries shifts every later slot.
        Dim lbl() As Control = {lblPodtytuł, lblDataUrodzenia, txtDataUrodzenia, lblPłeć,
            txtPłeć, lblDataTranzytu, txtDataTranzytu, lblDom,
            picChi, fraChi, lblChi, panChi,
            lblChiRok, txtChiRok, lblChiMiesiac, txtChiMiesiac,
            lblChiDom, txtChiDom}

        ' The 16 controls in pola are stored after those of lbl, at indices 18 to 33; fra8, the
        ' last entry at i = 15, lands in slot 33, so every karta array needs at least 34 elements.
        Dim pola() As Control = {lblRU, lblRokUrodzenia, lblMU, lblMiesiacUrodzenia,
            lblRT, lblRokTranzytu, lblMT, lblMiesiacTranzytu,
            fra1, fra2, fra3, fra4,
            fra5, fra6, fra7, fra8}

        'Blokowanie formatki =======================
        If blokuj = True Then
            ' The bound 17 has to match the last index of lbl; a larger bound reads past the array
            ' and throws IndexOutOfRangeException, a smaller one leaves the last controls
            ' unrecorded.
            For i As Int16 = 0 To 17
                ' Left, Top, Width and Height go to the same index in four parallel arrays, so the
                ' four values for one control are always found together.
                kartaL(i) = lbl(i).Left : kartaT(i) = lbl(i).Top : kartaW(i) = lbl(i).Width : kartaH(i) = lbl(i).Height
                ' Only the font's em size in points is kept, not its family or style.
                kartaF(i) = lbl(i).Font.Size
            Next i
            ' The offset i + 18 places pola after the 18 lbl entries without overlap, and the
            ' bound 15 has to match the last index of pola.
            For i As Int16 = 0 To 15
                kartaL(i + 18) = pola(i).Left : kartaT(i + 18) = pola(i).Top : kartaW(i + 18) = pola(i).Width : kartaH(i + 18) = pola(i).Height
                kartaF(i + 18) = pola(i).Font.Size
            Next i
            ' Clearing blokuj makes later calls skip the capture, so the arrays keep the values
            ' measured on the call that found blokuj True; setting it back to True would overwrite
            ' them with the layout at that moment.
            blokuj = False
        End If
        '==========================================

    End Sub
    '===========================================================
    Private Sub verdatA()
        ' The test picks the calendar: dates up to 4 October 1582 set juld True, and 5 October
        ' 1582 onward set it False. Example: y = 1582, m = 10, d = 15 fails the first two tests
        ' but passes d > 4, so juld becomes False; d affects nothing but this flag.
        If y > 1582 Or (y = 1582 And m > 10) Or (y = 1582 And m = 10 And d > 4) Then
            ' With juld False the formula below applies the century rule: years divisible by 100
            ' are leap only if also divisible by 400.
            juld = False
        Else
            ' With juld True the two century terms are forced to zero, so every year divisible by
            ' 4 counts as leap, 1500 included.
            juld = True
        End If

        ' Comparisons act as numbers here, True as -1 and False as 0, so a product of two True
        ' tests is +1. Even months from 8 add 1 (31 days), odd months below 8 add 1 through the
        ' last term (31), and the rest stay at 30. For February, (m = 2) = -1 multiplies A - B + C
        ' + 2, where A, B, C are the tests for 4, 100 and 400: y = 2023 gives 28, 2024 gives 29,
        ' 1900 gives 28 and 2000 gives 29 under juld False.
        wd = 30 + ((m / 2 = Int(m / 2)) * (m >= 8)) + (m = 2) * ((y / 4 = Int(y / 4)) - ((y / 100 = Int(y / 100)) And juld = False) + ((y / 400 = Int(y / 400)) And juld = False) + 2) + (m < 8) * Not (m / 2 = Int(m / 2))

    End Sub
    '===========================================================

End Class
