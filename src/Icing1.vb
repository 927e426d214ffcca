' Builds and draws an I Ching reading on a Graphics surface, working almost entirely through
' shared globals rather than parameters. kalchin turns the current date and time into two 0 to 7
' sums (tdzeg, tgzeg) and a changing line lz. obliczPrzemiane applies lz to the trigram indices
' td/tg to get tdz/tgz, and obliczLinieZmienne compares the two pairs to rebuild liniezmienne and
' izm. heksagramy fills hex_tekst for the hexagram number in hex, adding changing-line judgments
' only while ih is True. DewiDruk sets hex and ih, calls it for the hexagram before and after the
' change, and lays everything out with the h* helpers; linijka and ticek draw single lines from
' the field l and the global k, which callers set first.
Option Explicit On


Imports System.Math
Imports Ezoteryk.Proced
Imports Ezoteryk.Deklar
Imports System.Drawing
Module Icing1

    ''' <summary>
    ''' Trigram indices of the hexagram before the change, filled by DewiDruk by pass: 1 lower
    ''' nuclear (tdr), 2 upper nuclear (tgr), 3 lower (td), 4 upper (tg). Slot 0 is not written.
    ''' </summary>
    Private ei(4) As Integer
    ''' <summary>
    ''' Indices after the change, in the same pass order as ei, so DewiDruk can compare slot by slot
    ''' and mark each trigram that changed.
    ''' </summary>
    Private fi(4) As Integer
    ''' <summary>
    ''' Line value read by linijka and ticek: 7 or 9 draws the solid image and anything else the
    ''' broken one. DewiDruk sets it before every call, and its second column loop rewrites 6 to 7
    ''' and 9 to 8 so the changed line is drawn.
    ''' </summary>
    Private l As Integer
    ''' <summary>
    ''' Text from triga for the trigram being labelled, printed under the trigb text held in trigram
    ''' during DewiDruk's trigram passes.
    ''' </summary>
    Private ti As String
    Private tic As String
    Private trig As String
    Private trigram As String
    Private di(6) As Short
    Private e As Integer
    Private f As Integer
    Private hs(64) As String
    Private obraz(64, 3) As String
    Private osąd(64, 3) As String
    Private trigr(4) As String
    ''' <summary>
    ''' Sets hex_tekst for hexagram number hex (1 to 64) to its image line, a blank line, the
    ''' heading "Osąd:" and its judgment. A hex outside 1 to 64 matches none of the groups and
    ''' leaves the earlier text in place. When ih is True, the judgments for the changing lines are
    ''' then appended from linos. Last come the ruling lines listed in wus(hex) and wrz(hex), unless
    ''' both are "0".
    ''' </summary>
    Public Sub heksagramy()
        ' Each hexagram has a group of three statements: the first assignment replaces hex_tekst
        ' and the next two append to it. So exactly one group acts for a valid hex, and editing
        ' one hexagram's text leaves the others alone.
        If hex = 1 Then hex_tekst = "Niebo nad niebem. Należy nieustannie się wzmacniać." & vbCrLf & vbCrLf
        If hex = 1 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 1 Then hex_tekst = hex_tekst + "Niebo przynosi odwagę do nieustannej aktywności. Trzymaj się swojej drogi."
        If hex = 2 Then hex_tekst = "Ziemia nad ziemią. Należy wspomagać innych życzliwym słowem." & vbCrLf & vbCrLf
        If hex = 2 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 2 Then hex_tekst = hex_tekst + "Ziemia przynosi najwyższe szczęście, symbolizuje to wierność klaczy. Każdy winien mieć dokąd pójść. Przewodząc" & vbCrLf &
                                  "można zabłądzić, podążając zaś za przewodnikiem, odnaleźć właściwą drogę. Korzystne jest szukanie przyjaciół" & vbCrLf &
                                  "na zachodzie i na południu, wyrzekając się tych z północy i ze wschodu. Spokojna stałość przynosi powodzenie."
        If hex = 3 Then hex_tekst = "Chmury nad błyskawicą. Należy w skupieniu układać swoje życie." & vbCrLf & vbCrLf
        If hex = 3 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 3 Then hex_tekst = hex_tekst + "Początkowe trudności dają najwyższy sukces.Korzystna jest stałość w postępowaniu bez względu na przeciwności." & vbCrLf &
                                  "Nie powinno się działać. Nie wszędzie można dotrzeć. Korzystne jest przyjąć postawę władcy."
        If hex = 4 Then hex_tekst = "Skała nad rzeką. Należy wzmacniać swój charakter owocnymi czynami." & vbCrLf & vbCrLf
        If hex = 4 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 4 Then hex_tekst = hex_tekst + "Młodzieńcze niedoświadczenie przynosi sukces. Nie szukam niewiedzących, oni mnie szukają." & vbCrLf &
                                  "Pouczam ich pierwszą wyrocznią. Pytając po raz kolejny, stają się natrętni. Korzystna jest stałość."
        If hex = 5 Then hex_tekst = "Chmury wznoszą się ku niebu. Należy weselić się jedząc i pijąc." & vbCrLf & vbCrLf
        If hex = 5 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 5 Then hex_tekst = hex_tekst + "Oczekiwanie kryje w sobie szczerość i wielki rozwój. Stałość przynosi szczeście." & vbCrLf &
                                  "Korzystne jest przekroczenie wielkiej wody."
        If hex = 6 Then hex_tekst = "Niebo i rzeka zmierzają w przeciwne strony. Pojawia się walka. Przed działaniem należy przygotować się." & vbCrLf & vbCrLf
        If hex = 6 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 6 Then hex_tekst = hex_tekst + "Jest szczery, lecz mimo to napotyka przeciwności. Ostrożne zatrzymanie się wśród drogi przynosi szczęście," & vbCrLf &
                                  "zaś sztywność i brak umiaru - nieszczęście. Korzystne będzie spotkać się z wielkim człowiekiem." & vbCrLf &
                                  "Niekorzystne będzie przekroczenie wielkiej wody."
        If hex = 7 Then hex_tekst = "Rzeka wstępuje w ziemię. Należy zgromadzić ludzi i pouczyć ich." & vbCrLf & vbCrLf
        If hex = 7 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 7 Then hex_tekst = hex_tekst + "Dowódca armii winien być wytrwały i nieugięty. Dojrzałość przynosi szczęście."
        If hex = 8 Then hex_tekst = "Woda na ziemi. Dawni królowie ustanawiając swe niezliczone królestwa, pielęgnowali związki z reprezentującymi" & vbCrLf &
                                  "ich książętami." & vbCrLf & vbCrLf
        If hex = 8 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 8 Then hex_tekst = hex_tekst + "Zgoda przynosi szczęście. Zapytaj wyroczni raz jeszcze, czy jesteś dość prawy, stały i wytrwały." & vbCrLf &
                                  "Jeśli tak, nie ma winy. Niepokój nadchodzi później. Nieszczęście spotka tego, kto się ociąga."
        If hex = 9 Then hex_tekst = "Wiatr przenika niebo. Wiatr wiejący na niebie tylko nieznacznie ożywia. Należy cierpliwie pielęgnować swe wartości." & vbCrLf & vbCrLf
        If hex = 9 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 9 Then hex_tekst = hex_tekst + "Odżywcza siła małe rozwija. Gęste chmury z zachodnich regionów, lecz nie ma deszczu. Sukces."
        If hex = 10 Then hex_tekst = "Niebo ponad jeziorem. Należy odróżnić wysokie od niskiego. Rozpatrzyć wolę innych." & vbCrLf & vbCrLf
        If hex = 10 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 10 Then hex_tekst = hex_tekst + "Stąpasz po ogonie tygrysa, który cię nie gryzie. Sukces."
        If hex = 11 Then hex_tekst = "Niebo i ziemia złączone. Władca dzieli i doskonali bieg nieba i ziemi, otacza opieką i porządkuje dary nieba i ziemi." & vbCrLf &
                                  "Dzięki temu pomaga ludziom." & vbCrLf & vbCrLf
        If hex = 11 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 11 Then hex_tekst = hex_tekst + "Małe odchodzi, wielkie nadchodzi. Pomyślność. Sukces."
        If hex = 12 Then hex_tekst = "Niebo i ziemia rozchodzą się. Należy oszczędnie gospodarować siłami i unikać kłopotów." & vbCrLf &
                                  "Pozostawać niewrażliwym na honory i nagrody." & vbCrLf & vbCrLf
        If hex = 12 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 12 Then hex_tekst = hex_tekst + "Szukanie związku ze złymi ludźmi nie jest korzystne dla człowieka wartościowego, choćby zachował stałość." & vbCrLf &
                                  "Wielkie odchodzi, małe przychodzi."
        If hex = 13 Then hex_tekst = "Ogień bucha ku niebu. Należy uczyć się rozróżniać wśród rodów i wśród rzeczy." & vbCrLf & vbCrLf
        If hex = 13 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 13 Then hex_tekst = hex_tekst + "Otwarta miłość lub przyjaźń. Sukces. Możesz przekroczyć wielkią wodę. Korzystna jest wartościowa stałość."
        If hex = 14 Then hex_tekst = "Ogień ponad niebem. Należy powstrzymymać zło, a wspierać dobro. Być posłusznym dobroczynnej woli nieba." & vbCrLf & vbCrLf
        If hex = 14 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 14 Then hex_tekst = hex_tekst + "Obfitość twórczej siły i pomyślności. Najwyższy sukces."
        If hex = 15 Then hex_tekst = "Góra wewnątrz ziemi. Należy pomniejszać bogactwo i uzupełniać braki. Doprowadzać wszystko do właściwych proporcji." & vbCrLf & vbCrLf
        If hex = 15 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 15 Then hex_tekst = hex_tekst + "Umiarkowanie prowadzi do sukcesu. Człowiek wartościowy, pokorny choć silny, osiąga stan ustawicznego powodzenia."
        If hex = 16 Then hex_tekst = "Słychać uderzenie pioruna nad ziemią. Dawni królowie czcili zasługi muzyka i wśród splendoru składali ofiary" & vbCrLf &
                                  "Najwyższemu. Wzywali swych przodków do udziału." & vbCrLf & vbCrLf
        If hex = 16 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 16 Then hex_tekst = hex_tekst + "Korzystne jest ustanawianie władzy i mobilizowanie armii."
        If hex = 17 Then hex_tekst = "Błyskawica pośród jeziora.O zachodzie słońca należy odpoczywać." & vbCrLf & vbCrLf
        If hex = 17 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 17 Then hex_tekst = hex_tekst + "We właściwym naśladowaniu tkwią korzyści i szczęście. Wtedy nie ma błędu. Korzystna jest stałość."
        If hex = 18 Then hex_tekst = "Wiatr wieje u stóp góry. Należy wstrząsać ludźmi i umacniać ich na duchu." & vbCrLf & vbCrLf
        If hex = 18 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 18 Then hex_tekst = hex_tekst + "Naprawianie zniszczeń daje najwyższe szczęście. Należy się zastanowić trzy dni przed rozpoczęciem" & vbCrLf &
                                  "i trzy dni po rozpoczęciu. Korzystne będzie przekroczenie wielkiej wody."
        If hex = 19 Then hex_tekst = "Ziemia wypiętrza się nad jeziorem. Bądź niezłomny w swej woli nauczania, bezgranicznie tolerancyjny i opiekuńczy" & vbCrLf &
                                  "wobec maluczkich. Rób to naturalnie." & vbCrLf & vbCrLf
        If hex = 19 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 19 Then hex_tekst = hex_tekst + "Zbliżenie oznacza najwyższe szczęście. Korzystna jest stałość w byciu poprawnym. Kłopoty w ósmym miesiącu."
        If hex = 20 Then hex_tekst = "Wiatr nad ziemią. Kontemplując i zwiedzając dawni królowie nauczali." & vbCrLf & vbCrLf
        If hex = 20 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 20 Then hex_tekst = hex_tekst + "Dokonano ablucji, lecz jeszcze nie złożono ofiar. Pewność siebie i godny sposób bycia wzbudzają szacunek."
        If hex = 21 Then hex_tekst = "Grom i błyskawica. Dawni królowie egzekwowali prawa dzięki jasno określonym karom." & vbCrLf & vbCrLf
        If hex = 21 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 21 Then hex_tekst = hex_tekst + "Przegryzanie przynosi szczęście. Korzystne, gdy sprawiedliwości staje się zadość. Kieruj się przepisami prawa."
        If hex = 22 Then hex_tekst = "Ogień u stóp góry. Należy porządkować sprawy bieżące, ale nie ośmielając się podejmować decyzji kontrowersyjnych." & vbCrLf & vbCrLf
        If hex = 22 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 22 Then hex_tekst = hex_tekst + "Wdzięk przynosi sukces. Działanie w sprawach małych niesie szczęście."
        If hex = 23 Then hex_tekst = "Góra spoczywa na ziemi. Wywyższeni umacniają pozycję poprzez hojność wobec tych, co poniżej." & vbCrLf & vbCrLf
        If hex = 23 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 23 Then hex_tekst = hex_tekst + "W żadnym wypadku nie działaj. Nie przynosi korzyści ruch w jakąkolwiek stronę."
        If hex = 24 Then hex_tekst = "Grom we wnętrzu ziemi. Dawni królowie w dniu zimowego przesilenia zamykali bramy." & vbCrLf &
                                  "Karawany nie podążały, a władcy nie odwiedzali dalekich krajów." & vbCrLf & vbCrLf
        If hex = 24 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 24 Then hex_tekst = hex_tekst + "Sukces. W odchodzeniu i powrocie nie ma błędu. Przybywają przyjaciele bez winy. Droga wiedzie tam i z powrotem." & vbCrLf &
                                  "Siódmego dnia zwrot. Dobrze jest mieć dokąd pójść."
        If hex = 25 Then hex_tekst = "Grom pod niebem. Dawni królowie wiedzieli kiedy działać i żywili wszelkie istoty." & vbCrLf & vbCrLf
        If hex = 25 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 25 Then hex_tekst = hex_tekst + "Najwyższy sukces, jeśli będziesz trzymać się swojej drogi." & vbCrLf &
                                  "Brak poprawności niesie nieszczęście i straty bez względu na okoliczności. Działaj możliwie jak najmniej."
        If hex = 26 Then hex_tekst = "Niebo we wnętrzu góry. Należy korzystać ze słów i czynów starożytnych. Gromadzić cnoty." & vbCrLf & vbCrLf
        If hex = 26 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 26 Then hex_tekst = hex_tekst + "Korzystna jest stałość. Dobrze jest, gdy nie jadasz w domu." & vbCrLf &
                                  "Korzystne będzie przekroczenie wielkiej wody."
        If hex = 27 Then hex_tekst = "Grom u stóp góry. Należy ważyć słowa i być umiarkowanym w mieć umiar w jedzeniu i piciu." & vbCrLf & vbCrLf
        If hex = 27 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 27 Then hex_tekst = hex_tekst + "Stałość przynosi szczęście. Zwracaj uwagę na dostarczane pożywienie i na to, czym wypełniasz usta."
        If hex = 28 Then hex_tekst = "Jezioro wznosi sie ponad drzewa. Należy pozostawać samotnym. Porzucić innych bez żalu." & vbCrLf & vbCrLf
        If hex = 28 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 28 Then hex_tekst = hex_tekst + "Gdy wielkie jest w nadmiarze strop się ugina. Dobrze jest mieć dokąd pójść. Sukces."
        If hex = 29 Then hex_tekst = "Wzmożony nurt rzeki osiąga swój cel. Należy trwać w cnocie i prowadzić nauczanie." & vbCrLf & vbCrLf
        If hex = 29 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 29 Then hex_tekst = hex_tekst + "Pewność siebie i przytomność umysłu zapewnia powodzenie. Pomyślność we wszystkim, co robisz."
        If hex = 30 Then hex_tekst = "Słońce wschodzi dwukrotnie. Należy, dzięki pielęgnacji światła, rozjaśniać cztery strony świata." & vbCrLf & vbCrLf
        If hex = 30 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 30 Then hex_tekst = hex_tekst + "Upór na właściwej drodze przynosi sukces. Troska o krowę daje pomyślność."
        If hex = 31 Then hex_tekst = "Jezioro nad skałą. Pozbawiony egoizmu bądź gotów na przyjęcie odpowiedzialności za innego człowieka" & vbCrLf & vbCrLf
        If hex = 31 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 31 Then hex_tekst = hex_tekst + "Sukces. Korzystna jest stałość. Małżeństwo przynosi szczęście."
        If hex = 32 Then hex_tekst = "Grom i wiatr. Należy stać twardo i nie zmieniać pozycji." & vbCrLf & vbCrLf
        If hex = 32 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 32 Then hex_tekst = hex_tekst + "Sukces. Nie ma błędów. Korzystna jest stałość. Dobrze jest mieć dokąd pójść. Możesz podjąć każde działanie"
        If hex = 33 Then hex_tekst = "Góra pod niebem. Trzymaj prostaków na dystans, bez złości, lecz powściągliwie." & vbCrLf & vbCrLf
        If hex = 33 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 33 Then hex_tekst = hex_tekst + "Sukces. Ustępstwo także przynosi korzyści. Właściwe i korzystne są rzeczy małe."
        If hex = 34 Then hex_tekst = "Grom ponad niebem. Nie wstępuj na drogę biegnącą w niezgodzie z porządkiem świata." & vbCrLf & vbCrLf
        If hex = 34 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 34 Then hex_tekst = hex_tekst + "Poprawa, jeśli będziesz trzymać się swojej drogi. Korzystne, gdy w sile tkwi poprawność."
        If hex = 35 Then hex_tekst = "Słońce wschodzi nad ziemią. Należy rozświetlać swe cnoty." & vbCrLf & vbCrLf
        If hex = 35 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 35 Then hex_tekst = hex_tekst + "Postęp. Potężnemu władcy ofiarowują wiele koni. W jednym dniu trzykrotnie podejmowany jest u dworu."
        If hex = 36 Then hex_tekst = "Światło ukryte pod ziemią. Człowiek mądry żyje wśród mas. Skrywa światło, a nie gasi go." & vbCrLf & vbCrLf
        If hex = 36 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 36 Then hex_tekst = hex_tekst + "Wśród przeciwieństw korzystna jest stałość. Gdy nadchodzi zmrok, zachowaj prawość. Nadejdą trudności."
        If hex = 37 Then hex_tekst = "Wiatr zrywa się znad ognia. Słowa mądrych ludzi zgodne są z ich czynami." & vbCrLf & vbCrLf
        If hex = 37 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 37 Then hex_tekst = hex_tekst + "Cnotliwe i niezłomne kobiety niosą szczęście rodzinie."
        If hex = 38 Then hex_tekst = "Ogień nad jeziorem. Mądry człowiek w każdym otoczeniu zachowuje swą wyjątkowość." & vbCrLf & vbCrLf
        If hex = 38 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 38 Then hex_tekst = hex_tekst + "Szczęście w sprawach małych."
        If hex = 39 Then hex_tekst = "Woda na szczycie góry. Należy sprawdzać siebie w działaniu i pielęgnować własne cnoty." & vbCrLf & vbCrLf
        If hex = 39 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 39 Then hex_tekst = hex_tekst + "Korzystne na południowym zachodzie, niekorzystne na północnym wschodzie." & vbCrLf &
                                  "Szczęście da spotkanie z mądrym człowiekiem. W stałości i niewinności tkwi pomyślność."
        If hex = 40 Then hex_tekst = "Grom nad rzeką. Należy wybaczyć błędy i darować winy." & vbCrLf & vbCrLf
        If hex = 40 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 40 Then hex_tekst = hex_tekst + "Korzystne na południowym zachodzie. Pomyślne, gdy działasz szybko, jeśli działanie jest potrzebne. Gdy już nie musisz działać," & vbCrLf &
                                  "powrót na właściwą drogę przyniesie szczęście."
        If hex = 41 Then hex_tekst = "Jezioro u stóp góry. Należy ujarzmiać swój gniew i kontrolować popędy." & vbCrLf & vbCrLf
        If hex = 41 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 41 Then hex_tekst = hex_tekst + "Zmniejszenie tego, co w nadmiarze, przynosi powodzenie, jeśli zostanie przeprowadzone z wiarą. Korzystna jest stałość;" & vbCrLf &
                                  "każde działanie przyniesie korzyść. Jaki pożytek płynie z dwóch miseczek? Można użyć je dla składania ofiary."
        If hex = 42 Then hex_tekst = "Wiatr ponad błyskawicą. Należy kierować się dobrem oraz naprawiać błędy." & vbCrLf & vbCrLf
        If hex = 42 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 42 Then hex_tekst = hex_tekst + "Będzie korzyść w każdym przedsięwzięciu. Korzystne jest przekroczenie wielkiej wody."
        If hex = 43 Then hex_tekst = "Jezioro sięga ku niebu. Należy obdarzać innych, nawet tych najdalszych. Nie wolno zasklepiać się w swych cnotach." & vbCrLf & vbCrLf
        If hex = 43 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 43 Then hex_tekst = hex_tekst + "Należy zdecydowanie i wiarygodnie przedstawić sprawy na królewskim dworze. Niebezpieczeństwo i trudności." & vbCrLf &
                                  "Trzeba ostrzec swoje miasto. Użycie broni nie da korzyści. Poprawa, cokolwiek uczynisz."
        If hex = 44 Then hex_tekst = "Wiatr pod niebem. Władcy rozsyłają swe dekrety na cztery strony świata." & vbCrLf & vbCrLf
        If hex = 44 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 44 Then hex_tekst = hex_tekst + "Spotkanie z silną i śmiałą kobietą. Nie należy się z nią żenić."
        If hex = 45 Then hex_tekst = "Jezioro ponad ziemią. Należy szykować broń, by strzec się przed tym, co nieoczekiwane." & vbCrLf & vbCrLf
        If hex = 45 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 45 Then hex_tekst = hex_tekst + "Sukces. Król zbliża się do światyni. Poradź się mądrego człowieka. Korzystna jest stałość." & vbCrLf &
                                  "Wielka ofiara na ołtarzu zapowiada szczęście. Pomyślne, cokolwiek uczynisz."
        If hex = 46 Then hex_tekst = "W ziemi wzrasta drzewo. Należy kierować się cnotami, gromadząc małe uczynki, by wznieść się do rzeczy wielkich." & vbCrLf & vbCrLf
        If hex = 46 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 46 Then hex_tekst = hex_tekst + "Wzrastanie niesie najwyższy sukces. Musisz zobaczyć się z wielkim człowiekiem. Dzięki niemu znika cały żal." & vbCrLf &
                                  "Wyprawa na południe przynosi szczęście."
        If hex = 47 Then hex_tekst = "Wyschnięte jezioro. Należy poświęcać życie, by postępować zgodnie ze swą wolą." & vbCrLf & vbCrLf
        If hex = 47 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 47 Then hex_tekst = hex_tekst + "Sukces. Stałość daje pomyślność. Prawdziwi mędrcy nie popełniają błędów, dlatego szczęście zawsze im sprzyja." & vbCrLf &
                                  "Jeśli się żalisz, nikt ci nie ufa. Niczego nie obiecuj."
        If hex = 48 Then hex_tekst = "Studnia nad drzewem. Należy nieść otuchę i zachęcać do wzajemnej pomocy." & vbCrLf & vbCrLf
        If hex = 48 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 48 Then hex_tekst = hex_tekst + "Można przenieść miasto, nie można przenieść studni. Nie zmniejsza się, ani nie rośnie." & vbCrLf &
                                  "Tak przybywający jak i odchodzący jednakowo czerpią ze studni." & vbCrLf &
                                  "Jeśli lina jest zbyt krótka lub jeśli wiadro jest dziurawe, nadchodzi nieszczęście."
        If hex = 49 Then hex_tekst = "Ogień w jeziorze. Należy opracowywać kalendarz i wyjaśniać pory roku i ustalać początek pór roku." & vbCrLf & vbCrLf
        If hex = 49 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 49 Then hex_tekst = hex_tekst + "W rewolucję wierzy się dopiero wtedy, kiedy już zostanie przeprowadzona. Najwyższy sukces. Korzyść dzięki stałości." & vbCrLf &
                                  "Znikają zmartwienia i wyrzuty sumienia."
        If hex = 50 Then hex_tekst = "Ogień nad drzewem. Należy konsolidować swój los, nieustannie korygując pozycję." & vbCrLf & vbCrLf
        If hex = 50 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 50 Then hex_tekst = hex_tekst + "Najwyższe szczęście. Sukces."
        If hex = 51 Then hex_tekst = "Powtórzony grom. Pośród lęku i drżenia należy porządkować życie i badać samego siebie." & vbCrLf & vbCrLf
        If hex = 51 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 51 Then hex_tekst = hex_tekst + "Grom przynosi sukces. Gdy pojawia się błysk, wpierw przeraża a potem wywołuje śmiech." & vbCrLf &
                                  " Grom przeraża na 100 mil, ale nie pozwala, by spadły ofiarne miski i kielichy."
        If hex = 52 Then hex_tekst = "Góra nad górą. Nie należy opuszczać swojego wnętrza." & vbCrLf & vbCrLf
        If hex = 52 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 52 Then hex_tekst = hex_tekst + "Jego plecy odpoczywają i nie czuje już swego ciała. Wychodzi na podwórze i nie widzi na nim ludzi. Nie ma błędów."
        If hex = 53 Then hex_tekst = "Drzewo na szczycie góry. Należy postępować roztropnie i poprawiać swój charakter." & vbCrLf & vbCrLf
        If hex = 53 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 53 Then hex_tekst = hex_tekst + "Kobieta poślubia męża. Szczęście. Korzystna jest stałość."
        If hex = 54 Then hex_tekst = "Błyskawica nad jeziorem. Należy trwać do końca i wiedzieć, co jest złe." & vbCrLf & vbCrLf
        If hex = 54 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 54 Then hex_tekst = hex_tekst + "Działanie przynosi nieszczęście. Nic, co byłoby korzystne."
        If hex = 55 Then hex_tekst = "Grom i błyskawica. Należy osądzać i egzekwować." & vbCrLf & vbCrLf
        If hex = 55 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 55 Then hex_tekst = hex_tekst + "Obfitość niesie sukces. Uwolnienie od kłopotów. Nie bądź smutny bądź jak słońce w południe."
        If hex = 56 Then hex_tekst = "Ogień na górze. Należy być bystrym i ostrożnym w stosowaniu kar, nie przeciągać sporów." & vbCrLf & vbCrLf
        If hex = 56 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 56 Then hex_tekst = hex_tekst + "Sukces przez to, co małe. Stałość przynosi szczęście wędrowcowi."
        If hex = 57 Then hex_tekst = "Wiatry wieją jeden za drugim. Należy określić sposoby działania i realizować cele." & vbCrLf & vbCrLf
        If hex = 57 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 57 Then hex_tekst = hex_tekst + "Sukces dzięki temu, co małe. Dobrze jest, gdy masz dokąd pójść. Poradź się mądrego człowieka."
        If hex = 58 Then hex_tekst = "Staw ponad stawem. Należy wspólnie wyjaśniać i razem podążać." & vbCrLf & vbCrLf
        If hex = 58 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 58 Then hex_tekst = hex_tekst + "Sukces. W radości tkwi szczęście. Korzystna jest stałość."
        If hex = 59 Then hex_tekst = "Wiatr wieje nad wodą. Dawni królowie składali ofiary Bogu i budowali światynie." & vbCrLf & vbCrLf
        If hex = 59 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 59 Then hex_tekst = hex_tekst + "Sukces. Król zbliża się do świątyni. Korzystna jest stałość. Możesz przekroczyć wielką wodę."
        If hex = 60 Then hex_tekst = "Rzeka ponad stawem. Należy wyznaczyć miary, badać naturę cnoty  i omówić dobre uczynki." & vbCrLf & vbCrLf
        If hex = 60 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 60 Then hex_tekst = hex_tekst + "Ograniczanie niesie szczęście, ale nie może trwać zbyt długo."
        If hex = 61 Then hex_tekst = "Wiatr nad jeziorem. Prawda leży pośrodku. Należy wnikać w wyroki i odkładać egzekucję." & vbCrLf & vbCrLf
        If hex = 61 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 61 Then hex_tekst = hex_tekst + "Wewnętrzna prawda niesie szczęście, w jednakowym stopniu dotyczy także świń i ryb. Szczęście. Korzystna jest stałość." & vbCrLf &
                                  "Możesz przekroczyć wielką wodę."
        If hex = 62 Then hex_tekst = "Grom nad górą. Należy być zdecydowanie skromnym i oszczędnym, w postępowaniu więcej szacunku." & vbCrLf & vbCrLf
        If hex = 62 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 62 Then hex_tekst = hex_tekst + "Sukces. Korzystna jest stałość. Przyjmuj tylko mniejsze zadania, rezygnuj z większych. Skowronek śpiewa najpiękniej," & vbCrLf &
                                  "kiedy zniża swój lot. Niedobrze jest dążyć wzwyż, trzeba pozostać na dole! Wielkie szczęście."
        If hex = 63 Then hex_tekst = "Woda nad ogniem. Przewiduj nieszczęście i uzbrajaj sie przeciw niemu." & vbCrLf & vbCrLf
        If hex = 63 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 63 Then hex_tekst = hex_tekst + "Sukces w małych sprawach. Korzystna jest stałość Na początku szczęście, niewłaściwe zakończenie."
        If hex = 64 Then hex_tekst = "Płomień nad wodą. Należy wnikliwie rozróżniać rzeczy i trzymać je we właściwych miejscach." & vbCrLf & vbCrLf
        If hex = 64 Then hex_tekst = hex_tekst + "Osąd:" & vbCrLf
        If hex = 64 Then hex_tekst = hex_tekst + "Postęp i sukces. Młody lis, który już przeszedł rzekę, zmoczył ogon w wodzie. Jeśli jesteś jemu podobny, doznasz porażki."

        ' DewiDruk sets ih to True for the hexagram before the change and False for the one after,
        ' so only the first text gets changing-line judgments. izm = 0 appends nothing here.
        If ih Then
            If izm = 1 Then
                ' With exactly one changing line its number is in lz; Str adds a leading space, so
                ' lz = 3 prints as "linia 3: " followed by linos(hex, 3).
                hex_tekst = hex_tekst + vbCrLf + "Dodany osąd dla linii zmiennej:" + vbCrLf + "linia" + Str(lz) + ": " + linos(hex, lz)
            ElseIf izm > 1 Then
                Dim s As String = ""
                ' liniezmienne holds a space before each digit, e.g. " 2 5". Half its length is
                ' the count (2), and Mid at position 2*i reads each digit: "2" at position 2, then
                ' "5" at position 4.
                Dim z As Byte = CByte(Len(liniezmienne) / 2)
                For i As Byte = 1 To z
                    s = s + "linia " + Mid(liniezmienne, 2 * i, 1) + ": " + linos(hex, CByte(Mid(liniezmienne, 2 * i, 1)))
                    ' A break goes between entries but not after the last, so the block ends
                    ' without a trailing newline.
                    If Not i = Len(liniezmienne) / 2 Then s += vbCrLf
                Next
                hex_tekst = hex_tekst + vbCrLf + "Dodany osąd dla linii zmiennych:" + vbCrLf + s
            End If
        End If
        ' Equal lists that are not "0" are printed once under a combined header; differing lists
        ' go to the separate branch. Each character is one line number passed to linos.
        If wus(hex) = wrz(hex) And Not wus(hex) = "0" Then
            Dim s As String = ""
            Dim z As Byte = CByte(Len(wus(hex)))
            For i As Byte = 1 To z
                s = s + "linia " + Mid(wus(hex), i, 1) + ": " + linos(hex, CByte(Mid(wus(hex), i, 1)))
                If Not i = Len(wus(hex)) Then s += vbCrLf
            Next
            If Len(wus(hex)) > 1 Then

                hex_tekst = hex_tekst + vbCrLf + vbCrLf + "Władcy ustanawiający prawa i rządzący heksagramem:" + vbCrLf + s
            Else
                hex_tekst = hex_tekst + vbCrLf + vbCrLf + "Władca ustanawiający prawa i rządzący heksagramem:" + vbCrLf + s
            End If

        ElseIf Not wus(hex) = wrz(hex) Then
            Dim s As String = ""
            Dim x As Byte = CByte(Len(wus(hex)))
            For i As Byte = 1 To x
                ' Every wus entry ends with a break, so the wrz heading appended below starts on
                ' its own line without an extra separator.
                s = s + "linia " + Mid(wus(hex), i, 1) + ": " + linos(hex, CByte(Mid(wus(hex), i, 1))) + vbCrLf
            Next
            If Len(wus(hex)) > 1 Then
                hex_tekst = hex_tekst + vbCrLf + vbCrLf + "Władcy ustanawiający prawa:" + vbCrLf + s
            Else
                hex_tekst = hex_tekst + vbCrLf + vbCrLf + "Władca ustanawiający prawa:" + vbCrLf + s
            End If
            s = ""
            Dim y As Byte = CByte(Len(wrz(hex)))
            For i As Byte = 1 To y
                ' Unlike the wus loop, entries here are separated by breaks with none after the
                ' last, so hex_tekst ends on the final judgment.
                s = s + "linia " + Mid(wrz(hex), i, 1) + ": " + linos(hex, CByte(Mid(wrz(hex), i, 1)))
                If Not i = Len(wrz(hex)) Then s += vbCrLf
            Next
            If Len(wrz(hex)) > 1 Then
                hex_tekst = hex_tekst + "Władcy rządzący heksagramem:" + vbCrLf + s
            Else
                hex_tekst = hex_tekst + "Władca rządzący heksagramem:" + vbCrLf + s
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns the current local date and time into the clock-reading values. Year, month and
    ''' two-hour period become numbers in 1 to 12, two sums are reduced mod 8 into tdzeg and tgzeg
    ''' (each 0 to 7), and a line lz from 1 to 6 is picked. izm is set to 1, so exactly one changing
    ''' line is assumed. The month comes from the global m and the day term of lz from d, so both
    ''' must be set before the call.
    ''' </summary>
    Public Sub kalchin()
        yzeg = Now.Year
        mzeg = Now.Month
        dzeg = Now.Day
        gzeg = Now.Hour
        fzeg = Now.Minute
        szeg = Now.Second
        ' Year mod 12 minus 3: 2024 gives 2024 - 12*168 - 3 = 5, while 2019 gives 3 - 3 = 0.
        kalrok = CInt(yzeg - 12 * Int(yzeg / 12) - 3)
        ' CShort(True) is -1 in VB, so a value of 0 or less gets 12 added: 2019's 0 becomes 12,
        ' keeping kalrok in 1 to 12.
        kalrok = kalrok - 12 * CShort(kalrok <= 0)
        ' Month shifted down by one with January wrapping: m = 1 gives 0 + 12 = 12, and m = 5
        ' gives 4.
        kalmies = CByte(m - 1 - 12 * CShort(m = 1))
        ' Two-hour periods. Hour 0 gives Int(0.5) + 1 = 1, hour 1 gives 2 and hour 13 gives 8.
        ' Hour 23 gives 13, which the next line wraps to 1 by adding 12 * CShort(True) = -12.
        kalgodz = CByte(Int((gzeg + 1) / 2) + 1)
        kalgodz = kalgodz + 12 * CShort(kalgodz > 12)
        ' Sum of year, month, period and day. It is at most 12 + 12 + 12 + 31 = 67, so CByte
        ' cannot overflow. Example: 5 + 4 + 8 + 10 = 27, and 27 Mod 8 = 3.
        tdzeg = CByte(kalrok + kalmies + kalgodz + dzeg)
        tdzeg = CByte(tdzeg Mod 8)
        ' Same sum without the hour period: 5 + 4 + 10 = 19, and 19 Mod 8 = 3.
        tgzeg = CByte(kalrok + kalmies + dzeg)
        tgzeg = CByte(tgzeg Mod 8)
        lz = CByte((kalrok + kalmies + kalgodz + d - 1) Mod 6 + 1)
        izm = 1
    End Sub

    Public Sub obliczLinieZmienne()

        liniezmienne = ""
        izm = 0
        ' Example: td = 2 (binary 010) and tdz = 7 (111) differ in the 4 bit and the 1 bit, giving
        ' " 1 3" and izm = 2.
        If td <> tdz Then
            ' True when exactly one of the two indices is below 4, i.e. the 4 bit differs.
            If (td < 4 And tdz > 3) Or (td > 3 And tdz < 4) Then
                liniezmienne = liniezmienne + " 1"
                izm = CByte(izm + 1)
            End If
            ' Values 0, 1, 4, 5 have the 2 bit clear and 2, 3, 6, 7 have it set; the test fires
            ' when the two indices fall in different groups.
            If ((td < 2 Or td = 4 Or td = 5) And (tdz = 2 Or tdz = 3 Or tdz > 5)) Or ((td = 2 Or td = 3 Or td > 5) And (tdz < 2 Or tdz = 4 Or tdz = 5)) Then
                liniezmienne = liniezmienne + " 2"
                izm = CByte(izm + 1)
            End If
            ' Even versus odd, i.e. the 1 bit differs.
            If ((td = 0 Or td = 2 Or td = 4 Or td = 6) And (tdz = 1 Or tdz = 3 Or tdz = 5 Or tdz = 7)) Or ((td = 1 Or td = 3 Or td = 5 Or td = 7) And (tdz = 0 Or tdz = 2 Or tdz = 4 Or tdz = 6)) Then
                liniezmienne = liniezmienne + " 3"
                izm = CByte(izm + 1)
            End If
        End If
        ' Same three tests for the upper trigram, numbered 4 to 6.
        If tg <> tgz Then
            If (tg < 4 And tgz > 3) Or (tg > 3 And tgz < 4) Then
                liniezmienne = liniezmienne + " 4"
                izm = CByte(izm + 1)
            End If
            If ((tg < 2 Or tg = 4 Or tg = 5) And (tgz = 2 Or tgz = 3 Or tgz > 5)) Or ((tg = 2 Or tg = 3 Or tg > 5) And (tgz < 2 Or tgz = 4 Or tgz = 5)) Then
                liniezmienne = liniezmienne + " 5"
                izm = CByte(izm + 1)
            End If
            If ((tg = 0 Or tg = 2 Or tg = 4 Or tg = 6) And (tgz = 1 Or tgz = 3 Or tgz = 5 Or tgz = 7)) Or ((tg = 1 Or tg = 3 Or tg = 5 Or tg = 7) And (tgz = 0 Or tgz = 2 Or tgz = 4 Or tgz = 6)) Then
                liniezmienne = liniezmienne + " 6"
                izm = CByte(izm + 1)
            End If
        End If
        ' With one changing line, liniezmienne is a space and one digit such as " 4", which CByte
        ' reads as 4, so lz names that line. With none or several, lz keeps its earlier value.
        If izm = 1 Then lz = CByte(liniezmienne)
    End Sub

    Public Sub obliczPrzemiane()

        If lz = 1 Then
            tgz = tg
            ' Adding 4 mod 8 flips the 4 bit: 1 becomes 5 and 6 becomes 2.
            tdz = CByte((td + 4) Mod 8)
        ElseIf lz = 2 Then
            tgz = tg
            ' CShort(True) is -1, so indices with the 2 bit clear get -2 * (-1) = +2 and those
            ' with it set get 2 * (-1) = -2. So 1 becomes 3 and 7 becomes 5.
            tdz = CByte(td - 2 * CShort(td = 0 Or td = 1 Or td = 4 Or td = 5) + 2 * CShort(td = 2 Or td = 3 Or td = 6 Or td = 7))
        ElseIf lz = 3 Then
            tgz = tg
            ' Even indices get +1 and odd ones -1, flipping the 1 bit: 4 becomes 5 and 3 becomes
            ' 2.
            tdz = CByte(td - CShort(td = 0 Or td = 2 Or td = 4 Or td = 6) + CShort(td = 1 Or td = 3 Or td = 5 Or td = 7))
        ElseIf lz = 4 Then
            tgz = CByte((tg + 4) Mod 8)
            tdz = td
        ElseIf lz = 5 Then
            tgz = CByte(tg - 2 * CShort(tg = 0 Or tg = 1 Or tg = 4 Or tg = 5) + 2 * CShort(tg = 2 Or tg = 3 Or tg = 6 Or tg = 7))
            tdz = td
        ElseIf lz = 6 Then
            tgz = CByte(tg - CShort(tg = 0 Or tg = 2 Or tg = 4 Or tg = 6) + CShort(tg = 1 Or tg = 3 Or tg = 5 Or tg = 7))
            tdz = td
        End If


    End Sub

    ''' <summary>
    ''' Prints the ruling lines of hexagram par, reading the same wus and wrz lists as heksagramy.
    ''' It draws on the surface with one hprint per item and blank hprint calls between items. A
    ''' list whose numeric value is below 10 is taken as one line number; otherwise it is split into
    ''' one digit per line. Equal lists print once under a combined heading, and equal lists of "0"
    ''' print nothing.
    ''' </summary>
    Public Sub WładcyHeksagramu(ByVal par As Integer, ByVal graph As Graphics)
        If wus(par) = wrz(par) Then
            If Not wus(par) = "0" Then
                ' CInt("25") = 25 is not below 10, so a multi-digit list such as "25" takes the
                ' plural branch and is read digit by digit.
                If CInt(wus(par)) < 10 Then
                    hprint(UCase("Władca ustanawiający prawa i rządzący heksagramem: "), graph)
                    hprint("", graph)
                    hprint("linia" & wus(par) & ": ", graph)
                    hprint(linos(par, CInt(wus(par))), graph)
                    hprint("", graph)

                Else
                    hprint(UCase("Władcy ustanawiający prawa i rządzący heksagramem: "), graph)
                    hprint("", graph)
                    Dim u As Short = CShort(Len(wus(par)))
                    For i As Short = 1 To u
                        ' j is not declared here; each digit is written to that outer variable
                        ' before printing. "25" gives j = 2 then 5, and Str(j) puts a space before
                        ' the number.
                        j = CShort(Mid(wus(par), CInt(i), 1))
                        hprint("linia" & Str(j) & ": ", graph)
                        hprint(linos(par, CInt(j)), graph)
                        hprint("", graph)
                    Next
                End If
            End If

        Else
            If CInt(wus(par)) < 10 Then
                hprint(UCase("Władca ustanawiający prawa: "), graph)
                hprint("", graph)
                hprint("linia" & wus(par) & ": ", graph)
                hprint(linos(par, CInt(wus(par))), graph)
                hprint("", graph)
            Else
                hprint(UCase("Władcy ustanawiający prawa: "), graph)
                hprint("", graph)
                Dim u As Short = CShort(Len(wus(par)))
                For i As Short = 1 To u
                    j = CShort(Mid(wus(par), CInt(i), 1))
                    hprint("linia" & Str(j) & ": ", graph)
                    hprint(linos(par, CInt(j)), graph)
                    hprint("", graph)
                Next
            End If
            If CShort(wrz(par)) < 10 Then
                hprint(UCase("Władca rządzący heksagramem: "), graph)
                hprint("", graph)
                hprint("linia" & wrz(par) & ": ", graph)
                hprint(linos(par, CInt(wrz(par))), graph)
                hprint("", graph)
            Else
                hprint(UCase("Władcy rządzący heksagramem: "), graph)
                hprint("", graph)
                Dim u As Short = CShort(Len(wrz(par)))
                For i As Short = 1 To u
                    j = CShort(Mid(wrz(par), CInt(i), 1))
                    hprint("linia" & Str(j) & ": ", graph)
                    hprint(linos(par, CInt(j)), graph)
                    hprint("", graph)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Renders a complete reading on graph in one of two layouts chosen by forma, with the variant
    ''' chosen by aw. "ze" and "zg" are clock readings, codes ending in "m" are coin throws, and
    ''' codes ending in "l" are stalk counts. It reads the trigram indices before and after the
    ''' change (tg, td, tgz, tdz and the nuclear tgr, tdr, tgzr, tdzr) and the line values in hprzed
    ''' and hpo. Hexagram texts come from heksagramy, with hex and ih set first. When orient is set
    ''' and drukuj is not, the text part is shifted with TranslateTransform and bmtx/bmty track that
    ''' offset until both are reset at the end.
    ''' </summary>
    Public Sub DewiDruk(ByVal graph As Graphics)
        Dim obrazprzed As String
        wybierzSkale()
        AktForm = 1
        menuDrukShow()
        hSize(14)
        poziomLogo = 0.5
        If forma = "Iching" Then
            If aw = "ze" Or aw = "zg" Then
                ' CShort(True) is -1, so the column is 12 + 8 = 20 for "ze" and 12 otherwise.
                hlocate(1, 12 - 8 * CShort(aw = "ze"))
                wstawLogo(graph)
                If aw = "ze" Then
                    ' "ze" prints only the title with the reading date; "zg" also prints the
                    ' question in a smaller size, then restores size 14.
                    hprint("Z E G A R   " & datadew, graph)
                    hlocate(10, 20)
                Else
                    hprint("D Y W I N A C J A   Z E G A R O W A   " & datadew, graph)
                    hlocate(5, 12)
                    hSize(10.5)
                    hprint("Pytanie: " & pytanko, graph)
                    hSize(14)
                End If
                If aw = "zg" Then
                    hlocate(10, 4)
                    hprint("PRZED PRZEMIANĄ", graph)
                    hlocate(14, 4)
                End If
                ' heks maps an (upper, lower) trigram index pair to the hexagram number, which
                ' then indexes hexa and hexapl for its names.
                hprint("Heksagram " + Trim(heks(tg, td).ToString) + " " + hexa(heks(tg, td)), graph)

                ' One image per hexagram, e.g. hexagram 12 reads "Icing/hex 12w.jpg" under the
                ' startup folder.
                sciezka = Application.StartupPath & "/Icing/hex " & heks(tg, td) & "w.jpg"
                ' "zg" places the before-change image at column 1 and, further down, the
                ' after-change image at column 46, both at scale 0.4; "ze" has a single image at
                ' column 17, scale 0.5.
                If aw = "zg" Then
                    hlocate(18, 4)
                    hprint(hexapl(heks(tg, td)), graph)
                    hObraz(sciezka, 24, 1, 0.4, graph)
                Else
                    hlocate(14, 20)
                    hprint(hexapl(heks(tg, td)), graph)
                    hObraz(sciezka, 20, 17, 0.5, graph)
                End If

                ' ih = True makes heksagramy include the changing-line judgments. The result is
                ' copied to obrazprzed because the next heksagramy call overwrites hex_tekst.
                ih = True
                hex = heks(tg, td)
                heksagramy()
                obrazprzed = hex_tekst
                If aw = "zg" Then
                    sciezka = Application.StartupPath & "/Icing/hex " & heks(tgz, tdz) & "w.jpg"
                    hlocate(10, 49)
                    hprint("PO PRZEMIANIE", graph)
                    hlocate(14, 49)
                    hprint("Heksagram " + Trim(heks(tgz, tdz).ToString) + " " + hexa(heks(tgz, tdz)), graph)
                    ' The changed hexagram's text is built without changing-line judgments.
                    ih = False
                    hex = heks(tgz, tdz)
                    heksagramy()
                    hlocate(18, 49)
                    hprint(hexapl(heks(tgz, tdz)), graph)
                    hObraz(sciezka, 24, 46, 0.4, graph)
                End If
                ' Row 86 for "zg" and 96 for "ze", since 10 * CShort(True) = -10 is subtracted.
                hlocate(86 - 10 * CShort(aw = "ze"), 1)
                hSize(8)
                ' In this mode the text block is drawn away from the pictures: the surface moves
                ' 660 scaled units right and 450 up, and bmtx/bmty record the same offset in
                ' unscaled units.
                If orient And Not drukuj Then
                    graph.TranslateTransform(CSng(660 * skalaX), -CSng(450 * skalaY))
                    bmtx = 660 : bmty = -450
                End If
                If aw = "zg" Then
                    hprint("Obraz przed przemianą:" & vbCrLf & obrazprzed, graph)
                    hlocate(wiersz + 5, 1)
                    ' The separator sits at y = 5.5 * (wiersz - 3) for the current row. Its right
                    ' end is 640 normally and 580 when translated, since 60 * CShort(True) = -60.
                    hline(1, CSng(5.5 * (wiersz - 3)), 640 + 60 * CShort(orient And Not drukuj), CSng(5.5 * (wiersz - 3)), graph)
                    ih = False
                    hlocate(wiersz + 1, 1)
                    hprint("Obraz po przemianie:" & vbCrLf & hex_tekst, graph)
                Else
                    hprint("Obraz:" & vbCrLf & hex_tekst, graph)
                    hlocate(wiersz + 5, 1)
                    ih = False
                End If
                If orient And Not drukuj Then
                    ' Moves back 660 left and 50 down, a net offset of 0, -400, which bmtx/bmty
                    ' then record.
                    graph.TranslateTransform(-CSng(660 * skalaX), CSng(50 * skalaY))
                    bmtx = 0 : bmty = -400
                End If

            ElseIf Right(aw, 1) = "m" Or Right(aw, 1) = "l" Then
                hlocate(9, 1)
                hSize(12)
                hprint("Pytanie: " & pytanko, graph)
                hline(1, 42, 640, 42, graph)
                hline(1, 64, 640, 64, graph)
                hSize(10.5)
                ' Column 2 for stalks and 1 for coins, since 1 - CShort(True) = 2.
                hlocate(15, 1 - CShort(Right(aw, 1) = "l"))
                If Right(aw, 1) = "m" Then hprint("Rzut 3 monetami", graph) Else hprint("Liczenie łodyg", graph)
                hlocate(1, 7)
                wstawLogo(graph)
                ' Each coin and stalk code has its own spaced title; any other code prints none.
                If aw = "km" Then hprint("K O M P U T E R O W E   R Z U T Y   T R Z E M A   M O N E T A M I", graph) _
                Else If aw = "im" Then hprint("I N I C J O W A N E   R Z U T Y   T R Z E M A   M O N E T A M I", graph) _
                Else If aw = "tm" Then hprint("T R A D Y C Y J N E   R Z U T Y   T R Z E M A   M O N E T A M I", graph) _
                Else If aw = "kl" Then hprint("K O M P U T E R O W E   L I C Z E N I E   Ł O D Y G   K R W A W N I K A", graph) _
                Else If aw = "tl" Then hprint("T R A D Y C Y J N E   L I C Z E N I E   Ł O D Y G   K R W A W N I K A", graph)
                hlocate(1, 75.5)
                hprint(datadew, graph)
                hlocate(15, 24)
                hprint("Heksagram przed przemianą", graph)
                hlocate(15, 65)
                hprint("Heksagram po przemianie", graph)
                ' These hline calls draw three boxes: the throw table (x 1 to 103), the before
                ' hexagram (134 to 360) and the after hexagram (414 to 640). The last two are
                ' split by a line at y 237.
                hline(1, 102, 103, 102, graph)
                hline(1, 102, 1, 237, graph)
                hline(1, 237, 103, 237, graph)
                hline(103, 102, 103, 237, graph)
                hline(134, 102, 360, 102, graph)
                hline(134, 102, 134, 270, graph)
                hline(134, 237, 360, 237, graph)
                hline(134, 270, 360, 270, graph)
                hline(360, 102, 360, 270, graph)
                hline(414, 102, 640, 102, graph)
                hline(414, 102, 414, 270, graph)
                hline(414, 237, 640, 237, graph)
                hline(414, 270, 640, 270, graph)
                hline(640, 102, 640, 270, graph)
                ' k picks the column used by linijka (24 + 40*k) and ticek (24.5 + 40*k): 0 for
                ' the before hexagram here, 1 for the after hexagram later.
                k = 0
                hSize(9.5)
                For i As Short = 1 To 6
                    hlocate(44.5 - 4 * i, 2)
                    hprint(Str(i), graph)
                    hlocate(44.5 - 4 * i, 6)
                    If Right(aw, 1) = "m" Then
                        ' a, b and c hold the three throws or counts for each line. For coins a
                        ' value of 2 prints R and any other value O; stalk values print as
                        ' numbers.
                        If a(CInt(i)) = 2 Then hprint("R", graph) Else hprint("O", graph)
                    Else
                        hprint(a(i).ToString, graph)
                    End If
                    hlocate(44.5 - 4 * i, 8)
                    If Right(aw, 1) = "m" Then
                        If b(CInt(i)) = 2 Then hprint("R", graph) Else hprint("O", graph)
                    Else
                        hprint(b(i).ToString, graph)
                    End If
                    hlocate(44.5 - 4 * i, 10)
                    If Right(aw, 1) = "m" Then
                        If c(CInt(i)) = 2 Then hprint("R", graph) Else hprint("O", graph)
                    Else
                        hprint(c(i).ToString, graph)
                    End If
                    hlocate(44.5 - 4 * i, 13)
                    ' hprzed(i) is the value of line i before the change; linijka draws it solid
                    ' when it is 7 or 9 and broken otherwise.
                    hprint(Str(hprzed(i)), graph)
                    hlocate(45 - 4 * i, 24)
                    l = hprzed(i)
                    linijka(i, graph)
                Next
                ' The date and the method label go under the throw table at rows 46 and 49.
                hlocate(46, 1.5)
                hprint(datadew, graph)
                hprint("", graph)
                If aw = "km" Then
                    hlocate(49, 1.5)
                    hprint("rzuty komputerowe", graph)
                ElseIf aw = "tm" Then
                    hlocate(49, 1.5)
                    hprint("rzuty własne", graph)
                ElseIf aw = "kl" Then
                    hlocate(49, 1)
                    hprint("liczenie komputerowe", graph)
                ElseIf aw = "tl" Then
                    hlocate(49, 1.5)
                    hprint("liczenie tradycyjne", graph)
                End If
                hlocate(56.5, 5)
                hprint("Trigram górny", graph)
                hlocate(64.5, 5)
                hprint("Trigram dolny", graph)
                hlocate(71, 5)
                hprint("Trigram górny", graph)
                hlocate(74, 5.5)
                hprint("wewnętrzny", graph)
                hlocate(79, 5)
                hprint("Trigram dolny", graph)
                hlocate(82, 5.5)
                hprint("wewnętrzny", graph)
                hline(1, 292, 640, 292, graph)
                hline(1, 336, 640, 336, graph)
                hline(1, 380, 640, 380, graph)
                hline(1, 424, 640, 424, graph)
                hline(1, 468, 640, 468, graph)
                hline(1, 292, 1, 468, graph)
                hline(134, 292, 134, 468, graph)
                hline(640, 292, 640, 468, graph)
                Dim lista As String = Nothing
                For k1 As Byte = 1 To 4
                    If k1 = 1 Then
                        lista = "234"
                        trigram = trigb(tdr)
                        ti = triga(tdr)
                        ei(k1) = tdr
                    ElseIf k1 = 2 Then
                        lista = "345"
                        trigram = trigb(tgr)
                        ti = triga(tgr)
                        ei(k1) = tgr
                    ElseIf k1 = 3 Then
                        lista = "123"
                        trigram = trigb(td)
                        ti = triga(td)
                        ei(k1) = td
                    ElseIf k1 = 4 Then
                        lista = "456"
                        trigram = trigb(tg)
                        ti = triga(tg)
                        ei(k1) = tg
                    End If
                    ' Each digit of the list picks one line value from hprzed into l. ticek places
                    ' line j of pass k1 at 93.2 - 8*k1 - 2*j, so pass 1 spans 83.2 to 79.2, level
                    ' with its labels at 79 and 82.
                    For i As Short = 1 To 3
                        l = hprzed(CInt(Mid(lista, i, 1)))
                        ticek(k1, i, graph)
                    Next
                    hlocate(79 - 8 * (k1 - 1), 37)
                    hprint(trigram, graph)
                    hlocate(82 - 8 * (k1 - 1), 37)
                    hprint(ti, graph)
                Next
                hSize(9)
                hlocate(44.5, 22)
                hprint(heks(tg, td).ToString & "  " & UCase(hexa(heks(tg, td))), graph)
                hlocate(47, 22)
                hprint(UCase(hexapl(heks(tg, td))), graph)
                hSize(9.5)
                ' ob1 keeps the before hexagram number for the description codes and the text
                ' printed below.
                ob1 = heks(tg, td)
                k = 1
                ' Second column: each line is drawn as it is after the change.
                For i As Short = 1 To 6
                    hlocate(44.5 - 4 * i, 54)
                    l = hprzed(i)
                    If l = 6 Then l = 7 : hline(375, 246 - 22 * i, 399, 246 - 22 * i, graph) : hline(399, 246 - 22 * i, 393, 246 - 22 * i - 3, graph) : hline(399, 246 - 22 * i, 393, 246 - 22 * i + 3, graph) _
                            Else If l = 9 Then l = 8 : hline(375, 246 - 22 * i, 399, 246 - 22 * i, graph) : hline(399, 247 - 22 * i, 393, 247 - 22 * i - 3, graph) : hline(399, 247 - 22 * i, 393, 247 - 22 * i + 3, graph)
                    hlocate(45 - 4 * i, 64)
                    linijka(i, graph)
                Next
                Dim lista1 As String = Nothing
                ' Same four passes for the changed hexagram, reading hpo and filling fi.
                For k1 As Byte = 1 To 4
                    If k1 = 1 Then
                        lista1 = "234"
                        trigram = trigb(tdzr)
                        ti = triga(tdzr)
                        fi(k1) = tdzr
                    ElseIf k1 = 2 Then
                        lista1 = "345"
                        trigram = trigb(tgzr)
                        ti = triga(tgzr)
                        fi(k1) = tgzr
                    ElseIf k1 = 3 Then
                        lista1 = "123"
                        trigram = trigb(tdz)
                        ti = triga(tdz)
                        fi(k1) = tdz
                    ElseIf k1 = 4 Then
                        lista1 = "456"
                        trigram = trigb(tgz)
                        ti = triga(tgz)
                        fi(k1) = tgz
                    End If
                    For i As Short = 1 To 3
                        l = hpo(CInt(Mid(lista1, i, 1)))
                        ticek(k1, i, graph)
                    Next
                    hlocate(79 - 8 * (k1 - 1), 77)
                    hprint(trigram, graph)
                    hlocate(82 - 8 * (k1 - 1), 77)
                    hprint(ti, graph)
                Next
                hSize(9)
                hlocate(44.5, 62)
                hprint(heks(tgz, tdz).ToString & "  " & UCase(hexa(heks(tgz, tdz))), graph)
                hlocate(47, 62)
                hprint(UCase(hexapl(heks(tgz, tdz))), graph)
                ob2 = heks(tgz, tdz)
                ' Wherever a trigram's index differs between ei and fi, an arrow is drawn at y =
                ' 490 - 44*j1, from 446 for the lower nuclear trigram to 314 for the upper.
                For j1 As Byte = 1 To 4
                    If ei(j1) <> fi(j1) Then hline(375, 490 - 44 * j1, 399, 490 - 44 * j1, graph) : hline(399, 490 - 44 * j1, 393, 490 - 44 * j1 - 3, graph) : hline(399, 490 - 44 * j1, 393, 490 - 44 * j1 + 3, graph)
                Next
                ' ih is True again so the before text printed below includes the changing-line
                ' judgments.
                ih = True
                ' opisic gets three-character codes. Element 0 is the two-digit before number plus
                ' "0" (hexagram 7 gives "070"). Element 7 is the same for the after hexagram, or
                ' Nothing when it is unchanged. Elements 1 to 6 are the before number plus the
                ' line digit wherever dic and diz differ, e.g. "073", and Nothing elsewhere.
                If opisicing Then
                    opisic(0) = ob1.ToString & "0"
                    If ob1 < 10 Then opisic(0) = "0" & opisic(0)
                    If ob2 <> ob1 Then
                        opisic(7) = ob2.ToString & "0"
                        If ob2 < 10 Then opisic(7) = "0" & opisic(7)
                    Else
                        opisic(7) = Nothing
                    End If
                    For i As Byte = 1 To 6
                        If dic(i) <> diz(i) Then
                            ' Str(i) has a leading space, so Right(..., 1) keeps just the digit.
                            opisic(CInt(i)) = Left(opisic(0), 2) & Right(Str(i), 1)
                        Else
                            opisic(CInt(i)) = Nothing
                        End If
                    Next
                End If
                ' Net shift of 660 right and 469 up for the text part.
                If orient And Not drukuj Then
                    graph.TranslateTransform(CSng(660 * skalaX), -CSng(469 * skalaY))
                    bmtx = 660 : bmty = -469
                End If
                AktForm = 2
                hName("Arial")
                hSize(8)
                hlocate(5, 1)
                ' hex is taken from ob1 and ob2, the same numbers printed in the picture above, so
                ' text and picture refer to the same hexagrams.
                hex = CByte(ob1)
                heksagramy()
                hprint("Obraz przed przemianą:" & vbCrLf & hex_tekst, graph)
                hlocate(wiersz + 5, kolumna)
                ' Same separator as in the clock layout, ending at 580 when translated.
                hline(1, CSng(5.5 * (wiersz - 3)), 640 + 60 * CShort(orient And Not drukuj), CSng(5.5 * (wiersz - 3)), graph)
                hlocate(wiersz + 1, 1)
                ih = False
                hex = CByte(ob2)
                heksagramy()
                hprint("Obraz po przemianie:" & vbCrLf & hex_tekst, graph)
                If orient And Not drukuj Then
                    ' Moves 660 left and a further 393 up, a net 0, -862.
                    graph.TranslateTransform(-CSng(660 * skalaX), -CSng(393 * skalaY))
                    bmtx = 0 : bmty = -862
                End If
            End If
        ElseIf forma = "Icing" Then
            ' Size 14 for clock readings and 13 otherwise; the next call gives column 20 for "ze"
            ' and 12 otherwise.
            hSize(13 - CShort(aw = "ze" Or aw = "zg"))
            hlocate(1, 12 - 8 * CShort(aw = "ze"))
            wstawLogo(graph)
            If aw = "ze" Then
                hprint("Z E G A R   " & datadew, graph)
                ' A plain clock reading has no question, so pytanko is set to "brak" before it is
                ' printed below.
                pytanko = "brak"
            ElseIf aw = "zg" Then
                hprint("D Y W I N A C J A   Z E G A R O W A   " & datadew, graph)
            ElseIf aw = "km" Then
                hprint("KOMPUTEROWE RZUTY TRZEMA MONETAMI  " & datadew, graph)
            ElseIf aw = "im" Then
                hprint("INICJOWANE RZUTY TRZEMA MONETAMI  " & datadew, graph)
            ElseIf aw = "tm" Then
                hprint("TRADYCYJNE RZUTY TRZEMA MONETAMI  " & datadew, graph)
            ElseIf aw = "kl" Then
                hprint("KOMPUTEROWE LICZENIE ŁODYG KRWAWNIKA  " & datadew, graph)
            ElseIf aw = "tl" Then
                hprint("TRADYCYJNE LICZENIE ŁODYG KRWAWNIKA  " & datadew, graph)
            End If
            hlocate(5, 12)
            hSize(10.5)
            hprint("Pytanie: " & pytanko, graph)
            hSize(14)
            hlocate(10, 2)
            hprint("Przed przemianą", graph)
            hlocate(10, 32)
            hprint("Po przemianie", graph)
            hSize(12)
            hlocate(15, 2)
            hprint("Heksagram " + Trim(heks(tg, td).ToString) + " " + hexa(heks(tg, td)), graph)
            hlocate(15, 32)
            hprint("Heksagram " + Trim(heks(tgz, tdz).ToString) + " " + hexa(heks(tgz, tdz)), graph)
            ' The loop's l is a local Short, so the module field l is left alone. Each small image
            ' file is named after the line value, e.g. a 9 loads "9w.bmp".
            If Not archiwum Then
                For l As Short = 1 To 6
                    hObraz(Application.StartupPath + "/Icing/" & hprzed(CInt(l)) & "w.bmp", 34.5 - 2.5 * l, 62, 0.3, graph)
                    hObraz(Application.StartupPath + "/Icing/" & hpo(CInt(l)) & "w.bmp", 34.5 - 2.5 * l, 78, 0.3, graph)
                Next
                hlocate(34, 65)
                hprint("Hex. " & heks(tg, td).ToString, graph)
                hlocate(34, 81)
                hprint("Hex. " & heks(tgz, tdz).ToString, graph)
            End If
            For i As Short = 1 To 6
                If hprzed(i) = 9 Or hprzed(i) = 7 Then
                    hObraz(Application.StartupPath + "/Icing/7w.bmp", CSng(37 - 3 * i), 2, 0.5, graph)
                Else
                    hObraz(Application.StartupPath + "/Icing/8w.bmp", CSng(37 - 3 * i), 2, 0.5, graph)
                End If
                If hpo(i) = 9 Or hpo(i) = 7 Then
                    hObraz(Application.StartupPath + "/Icing/7w.bmp", CSng(37 - 3 * i), 32, 0.5, graph)
                Else
                    hObraz(Application.StartupPath + "/Icing/8w.bmp", CSng(37 - 3 * i), 32, 0.5, graph)
                End If
            Next
            ' One arrow per changing line at row 38.25 - 3*line, 1.25 below that line's image row;
            ' with a single changing line lz is used directly.
            If izm = 1 Then
                hObraz(Application.StartupPath + "/Icing/strzałka_p copy.jpg", CSng(38.25 - 3 * lz), 27.25, 1, graph)
            Else
                Dim z As Byte = izm
                For i As Byte = 1 To z
                    ' Takes each two-character chunk of liniezmienne: " 1 3" gives " 1" then " 3",
                    ' which CShort reads as 1 and 3. izm = 0 runs no passes.
                    j = CShort(Mid(liniezmienne, 2 * i - 1, 2))
                    hObraz(Application.StartupPath + "/Icing/strzałka_p copy.jpg", CSng(38.25 - 3 * j), 27.25, 1, graph)
                Next
            End If
            'Rysowanie trigramów
            hObraz(Application.StartupPath + "/Icing/TRIG" & Trim(tg.ToString) & "w.jpg", 58, 9, 0.5, graph)
            ' Each trigram picture is named after its 0 to 7 index. The before set is at columns 9
            ' and 29 and the after set at 49 and 69, with outer trigrams at rows 58 and 74 and
            ' nuclear ones at 60 and 72.
            hObraz(Application.StartupPath + "/Icing/TRIG" & Trim(td.ToString) & "w.jpg", 74, 9, 0.5, graph)
            hObraz(Application.StartupPath + "/Icing/TRIG" & Trim(tgr.ToString) & "w.jpg", 60, 29, 0.5, graph)
            hObraz(Application.StartupPath + "/Icing/TRIG" & Trim(tdr.ToString) & "w.jpg", 72, 29, 0.5, graph)
            hObraz(Application.StartupPath + "/Icing/TRIG" & Trim(tgz.ToString) & "w.jpg", 58, 49, 0.5, graph)
            hObraz(Application.StartupPath + "/Icing/TRIG" & Trim(tdz.ToString) & "w.jpg", 74, 49, 0.5, graph)
            hObraz(Application.StartupPath + "/Icing/TRIG" & Trim(tgzr.ToString) & "w.jpg", 60, 69, 0.5, graph)
            hObraz(Application.StartupPath + "/Icing/TRIG" & Trim(tdzr.ToString) & "w.jpg", 72, 69, 0.5, graph)
            hSize(14)
            hlocate(40, 24)
            hprint("Trigramy tworzące heksagram", graph)
            hlocate(44, 8)
            hprint("Przed przemianą", graph)
            hlocate(44, 48)
            hprint("Po przemianie", graph)
            hSize(12)
            hlocate(50, 8)
            hprint("górny", graph)
            hlocate(66, 8)
            hprint("dolny", graph)
            hlocate(52, 28)
            hprint("górny rdzenny", graph)
            hlocate(78, 29)
            hprint("dolny rdzenny", graph)
            hlocate(50, 48)
            hprint("górny", graph)
            hlocate(66, 48)
            hprint("dolny", graph)
            hlocate(52, 68)
            hprint("górny rdzenny", graph)
            hlocate(78, 69)
            hprint("dolny rdzenny", graph)
            hlocate(54, 8)
            ' Trigram numbers are shown 1-based, so index 0 prints as 1, with the leading space
            ' that Str adds.
            hprint("Trigr." & Str(tg + 1) & " " & trigb(tg), graph)
            hlocate(70, 8)
            hprint("Trigr." & Str(td + 1) & " " & trigb(td), graph)
            hlocate(56, 28)
            hprint("Trigr." & Str(tgr + 1) & " " & trigb(tgr), graph)
            hlocate(68, 28)
            hprint("Trigr." & Str(tdr + 1) & " " & trigb(tdr), graph)
            hlocate(54, 48)
            hprint("Trigr." & Str(tgz + 1) & " " & trigb(tgz), graph)
            hlocate(70, 48)
            hprint("Trigr." & Str(tdz + 1) & " " & trigb(tdz), graph)
            hlocate(56, 68)
            hprint("Trigr." & Str(tgzr + 1) & " " & trigb(tgzr), graph)
            hlocate(68, 68)
            hprint("Trigr." & Str(tdzr + 1) & " " & trigb(tdzr), graph)
            hSize(10.5)
            ' Text for the before hexagram, with changing-line judgments since ih is True.
            ih = True
            hex = heks(tg, td)
            heksagramy()
            hlocate(86, 1)
            hSize(12)
            If orient And Not drukuj Then
                graph.TranslateTransform(CSng(660 * skalaX), -CSng(469 * skalaY))
                bmtx = 660 : bmty = -469
            End If
            hprint("Heksagram " + Trim(hex.ToString) + " " + hexa(hex) + " " + hexapl(hex), graph)
            hSize(10.5)
            hlocate(wiersz + 4, 1)
            ' The changing lines are reported from izm: one shows lz, none shows a fixed phrase,
            ' and several show liniezmienne as stored, e.g. " 1 3".
            If izm = 1 Then hprint("linia zmienna: " & Trim(lz.ToString), graph) Else If izm = 0 Then hprint("brak linii zmiennych", graph) Else hprint("linie zmienne: " & liniezmienne, graph)
            hSize(8)
            hlocate(wiersz + 5, 1)
            hprint("Obraz:" & vbCrLf & hex_tekst, graph)
            ' The after hexagram's text is built without changing-line judgments.
            ih = False
            hex = heks(tgz, tdz)
            heksagramy()
            hlocate(wiersz + 3, 1)
            hSize(12)
            hprint("Heksagram " + Trim(heks(tgz, tdz).ToString) + " " + hexa(heks(tgz, tdz)) + " " + hexapl(heks(tgz, tdz)), graph)
            hSize(8)
            hlocate(wiersz + 5, 1)
            hprint("Obraz:" & vbCrLf & hex_tekst, graph)
            If orient And Not drukuj Then
                ' Moves back 660 left and 69 down, a net 0, -400.
                graph.TranslateTransform(-CSng(660 * skalaX), CSng(69 * skalaY))
                bmtx = 0 : bmty = -400
            End If
        End If
        ' The footer text in copy goes at row 83 for the coin or stalk layout of forma "Iching"
        ' when orient is off (84 * CShort(True) = -84), and at row 167 in every other case.
        hlocate(167 + 84 * CShort(forma = "Iching" And Not orient And Not Left(aw, 1) = "z"), 1)
        hSize(6.5)
        hprint(copy, graph)
        frmEzo.mnuWykresl.Visible = False
        ' Drops any translation left from the text part, and bmtx/bmty return to 0 to match.
        graph.ResetTransform()
        bmtx = 0 : bmty = 0
    End Sub

    ''' <summary>
    ''' Draws one full-size hexagram line for line i from the module field l: 7 or 9 uses the solid
    ''' image and any other value the broken one. It is placed at row 44 - 4*i and column 24 + 40*k,
    ''' so k = 0 and k = 1 give columns 24 and 64. grubosc is 15 during the draw and back to 1
    ''' afterwards.
    ''' </summary>
    Private Sub linijka(ByVal i As Short, ByVal graph As Graphics)
        grubosc = 15
        If l = 7 Or l = 9 Then
            hObraz(Application.StartupPath + "/Icing/7w.bmp", 44 - 4 * i, 24 + 40 * k, 0.5, graph)
        Else
            hObraz(Application.StartupPath + "/Icing/8w.bmp", 44 - 4 * i, 24 + 40 * k, 0.5, graph)
        End If
        grubosc = 1

    End Sub
    Private Sub ticek(ByVal i As Short, ByVal j As Short, ByVal graph As Graphics)
        grubosc = 15
        If l = 7 Or l = 9 Then
            hObraz(Application.StartupPath + "/Icing/7w.bmp", CSng(93.2 - 8 * i - 2 * j), CSng(24.5 + 40 * k), 0.2, graph)
        Else
            hObraz(Application.StartupPath + "/Icing/8w.bmp", CSng(93.2 - 8 * i - 2 * j), CSng(24.5 + 40 * k), 0.2, graph)
        End If
        grubosc = 1

    End Sub

End Module
