' Fills the two-dimensional string table Opiskar with Polish reading texts for 52 card indices.
' Column 0 of each row holds the upright text and column 1 the reversed one. The single Sub does
' nothing but 104 constant assignments, so it has no inputs, no branches and no failure path
' beyond the array itself. Opiskar is not declared or sized in this part of the partial module, so
' it must already exist with bounds of at least (51, 1) when the Sub runs. Any code that shows
' these texts has to run after this Sub.
Partial Module Dewinacje
    ''' <summary>
    ''' Each call reassigns the same 104 literals, so running it twice leaves the table unchanged.
    ''' The Sub neither allocates nor clears Opiskar, so in a larger array any cells outside rows
    ''' 0–51 and columns 0–1 keep whatever they held. If Opiskar is Nothing, the first assignment
    ''' throws a NullReferenceException. If either dimension is too small, an
    ''' IndexOutOfRangeException stops the load part way, leaving the earlier rows filled and the
    ''' later ones untouched.
    ''' </summary>
    Sub wczytajOpisyKarty()
        ' Every index from 0 through 51 gets exactly one text per column, giving 52 rows and 104
        ' strings. A lookup is therefore Opiskar(card, orientation), where orientation can only be
        ' 0 or 1.
        Opiskar(0, 0) = "Wszelkiego rodzaju sprawy urzędowe, sądowe, prawne trudne do załatwienia. To dokumenty i pieczęcie, kontrole, szpital, więzienie. To też karta zmian, a więc podróży czy spotkań."
        ' Column 1 is the reversed reading, as the text stored at (29, 1) states in words. Here it
        ' is the gloomier reading, but that is not true of every row, so column 1 must not be
        ' taken to mean an unfavourable outcome.
        Opiskar(0, 1) = "Trudności w załatwianiu spraw urzędowych, przegrana sądowa. Możliwa utrata dokumentów. Niepomyślny wynik kontroli. Wielkie rozczarowania i żałoba."
        ' The text names the ace of hearts, which is the only place in this Sub where an index is
        ' tied to a named card. The table stores no suit or rank data, so turning a drawn card
        ' into its row index has to happen wherever Opiskar is read.
        Opiskar(1, 0) = "Dom, ognisko rodzinne ale także budynek oraz to, co w sercu uważamy za nasz dom. To najbliższa rodzina i sprawy z nią związane. Szczęśliwy dom, szczęśliwa rodzina, dobre samopoczucie, przyjaźń i życzliwość. Zapowiada zmiany na lepsze dla domowników i ich bliskich. Może być zwiastunem małżeństwa lub pojawienia się dziecka. Zakończenie sporów rodzinnych lub szczęśliwa zmiana miejsca zamieszkania. W sprawach zawodowych Asa kier odczytujemy jako firmę rodzinną."
        Opiskar(1, 1) = "Dom rodzinny obrócony do góry nogami. Niepokoje rodzinne, kłótnie, zmiany na gorsze. Zagrożenie dla rodziny i jej stabilizacji. Może dojść do zerwania związku, rozpadu rodziny, opuszczenia domu."
        ' The meaning here depends on where the card falls in a spread (among the first three
        ' cards). Only the sentence is stored and no position logic is involved, so the same text
        ' comes back wherever the card was laid.
        Opiskar(2, 0) = "Dobre nadzieje na sukcesy finansowe i zawodowe. Jest symbolem nauki lub wyższego wykształcenia. Jeśli pojawi się jako jedna z trzech pierwszych kart w rozkładzie oznacza, że osoba pytająca w najbliższym czasie będzie miała możliwość wykorzystania swoich nauk w praktyce, co przełoży się na uznanie i napływ gotówki. List, wiadomość lub bardzo ważna rozmowa o istotnych sprawach."
        Opiskar(2, 1) = "Złe informacje, rozmowy i kontakty. Brak wiedzy i umiejętności. Możliwość zerwania umów i rozmów, strata w biznesie."
        ' The character of this reading is deferred to the neighbouring cards. The table keeps
        ' that as prose only, with no link to any other row.
        Opiskar(3, 0) = "Niespodzianka, której charakter określają karty sąsiednie. Miej marzenia, ciężko pracuj, a spełnienie będzie Ci dane. To ogromna energia, ale trzeba bardzo uważać by ją dobrze ukierunkować, w przeciwnym razie przyniesie zagrożenia i straty."
        Opiskar(3, 1) = "Ma dość złowrogą wymowę. Niesie ze sobą strach, nieszczęście i łzy, ciężkie przeżycia, a nawet śmierć. W sprawie, o którą pytamy zawsze zwiastuje zdarzenia niekorzystne."
        ' Rows 4 to 15 form the court-card block. In every upright text there, a person reading
        ' and a situation reading are joined by vbCrLf, so a control that honours line breaks
        ' shows them on two lines. Splitting any cell on vbCrLf gives two parts for these twelve
        ' upright entries and a single part for every other cell.
        Opiskar(4, 0) = "Jako osoba – szatyn, starszy mężczyzna w wieku powyżej 60 lat. Znak zodiaku to Bliźnięta, Waga lub Wodnik. Reprezentuje urząd państwowy, kogoś kto nosi mundur. Może oznaczać starszego członka rodziny." & vbCrLf & "Jako sytuacja – zapowiada zawiłe sprawy urzędowe, kontrole, sprawy sądowe."
        ' The reversed court-card texts contain no vbCrLf and no person/situation split, so the
        ' two columns of one row are not built the same way.
        Opiskar(4, 1) = "Człowiek nieżyczliwie nastawiony do pytającego.  Zgorzkniały i złośliwy. To również niepomyślnie zakończone kontrole, sprawy urzędowe i sądowe."
        ' Within rows 4–7 the zodiac triplets run air, water, earth, fire: Gemini/Libra/Aquarius,
        ' then Pisces/Cancer/Scorpio, Taurus/Virgo/Capricorn and Aries/Leo/Sagittarius. The same
        ' order repeats in rows 8–11 and 13–15, so the offset inside each group of four lines up
        ' across groups. For example, rows 5, 9 and 13 all name water signs.
        Opiskar(5, 0) = "Jako osoba – Ciemnowłosy mężczyzna w wieku pomiędzy 30-60 lat. Znak zodiaku to Ryby, Rak lub Skorpion. Symbolizuje mężczyznę, któremu wróżymy lub męża, partnera życiowego gdy wróżymy kobiecie. To osoba bardzo uczciwa, godna zaufania. W uczuciach stała i bardzo ciepła." & vbCrLf & "Jako sytuacja – siła sprawcza wszelkiego dobra."
        Opiskar(5, 1) = "W uczuciach bardzo niestały, w kontaktach rodzinnych bardzo oschły. Wykazuje cechy narcystyczne, często kłamie, jest niesłowny. Lubi grać na uczuciach innych osób. Często wiele mówi, niewiele robi."
        Opiskar(6, 0) = "Jako osoba – Jasnowłosy mężczyzna w wieku pomiędzy 40-60 lat. Zna zodiaku to Byk, Panna lub Koziorożec. To dobry kolega, bliski znajomy. Dobry, przyjazny człowiek. Potrafi zadbać o swoje dobra materialne. Osoba pomocna w stosunku do innych." & vbCrLf & "Jako sytuacja – przynosi pewne i dobre wieści."
        Opiskar(6, 1) = "Może okazać się niewiernym kochankiem, Zła i mroczna dusza, która dba jedynie o siebie i własne dobro. Może przynieść ze sobą wiele problemów."
        Opiskar(7, 0) = "Jako osoba – Brunet w wieku 40-60 lat. Znak zodiaku to Baran, Lew lub Strzelec. Mężczyzna na stanowisku; zawodowo może być to szef lub inna osoba zarządzająca. Może również oznaczać kogoś z rodziny lub bliskiego przyjaciela." & vbCrLf & "Jako sytuacja – wszystko to co dotyczy pracy zawodowej.."
        Opiskar(7, 1) = "Może oznaczać osobę chorą bądź zapowiadać zbliżającą się chorobę lub wielkie niezadowolenie. W pracy szef jawi się jako osoba nieobiektywna, wymagająca ponad miarę, nadużywająca swojego stanowiska."
        ' The age bands and genders in the texts mark the grouping: rows 4–7 describe men, 8–11
        ' women, and 12–15 younger people. Rows 5 and 9 are the ones that stand for the person
        ' being read for, or for that person's partner.
        Opiskar(8, 0) = "Jako osoba – kobieta  wieku powyżej 60 lat. Znak zodiaku to Bliźnięta, Waga lub Wodnik. Może być matką, teściową. Uznawana jako uosobienie zła. Koniecznie chce być w centrum uwagi i po trupach dąży do wyznaczonego celu. Może oznaczać kobietę samotną, wdowę. Można ja również odczytać jako osobę na stanowisku." & vbCrLf & "Jako sytuacja – złe i podstępne działanie, chęć zaszkodzenia drugiej osobie."
        Opiskar(8, 1) = "Mściwa i złośliwa. Dążąc do celu nie zawaha się użyć kłamstwa, podstępu, plotek. Jest bardzo przebiegła, a oszustwa nie są jej obce. Możliwy udział w grupie przestępczej."
        Opiskar(9, 0) = "Jako osoba – młoda kobieta w wieku do 30 lat. Znak zodiaku to Rak, Skorpion albo Ryby. Symbolizuje kobietę, której wróżymy lub żonę, partnerkę mężczyzny, któremu wróżymy. Jako osoba bardzo ciepła, troskliwa i zapobiegliwa. Kochająca świat i ludzi. Wzór żony i matki." & vbCrLf & "Jako sytuacja – siła sprawcza wszelkiej dobroci."
        Opiskar(9, 1) = "Dom i rodzina nie znajduje u niej zainteresowania -zła żona i matka. Osoba kapryśna, skoncentrowana na sobie. Brak jej konsekwencji, nie wolno jej ufać. Jej obecność wprowadza złą atmosferę i nastrój."
        Opiskar(10, 0) = "Jako osoba – młoda kobieta w wieku 30-40 lat. Znak zodiaku to Byk, Panna lub Koziorożec. Czasem ktoś z rodziny lub przyjaciółka. Lubi bogactwo i wygodę. Można jej ufać." & vbCrLf & "Jako sytuacja – widoki na lepsze jutro. Symbol nadziei, że zło odchodzi."
        Opiskar(10, 1) = "materialistka, wykorzystuje przyjaźnie i wychodzi z nich gdy nie są już dla niej korzystne. Jest osobą niegodną zaufania. Gadatliwa i potrafi kąsać. W sprawach miłosnych może uosabiać kochankę."
        Opiskar(11, 0) = "Jako osoba – kobieta w wieku 40-60 lat. Znak zodiaku to Baran, Lew lub Strzelec. Ktoś z bliższej rodziny z bliższej rodziny lub serdeczna przyjaciółka; w pracy szefowa. Uosabia dobro i autorytet." & vbCrLf & "Jako sytuacja – kobieta potrafiąca pomagać innym, ale potrafiąca też zawalczyć o swoje. Może oznaczać dodatkową pracę."
        Opiskar(11, 1) = "Zagrożenie utraty dodatkowej pracy. Osoba kłótliwa, plotkara i zazdrośnica. Niewiele sobą reprezentuje. Lubi wpadać w kłopoty i przenosić je na inne osoby."
        ' Row 12 breaks the zodiac pattern of the block because its upright text names no signs.
        ' The air/water/earth/fire offset described above therefore cannot be read off this row.
        Opiskar(12, 0) = "Jako osoba – szatyn w wieku około 40 lat. Jest jak maszyna, nie znosi sprzeciwu. Może być pracownikiem służb państwowych. Jest mądry, wykształcony i bardzo ambitny, ale jednocześnie lubi wygodę i lenistwo. Z natury ktoś zły, oszust, krętacz. Czasem może uosabiać najstarsze dziecko." & vbCrLf & "Jako sytuacja – zwiastuje coś złego, kłopoty, złe przeżycia, nieszczęście. Wszelkie kontrole."
        Opiskar(12, 1) = "Zawsze zwiastuje zło i poważne kłopoty. Pod każdym względem zły człowiek, zawistny, przebiegły. Kłamca i oszust, który swoją wiedzę i umiejętności może wykorzystywać w celach przestępczych."
        ' Unlike the other court cards, this upright text opens with a separate sentence before
        ' the person reading. It still contains exactly one vbCrLf, so a split still yields two
        ' parts.
        Opiskar(13, 0) = "Karta spełnionych marzeń. Jako osoba – dziecko lub młody człowiek do 30 lat. Znak zodiaku to Rak, Skorpion lub Ryby. Ktoś kto wzbudza sympatię. Ciepły, sympatyczny godny zaufania człowiek. W jego obecności miła i przyjazna atmosfera." & vbCrLf & "Jako sytuacja – początek czegoś nowego co ma szanse przetrwać."
        Opiskar(13, 1) = "Brak sukcesu w jakiejkolwiek dziedzinie. Buta, zarozumiałość i brak odpowiedzialności. W miłości brak stałości w uczuciach."
        Opiskar(14, 0) = "Jako osoba – młody mężczyzna jasny blondyn w wieku do 35 lat. Znak zodiaku to Byk, Panna i Koziorożec. Choć wartości materialne przedkłada nad uczucia jest dobry i uczciwy. Lubi pieniądze, działa zdecydowanie nie kierując się emocjami." & vbCrLf & "Jako sytuacja – dobre widoki na przyszłość. Widoki na uczciwie zarobione pieniądze lub wygraną. Symbol sukcesu finansowego."
        Opiskar(14, 1) = "Materialista. Pieniądze są dla niego najważniejsze. W uczuciach niestały, związek bez zaangażowania z jego strony. Nie wart zaufania. Zwiastuje kłopoty."
        Opiskar(15, 0) = "Jako osoba – młody mężczyzna w wieku do 40 lat. Znak zodiaku to Baran, Lew lub Strzelec. Starsze dziecko lub dziecko krewnych czy znajomych. Godny zaufania choć czasami najpierw robi potem myśli. Wykorzystuje swoją wiedzę i uczciwą pracę by osiągnąć sukces. W miłości dobry kochanek." & vbCrLf & "Jako sytuacja – zapowiedź pozytywnej przyszłości. Możliwość błyskotliwej kariery zawodowej. "
        Opiskar(15, 1) = "Praca, która przesłania radość życia. Dla kariery może poświęcić wszystko.  Zakłamanie, pewność siebie mogą doprowadzić do braku realizacji planów. Również czynniki zewnętrzne mogą mieć wpływ na dobrą przyszłość."
        ' From row 16 to the end, no cell contains vbCrLf, so each text is a single paragraph.
        Opiskar(16, 0) = "Karta podróż - droga zamyka się w granicach kraju. To też oddalenie od sytuacji, osoby. Może oznaczać wyjazd służbowy bądź sprawę sądową. Czasem to zmiana miejsca zamieszkania."
        Opiskar(16, 1) = "Nie wróży nic dobrego. Unikaj mroku i ciemności. Możliwa kradzież lub wypadek. Podróż lub spotkanie mogą przybrać niekorzystny obrót."
        Opiskar(17, 0) = "Karta radości, szczęścia, miłości i sukcesu. Miła niespodzianka. Może oznaczać oświadczyny."
        Opiskar(17, 1) = "Nie kieruj się emocjami. Rozczarowanie z powodu zbyt wielkich oczekiwań."
        Opiskar(18, 0) = "Sprawy wyłącznie materialne. Przypływ gotówki, spora kwota pieniędzy. Udany interes, sukces, powodzenie."
        Opiskar(18, 1) = "Straty finansowe, opóźnienia w realizacji inwestycji. Zachwianie stabilizacji finansowej. Zwróć baczniejszą uwagę na podpisywane dokumenty dotyczące finansów."
        ' Rows 19, 23, 27, 28, 31, 35, 43 and 51 reverse the usual tone: the upright text is the
        ' troubled reading and the reversed one the improving reading. The column index only
        ' records the card's position and carries no good or bad meaning of its own.
        Opiskar(19, 0) = "Karta choroby, ale takiej, którą da się wyleczyć. Załamanie nerwowe, problemy psychiczne spowodowane kłopotami, intrygami i niemiłymi wydarzeniami."
        Opiskar(19, 1) = "Poprawa stanu zdrowia. Problemy emocjonalne odchodzą. Powraca chęć do życia."
        Opiskar(20, 0) = "Karta krótkiej podróży. Wróży spotkanie, wizytę lub odwiedziny. To także karta zmiany wywołanej nieoczekiwanymi okolicznościami. Może to być zmiana fizyczna, ale może też dotyczyć zmiany spojrzenia i sposobu myślenia osoby pytającej."
        Opiskar(20, 1) = "Uwaga na kłopoty w podróży. Spotkanie może okazać się niemiłe. Konieczność sprawdzenia terminów – zaległe sprawy."
        Opiskar(21, 0) = "Karta życzeń i pomyślny znak. Udany związek, miłość i zauroczenie. Zakończenie niekorzystnej sytuacji. Wzrost duchowy."
        Opiskar(21, 1) = "Kłopoty i niepokoje w miłości, rozczarowania miłosne. Seks bez miłości. Odeszło szczęście."
        Opiskar(22, 0) = "Stabilizacja materialna. Drobny upominek lub małe pieniądze."
        Opiskar(22, 1) = "Straty materialne. Nieudany interes. Na spodziewane pieniądze trzeba będzie jeszcze trochę poczekać."
        Opiskar(23, 0) = "Niepokój i zniechęcenie. Słabe siły witalne; brak chęci do życia, co grozi chorobą. Nerwy, kłótnie. Może zwiastować krótką podróż lub gościnę. W finansach zadowolenie."
        Opiskar(23, 1) = "Kłopoty powoli odchodzą. Powrót do zdrowia. Sprawy rozstrzygną się pozytywnie dla pytającego."
        ' Like row 3, this text leaves the kind of change to the cards placed beside it. As
        ' elsewhere, that reference is prose and nothing in the table enforces it.
        Opiskar(24, 0) = "Nowe możliwości życiowe i zawodowe. Krótka podróż – w obrębie najbliższej okolicy. Znajomość zawarta w podróży. To karta zmiany – jakiej pokazują karty położone obok."
        Opiskar(24, 1) = "Złe decyzje i wybory. Zmiana pogłębiająca to co już jest złe. Intrygi i nieszczerość. Uwaga na wszelkie dokumenty – dokładnie sprawdzić przed podpisaniem."
        Opiskar(25, 0) = "Pomyślne załatwienie spraw i dobre zdrowie w pełnym tego słowa znaczeniu. Dom rodzinny pełen radości. To przyjęcia, prezenty, wzajemne wizyty. Jest to także dobry czas na urlop."
        Opiskar(25, 1) = "Drobne problemy i sprzeczki w rodzinie. Osłabienie kondycji psychicznej i fizycznej. Może oznaczać trójkąt małżeński."
        Opiskar(26, 0) = "Karta nadziei i zmiany losu na lepsze. Wróży sukces finansowy, dobre zakupy – inwestycje w mienie ruchome. Zapowiada pomyślną umowę, dobrą zmianę w sprawach zawodowych. W sprawach sądowych wróży zwycięstwo. Może oznaczać nową znajomość."
        Opiskar(26, 1) = "Źle trafione inwestycje. Błędnie podpisane umowy. Pogorszenie sytuacji materialnej."
        Opiskar(27, 0) = "Uwaga na zagrożenia w pracy. Możliwe kłótnie, awantury, nerwowe sytuacje. Niespodziewana i niemiła wiadomość."
        Opiskar(27, 1) = "Wyciszenie konfliktów dla dobra rodziny lub interesów w pracy. Zakończenie kłótni."
        Opiskar(28, 0) = "Łzy i smutek. Błędne decyzje i nieporozumienia. Wśród znajomych fałszywa osoba. Ogólny brak poczucia bezpieczeństwa. Istnieje możliwość rozłąki, izolacji, pobytu w szpitalu. Może oznaczać nałogi."
        Opiskar(28, 1) = "Los będzie znów łaskawy. Odwrócenie się złych sytuacji i zagrożeń. Smutek i łzy odchodzą, a przychodzi ukojenie."
        ' This sense also depends on an adjacent card, here the card of the person being read for.
        ' Only the sentence is stored.
        Opiskar(29, 0) = "To karta spełnienia tego czego pragniemy i czego oczekujemy. Jeśli znajduje się obok karty osoby, której wróżymy znosi wszelkie zło i niepomyślne układy. Zapewnia szczęście i radość. To również szansa na wielkie uczucie, ale należy uważać bo istnieje ryzyko iluzji."
        ' This reversed text stays favourable, which is a further case where column 1 is not the
        ' negative reading.
        Opiskar(29, 1) = "Nawet w pozycji odwróconej jest również kartą pomyślną. Jednak załatwienie spraw i realizacja planów wydłuży się w czasie. Obok figury oznacza osobę, na której nie można polegać."
        Opiskar(30, 0) = "Niesie ze sobą rozwiązanie problemów finansowych związanych z majątkiem nieruchomym. Nie jest symbolem środków płatniczych. Może oznaczać wygraną w grach hazardowych. To dobry moment na założenie własnej firmy – będzie sukces."
        Opiskar(30, 1) = "Zachwianie stabilizacji finansowej, niepewne interesy, utrata pracy. Może także oznaczać brak szybkiej możliwości uwolnienia się ze związku."
        Opiskar(31, 0) = "To wielkie i trudne do przezwyciężenia kłopoty i niebezpieczeństwo, w głównej mierze dotyczące zdrowia. Jej obecność to stresy, lęki a nawet samotna walka z losem. Konflikt, w którym brak możliwości zawarcia kompromisu."
        Opiskar(31, 1) = "Wszelkie problemy i zagrożenia powoli się oddalają, chociaż wciąż pozostajemy pod ich wpływem. Pojawia się światełko nadziei."
        Opiskar(32, 0) = "Karta przymusowego odosobnienia i samotności.  Możliwe odbywanie kary za niepopełniony czyn. Zastój i w sprawach urzędowych i w życiu osobistym. Możliwa długa i daleka podróż. Taki przykry czas, który należy przeczekać."
        Opiskar(32, 1) = "Wypadek w podróży. Niesprawiedliwy wyrok sądowy. Ciężka choroba lub nałóg. W kontaktach międzyludzkich niesprawiedliwość wobec innej osoby."
        Opiskar(33, 0) = "Trwałość, wierność i harmonia w związku. Pełnia szczęścia. Pomoc innym łącznie z działalnością charytatywną."
        Opiskar(33, 1) = "Ostrzeżenie przed niecierpliwością i obieraniem drogi na skróty. W związkach i kontaktach z innymi oznacza interesowność. Groźba rozpadu małżeństwa, ostrzeżenie przed powtórnym małżeństwem."
        Opiskar(34, 0) = "Szczęście rodzinne oparte na bezpieczeństwie finansowym. Możliwość dalszej poprawy finansów  związana z wyjazdem i rozłąką z rodziną. Stan finansów pozwala na otaczanie się rzeczami materialnymi, które podwyższają komfort życia."
        Opiskar(34, 1) = "Zagrożenie w związkach wynikające z wydarzeń niezależnych od nas. Możliwy rozpad związku  i konieczność podziału majątku. Zasoby finansowe nikną przez złe, nieprzemyślane do końca decyzje i zaufanie niewłaściwym osobom."
        Opiskar(35, 0) = "Uwaga na pracę, istnieje możliwość jej utraty bądź choroby zawodowej. Utrata stanu zdrowia. Brak rozsądku i niewłaściwe otoczenie mogą prowadzić do uzależnień i pogorszenia relacji z najbliższymi."
        Opiskar(35, 1) = "Korzystna karta w sprawach zawodowych. Może zwiastować awans lub podwyżkę. Także otrzymanie pracy w przypadku jej braku. Wszelkie choroby odpuszczają. Poprawa relacji. Uda się naprawić błędy z przeszłości."
        Opiskar(36, 0) = "Uwaga w podróży – cudem uniknięcie poważnego wypadku. Odnajdą się zagubione dokumenty. Uda się uniknąć wplątania we wszelakie kłopoty i tarapaty."
        Opiskar(36, 1) = "Karta łez. Żal, smutek i przykrości spowodowane utratą dokumentów i przebiegiem spraw urzędowych bądź sądowych. Problemy w podróży. Należy odrzucić płonne nadzieje i spojrzeć realnie na życie. Samemu wziąć za nie odpowiedzialność."
        Opiskar(37, 0) = "Mimo poszukiwań na długi i stały związek trzeba  będzie jeszcze poczekać. Próba utrzymana związku za wszelką cenę. Otrzymanie drogiego prezentu."
        Opiskar(37, 1) = "Może zwiastować zakończenie związku. Niepowodzenia w interesach. Wycofanie się z realizacji planów i zamiarów. Całkowity odwrót i opłakiwanie strat by ruszyć do przodu z nowymi siłami i zaangażowaniem."
        Opiskar(38, 0) = "Nagła odmiana losu w życiu zawodowym i prywatnym. Długo oczekiwana stabilizacja finansowa. Nowe projekty i plany na przyszłość maja szanse się spełnić. Otwórz się na to co los Ci przyniesie. Szansa na wygraną w grach losowych."
        Opiskar(38, 1) = "Straty i niepowodzenia. Brak perspektyw na przyszłość. Słuchanie złych rad i brak własnej koncepcji na wyjście z kryzysu prowadzą do frustracji i dają poczucie zagrożenia."
        Opiskar(39, 0) = "Przed nami bardzo dynamiczny czas. Wiele spotkań, dyskusji, działania. Spotkasz osobę, która wywrze na tobie wrażenie, a znajomość ta przyniesie wymierne korzyści obu stronom."
        Opiskar(39, 1) = "Będzie ciężko. Drogę, która jest przed Tobą musisz przejść sam. Bez uczucia zazdrości wobec innych. Ciężką pracą i wytrwałością możesz osiągnąć własny cel."
        Opiskar(40, 0) = "Czas na spokój i odpoczynek, regenerację sił po ciężkich przeżyciach bądź wyczerpującej pracy. Możliwy wyjazd i odosobnienie (np. sanatorium). Uzdrowienie. Problemy się skończą, a większość spraw rozwiąże się z biegiem czasu. Pojawiające się problemy przyjmuj na klatę i nie obawiaj się prosić o pomoc jeśli zajdzie taka potrzeba."
        Opiskar(40, 1) = "Kompletny krach w sprawach rodzinnych i finansowych. Czarne myśli i rozpacz. Duże problemy w wyjściu na prostą. Żal, smutek i osamotnienie. Możliwa konieczność wyjazdu."
        Opiskar(41, 0) = "Zapowiedź poprawy w dotychczasowym życiu zawodowym i prywatnym. Może zapowiadać miłosne powroty. Miłość, flirt, romans. Wiara, optymizm i chęć do działania. Spotkanie z osobą, która może wywrócić nasze życie do góry nogami."
        Opiskar(41, 1) = "Plany małżeńskie mogą odsunąć się w czasie bądź lec w gruzach. Brak odpowiedzialności w związku i za związek. Możliwa zdrada, rozstanie, ukryty romans. Złe finanse. Nie można liczyć na pomoc."
        Opiskar(42, 0) = "Zwiastuje poprawę sytuacji w każdej dziedzinie życia pod warunkiem oszczędności i ciężkiej pracy. Dobre zarządzanie pieniędzmi wkrótce doprowadzi do powolnej, ale stałej sytuacji finansowej co pozwoli na wzrost pozycji społecznej."
        ' In a Visual Basic string literal, a doubled quote stands for one quote character. The
        ' three quotes at the start are the opening delimiter followed by one escaped quote, so
        ' the stored text begins with a quotation mark. Removing one of them would end the literal
        ' early and the line would not compile.
        Opiskar(42, 1) = """pieniądze ponad wszystko""taka postawa prowadzi do skąpstwa i chciwości. Problemy finansowe, a nawet zagrożenie utraty majątku. Przegrana w grach (możliwy hazard)."
        Opiskar(43, 0) = "Możliwe wszystkie troski, kłopoty i zmartwienia związane z pracą, życiem osobistym. Możliwa nieoczekiwana ciąża bądź poronienie. Utrata zdrowia. Uwaga na straty materialne, oszustów w najbliższym otoczeniu. Nie podejmuj decyzji bez konsultacji z fachowcem."
        Opiskar(43, 1) = "Atmosfera wokół Ciebie zaczyna się oczyszczać. Wyjdziesz na prostą. Powoli los zacznie się do Ciebie uśmiechać i nastąpią coraz lepsze dni. Nie marnuj czasu tylko działaj. Jasno i wyraźnie wyrażaj swoje uczucia i emocje."
        Opiskar(44, 0) = "Najpierw pomyśl  potem działaj. Nie rób nic pochopnie bez zastanowienia bo będziesz żałować. Warto zrobić krok do tyłu, przemyśleć i dopiero przejść do działania. To czas na realizację własnych planów  - wyjazd, rozpoczęcie nauki czy też nowej pracy. W sprawach urzędowych konieczność podpisania jakiś dokumentów."
        Opiskar(44, 1) = "Czas na przyjrzenie się swoim sprawom i ludziom, którymi się otaczamy i przewartościować co i kto naprawdę się dla nas liczy. Brak sił i zadowolenia, smutek, żal, ucieczka prze życiem i samym sobą. Możliwe bardzo niemiłe wiadomości (pogrzeb)."
        Opiskar(45, 0) = "To karta oznaczająca pełnię szczęścia. Same radosne wieści, zaręczyny, ślub czy narodziny dziecka. Radosne spotkania, zabawa i realizacja planów."
        Opiskar(45, 1) = "Przed Tobą okres bardzo niestabilny. Uważaj na słowa, nie chwal się swoim szczęściem bo może kogoś kłuć w oczy. Problemy z podejmowaniem decyzji – lepiej odłożyć na lepszy czas. Zbyt pochopne działanie może prowadzić do kłopotów. Możliwe zerwanie zaręczyn."
        Opiskar(46, 0) = "Karta szczęścia i dobrych finansów. Możliwy mały dopływ gotówki. Nowe kontrakty i umowy. Zdane egzaminy i poszerzanie wiedzy. W związkach wspólne dążenie o osiągnięcia sukcesu poprzez rozwój i stabilizację finansową."
        Opiskar(46, 1) = "Przepływ informacji dotyczących finansów (papiery wartościowe, kontrakty, testament), który przyniesie niekorzystne wpływy i zmiany i w związkach i w finansach."
        Opiskar(47, 0) = "To karta szczęścia i radości w kontaktach międzyludzkich.  Może zapowiadać nowy układ partnerski lub związek dobrze rokujący na przyszłość."
        Opiskar(47, 1) = "Niemiłe chwile spowodowane przez klienta bądź inną osobę. W takiej sytuacji lepiej jest przeprosić lub przebaczyć, nie drążyć. W przeciwnym wypadku nie da się uniknąć wzajemnego ranienia się."
        Opiskar(48, 0) = "W życiu zmiany wynikające z przepisów, decyzji sądowych lub urzędowych. Wyhamowanie. Strach przed odosobnieniem i samotnością. Możliwa konieczność opieki nad inna osobą."
        Opiskar(48, 1) = "Problemy i kłopoty. Możliwa utrata dokumentów bądź przedmiotów wartościowych. Ktoś bliski nadużyje zaufania. Sprawy urzędowe będą szły opornie i nie po naszej myśli."
        Opiskar(49, 0) = "Szczęście, pomyślność i zapowiedź sukcesu. Odwzajemniona miłość, wzmocnienie więzi między partnerami, możliwe zaręczyny. Nowe nadzieje na przyszłość. Dobra współpraca i porozumienie z innymi."
        Opiskar(49, 1) = "Problemy w związku, partnerstwie. Brak zrozumienia i porozumienia. Możliwe rozstania. Na sukces i spełnienie marzeń trzeba będzie jeszcze poczekać bo ich realizacja opóźni się."
        ' The two doubled-quote pairs store the phrase dla pieniędzy wrapped in quotation marks.
        ' The final quote after the full stop closes the literal.
        Opiskar(50, 0) = "Karta sukcesu wynikającego z dobrej współpracy .Sukces da zadowolenie  obu stronom.  Dobra wiadomość dotycząca finansów przekazana przez bliska osobę. Możliwe małżeństwo""dla pieniędzy""."
        Opiskar(50, 1) = "Problemy finansowe wynikające z braku lub ze złej współpracy. Niekorzystne układy finansowe. Możliwy odpływ gotówki."
        ' This advice depends on a 2 of spades lying next to this card. The table records it as
        ' text only, so nothing checks for that neighbour when the row is read.
        Opiskar(51, 0) = "Bardziej polegaj na sobie niż na radach innych osób. Baczniej rozejrzyj się wokół bo na horyzoncie kłopoty i nieporozumienia. Jeśli obok stoi 2 pik zweryfikuj swój stosunek do partnera bo jego uczucia nie są szczere. Nerwowość, zły stan ducha rodzą chęć do ucieczki."
        ' Row 51 is the last one written. Once rows 0–51 are filled, an array sized exactly (51,
        ' 1) has no empty cell left after the call.
        Opiskar(51, 1) = "To karta potencjału i możliwości. Zwiastuje spotkanie rokujące pozytywnie na przyszłość.  Znikną wszystkie problemy, a wszystko zacznie się układać. Wyzdrowienie."

    End Sub

End Module
