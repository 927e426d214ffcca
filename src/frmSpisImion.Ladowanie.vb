Partial Public Class frmSpisImion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load closes two other tool windows if shown, and fills the letter tables, vowel set, letter
    ''' groups, description texts and the letter ranks in porlit. It then ticks the option that
    ''' matches seksus. Every value is assigned again each time an instance loads, so earlier
    ''' changes to these values are overwritten.
    ''' </summary>
    Private Sub frmSpisImion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reading Visible through My.Forms creates a default instance if none exists. A new
        ' instance is not visible, so in that case nothing is closed. Close disposes the form, and
        ' the next My.Forms access creates a fresh one.
        If My.Forms.frmPodpis.Visible Then My.Forms.frmPodpis.Close()
        ' Close runs that form's FormClosing and FormClosed handlers, if it has any, inside this
        ' call, so they run before any of the tables below are filled. The two checks are
        ' independent: either window, both or neither may be closed here, and closing one has no
        ' bearing on the check for the other.
        If My.Forms.frmPseudonim.Visible Then My.Forms.frmPseudonim.Close()
        ' Both checkboxes are enabled only if optBierzmowanie is checked when Load runs. The
        ' option's state is read once here, so these lines do not follow later changes of the
        ' option.
        chkŚwięci.Enabled = optBierzmowanie.Checked
        ' This replaces whatever text chkŚwięci had at design time; chkBłogosławieni keeps its
        ' own.
        chkŚwięci.Text = "święty"
        chkBłogosławieni.Enabled = optBierzmowanie.Checked

        ' Character n of litera is the digit paired with character n of alfabet, and both strings
        ' hold 35 characters. For A to Z the digits run 1 to 9 and then repeat by position, so K,
        ' the 11th letter, gets 2, S, the 19th, gets 1, and Z, the 26th, gets 8. The nine Polish
        ' letters after Z take the last nine digits in order, so Ą gets 1, Ó gets 6 and Ż gets 8.
        litera = "12345678912345678912345678135356188"
        ' alfabet puts the Polish letters after Z, while alfi and szablon keep them next to their
        ' base letter. Reordering this string without reordering litera breaks the pairing.
        alfabet = "ABCDEFGHIJKLMNOPQRSTUVWXYZĄĆĘŁŃÓŚŹŻ"
        ' Only the exact value "T" in iDruk(1) makes Y a vowel; any other value leaves Y out.
        If iDruk(1) = "T" Then
            ' The two strings differ only by the trailing Y. The other eight vowels sit at the
            ' same positions in both, so a test for A, E, I, O, U, Ą, Ę or Ó gives the same answer
            ' whichever branch ran.
            samogloska = "AEIOUĄĘÓY"
        Else
            samogloska = "AEIOUĄĘÓ"
        End If
        ' The three groups split the 35 capitals in Polish order, 12 + 12 + 11, and together hold
        ' each letter of alfabet exactly once. Y is in szablon(3) whether or not it counts as a
        ' vowel.
        szablon(1) = "AĄBCĆDEĘFGHI"
        szablon(2) = "JKLŁMNŃOÓPQR"
        ' Joined in order, szablon(1), szablon(2) and szablon(3) give exactly the first 35
        ' characters of alfi, so a change to one side needs the same change to the other.
        szablon(3) = "SŚTUVWXYZŹŻ"

        ' Each regulka text starts with a space so it can be appended straight after a word
        ' without adding one.
        regulka1 = " na poziomie doświadczeń fizycznych i materialnych"
        regulka2 = " na poziomie doświadczeń" & vbCrLf & "intelektualnych i inżynierii umysłu"
        regulka2 = " na poziomie doświadczeń intelektualnych i inżynierii umysłu"
        ' Only regulka3 ends with a full stop. regulka1 and regulka2 end on a word, so text placed
        ' after them has to bring its own punctuation.
        regulka3 = " na poziomie doświadczeń mentalnych i objawień duchowych."

        ' wibword holds the long descriptions. Indices 1 to 9 are full sentences. Indices 11 and
        ' above start with a dash and are written to follow the number itself. The highest index
        ' used is 99, so the array must reach 99 or Load throws IndexOutOfRangeException. Indices
        ' not assigned here keep whatever they already held.
        wibword(1) = "Jedynka powołuje przywódcę ideowca o zdolnościach innowatora: oto " _
            & "pojawia się wewnętrzne poczucie własnej wartości, wiara we własne siły i powstaje perfekcjonista, " _
            & "prezydent, pionier; poszukuje rozwiązań, których nikt przed nim nie użył, porównuje teraźniejszość " _
            & "z aktualnym stanem rzeczy, poprzez akceptację niedoskonałości staje się przewodnikiem dla innych i " _
            & "wskazuje kierunki działania dla podporządkowanej mu grupy. Potrzebuje świętowania sukcesów i " _
            & "przestrzeni na własną kreatywność. Aspekt negatywny: gniew, pamiętliwość, apodyktyczność, " _
            & "egocentryzm, bezwzględność."
        ' Each text is joined from literal pieces with & and line continuations. Nothing is
        ' inserted between the pieces, so each piece needs its own trailing space, or the next
        ' piece its own leading one, to keep the words apart.
        wibword(2) = "Dwójka to energia szarej eminencji, cichego doradcy o dużych wpływach, silnego dyplomaty, " _
            & "który poszukuje złotego środka sytuacji, oto przejawia się  dawca, opiekun, dostojnik; dostosowuje " _
            & "się do cudzych oczekiwań i potrzeb, przez uległość i rezygnację z siebie stara się zdobyć " _
            & "akceptację w grupie, przez kompromisy staje się partnerem. Potrzebuje poczucia przynależności " _
            & "do zespołu lub grupy ludzi. Aspekt negatywny: obojętność, poddaństwo lub autorytaryzm."
        ' The texts for 1 to 9 open with the Polish name of their digit (Jedynka, Dwójka, Trójka
        ' and so on), so a text moved to another index would name the wrong number.
        wibword(3) = "Trójka jest energią artysty, indywidualisty, który uczy innych swojej radości z życia, to " _
            & "osobowość wszechstronnie utalentowana i posiadająca wybitną wyobraźnię oraz zmysł do adaptacji; " _
            & " improwizujący twórca, solista, zdobywca, kameleon, artysta; łatwo upodabnia się do otoczenia jeśli " _
            & "uzna to za dobre dla siebie, potrafi przenieść w życie innych ludzi zrozumienie, wzruszenie " _
            & "i rozbudować komunikację, przez uczciwość staje się kreatorem. Aspekt negatywny: samotność, " _
            & "plotkarstwo, słomiany zapał."
        ' Each of the nine texts from 1 to 9 ends with an "Aspekt negatywny:" list closed by a
        ' full stop, and in every one of them that list is the final part of the text.
        wibword(4) = "Czwórka jest to energia rzetelna i konsekwentna w działaniu, praktyczna i metodyczna, " _
            & "małymi krokami stabilnie dąży do celu; oto uparty ekscentryk, budowniczy, kowal; " _
            & " przez realną ocenę sytuacji i spokój wewnętrzny, panuje nad emocjami i staje się konstruktorem, " _
            & "przez pracowitość osiąga wielkie dzieła, oszczędność przynosi poczucie bezpieczeństwa, posiada " _
            & "zdolności manualne. Potrzebuje szybkich efektów pracy, która ma krótki termin wykonania. " _
            & "Aspekt negatywny: zazdrość, melancholia, rywalizacja, zachowawczość."
        wibword(5) = "Piątka posiada ogromne zasoby energii do działania i uzdrawiania, to terapeuta " _
            & "konfrontacyjny i magnetyczna osobowość, dziki kochanek i bardzo dobry handlowiec; posiada wybitny " _
            & "zmysł obserwatora, pasję podróżnika, odkrywcy; indywidualista który pragnie ruchu i działania; " _
            & "wybitny improwizator, przez zrozumienie inności i szczodrość staje się badaczem. " _
            & "To wybitny energoterapeuta. Potrzebuje wyzwań, aby udowodnić sobie, że potrafi pokonać samego siebie " _
            & "i własne ograniczenia. Aspekt negatywny: chciwość, skąpstwo, brawura, rozwiązłość, rozproszenie " _
            & "uwagi, uzależnienia."
        wibword(6) = "Szóstka to odpowiedzialny opiekun, dawca miłości uniwersalnej, nauczyciel prawd " _
            & "podstawowych: adwokat przegranych spraw, strażnik ogniska domowego i rodowy, posiada zmysł " _
            & "akceptacji; używa empatii do poznania tego, co skryte, przez odwagę staje się ostoją, posiada " _
            & "talenty artystyczne manualne, wybitny kopista obdarzony cierpliwością i szczegółową uwagą, obawia " _
            & "się krytyki, poszukuje ciepła i akceptacji w rodzinie. " _
            & "Aspekt negatywny: strach, nadopiekuńczość, zwątpienie, hipochondria."
        wibword(7) = "Siódemka to głęboki duchowo filozof i silny duchem jogin, wynalazca i introwertyczny " _
            & "samouk; oto nauczyciel prawd wyższych, filozof, doskonale medytuje i posiada własną ścieżkę " _
            & "kontemplacji, modlitwy; instynktownie układa skojarzenia znanych faktów posiada bowiem zmysł " _
            & "refleksji, przez hart ducha staje się wychowawcą. Potrzebuje kontaktu z wodą, czasu dla siebie, " _
            & "odosobnienia aby zebrać myśli i zregenerować siły. " _
            & "Aspekt negatywny: pracocholizm, pedantyzm, osamotnienie, izolacja."
        wibword(8) = "Ósemka to energia wojownika i szamana, uzdrowiciela manualnego, oto władca i generał, " _
            & "organizator, zarządca; posiada wyjątkowy zmysł administratora, architekta zdarzeń, odwagę " _
            & "i odporność na stres, potrafi tworzyć duże plany o dalekim zasięgu, dba o swoją indywidualność " _
            & "i godność osobistą, etykę i samodzielność; wyczuwa zakres władzy, przez współczucie osiąga " _
            & "dobroczynność. Potrzebuje kontaktu ze starymi drzewami, schronienia w puszczy. " _
            & "Aspekt negatywny: bezwzględność, zemsta, żądza, zatwardziałość."
        wibword(9) = "Dziewiątka – kapłan wędrowny, człowiek z poczuciem misji życiowej, inspirator " _
            & "i wspierający mecenat, idealista, który osiąga sławę i sukces: wędrowiec, mediator, kapłan " _
            & "wewnętrzny, posiada samodyscyplinę i wyższą etykę w działaniu, świadomość fraktalności życia " _
            & "i wyższych wartości duchowych; zespala się, przez gorliwość staje się uczestnikiem. Szanuje " _
            & "prawo naturalne. Potrzebuje poczucia przestrzeni. " _
            & "Aspekt negatywny: lenistwo, naiwność, opieszałość, kłótliwość."
        ' Besides 1 to 9 and the repeated-digit numbers 11, 22 … 99, only 13, 14, 16, 17, 19, 26,
        ' 27, 40 and 41 get a text. Every other index up to 99 is left unassigned.
        wibword(13) = " - uczy pracowitości, cierpliwości i odpowiedzialności zawodowej. Daje predyspozycje" _
            & " do pracy wymagającej systematyczności, uczy organizowania i metodyczności."
        ' Every index that gets a compound text here, from 13 to 41, also gets a shorter text in
        ' wib under the same index. The same holds for each repeated-digit index from 11 to 99, so
        ' wibword and wib are filled for exactly the same set of indices above 9.
        wibword(14) = " - uczy szacunku do wolności cudzej i własnej. Obdarza ogromną energią, która jest " _
            & "wewnętrznym motorem działań, rodzi potrzebę wolności w sposobie doświadczania, powoduje to, " _
            & "że nie godzisz się na zależności."
        wibword(16) = " - konfrontuje z odpowiedzialnością, miłością rodzinną i partnerską. Uczymy się " _
            & "doboru odpowiedniego partnera, mamy szansę na szczególny związek bez zazdrości, egoizmu, " _
            & "wykluczający ambicję i rywalizację, a opierający się na subtelnym porozumieniu duchowym."
        wibword(19) = " - przywołuje sytuacje podporządkowania, zależności od innych. Daje naturalny zmysł " _
            & "dowodzenia, sprawowania władzy - chodzi o to, aby wykorzystać go, dzieląc się swoją wiedzą " _
            & "z innymi i pozwalając im zachować swoją indywidualność."
        ' wibword(26) is assigned before wibword(17). The order has no effect, because each index
        ' is written only once in this method.
        wibword(26) = " - oznacza potrzebę osiągnięcia mistrzostwa w panowaniu umysłu nad ciałem. " _
            & "Rozbudza zainteresowania wiedzą wewnętrzną i duchowością. Skłania do odnalezienia własnej " _
            & "ścieżki rozwoju duchowego. Transformuje poprzez miłość. " _
            & "Przynosi uzdrowienie ciała poprzez ruch."
        ' This is the only text in wibword that names its own number inside the sentence ("17
        ' otwiera"), so it is tied to index 17 by its wording as well as by its index.
        wibword(17) = " - jest liczbą Szczególnej Opieki Sił Wyższych, inspiracją i mądrością kosmicznej energii " _
            & "życia, to energia nadziei, siły kreacji, wyobraźni i intuicji. " _
            & "Jesteś człowiekiem chronionym, nawet jeśli z pozoru, w twoim odczuciu, twoje życie jest niełatwe. " _
            & "Jesteś pod ochroną wskutek dobrej karmy i wielu dobrych uczynków jako dowódca w swoich " _
            & "poprzednich wcieleniach. 17 otwiera uważność na drogę rozwoju duchowego, aby pomóc uwolnić " _
            & "się od uwarunkowań czasu i przestrzeni. Rozbudza zainteresowanie naukami ezoterycznymi, " _
            & "astrologią itp., które pozwolą przekroczyć materialne struktury świata."
        ' Some texts start with " - ", a hyphen, and others start with " – ", an en dash; the en
        ' dash is used here and at 33, 66, 77, 88 and 99. These are different characters, so a
        ' search or replace for one prefix misses the texts that use the other.
        wibword(27) = " – energia Wielkiej Mocy Duchowej, płodnej wyobraźni i twórczej inteligencji. Służysz " _
            & "innym sięgając do źródeł ducha i umysłu. Przez etykę w działaniu zyskujesz uznanie co przynosi " _
            & "sławę. Posiadasz trafność obserwacji, zmysł sprawiedliwości i osobistą mądrość. " _
            & "Dążysz do harmonii i starasz się pomóc innym w ich potrzebach duchowych, fizycznych " _
            & "i intelektualnych. Sprzyjają ci podróże zagraniczne, wyjazdy dalekie przynoszą pamięć z poprzednich wcieleń."
        ' wibword(40) and wibword(41) are the only texts with an index above 27 that is not a
        ' multiple of 11.
        wibword(40) = " - symbolizuje ograniczenie, poczucie straty kontaktu z osobą ważną w życiu; " _
            & "potrzebna jest nauka trafnego doboru przyjaciół i dbałość o stan zdrowia. Inni ludzie intensywnie " _
            & "wpływają na nasze życie. Wewnętrzna akceptacja warunków życia i otwarcie na nowe marzenia " _
            & "i nadzieje pobudza energię do życia. Pomimo częstej nieobecności partnera i poczucia osamotnienia " _
            & "przynosi stabilizację. Jeśli pracujesz nad swym rozwojem osobistym, wibracja ta zapewnia ci naturę " _
            & "spokojną i otwartą, ostrożną i metodyczną w sprawach bytowych. Przynosi poświadczenie punktu " _
            & "zwrotnego w życiu i budowanie siebie na nowo po trudnym doświadczeniu, w efekcie przynosi poczucie " _
            & "bezpieczeństwa po przejściach emocjonalnych."
        ' wibword(41) is the last compound text. From here on only the repeated-digit indices 11,
        ' 22 … 99 are written, and they come in ascending order.
        wibword(41) = " - jest wibracją opieki kosmicznej w sprawach zawodowych, bytowych i społecznych, " _
            & "zapewnia czerpanie przyjemności z życia, a także naturę pioniera, pasjonata, odkrywcy, " _
            & "który lubi zmiany i potrafi się nimi cieszyć. Potrzebujesz praktycznych rezultatów. " _
            & "Posiadasz szczęście w miłości i interesach. Jednym z najważniejszych zadań jest powściągnięcie " _
            & "pasji seksualnej, masz bowiem szansę stworzyć bardzo wyjątkową rodzinę, lub wielość krótkich " _
            & "związków, poczucie odpowiedzialności w rodzinie łatwo jest zepsuć ulegając chwilowej zachciance. " _
            & "Posiadasz zdolności uzrowiciela."
        ' Each repeated-digit text names a kind of mastery in its opening words: "Mistrzostwo" for
        ' most, "Mistrza" at 44 and "Mistrz" at 88. None of the compound texts above opens this
        ' way.
        wibword(11) = " - Mistrzostwo Dyplomacji, wibracja kapłana, który przyjmował pielgrzymów w świątyniach " _
            & "i świętych miejscach, współczującego nauczyciela, posiada zdolności do jasnowidzenia, " _
            & "jasnosłyszenia i jasnoczucia, przeczuwania sytuacji i snów proroczych. Swoją obecnością wskazuje " _
            & "na dużą wrażliwość empatyczną; powołanie do życia czystego serca, etycznego doradcę, " _
            & "który zadaje pytania, tak aby rozmówca mógł osiągnąć porozumienie ze sobą samym, " _
            & "może stać się orędownikiem tolerancji, miłości i współpracy."
        wibword(22) = " - Mistrzostwo Tworzenia i zarządzania oraz odpowiedzialności za powierzone dobra. " _
            & "Rozwija pomysły genialnego umysłu, wynalazcy i inspiratora zmian i potrafi zastosować je " _
            & "w praktyce, w codziennym życiu. Uaktywnia zdolności obracania energią i jej symbolem " _
            & "w postaci pieniędzy. Potrafi tworzyć duże projekty, jest to efekt nabytej w poprzednich " _
            & "wcieleniach praktyki w zarządzaniu i rzetelności oraz potrzeby efektywności. " _
            & "Szanuje kreatywność świata fizycznego."
        wibword(33) = " – Mistrzostwo Odpowiedzialności, wibracja nazywana Chrystusową, praktyka Proroka " _
            & "z poprzednich wcieleń, przynosi odwagę w głoszeniu własnych przekonań i osobiste światło serca. " _
            & "Określa kapłanów wewnętrznego Światła, takich, którzy mogą poprzez własne życie ucieleśnić " _
            & "prawdziwą miłość. Uczy etyki wewnętrznej i dbania o siebie, akceptacji inności " _
            & "i samorozwoju. Przez świadomość nieustającego procesu kształcenia, takt i mądrość zdobyta " _
            & "doświadczeniem prowadzi do nauczania innych."
        wibword(44) = " - wibracja Mistrza Kreacji, biolokacji, materializacji myśli itp., posiada szczególną " _
            & "umiejętnością panowania ducha nad materią. Geniusz uzdrawiania i wynalazca. Stawia wysokie " _
            & "wymagania moralne i etyczne. Przynosi pomoc z zewnątrz, świadomość życia na każdym świecie " _
            & "i w różnych wymiarach. Posiada szamańskie zdolności samoleczenia, umiejętność pokonywania " _
            & "przeszkód. Wewnętrzny ład osiągnięty przez praktykę duchową, pozwala osiągnąć najwyższe " _
            & "stanowiska, a pragmatyzm i potrzeba ulepszenia świata prowadzą do władzy i wpływów."
        wibword(55) = " - Mistrzostwo Zmian i przemian, ogrom energii wewnętrznej niczym wielki wulkan " _
            & "wspiera pasję odkrywcy, pomaga naukowcom, pionierom. Wnosi cierpliwość i porozumienie " _
            & "zbudowane na zmyśle obserwacji i analizy. Impulsywny improwizator z wewnętrzną wizją zdolny " _
            & "zmienić społeczne postrzeganie rzeczywistości na dużą skalę. Magnetyczny przywódca " _
            & "o dużym temperamencie, silny psychiczne, posiadający własne pasje, ciekawość " _
            & "i potrzebę niezależności. Może powołać do służby duchowej lub reorganizacji społecznej, " _
            & "przynosi wielki magnetyzm osobowości i urok seksapilu."
        wibword(66) = " – Mistrzostwo Radości z życia i odpowiedzialności rodowej, akcentuje zdolności " _
            & "artystyczne, manualne i muzyczne. Jest połączeniem harmonii i otwartości, kreatywności " _
            & "i akceptacji. Dąży do swobodnej komunikacji i radości życia. Konieczne jest opanowanie nadmiernych " _
            & "emocji, aby korzystać z opieki i osiągnąć sukces, także w miłości. Wyczula zmysł piękna, " _
            & "wrażliwość i tolerancję. Daje zrozumienie wszechobfitości życia i świata także na naszej gęstości " _
            & "materii, rozwija świadomość ku dobrobytowi. Rozmija zdolności artystyczne we wszystkich kierunkach " _
            & "realizacji, ze szczególnym ukierunkowaniem na twórczość manualną. Obdarza kochającą rodziną."
        wibword(77) = " – Mistrzostwo Umysłu i Ciała, prowadzi do zdobycia wartości duchowych poprzez naukę i analizę. " _
            & "Poprzez doświadczenia wewnętrzne uczy panowania nad sobą. Rozwija zdolności medytacji i szacunku " _
            & "do ciała, rozwija samoświadomość na wyższych poziomach życia. Maksymalna specjalizacja w wybranej " _
            & "dziedzinie przynosi wybitny profesjonalizm. Potrafi poddać się dyscyplinie ćwiczeń i praktyk " _
            & "świadomości, pomimo ogromnego poczucia własnej wolności i potrzeby niezależności. Osoba, która " _
            & "posiada tę podliczbę, charakteryzuje się dużym poczuciem humoru, a jednocześnie powagą i ostrożnością, " _
            & "zależnie od okoliczności. Posiada dużą sprawność fizyczną, odwagę i poczucie misji życiowej. " _
            & "Może zostać wynalazcą, mistykiem lub naukowcem. Służą jej podróże, kontakt z naturą, " _
            & "a pieniądze może otrzymać w sposób niecodzienny."
        wibword(88) = " – Mistrz Równowagi wprowadza w swoje życie wyższą świadomość równowagi świata ducha " _
            & "i materii, wędruje świadomością pomiędzy różnymi światami i potrafi szanować różne formy życia. " _
            & "Ważna jest dla niego osobista rodzina i duchowa, z której pochodzi. Może stworzyć związek " _
            & "partnerski z głębokim porozumieniem wewnętrznym na poziomie wyższej świadomości życia, poza " _
            & "zazdrością i rywalizacją. Potrafi dbać o aktywność fizyczną ciała na poziomie mistrzowskim oraz " _
            & "świadomie rozwijać uważność i osobiste praktyki duchowe. Posiada doskonałą organizację i ogromną " _
            & "potrzebę sprawiedliwości. Jest bardzo mocno obecny korzeniami życia na Ziemi i sięga ponad ograniczenia " _
            & "świadomości planetarnej, postrzegając głębię życia w ogromie gwiazd, galaktyk, kosmosów i rzeczywistości."
        wibword(99) = " – Mistrzostwo Ducha, kapłan wiedzy duchowej i dawnych cywilizacji, posiada świadomość uniwersalnej miłości, " _
            & "ideałów wolności wewnętrznej i potrafi współpracować ze świadomością swoich poprzednich wcieleń oraz " _
            & "dawnych przyjaciół. Przyjmuje postawę inspiratora do osobistego rozwoju, każdej istoty życia w jej " _
            & "własnym tempie i kierunku. Opiekun wiedzy uniwersalnej i dobrodziej. Powołany do doskonalenia innych " _
            & "przez własny przykład i przez osobisty dostęp do świadomości wyższej. " _
            & "Posiada dostęp do wielu pól informacji i potrafi z łatwością korzystać z własnych cząstek pamięci, " _
            & "zapisanych w różnych życiach na różnych wibracjach. Posiada wyostrzoną potrzebę wędrówek w ciele fizycznym " _
            & "i doświadczania otwartej przestrzeni."

        ' For n from 1 to 9, falword(n + 10) repeats falword(n) with plural verbs, "uczą" for
        ' "uczy", so an edit to one text of a pair belongs in the other too. Index 10 is never
        ' set, and 19 is the highest index, so the array must reach 19.
        falword(1) = "wypełnia aktywność i niezależność, uczy nas własnej indywidualności, " _
            & "przedsiębiorczości i dbania o wewnętrzny własny autorytet"
        ' Each falword text begins in lower case and ends without a full stop, so it reads as the
        ' tail of a sentence rather than as a sentence of its own.
        falword(2) = "w działaniach grupowych, uczy tolerancji, wartości przyjaźni i niezależności, " _
            & "daje wysoką empatię i potrzebę przynależności do zespołu"
        falword(3) = "rozwija kreatywność i twórczość artystyczną, uczy nas komunikacji naszych emocji " _
            & "i uczuć, ułatwia kontakty z ludźmi i życie towarzyskie"
        falword(4) = "przynosi potrzebę systematycznej pracy i pokonywania przeszkód, rozwija realną ocenę " _
            & "sytuacji i skuteczność w działaniu oraz praktycyzm"
        falword(5) = "dzikiej energii, intensywnych zmian, apetytu na przygody, uczy nas korzystać z naszej " _
            & "wolności ku własnej radości i bez ranienia innych"
        falword(6) = "opiekuńczości i odpowiedzialności, uczy tworzyć zdrową atmosferę w domu i partnerstwie, " _
            & "dbać o siebie samego na poziomie zdrowego egoizmu"
        falword(7) = "sprzyjania nauce, modlitwie i medytacji, uczy samokontroli, rozwija nas duchowo, " _
            & "filozoficznie i humanistycznie, ułatwia medytację i skuteczne modlitwy"
        falword(8) = "energii obfitości i samostanowienia, uczy władać naszym duchem nad kreowaniem życia, " _
            & "a także rozwija szamańskie zdolności uzdrawiania organizmu i ducha"
        falword(9) = "etyki w działaniu, która może przynieść uznanie i sławę, uczy pracy dla wyższej idei " _
            & "i wrażliwości na innych ludzi, rozwija talent rytmiczny i duchową głębię"

        falword(11) = "wypełnia aktywność i niezależność, uczą nas własnej indywidualności, " _
            & "przedsiębiorczości i dbania o wewnętrzny własny autorytet"
        ' Besides "uczy" becoming "uczą", the plural form also changes "daje" to "dają", so the
        ' two texts of a pair can differ in more than one word.
        falword(12) = "w działaniach grupowych, uczą tolerancji, wartości przyjaźni i niezależności, " _
            & "dają wysoką empatię i potrzebę przynależności do zespołu"
        ' Three verbs change between falword(3) and falword(13): "rozwija", "uczy" and "ułatwia"
        ' become "rozwijają", "uczą" and "ułatwiają". The rest of the text is the same.
        falword(13) = "rozwijają kreatywność i twórczość artystyczną, uczą nas komunikacji naszych emocji " _
            & "i uczuć, ułatwiają kontakty z ludźmi i życie towarzyskie"
        ' falword(14) changes "przynosi" and "rozwija" to "przynoszą" and "rozwijają". The nouns
        ' are unchanged, so only the verbs set the two texts of this pair apart.
        falword(14) = "przynoszą potrzebę systematycznej pracy i pokonywania przeszkód, rozwijają realną ocenę " _
            & "sytuacji i skuteczność w działaniu oraz praktycyzm"
        falword(15) = "dzikiej energii, intensywnych zmian, apetytu na przygody, uczą nas korzystać z naszej " _
            & "wolności ku własnej radości i bez ranienia innych"
        falword(16) = "opiekuńczości i odpowiedzialności, uczą tworzyć zdrową atmosferę w domu i partnerstwie, " _
            & "dbać o siebie samego na poziomie zdrowego egoizmu"
        falword(17) = "sprzyjania nauce, modlitwie i medytacji, uczą samokontroli, rozwijają nas duchowo, " _
            & "filozoficznie i humanistycznie, ułatwiają medytację i skuteczne modlitwy"
        falword(18) = "energii obfitości i samostanowienia, uczą władać naszym duchem nad kreowaniem życia, " _
            & "a także rozwijają szamańskie zdolności uzdrawiania organizmu i ducha"
        falword(19) = "etyki w działaniu, która może przynieść uznanie i sławę, uczą pracy dla wyższej idei " _
            & "i wrażliwości na innych ludzi, rozwijają talent rytmiczny i duchową głębię"

        ' Each wibim text has exactly one break, a plain vbCrLf with no indent, at a fixed point
        ' in the sentence.
        wibim(1) = "Jedynka powołuje przywódcę o zdolnościach innowatora: perfekcjonista, pedant, pionier; " _
            & "porównuje teraźniejszość z aktualnym" & vbCrLf _
            & "stanem rzeczy, poprzez akceptację niedoskonałości staje się przewodnikiem. " _
            & "Aspekt negatywny: gniew, pamiętliwość, apodyktyczność."
        ' For n from 1 to 9, wibim(n) is a shorter form of wibword(n). It opens with the same
        ' number word and closes with its own "Aspekt negatywny:" list. That list can differ from
        ' the long one: here it begins with "pycha", where wibword(2) begins with "obojętność".
        wibim(2) = "Dwójka to energia szarej eminencji, silnego dyplomaty: dawca, opiekun, dyplomata; " _
            & "dostosowuje się do cudzych potrzeb, przez" & vbCrLf _
            & "pokorę staje się partnerem. Aspekt negatywny: pycha, poddaństwo lub autorytaryzm."
        ' In each wibim text the line after the break starts in lower case, so the text reads as
        ' one sentence split across two lines rather than as two sentences.
        wibim(3) = "Trójka jest energią artysty, który uczy radości z życia: twórca, solista, zdobywca, " _
            & "kameleon, artysta; upodabnia się do" & vbCrLf _
            & "otoczenia swoich celów, przez uczciwość staje się kreatorem. " _
            & "Aspekt negatywny: fałsz, próżność, słomiany zapał."
        wibim(4) = "Czwórka jest rzetelna i konsekwentna: tragiczny romantyk, ekscentryk, budowniczy; " _
            & "dopasowuje się do cudzych nastrojów, przez" & vbCrLf _
            & "spokój wewnętrzny, panowanie nad emocjami staje się konstruktorem. " _
            & "Aspekt negatywny: zazdrość, melancholia, zachowawczość."
        wibim(5) = "Piątka posiada talent terapeutyczny i handlowy, magnetyczny seksapil: obserwator, " _
            & "podróżnik, odkrywca: energetyczny uzdrowiciel," & vbCrLf _
            & "przezszczodrość staje się badaczem. Aspekt negatywny: chciwość, " _
            & "skąpstwo, brawura, rozwiązłość, rozproszenie uwagi."
        wibim(6) = "Szóstka - opiekun miłości uniwersalnej, nauczyciel prawd podstawowych: adwokat " _
            & "przegranych spraw, strażnik, opiekun; używa" & vbCrLf _
            & "wyobraźni do poznania tego, co skryte, przez odwagę staje się ostoją. " _
            & "Aspekt negatywny: strach, nadopiekuńczość, zwątpienie."
        wibim(7) = "Siódemka - głęboki duchowo filozof i silny duchem jogin: nauczyciel, samouk, filozof; " _
            & "układa skojarzenia znanych faktów," & vbCrLf _
            & "przez hart ducha staje się wychowawcą. Aspekt negatywny: nieumiarkowanie, " _
            & "pedantyzm, osamotnienie, izolacja."
        wibim(8) = "Ósemka - władca i administrator, organizator: wojownik, szef, szaman; wyczuwa zakres " _
            & "władzy, przez współczucie osiąga" & vbCrLf _
            & "dobroczynność. Aspekt negatywny: bezwzględność, zemsta, żądza, zatwardziałość."
        ' wibim gets no index above 9, so for this method the array only has to reach 9.
        wibim(9) = "Dziewiątka - wewnętrzny misjonarz, idealista, który osiąga sławę i sukces: " _
            & "osadnik, mediator, kapłan; zespala się, przez" & vbCrLf _
            & "etyczne działania staje się mecenatem. " _
            & "Aspekt negatywny: lenistwo, naiwność, opieszałość, kłótliwość."

        ' wib holds shorter texts for the same indices as wibword, so it must also reach 99. Each
        ' hard break is vbCrLf followed by Space(7), which starts a wrapped line seven characters
        ' in. Keep that pair on any new break.
        wib(13) = " - uczy pracowitości, cierpliwości i odpowiedzialności zawodowej. Daje predyspozycje" _
            & " do pracy wymagającej" & vbCrLf & Space(7) _
            & "systematyczności, uczy organizowania i metodyczności."
        wib(14) = " - uczy szacunku do wolności cudzej i własnej. Obdarza ogromną energią, która jest " _
            & "wewnętrznym motorem działań, rodzi" & vbCrLf & Space(7) _
            & "potrzebę wolności w sposobie doświadczania, powoduje to, że nie godzisz się na zależności."
        wib(16) = " - konfrontuje z odpowiedzialnością, miłością rodzinną i partnerską. Uczymy się " _
            & "doboru odpowiednie go partnera," & vbCrLf & Space(7) _
            & "wykluczający ambicję i rywalizację, mamy szansę na szczególny związek," _
            & "oparty na porozumieniu duchowym."
        wib(19) = " - przywołuje sytuacje podporządkowania, zależności od innych. Daje naturalny zmysł " _
            & "dowodzenia, sprawowania władzy -" & vbCrLf & Space(7) _
            & "chodzi o to, aby wykorzystać go, dzieląc się swoją wiedzą z innymi i pozwalając im zachować " _
            & "swoją indywidualność."
        wib(26) = " - oznacza potrzebę osiągnięcia mistrzostwa w panowaniu umysłu nad ciałem. " _
            & "Rozbudza zainteresowania wiedzą wewnętrzną i" & vbCrLf & Space(7) _
            & "duchowością. Skłania do odnalezienia własnej ścieżki rozwoju duchowego, " _
            & "uzdrowienie ciała poprzez ruch."
        ' wib(17) is not a cut-down copy of wibword(17). Its wording differs throughout, so an
        ' edit to one of the two texts does not carry over to the other.
        wib(17) = " - jest liczbą opieki kosmicznej, szczęśliwej gwiazdy, nadziei, siły kreacji, wyobraźni " _
            & "i intuicji. Posiadasz talent" & vbCrLf & Space(7) _
            & "muzyczny lub dar jasnowidzenia. Liczba ta przynosi nagrody, spełnienie, " _
            & "bogactwo dzięki szczęściu i talentom."
        wib(27) = " - zawiera wielką moc duchową, płodną wyobraźnię i twórczą inteligencję. " _
            & "Sygnalizuje posiadanie starej duszy. Służysz innym" & vbCrLf & Space(7) _
            & "sięgając do źródeł ducha i umysłu. Możesz zyskać uznanie sławę i osiągną sukces, " _
            & "pod warunkiem pracy dla dobra ludzkości."
        wib(40) = " - symbolizuje spowolnienie, utratę kontaktu z osobą ważną w życiu; trudne emocjonalnie " _
            & "przeżycia w rodzinie uczą nas" & vbCrLf & Space(7) _
            & "akceptacji doświadczeń. Konieczna jest nauka trafnego doboru przyjaciół " _
            & "i dbałość o stan zdrowia."
        ' wib(41) is the only entry with two breaks, and each of its breaks carries the same
        ' seven-space indent.
        wib(41) = " - jest wibracją opieki w sprawach społecznych i finansowych, zapewnia czerpanie " _
            & "przyjemności z życia, a także naturę pioniera," & vbCrLf & Space(7) _
            & "pasjonata,który lubi zmiany, ale powinien nad nimi dobrze panować. " _
            & "Potrzebujesz praktycznych rezultatów." & vbCrLf & Space(7) _
            & "Posiadasz szczęście w miłości i interesach."
        ' Among the repeated-digit entries, only wib(33) and wib(88) contain a break; the others
        ' are single unbroken strings. Every compound entry from 13 to 41 has at least one break.
        wib(11) = " - wibracja mistrza kapłana, współczującego nauczyciela, " _
            & "posiada zdolności do jasnowidzenia, jasnosłyszenia i przeczuwania sytuacji."
        wib(22) = " - mistrzostwo genialnego umysłu, wynalazcy i inspiratora zmian, " _
            & "uaktywnia zdolności obracania energią pieniędzy."
        wib(33) = " - wibracja Chrystusowa, powołuje kapłanów wewnętrznego Światła, " _
            & "takich, którzy mogą poprzez własne życie zaświadczyć" & vbCrLf & Space(7) _
            & "prawdziwą miłość."
        wib(44) = " - wibracja posiada szczególną umiejętnością panowania ducha nad materią. " _
            & "Stawia wysokie wymagania moralne i etyczne."
        wib(55) = " - ogrom energii wewnętrznej niczym wielki wulkan wspiera " _
            & "pasję odkrywcy, pomaga naukowcom, pionierom."
        wib(66) = " - akcentuje zdolności artystyczne, manualne i muzyczne. Jest połączeniem " _
            & "harmonii i odpowiedzialności."
        wib(77) = " - prowadzi do zdobycia wartości duchowych poprzez naukę i analizę. " _
            & "Poprzez doświadczenia wewnętrzne uczy panowania nad sobą."
        wib(88) = " - wprowadza wyższą świadomość równowagi świata ducha i materii. " _
            & "Ważna jest rodzina, związek partnerski z głębokim" & vbCrLf & Space(7) _
            & "porozumieniem wewnętrznym."
        wib(99) = " - kapłan wiedzy duchowej, uniwersalnej miłości, ideałów wolności wewnętrznej i " _
            & "opiekun inspirator."

        ' fal follows the same layout as falword: 1 to 9 in the singular, 11 to 19 the same text
        ' with plural verbs, so the array must reach 19.
        fal(1) = "wypełnia aktywność i niezależność, uczy nas własnej indywidualności"
        ' fal(1) and fal(2) are the opening clauses of falword(1) and falword(2). From fal(3) on,
        ' the short forms are also reworded, not only shortened, so they cannot be derived by
        ' cutting the falword texts.
        fal(2) = "w działaniach grupowych, uczy tolerancji, wartości przyjaźni i niezależności"
        fal(3) = "twórczości artystycznej, uczy nas komunikacji naszych emocji i uczuć"
        fal(4) = "w nurcie nauki systematycznej pracy i pokonywania przeszkód"
        fal(5) = "dzikiej energii, zmian, apetytu na przygody, uczy nas korzystać z naszej wolności"
        fal(6) = "opiekuńczości i odpowiedzialności, uczy tworzyć zdrową atmosferę w domu i partnerstwie"
        fal(7) = "sprzyjania nauce, modlitwie i medytacji, uczy samokontroli, rozwija nas duchowo"
        fal(8) = "nieustannie trwającej wymiany energii, uczy władać naszym duchem nad kreowaniem życia"
        fal(9) = "niesienia sławy i sukcesu publicznego, uczy pracy dla wyższej idei i wrażliwości"

        ' As in falword, the partner of fal(n) is fal(n + 10), and index 10 is left unassigned.
        fal(11) = "wypełnia aktywność i niezależność, uczą nas własnej indywidualności"
        fal(12) = "w działaniach grupowych, uczą tolerancji, wartości przyjaźni i niezależności"
        fal(13) = "twórczości artystycznej, uczą nas komunikacji naszych emocji i uczuć"
        ' fal(14) is the same text as fal(4), because that phrase has no verb to put in the
        ' plural.
        fal(14) = "w nurcie nauki systematycznej pracy i pokonywania przeszkód"
        fal(15) = "dzikiej energii, zmian, apetytu na przygody, uczą nas korzystać z naszej wolności"
        fal(16) = "opiekuńczości i odpowiedzialności, uczą tworzyć zdrową atmosferę w domu i partnerstwie"
        fal(17) = "sprzyjania nauce, modlitwie i medytacji, uczą samokontroli, rozwija nas duchowo"
        fal(18) = "nieustannie trwającej wymiany energii, uczą władać naszym duchem nad kreowaniem życia"
        fal(19) = "niesienia sławy i sukcesu publicznego, uczą pracy dla wyższej idei i wrażliwości"

        ' Each count beside a kum text is a literal, not computed from the text, so editing a
        ' phrase leaves its count unchanged. For example, "energii do działania" has 20 characters
        ' and ilekum(5) is 20.
        kum(1) = "ambicji, aspiracji i niezależności"
        ' kum(n) and ilekum(n) share the index n for n from 1 to 9, so both arrays must reach 9.
        ' As written, each count equals the Len of its phrase, with each Polish letter counting as
        ' one character: "ambicji, aspiracji i niezależności" has 34.
        ilekum(1) = 34
        kum(2) = "zdolności do współpracy i dyplomacji"
        ilekum(2) = 36
        kum(3) = "zdolnościach artystycznych, literackich i scenicznych"
        ilekum(3) = 53
        kum(4) = "realizmie i pracowitości"
        ilekum(4) = 24
        kum(5) = "energii do działania"
        ilekum(5) = 20
        kum(6) = "odpowiedzialności rodzinnej, artyzmie manualnym"
        ilekum(6) = 47
        kum(7) = "głębi duchowej i filozoficznej, jasności umysłu"
        ilekum(7) = 47
        kum(8) = "odporności psycho-fizycznej i równowadze duchowo-materialnej"
        ' "odporności psycho-fizycznej i równowadze duchowo-materialnej" counts 60, because the
        ' hyphens and spaces each count as one character, the same as letters.
        ilekum(8) = 60
        kum(9) = "wrażliwości na innych i zdolności osiągania sukcesu publicznego"
        ilekum(9) = 63

        ' zas holds the same nine phrases as kum in another grammatical form, each with a hand-set
        ' count. For example, "realizm i pracowitość" has 21 characters and ilezas(4) is 21.
        zas(1) = "ambicje, aspiracje i niezależność"
        ' As with kum, every count here equals the Len of its phrase as written. "ambicje,
        ' aspiracje i niezależność" has 33 characters, one fewer than its kum form.
        ilezas(1) = 33
        zas(2) = "zdolność do współpracy i dyplomacji"
        ilezas(2) = 35
        zas(3) = "zdolności artystyczne, literackie i sceniczne"
        ' zas(3) has 45 characters against 53 for kum(3). The gap between the two forms is not
        ' fixed: it is 8 here, 3 at index 4, and 0 at index 5.
        ilezas(3) = 45
        zas(4) = "realizm i pracowitość"
        ilezas(4) = 21
        zas(5) = "energię do działania"
        ' kum(5) and zas(5) are both 20 characters long, so ilekum(5) equals ilezas(5). This is
        ' the only index where the two counts match.
        ilezas(5) = 20
        zas(6) = "odpowiedzialność rodzinną, artyzm manualny"
        ilezas(6) = 42
        zas(7) = "głębię duchową i filozoficzną, jasność umysłu"
        ilezas(7) = 45
        zas(8) = "odporność psycho-fizyczną i równowagę duchowo-materialną"
        ' "odporność psycho-fizyczną i równowagę duchowo-materialną" has 56 characters, four fewer
        ' than kum(8), so ilezas(8) is 56 while ilekum(8) is 60.
        ilezas(8) = 56
        zas(9) = "wrażliwość na innych i zdolność osiągania sukcesu publicznego"
        ilezas(9) = 61

        ' alfi holds the capitals in szablon order, followed by the same 35 letters in small case
        ' in the same order. The small letter at position n + 35 therefore matches the capital at
        ' position n: "ą" is at 37 because "Ą" is at 2.
        alfi = "AĄBCĆDEĘFGHIJKLŁMNŃOÓPQRSŚTUVWXYZŹŻaąbcćdeęfghijklłmnńoópqrsśtuvwxyzźż"
        ' The loop bound must equal Len(alfi), which is 70: 35 capitals, then the same 35 letters
        ' in small case. With a higher bound, Mid returns an empty string and Asc throws. With a
        ' lower one, the last letters get no rank.
        For pozycja As Short = 1 To 70
            ' Asc returns the character's code in the system ANSI code page, so the index depends
            ' on that code page and porlit must reach at least 255. If two letters get the same
            ' code, the later position overwrites the earlier one.
            ik = Asc(Mid(alfi, pozycja, 1))
            ' porlit ranks letters in alfi order, with each Polish letter next to its base letter
            ' and every capital ahead of every small letter. For example, porlit(Asc("A")) = 1,
            ' porlit(Asc("Ą")) = 2 and porlit(Asc("a")) = 36.
            porlit(ik) = pozycja
        Next pozycja

        ' Exactly one of the two options ends up checked. Only the value "m" selects optAnalizaM.
        ' Any other value selects optAnalizaK, including Nothing, which compares as an empty
        ' string. Under the default binary comparison, "M" also selects optAnalizaK.
        optAnalizaM.Checked = seksus = "m"
        ' Setting Checked raises CheckedChanged only on a control whose value actually changes, so
        ' any handler attached to these options may run here, during Load.
        optAnalizaK.Checked = seksus <> "m"
        ' This sets the title of frmEzo, the main window, not of this form. Letters are separated
        ' by one space and words by three.
        My.Forms.frmEzo.Text = "P R Z E G L Ą D A N I E   I M I O N"
        ' colorek is called last, after every table and both options are set, so anything it reads
        ' from them already holds the values assigned in this Load.
        colorek()
    End Sub

End Class
