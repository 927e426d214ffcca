Module Deklar

#Region "Rekordy plików"
    '------------------------------ Rekordy archiwów (FileGet/FilePut, OpenMode.Random) ------------------------------
    ' Every field has a fixed width, so a record is exactly the sum of its widths: Len(record) is
    ' the record length FileOpen gets and the divisor of FileLen that counts records.

    ''' <summary>
    ''' VB6's name for OpenMode.Random, kept for the FileOpen calls that still use it.
    ''' </summary>
    Public Const vbRandom As OpenMode = OpenMode.Random

    ''' <summary>
    ''' A Tarot reading in Archiwum\Tarot.dat, 228 bytes: id 4, question 64, date "dd.mm.yyyy  hh:mm"
    ''' 17, spread 2, layout 2, deck letter 1, draw 1, significator 1, cards 135 (45 cards of three
    ''' characters), Tarot deck L/P/Z 1.
    ''' </summary>
    Public Structure TarotInfo
        <VBFixedString(4)> Public idInfo As String
        <VBFixedString(64)> Public pytanieInfo As String
        <VBFixedString(17)> Public datanewInfo As String
        <VBFixedString(2)> Public rozkladInfo As String
        <VBFixedString(2)> Public ukladInfo As String
        <VBFixedString(1)> Public taliakartInfo As String
        <VBFixedString(1)> Public losInfo As String
        <VBFixedString(1)> Public sygnifikInfo As String
        <VBFixedString(135)> Public kartkiInfo As String
        <VBFixedString(1)> Public taliaLPZInfo As String
        Public Sub New(ByVal id As String, ByVal pytanie As String, ByVal datanew As String, ByVal rozklad As String, ByVal uklad As String,
                       ByVal taliakart As String, ByVal los As String, ByVal sygnifik As String, ByVal kartki As String, ByVal taliaLPZ As String)
            idInfo = id : pytanieInfo = pytanie : datanewInfo = datanew : rozkladInfo = rozklad : ukladInfo = uklad
            taliakartInfo = taliakart : losInfo = los : sygnifikInfo = sygnifik : kartkiInfo = kartki : taliaLPZInfo = taliaLPZ
        End Sub
    End Structure

    ''' <summary>
    ''' A reading of classic cards in Archiwum\Karty.dat, 186 bytes: id 4, question 64, date 17,
    ''' layout 2, deck 1, draw 1, significator 1, cards 96 (32 cards of three characters).
    ''' </summary>
    Public Structure KartyInfo
        <VBFixedString(4)> Public idInfo As String
        <VBFixedString(64)> Public pytanieInfo As String
        <VBFixedString(17)> Public datanewInfo As String
        <VBFixedString(2)> Public ukladInfo As String
        <VBFixedString(1)> Public taliakartInfo As String
        <VBFixedString(1)> Public losInfo As String
        <VBFixedString(1)> Public sygnifikInfo As String
        <VBFixedString(96)> Public kartkiInfo As String
        Public Sub New(ByVal id As String, ByVal pytanie As String, ByVal datanew As String, ByVal uklad As String,
                       ByVal taliakart As String, ByVal los As String, ByVal sygnifik As String, ByVal kartki As String)
            idInfo = id : pytanieInfo = pytanie : datanewInfo = datanew : ukladInfo = uklad
            taliakartInfo = taliakart : losInfo = los : sygnifikInfo = sygnifik : kartkiInfo = kartki
        End Sub
    End Structure

    ''' <summary>
    ''' A rune reading in Archiwum\Runy.dat, 125 bytes: id 4, question 64, date 17, layout 2, draw 1,
    ''' significator 1, runes 36 (twelve runes of three characters).
    ''' </summary>
    Public Structure RunyInfo
        <VBFixedString(4)> Public idInfo As String
        <VBFixedString(64)> Public pytanieInfo As String
        <VBFixedString(17)> Public datanewInfo As String
        <VBFixedString(2)> Public ukladInfo As String
        <VBFixedString(1)> Public losInfo As String
        <VBFixedString(1)> Public sygnifikInfo As String
        <VBFixedString(36)> Public runkiInfo As String
        Public Sub New(ByVal id As String, ByVal pytanie As String, ByVal datanew As String, ByVal uklad As String,
                       ByVal los As String, ByVal sygnifik As String, ByVal runki As String)
            idInfo = id : pytanieInfo = pytanie : datanewInfo = datanew : ukladInfo = uklad
            losInfo = los : sygnifikInfo = sygnifik : runkiInfo = runki
        End Sub
    End Structure

    ''' <summary>
    ''' A Yi Jing divination in Archiwum\Iching.dat, 91 bytes: id 4, question 64, date 17, kind 2,
    ''' hexagram before 2 and after 2.
    ''' </summary>
    Public Structure YiJingInfo
        <VBFixedString(4)> Public idInfo As String
        <VBFixedString(64)> Public pytanieInfo As String
        <VBFixedString(17)> Public datanewInfo As String
        <VBFixedString(2)> Public typdewInfo As String
        <VBFixedString(2)> Public hex_przedInfo As String
        <VBFixedString(2)> Public hex_poInfo As String
        Public Sub New(ByVal id As String, ByVal pytanie As String, ByVal datanew As String, ByVal typdew As String,
                       ByVal hex_przed As String, ByVal hex_po As String)
            idInfo = id : pytanieInfo = pytanie : datanewInfo = datanew : typdewInfo = typdew
            hex_przedInfo = hex_przed : hex_poInfo = hex_po
        End Sub
    End Structure

    ''' <summary>
    ''' A person in the numerology lists Osoby\*.dat, 238 bytes and no id: surnames 3 x 24, first
    ''' names 3 x 25, signature 41, sex 1, three dates (day 2, month 2, year 4), the numbers DŻ, LD,
    ''' LR, CE of two characters and LM, OP, PR of one digit, then Pseudo 2, Akturo 6 and Uzywka 6
    ''' (one "0"/"1" flag per name part).
    ''' </summary>
    Public Structure NumerolInfo
        <VBFixedString(24)> Public Nazwisko1 As String
        <VBFixedString(24)> Public Nazwisko2 As String
        <VBFixedString(24)> Public Nazwisko3 As String
        <VBFixedString(25)> Public Imie1 As String
        <VBFixedString(25)> Public Imie2 As String
        <VBFixedString(25)> Public Imie3 As String
        <VBFixedString(41)> Public Podpis As String
        <VBFixedString(1)> Public Plec As String
        <VBFixedString(2)> Public Dzien1 As String
        <VBFixedString(2)> Public Dzien2 As String
        <VBFixedString(2)> Public Dzien3 As String
        <VBFixedString(2)> Public Miesiac1 As String
        <VBFixedString(2)> Public Miesiac2 As String
        <VBFixedString(2)> Public Miesiac3 As String
        <VBFixedString(4)> Public Rok1 As String
        <VBFixedString(4)> Public Rok2 As String
        <VBFixedString(4)> Public Rok3 As String
        <VBFixedString(2)> Public DŻ As String
        <VBFixedString(2)> Public LD As String
        <VBFixedString(2)> Public LR As String
        <VBFixedString(1)> Public PR As String
        <VBFixedString(2)> Public CE As String
        <VBFixedString(1)> Public LM As String
        <VBFixedString(1)> Public OP As String
        <VBFixedString(2)> Public Pseudo As String
        <VBFixedString(6)> Public Akturo As String
        <VBFixedString(6)> Public Uzywka As String
    End Structure

    ''' <summary>
    ''' A first name with its vibration in Numerologia\Imiona_m.dat and Imiona_k.dat, 14 bytes: name
    ''' 11, number 3 (" 7", " 22").
    ''' </summary>
    Public Structure ImionaInfo
        <VBFixedString(11)> Public imie As String
        <VBFixedString(3)> Public liczba As String
    End Structure

    ''' <summary>
    ''' A confirmation name in Numerologia\Bierzmo_m.dat and Bierzmo_k.dat, 16 bytes: name 11, number
    ''' 3, rank 2 ("s" saint, "b" blessed).
    ''' </summary>
    Public Structure BierzmoInfo
        <VBFixedString(11)> Public imie As String
        <VBFixedString(3)> Public liczba As String
        <VBFixedString(2)> Public ranga As String
    End Structure

    '------------------------------ Rekordy projektów własnych rozkładów (Archiwum\Projekt*.dat) ------------------------------
    ' id 3, date "yyyy.mm.dd" 10, card count 2, layout name 24, deck 1, card positions 270 (Left and
    ' Top of three characters for up to 45 cards), card size 6, meanings 2880 (64 characters per
    ' card), significator kind 1 and its card 3: 3200 bytes. Runes have no deck and no significator
    ' card: 3196 bytes.

    Public Structure ProjektKarty24Info
        <VBFixedString(3)> Public idInfo As String
        <VBFixedString(10)> Public dataprojInfo As String
        <VBFixedString(2)> Public ilekartInfo As String
        <VBFixedString(24)> Public ukladkartInfo As String
        <VBFixedString(1)> Public taliakartInfo As String
        <VBFixedString(270)> Public kolejnekartyInfo As String
        <VBFixedString(6)> Public rozmiarkartInfo As String
        <VBFixedString(2880)> Public znaczeniekartInfo As String
        <VBFixedString(1)> Public sygnifikInfo As String
        <VBFixedString(3)> Public sygnifiInfo As String
        Public Sub New(ByVal id As String, ByVal dataproj As String, ByVal ilekart As String, ByVal ukladkart As String, ByVal taliakart As String,
                       ByVal kolejnekarty As String, ByVal rozmiarkart As String, ByVal znaczeniekart As String, ByVal sygnifik As String, ByVal sygnifi As String)
            idInfo = id : dataprojInfo = dataproj : ilekartInfo = ilekart : ukladkartInfo = ukladkart : taliakartInfo = taliakart
            kolejnekartyInfo = kolejnekarty : rozmiarkartInfo = rozmiarkart : znaczeniekartInfo = znaczeniekart : sygnifikInfo = sygnifik : sygnifiInfo = sygnifi
        End Sub
    End Structure

    Public Structure ProjektKarty32Info
        <VBFixedString(3)> Public idInfo As String
        <VBFixedString(10)> Public dataprojInfo As String
        <VBFixedString(2)> Public ilekartInfo As String
        <VBFixedString(24)> Public ukladkartInfo As String
        <VBFixedString(1)> Public taliakartInfo As String
        <VBFixedString(270)> Public kolejnekartyInfo As String
        <VBFixedString(6)> Public rozmiarkartInfo As String
        <VBFixedString(2880)> Public znaczeniekartInfo As String
        <VBFixedString(1)> Public sygnifikInfo As String
        <VBFixedString(3)> Public sygnifiInfo As String
        Public Sub New(ByVal id As String, ByVal dataproj As String, ByVal ilekart As String, ByVal ukladkart As String, ByVal taliakart As String,
                       ByVal kolejnekarty As String, ByVal rozmiarkart As String, ByVal znaczeniekart As String, ByVal sygnifik As String, ByVal sygnifi As String)
            idInfo = id : dataprojInfo = dataproj : ilekartInfo = ilekart : ukladkartInfo = ukladkart : taliakartInfo = taliakart
            kolejnekartyInfo = kolejnekarty : rozmiarkartInfo = rozmiarkart : znaczeniekartInfo = znaczeniekart : sygnifikInfo = sygnifik : sygnifiInfo = sygnifi
        End Sub
    End Structure

    Public Structure ProjektKarty52Info
        <VBFixedString(3)> Public idInfo As String
        <VBFixedString(10)> Public dataprojInfo As String
        <VBFixedString(2)> Public ilekartInfo As String
        <VBFixedString(24)> Public ukladkartInfo As String
        <VBFixedString(1)> Public taliakartInfo As String
        <VBFixedString(270)> Public kolejnekartyInfo As String
        <VBFixedString(6)> Public rozmiarkartInfo As String
        <VBFixedString(2880)> Public znaczeniekartInfo As String
        <VBFixedString(1)> Public sygnifikInfo As String
        <VBFixedString(3)> Public sygnifiInfo As String
        Public Sub New(ByVal id As String, ByVal dataproj As String, ByVal ilekart As String, ByVal ukladkart As String, ByVal taliakart As String,
                       ByVal kolejnekarty As String, ByVal rozmiarkart As String, ByVal znaczeniekart As String, ByVal sygnifik As String, ByVal sygnifi As String)
            idInfo = id : dataprojInfo = dataproj : ilekartInfo = ilekart : ukladkartInfo = ukladkart : taliakartInfo = taliakart
            kolejnekartyInfo = kolejnekarty : rozmiarkartInfo = rozmiarkart : znaczeniekartInfo = znaczeniekart : sygnifikInfo = sygnifik : sygnifiInfo = sygnifi
        End Sub
    End Structure

    Public Structure ProjektTarotDInfo
        <VBFixedString(3)> Public idInfo As String
        <VBFixedString(10)> Public dataprojInfo As String
        <VBFixedString(2)> Public ilekartInfo As String
        <VBFixedString(24)> Public ukladkartInfo As String
        <VBFixedString(1)> Public taliakartInfo As String
        <VBFixedString(270)> Public kolejnekartyInfo As String
        <VBFixedString(6)> Public rozmiarkartInfo As String
        <VBFixedString(2880)> Public znaczeniekartInfo As String
        <VBFixedString(1)> Public sygnifikInfo As String
        <VBFixedString(3)> Public sygnifiInfo As String
        Public Sub New(ByVal id As String, ByVal dataproj As String, ByVal ilekart As String, ByVal ukladkart As String, ByVal taliakart As String,
                       ByVal kolejnekarty As String, ByVal rozmiarkart As String, ByVal znaczeniekart As String, ByVal sygnifik As String, ByVal sygnifi As String)
            idInfo = id : dataprojInfo = dataproj : ilekartInfo = ilekart : ukladkartInfo = ukladkart : taliakartInfo = taliakart
            kolejnekartyInfo = kolejnekarty : rozmiarkartInfo = rozmiarkart : znaczeniekartInfo = znaczeniekart : sygnifikInfo = sygnifik : sygnifiInfo = sygnifi
        End Sub
    End Structure

    Public Structure ProjektTarotMInfo
        <VBFixedString(3)> Public idInfo As String
        <VBFixedString(10)> Public dataprojInfo As String
        <VBFixedString(2)> Public ilekartInfo As String
        <VBFixedString(24)> Public ukladkartInfo As String
        <VBFixedString(1)> Public taliakartInfo As String
        <VBFixedString(270)> Public kolejnekartyInfo As String
        <VBFixedString(6)> Public rozmiarkartInfo As String
        <VBFixedString(2880)> Public znaczeniekartInfo As String
        <VBFixedString(1)> Public sygnifikInfo As String
        <VBFixedString(3)> Public sygnifiInfo As String
        Public Sub New(ByVal id As String, ByVal dataproj As String, ByVal ilekart As String, ByVal ukladkart As String, ByVal taliakart As String,
                       ByVal kolejnekarty As String, ByVal rozmiarkart As String, ByVal znaczeniekart As String, ByVal sygnifik As String, ByVal sygnifi As String)
            idInfo = id : dataprojInfo = dataproj : ilekartInfo = ilekart : ukladkartInfo = ukladkart : taliakartInfo = taliakart
            kolejnekartyInfo = kolejnekarty : rozmiarkartInfo = rozmiarkart : znaczeniekartInfo = znaczeniekart : sygnifikInfo = sygnifik : sygnifiInfo = sygnifi
        End Sub
    End Structure

    Public Structure ProjektTarotTInfo
        <VBFixedString(3)> Public idInfo As String
        <VBFixedString(10)> Public dataprojInfo As String
        <VBFixedString(2)> Public ilekartInfo As String
        <VBFixedString(24)> Public ukladkartInfo As String
        <VBFixedString(1)> Public taliakartInfo As String
        <VBFixedString(270)> Public kolejnekartyInfo As String
        <VBFixedString(6)> Public rozmiarkartInfo As String
        <VBFixedString(2880)> Public znaczeniekartInfo As String
        <VBFixedString(1)> Public sygnifikInfo As String
        <VBFixedString(3)> Public sygnifiInfo As String
        Public Sub New(ByVal id As String, ByVal dataproj As String, ByVal ilekart As String, ByVal ukladkart As String, ByVal taliakart As String,
                       ByVal kolejnekarty As String, ByVal rozmiarkart As String, ByVal znaczeniekart As String, ByVal sygnifik As String, ByVal sygnifi As String)
            idInfo = id : dataprojInfo = dataproj : ilekartInfo = ilekart : ukladkartInfo = ukladkart : taliakartInfo = taliakart
            kolejnekartyInfo = kolejnekarty : rozmiarkartInfo = rozmiarkart : znaczeniekartInfo = znaczeniekart : sygnifikInfo = sygnifik : sygnifiInfo = sygnifi
        End Sub
    End Structure

    Public Structure ProjektRunyInfo
        <VBFixedString(3)> Public idInfo As String
        <VBFixedString(10)> Public dataprojInfo As String
        <VBFixedString(2)> Public ilekartInfo As String
        <VBFixedString(24)> Public ukladkartInfo As String
        <VBFixedString(270)> Public kolejnekartyInfo As String
        <VBFixedString(6)> Public rozmiarkartInfo As String
        <VBFixedString(2880)> Public znaczeniekartInfo As String
        <VBFixedString(1)> Public sygnifikInfo As String
        Public Sub New(ByVal id As String, ByVal dataproj As String, ByVal ilekart As String, ByVal ukladkart As String,
                       ByVal kolejnekarty As String, ByVal rozmiarkart As String, ByVal znaczeniekart As String, ByVal sygnifik As String)
            idInfo = id : dataprojInfo = dataproj : ilekartInfo = ilekart : ukladkartInfo = ukladkart
            kolejnekartyInfo = kolejnekarty : rozmiarkartInfo = rozmiarkart : znaczeniekartInfo = znaczeniekart : sygnifikInfo = sygnifik
        End Sub
    End Structure

    '------------------------------ Starsze układy rekordów (konwersja w frmEzo) ------------------------------
    ' Only the fields the converters read are named; the question of the Astrolog text files takes
    ' the rest of its record.

    ''' <summary>
    ''' A person of the Astrolog 3.7 lists Osoby\*.txt, 200 bytes: names of 20 characters, the rest as
    ''' in NumerolInfo without the numbers.
    ''' </summary>
    Public Structure NumerolOldInfo
        <VBFixedString(20)> Public Nazwisko1 As String
        <VBFixedString(20)> Public Nazwisko2 As String
        <VBFixedString(20)> Public Nazwisko3 As String
        <VBFixedString(20)> Public Imie1 As String
        <VBFixedString(20)> Public Imie2 As String
        <VBFixedString(20)> Public Imie3 As String
        <VBFixedString(41)> Public Podpis As String
        <VBFixedString(1)> Public Plec As String
        <VBFixedString(2)> Public Dzien1 As String
        <VBFixedString(2)> Public Dzien2 As String
        <VBFixedString(2)> Public Dzien3 As String
        <VBFixedString(2)> Public Miesiac1 As String
        <VBFixedString(2)> Public Miesiac2 As String
        <VBFixedString(2)> Public Miesiac3 As String
        <VBFixedString(4)> Public Rok1 As String
        <VBFixedString(4)> Public Rok2 As String
        <VBFixedString(4)> Public Rok3 As String
        <VBFixedString(2)> Public Pseudo As String
        <VBFixedString(6)> Public Akturo As String
        <VBFixedString(6)> Public Uzywka As String
    End Structure

    ''' <summary>
    ''' A person of the Astrolog 3.8 lists, 227 bytes: NumerolInfo without the numbers.
    ''' </summary>
    Public Structure Numerol38Info
        <VBFixedString(24)> Public Nazwisko1 As String
        <VBFixedString(24)> Public Nazwisko2 As String
        <VBFixedString(24)> Public Nazwisko3 As String
        <VBFixedString(25)> Public Imie1 As String
        <VBFixedString(25)> Public Imie2 As String
        <VBFixedString(25)> Public Imie3 As String
        <VBFixedString(41)> Public Podpis As String
        <VBFixedString(1)> Public Plec As String
        <VBFixedString(2)> Public Dzien1 As String
        <VBFixedString(2)> Public Dzien2 As String
        <VBFixedString(2)> Public Dzien3 As String
        <VBFixedString(2)> Public Miesiac1 As String
        <VBFixedString(2)> Public Miesiac2 As String
        <VBFixedString(2)> Public Miesiac3 As String
        <VBFixedString(4)> Public Rok1 As String
        <VBFixedString(4)> Public Rok2 As String
        <VBFixedString(4)> Public Rok3 As String
        <VBFixedString(2)> Public Pseudo As String
        <VBFixedString(6)> Public Akturo As String
        <VBFixedString(6)> Public Uzywka As String
    End Structure

    ''' <summary>
    ''' A Tarot reading of Astrolog 3.7 (Archiwum\Tarot.txt), 271 bytes: question 97, date
    ''' "dd.mm.yyyy hh:mm" 16, spread 13 (spread code, three significator cards, layout code) and
    ''' cards 145.
    ''' </summary>
    Public Structure TarotOldInfo
        <VBFixedString(97)> Public pytanie As String
        <VBFixedString(16)> Public datanew As String
        <VBFixedString(13)> Public rozkład As String
        <VBFixedString(145)> Public układ As String
    End Structure

    ''' <summary>
    ''' A Tarot reading of Ezoteryk 1.0 - 1.2, 227 bytes: TarotInfo without the Tarot deck, with a
    ''' 16-character date and a 2-character deck field.
    ''' </summary>
    Public Structure TarotNewInfo
        <VBFixedString(4)> Public id As String
        <VBFixedString(64)> Public pytanie As String
        <VBFixedString(16)> Public datanew As String
        <VBFixedString(2)> Public rozklad As String
        <VBFixedString(2)> Public uklad As String
        <VBFixedString(2)> Public taliakart As String
        <VBFixedString(1)> Public los As String
        <VBFixedString(1)> Public sygnifik As String
        <VBFixedString(135)> Public kartki As String
    End Structure

    ''' <summary>
    ''' A Yi Jing divination of Astrolog 3.7 (Archiwum\Icing.txt or Iching.txt), 120 bytes: question
    ''' 97, date 17, kind and both hexagrams 6.
    ''' </summary>
    Public Structure YiJingOldInfo
        <VBFixedString(97)> Public pytanie As String
        <VBFixedString(17)> Public datanew As String
        <VBFixedString(6)> Public typdew As String
    End Structure

    ''' <summary>
    ''' A rune reading of Astrolog 3.7 (Archiwum\Runy.txt), 170 bytes: question 97, date 17, layout 2,
    ''' runes 54 joined with "+".
    ''' </summary>
    Public Structure RunyOldInfo
        <VBFixedString(97)> Public pytanie As String
        <VBFixedString(17)> Public datanew As String
        <VBFixedString(2)> Public rozkład As String
        <VBFixedString(54)> Public układ As String
    End Structure

    ''' <summary>
    ''' A rune reading of Ezoteryk 1.0, 123 bytes: RunyInfo without draw and significator (the files
    ''' of 124-byte records are read with it too).
    ''' </summary>
    Public Structure RunyEzoInfo
        <VBFixedString(4)> Public idInfo As String
        <VBFixedString(64)> Public pytanieInfo As String
        <VBFixedString(17)> Public datanewInfo As String
        <VBFixedString(2)> Public ukladInfo As String
        <VBFixedString(36)> Public runkiInfo As String
    End Structure

    '------------------------------ Rekordy pliku plik.dat ------------------------------

    ''' <summary>
    ''' A 2-byte record of plik.dat (FileOpen record length 2).
    ''' </summary>
    Public Structure PlikWinInfo
        Public kodWin As Short
    End Structure

    ''' <summary>
    ''' A 4-byte record of plik.dat (FileOpen record length 4).
    ''' </summary>
    Public Structure PlikLongInfo
        Public kodLong As Integer
    End Structure

    '------------------------------ Bieżące rekordy ------------------------------
    ' FileGet reads into the obj* variables, which are then copied into the current record.

    Public Numerol, objN As NumerolInfo
    Public Tarot, objT As TarotInfo
    Public Karty, objK As KartyInfo
    Public Runy, objR As RunyInfo
    Public YiJing, objY As YiJingInfo
    Public Imiona_m, Imiona_k, objYM, objYK As ImionaInfo
    Public Bierzmo_m, Bierzmo_k, objBM, objBK As BierzmoInfo
    Public ProjektKarty24, objPK24 As ProjektKarty24Info
    Public ProjektKarty32, objPK32 As ProjektKarty32Info
    Public ProjektKarty52, objPK52 As ProjektKarty52Info
    Public ProjektTarotD, objPTD As ProjektTarotDInfo
    Public ProjektTarotM, objPTM As ProjektTarotMInfo
    Public ProjektTarotT, objPTT As ProjektTarotTInfo
    Public ProjektRuny, objPR As ProjektRunyInfo
    Public NumerolOld, objNO As NumerolOldInfo
    Public Numerol38, objN38 As Numerol38Info
    Public TarotOld, objTO As TarotOldInfo
    Public TarotNew, objTN As TarotNewInfo
    Public YiJingOld, objYO As YiJingOldInfo
    Public RunyOld, objRO As RunyOldInfo
    Public RunyEzo, objRE As RunyEzoInfo
    ''' <summary>
    ''' plik.dat is 500 bytes: 250 records of 2 bytes or 125 of 4 bytes.
    ''' </summary>
    Public plikW As PlikWinInfo
    Public plikL As PlikLongInfo
    Public plikWin(250) As PlikWinInfo
    Public plikLonger(125) As PlikLongInfo
#End Region

#Region "Tablice opisów"
    '------------------------------ Tarot ------------------------------
    ''' <summary>
    ''' Card names 0 to 77 for the deck chosen in taliaTarota.
    ''' </summary>
    Public ark(77) As String
    ''' <summary>
    ''' arkan(card, 0 upright / 1 reversed): the reading of each of the 78 cards.
    ''' </summary>
    Public arkan(77, 1) As String
    ''' <summary>
    ''' One description per card, 0 to 77 (Dewinacje fills card 15).
    ''' </summary>
    Public opisark(77) As String
    ''' <summary>
    ''' Spread names uk(category 0-16, spread 1-70). ku, prawo and dół hold the layout code and the
    ''' shifts of the same spread and share its indices.
    ''' </summary>
    Public uk(16, 70), ku(16, 70), prawo(16, 70), dół(16, 70) As String
    ''' <summary>
    ''' Position texts alch(category, spread, position): categories to 16, spreads to 70, positions
    ''' to 54.
    ''' </summary>
    Public alch(16, 70, 54) As String

    '------------------------------ Karty klasyczne ------------------------------
    ''' <summary>
    ''' The 52 cards: names, short meanings (0 upright / 1 reversed) and descriptions.
    ''' </summary>
    Public kar(51) As String
    Public cas(51, 1), Opiskar(51, 1) As String
    ''' <summary>
    ''' Spread names uka(0-19); kau, pra, dol and the first index of alc (positions 1 to 32) share
    ''' that index.
    ''' </summary>
    Public uka(19), kau(19), pra(19), dol(19) As String
    Public alc(19, 32) As String

    '------------------------------ Runy ------------------------------
    ''' <summary>
    ''' The 24 runes, 1 to 24. runa0, runa0a and runa0b are also read through .Item (frmRuny0), so
    ''' they are lists with the 25 slots 0 to 24.
    ''' </summary>
    Public runa(24) As String
    Public runa0 As New List(Of String)(New String(24) {})
    Public runa0a As New List(Of String)(New String(24) {})
    Public runa0b As New List(Of String)(New String(24) {})
    ''' <summary>
    ''' runukł(layout 2-19, position 1-12): position texts of the rune layouts.
    ''' </summary>
    Public runukł(19, 12) As String

    '------------------------------ Yi Jing ------------------------------
    ''' <summary>
    ''' heks(upper trigram, lower trigram) gives the hexagram number 1 to 64.
    ''' </summary>
    Public heks(7, 7) As Byte
    Public trigb(7), triga(7) As String
    Public hexa(64), hexapl(64), wus(64), wrz(64) As String
    ''' <summary>
    ''' linos(hexagram 1-64, line 1-6).
    ''' </summary>
    Public linos(64, 6) As String
    ''' <summary>
    ''' Ichin(hexagram 1-64, line 0-6): the entries of the Yi Jing list in frmEdytor.
    ''' </summary>
    Public Ichin(64, 6) As String

    '------------------------------ Numerologia ------------------------------
    ''' <summary>
    ''' The 633 rows of the numerology description list (category, heading, two key numbers), and
    ''' the report list opis1/opis3/opis4 built from them, which never holds more rows.
    ''' </summary>
    Public numer1(633), numer3(633), numer4(633) As Short
    Public numer2(633) As String
    Public opis1(633), opis3(633), opis4(633) As Short
    Public ileOpisow As Short
    ''' <summary>
    ''' Letter values: alf(1) to alf(26) for A to Z, then the Polish letters.
    ''' </summary>
    Public alf(36) As String
#End Region

#Region "Obrazy kart"
    ''' <summary>
    ''' The 78 Tarot cards of the L and Z decks, upright and reversed ("o"); bitmapR and bitmapRo
    ''' hold the deck in use.
    ''' </summary>
    Public bitmapL(77), bitmapLo(77), bitmapZ(77), bitmapZo(77) As Bitmap
    Public bitmapR(77), bitmapRo(77) As Bitmap
    ''' <summary>
    ''' The logo for each background, 0 to 6.
    ''' </summary>
    Public bitmapLogo(6) As Bitmap
#End Region

#Region "Rozkład kart i run"
    Public horoskop As String
    Public forma As String
    ''' <summary>
    ''' Category and spread chosen (uk(lj, li) or uka(lj)), card count lt, significator count lz.
    ''' </summary>
    Public lj, li, lt, lz, lp, ls, lx, ly As Short
    Public i, j, k, k1, ikk, ij As Short
    Public l As Short
    ''' <summary>
    ''' tas, tar and tarup hold the card numbers of the positions 1 to 84 (the rune board has 84;
    ''' negative when reversed); tasup and tarwla mark the cards 1 to 78 already drawn or laid.
    ''' </summary>
    Public tas(84), tar(84), tarup(84), tasup(78) As Short
    Public tarwla(78) As Boolean
    Public toolcik(78), wyrObr(78), sciezkaTarot(78) As String
    Public xObr(78), yObr(78) As Single
    ''' <summary>
    ''' Rune pictures of the reading, positions 0 to 11.
    ''' </summary>
    Public runka(11) As String
    ''' <summary>
    ''' Design Left/Top of every form's controls, beside kartaW/kartaH (entries 0 to 508).
    ''' </summary>
    Public kartaL(508), kartaT(508) As Short
    Public syg, sygk, sygn, sygp As Short
    Public nrObr As Short
    Public nazwaObr, tipObr As String
    Public kartki As String
    Public los, losik As String
    Public wlasny, archiwum, zapis, trybOdczyt As Boolean
    Public układ, układTarota As String
    Public talia, taliaTarota, talkar, taltar As String
    Public szerokosckart As Short
    Public liczbaPaska As Short
    Public sprawdzPasek As Boolean
    Public rozmiarX, rozmiarY As Short
    Public dywiwyraz As String
    Public wyrazTarot As String
    Public wloz As Boolean
    Public odkryj As String
    Public pytanko As String
    Public datadew, datawyraz As String
    ''' <summary>
    ''' Names of the user's spread projects by id; resized as the archives are read.
    ''' </summary>
    Public projektK24(), projektK32(), projektK52(), projektR(), projektTD(), projektTM(), projektTT() As String
    Public projektK24max, projektK32max, projektK52max, projektRmax, projektTDmax, projektTMmax, projektTTmax As Byte
#End Region

#Region "Yi Jing"
    Public aw As String
    ''' <summary>
    ''' The three coin or stalk values of the lines 1 to 6. frmNumer also uses a(0) to a(8),
    ''' frmPseudonim b(0) to b(8) and frmPodpis b(0) to b(23).
    ''' </summary>
    Public a(8), b(23), c(6) As Short
    ''' <summary>
    ''' The broken lines of the hexagram before (dic) and after (diz) the change; frmIching.Krwawnik uses
    ''' 0 to 5, frmIching.Rzut 1 to 6.
    ''' </summary>
    Public dic(6), diz(6) As Boolean
    ''' <summary>
    ''' Line values 6 to 9 of the lines 1 to 6.
    ''' </summary>
    Public hprzed(6), hpo(6) As Byte
    Public tg, td, tgz, tdz, tgr, tdr, tgzr, tdzr, tgzeg, tdzeg As Byte
    Public ob1, ob2 As Byte
    Public hex As Byte
    Public hex_tekst As String
    Public izm As Byte
    Public liniezmienne As String
    Public ih As Boolean
    Public przemiana As Boolean
    Public opisic(7) As String
    Public opisicing As Boolean
    Public dewinacja As String
    Public moneta_polska As Boolean
    Public kalrok As Short
    Public kalmies, kalgodz As Byte
    Public yzeg, mzeg, dzeg, gzeg, fzeg, szeg As Integer
    Public datazeg As String
#End Region

#Region "Numerologia"
    Public DrogaŻycia, Przeznaczenie, LiczbaDuszy, LiczbaRealizacji, LiczbaMocy, Cele As Short
    Public podpisik As Short
    Public WDŻ As Short
    Public Aura, Żywiołek, ROInterpre, RNInterpre As Short
    Public PPZ, DPZ1, DPZ2, TPZ1, TPZ2, CPZ1, CPZ2, CWD1, CWD2, PWW1, PWW2, DWW1, DWW2, TWG1, TWG2 As Short
    Public cykle(3) As Short
    ''' <summary>
    ''' The two numerology squares, cells 1 to 9.
    ''' </summary>
    Public zmant(9), z2mant(9) As Short
    Public PlaszczyznaEkspresji, LekcjeKarmiczne, Talenty As String
    ''' <summary>
    ''' Master, karmic and lucky numbers found, as two-digit codes.
    ''' </summary>
    Public mistr, karmi, szcze As String
    Public jest As Byte
    Public n0, n2, n11, n12, n13 As Short
    ''' <summary>Integer: frmPodpis.ObliczDatę puts a whole date, up to eight digits, in it.</summary>
    Public n1 As Integer
    Public byl As Byte
    Public l0, l1 As Short
    Public ksymena, opisnum As Boolean
    Public inn As String
    Public NazwiskoA, NazwiskoB As String
    Public osobabior As String
    Public dbior, d1bior, m1bior, y1bior, d2bior, m2bior, y2bior As Short
    Public zn As String
    Public partra As String
    Public wyrazObraz As String
    Public pustkaDruk As String
    Public miesPustki, godzPustki As String
    Public naglowek As String
    Public spisRPT As String
    Public linia, linia1 As String
    Public pisz, pisz1, pisznaglowek As Byte
    Public ObecnyRecord, OstatniRecord As Short
    ''' <summary>
    ''' The control dates of the demo lists Postaci and Demo.
    ''' </summary>
    Public datawzor(17) As String
#End Region

#Region "Daty i obliczenia astronomiczne"
    ''' <summary>
    ''' The numbers 0 to 99 as two characters, value n at 2n+1: "07" in ng, " 7" in nd.
    ''' </summary>
    Public ng, nd As String
    Public d, m, y, g, f As Integer
    Public wd As Short
    Public vd, wm, xg, fm As String
    Public dzienbiez, databiez As String
    Public juld As Boolean
    Public jd, dte As Double
    Public pi, q As Double
    Public yp, mp, dp, ypam, mpam, dpam As Integer
    Public sek As Short
#End Region

#Region "Rysowanie i druk"
    Public barwa, atrament As Color
    Public pisak As Pen
    Public mazak As SolidBrush
    Public grubosc As Single
    Public fontName As String
    Public fontSize As Single
    Public fontStyl As FontStyle
    Public kolor As Short
    Public kolorek As Byte
    ''' <summary>
    ''' Text cursor: fnhpos and fnhcsrlin in pixels, kolumna and wiersz in cells.
    ''' </summary>
    Public fnhpos, fnhcsrlin As Single
    Public kolumna, wiersz As Single
    Public os As Single
    Public X1 As Single
    ''' <summary>
    ''' The drawing area of frm1 (1 to 3) whose offset hlocate and the line routines add.
    ''' </summary>
    Public AktForm As Byte
    Public bmtx, bmty As Single
    Public zet As Double
    Public zet0 As Long
    Public ok As Short
    Public poziomLogo As Single
    Public druknum1 As Byte
    Public drukuj, drukujPoziom, pdf, lupa, lupka, lupOrient, orient, rotuj, przesun, trans, grafik As Boolean
    Public wydruk_mono As Boolean
    Public zapisDOC, zapisPDF As Boolean
    Public orientacja As String
    Public kopia, kopiaakt As Byte
    Public kopiaHoro As String
    Public sciezka, sciezynka As String
    Public tranzyty As Boolean
    Public gFlag As Byte
    Public edytuj As Boolean
    Public korekta As Byte
    Public CurrentFileName As String
    Public copy, matka As String
    Public ToolTip As Boolean
    Public aktywna As Boolean
#End Region

#Region "Skala i ekran"
    Public skalaX, skalaY, skalaF As Single
    Public sclX, sclY As Double
    Public pixX, pixY, TruepixX, TruepixY As Integer
    Public wMax, hMax As Integer
    Public centruj As Boolean
    Public stylXP As Boolean
    Public WinVers As String
#End Region

#Region "Ustawienia"
    ''' <summary>
    ''' The 23 settings of ustaw.txt, iDruk(1) to iDruk(23).
    ''' </summary>
    Public iDruk(23) As String
    Public iDruk_num As Byte
    Public tlo, tloK As Byte
    Public lczas, tczas, tkczas As Single
    Public rozrozniaj As Boolean
    Public wybraneTlo, wybraneTloK As Color
    Public wybranaPamiec, wybraneDane, wybraneMiasta As Color
    Public wybranaPamiec_tekst, wybraneDane_tekst, wybraneMiasta_tekst As Color
#End Region

#Region "Pliki i spisy"
    Public FileNum, numerNum, osobyNum, osobyNum1, kartynum, pliknum, pliknum1 As Byte
    Public spisnum, spisnum1, spisnum2 As Byte
    Public LastRecord As Short
    Public bazadat As String
    ''' <summary>
    ''' The numerology lists found in Osoby, spistemat(1) to spistemat(spistem); spistemat(0) is the
    ''' one open.
    ''' </summary>
    Public spistemat(255) As String
    Public spistem, spistemOld As Byte
    Public konwers, konwersO, konwersZ As Boolean
    Public konwert As Byte
    Public sprawdz As Boolean
    Public runowy As String
    Public krytyczny, komunikat, bladMain As String
#End Region

#Region "Wyrazy robocze i licencja"
    Public wyraz, wyraz0, wyraz1, wyraz2, wyraz3, wyraz4, wyraz5, wyraz6 As String
    Public wyrazLong, wyrazPlik As String
    Public sumastring, suma11, suma12, wers, znaczek As String
    Public suma, suma9 As Double
    Public suma2, suma10, suma16, sumaLong As Long
    Public fal As Long
    Public serialNo As Long
    Public hid, uid As Long
    Public test As Byte
    Public dataEzo As String
    Public nazwisko, miejsc, adres, zakup, klucz, haslo As String
#End Region

#Region "Globalne formularzy"

    '------------------------------ Numerologia: dane osoby ------------------------------
    Public Imie1, Imie2, Imie3 As String
    Public Nazwisko1, Nazwisko2, Nazwisko3 As String
    Public Plec As String
    Public Podpis As String
    Public Pseudonim As String
    Public seksus As String
    Public jakosc As String
    Public ObecnyPodpis As Short
    ''' <summary>
    ''' The reduced life path, 1 to 9: it indexes dureacel, dureacelDos, dureacelEwe and the first
    ''' dimension of JakośćPodpisu.
    ''' </summary>
    Public DrogaŻ As Byte
    Public Uzy1, Uzy2, Uzy3, Uzy4, Uzy5, Uzy6 As Boolean
    Public Akt1, Akt2, Akt3, Akt4, Akt5, Akt6 As Boolean
    Public Pse1, Pse2 As Boolean
    Public dtz1, dtz2 As Boolean
    Public mbior, ybior As Short
    Public osoba1bior, osoba2bior As String
    Public data1bior, data2bior As String
    Public progzyc As Byte
    Public numerWczyt As Byte
    Public Akcept As Boolean
    Public korPodpis, korPseudo As Boolean

    '------------------------------ Numerologia: podpis i pseudonim ------------------------------
    Public bazasam, bazaspg, bazalit As Short
    Public pseudosam, pseudospg As Short
    Public n3, n4, n5, n9 As Short
    Public nl, np, op, ol As Short
    Public m1, m2, m3 As Short
    Public h, h1, h2, h3 As Short
    Public ik, ik1, ik2, ik3 As Short
    Public iks1, iks2, iks3 As Short
    Public lo As Short
    Public AktualnyRecord As Short
    ''' <summary>
    ''' lekar is indexed by vibration 1 to 9; wibra, zawPseudo and zawCałko by vibration - 1, 0 to 8.
    ''' </summary>
    Public lekar(9) As Short
    Public wibra(8), zawPseudo(8), zawCałko(8) As Short
    ''' <summary>
    ''' One entry per letter slot of frmPodpis, 0 to 23 like its tabelaLabeli.
    ''' </summary>
    Public flaga(23) As Short
    ''' <summary>
    ''' wibrasam(n, k) holds the k-letter choices out of n letters, n and k 1 to 8.
    ''' </summary>
    Public wibrasam(8, 8) As String
    ''' <summary>
    ''' Indexed by life path and signature number, both 1 to 9; values 0 to 33.
    ''' </summary>
    Public JakośćPodpisu(9, 9) As Byte
    Public CeleEkspresji As String
    Public celeDos, celeEwe As String
    Public durea As String
    Public dureacel(9), dureacelDos(9), dureacelEwe(9) As String

    '------------------------------ Numerologia: spisy imion i osób ------------------------------
    Public Imiona_mNum, Imiona_kNum As Byte
    Public Bierzmo_mNUm, Bierzmo_kNum As Byte
    Public LastIm, LastIk As Short
    Public alfi As String
    ''' <summary>
    ''' Indexed by Asc of a letter, which is an ANSI code 0 to 255.
    ''' </summary>
    Public porlit(255) As Short
    Public im As String
    Public k2 As Short
    Public o1, o2, ow As Single
    Public spis2 As String

    '------------------------------ Numerologia: program życia ------------------------------
    Public nk As Short
    ''' <summary>
    ''' xv(slot, letter): six name slots, letters 1 to 25 (the longest name the fields take).
    ''' </summary>
    Public xv(6, 25) As Short

    '------------------------------ Archiwa ------------------------------
    Public file_num, projektNum As Byte
    Public CurrentRecord As Short
    Public id As String
    Public pytanie As String
    Public dataproj As String
    Public ilekart As String
    Public ukladkart As String
    Public rozmiarkart As String
    Public kolejnekarty As String
    Public znaczeniekart As String
    Public taliakart As String
    Public taliaLPZ As String
    Public TaliaTarotaPam As String
    Public sygnifik As String
    Public sygnifi As String
    Public wyrazS As String
    Public układRun As String
    Public runkiarch As String
    Public typdew, hex_przed, hex_po As String
    Public hexp As Byte
    Public lk1, lk2 As Short

    '------------------------------ Tarot, karty, runy ------------------------------
    Public index As Short
    Public lk, lm, l2 As Short
    Public cgn As String
    Public sygni As String
    Public sygold As Short
    Public sygpar, sygwła As String
    Public zmjak, zmsyg As String
    Public ciagnij, ckk, ckt As Boolean
    Public wybierz, zloz As Boolean
    ''' <summary>
    ''' One per shuffle picture imgTasuj0 to imgTasuj77.
    ''' </summary>
    Public tarocik(77) As Image
    Public bitmapT As Bitmap
    Public ArkanBig As Boolean
    Public nieodwracalne, odwrócenie As Boolean
    Public minPaska, maxPaska As Short
    Public powKar, powWyk As Boolean
    Public dywNum As Byte
    ''' <summary>
    ''' The changed line values of frmIching, beside its d(6).
    ''' </summary>
    Public dz(6) As Byte

    '------------------------------ Rozmieszczenie kontrolek ------------------------------
    ''' <summary>
    ''' Design sizes for every form, beside kartaL and kartaT; the highest entry is 508 (frmPodpis,
    ''' 378 + 130).
    ''' </summary>
    Public kartaW(508), kartaH(508) As Short
    Public kartaF(508) As Single
    ''' <summary>
    ''' Label positions and sizes; the highest entry is 23 (frmRuny0).
    ''' </summary>
    Public labelL(23), labelT(23), labelW(23), labelH(23) As Short
    Public MeX, MeY As Integer
    Public hOld, wOld As Integer
    Public blokResize, blokuj As Boolean
    Public y1 As Single
    Public tloTar As Boolean

    '------------------------------ Druk i kopie ekranu ------------------------------
    Public graph As Graphics
    Public bitmapa As Bitmap
    Public druknum As Byte
    Public formDruk As String
    Public kopiuj As Boolean
    ''' <summary>
    ''' Indexed by the copy number, 1 to 255.
    ''' </summary>
    Public kopiaDruk(255) As Boolean
    Public kopiaHor(255) As String
    Public kopiaTab(255, 1) As String
    Public kopiaOrient As Boolean
    Public lw As String
    Public wyrazik As String
    Public framework As Boolean
#End Region

End Module
