''' <summary>
''' Builds a fixed catalogue of 633 numerology entries and uses it to print interpretations. Each
''' index i holds a category code in numer1, a label in numer2 and a two-part key in numer3 and
''' numer4. SpisNumer fills these tables. opisnumer turns chart values held in shared variables into
''' a list of (category, key, key) triples in opis1, opis3 and opis4, counted by ileOpisow.
''' interpretujNumer takes each triple, finds the first catalogue index with the same three values,
''' lets nagloweknumer pick the label and text file, and hands the open file to wyszukajOpis.
''' cbnumer does the same for one label picked in the editor's combo box, which numerowySpis fills,
''' and ObliczKwadrat classifies the lines of a 3×3 grid for the square entries.
''' </summary>
Module Numerspis
    Private ai As Integer
    Private ak As Integer
    Private al As Integer
    ''' <summary>
    ''' Number of grid lines whose three cells are all above 0. It is recomputed from 0 on every
    ''' ObliczKwadrat call, and opisnumer adds full-line entries only when it is above 0.
    ''' </summary>
    Private X1 As Integer
    ''' <summary>
    ''' Number of lines with exactly two cells above 0, counted the same way; it gates the two-cell
    ''' entries in opisnumer.
    ''' </summary>
    Private X2 As Integer
    ''' <summary>
    ''' Number of lines with at least two zero cells; opisnumer does not read it.
    ''' </summary>
    Private x3 As Integer
    ''' <summary>
    ''' One code per grid line: indices 1 to 3 are the rows, 4 to 6 the columns, 7 and 8 the
    ''' diagonals. The tens digit gives the class (2 full, 1 two cells, 0 fewer) and the ones digit
    ''' repeats the line number. Index 9 is never written, so it stays 0 and the ninth pass of the
    ''' loops in opisnumer adds nothing.
    ''' </summary>
    Private X(9) As Integer
    ''' <summary>
    ''' Grid cells 1 to 9, read row by row as a 3×3 square (1 2 3 / 4 5 6 / 7 8 9). opisnumer copies
    ''' them from zmant or z2mant before each ObliczKwadrat call, and only the tests &gt; 0 and = 0
    ''' matter, not the size of a value.
    ''' </summary>
    Private S(9) As Integer

    'zdefiniowanie spisu numerologicznego 
    Public Sub SpisNumer()
        ' Fills the catalogue in place. For index i, numer1(i) is the category code, numer2(i) the
        ' label shown to the user, and numer3(i) with numer4(i) the key that opisnumer must
        ' reproduce for the entry to be found. It has to run before interpretujNumer, numerowySpis
        ' or cbnumer, since all of them read these tables.
        Dim i As Byte
        ' A Byte counter cannot drive a loop that ends at 255 or beyond, because the step to 256
        ' after the last pass overflows. So every loop from 229 upward uses this Short counter
        ' instead.
        Dim j As Short

        ' Category codes 1 to 22 are the same numbers that opisnumer writes into opis1 and that
        ' nagloweknumer turns into a file name, so a code changed here must also change in those
        ' two places.
        For i = 1 To 12
            numer1(i) = 1
        Next i
        For i = 13 To 24
            numer1(i) = 2
        Next i
        For i = 25 To 36
            numer1(i) = 3
        Next i
        For i = 37 To 48
            numer1(i) = 4
        Next i
        ' The ranges 49–129, 148–228 and 553–633 each hold 81 entries, one for every pair of
        ' digits 1 to 9, as the block-of-nine key formulas further down assume.
        For i = 49 To 129
            numer1(i) = 5
        Next i
        For i = 130 To 138
            numer1(i) = 6
        Next i
        For i = 139 To 147
            numer1(i) = 7
        Next i
        ' Category 8 takes the whole 81-entry block, although some of its indices are later given
        ' the key (0, 0).
        For i = 148 To 228
            numer1(i) = 8
        Next i
        For j = 229 To 255
            numer1(j) = 9
        Next j
        For j = 256 To 318
            numer1(j) = 10
        Next j
        For j = 319 To 390
            numer1(j) = 11
        Next j
        For j = 391 To 394
            numer1(j) = 12
        Next j
        For j = 395 To 403
            numer1(j) = 13
        Next j
        For j = 404 To 412
            numer1(j) = 14
        Next j
        For j = 413 To 441
            numer1(j) = 15
        Next j
        For j = 442 To 459
            numer1(j) = 16
        Next j
        For j = 460 To 490
            numer1(j) = 17
        Next j
        For j = 491 To 493
            numer1(j) = 18
        Next j
        For j = 494 To 534
            numer1(j) = 19
        Next j
        For j = 535 To 543
            numer1(j) = 20
        Next j
        For j = 544 To 552
            numer1(j) = 21
        Next j
        For j = 553 To 633
            numer1(j) = 22
        Next j

        ' Each label sits at the same index as its category and key. Inserting or removing an
        ' entry therefore shifts every later index, and the fixed bounds and offsets of the loops
        ' above and below must be moved with it.
        numer2(1) = "Droga życia 1 "
        numer2(2) = "Droga życia 2 "
        numer2(3) = "Droga życia 3 "
        numer2(4) = "Droga życia 4 "
        numer2(5) = "Droga życia 5 "
        numer2(6) = "Droga życia 6 "
        numer2(7) = "Droga życia 7 "
        numer2(8) = "Droga życia 8 "
        numer2(9) = "Droga życia 9 "
        ' Indices 10 to 12 carry the values 11, 22 and 33 rather than 10 to 12, and the key
        ' formula for this block below produces exactly those numbers.
        numer2(10) = "Droga życia 11"
        numer2(11) = "Droga życia 22"
        numer2(12) = "Droga życia 33"

        numer2(13) = "Liczba duszy 1"
        numer2(14) = "Liczba duszy 2"
        numer2(15) = "Liczba duszy 3"
        numer2(16) = "Liczba duszy 4"
        numer2(17) = "Liczba duszy 5"
        numer2(18) = "Liczba duszy 6"
        numer2(19) = "Liczba duszy 7"
        numer2(20) = "Liczba duszy 8"
        numer2(21) = "Liczba duszy 9"
        numer2(22) = "Liczba duszy 11"
        numer2(23) = "Liczba duszy 22"
        numer2(24) = "Liczba duszy 33"

        numer2(25) = "Liczba realizacji 1"
        numer2(26) = "Liczba realizacji 2"
        numer2(27) = "Liczba realizacji 3"
        numer2(28) = "Liczba realizacji 4"
        numer2(29) = "Liczba realizacji 5"
        numer2(30) = "Liczba realizacji 6"
        numer2(31) = "Liczba realizacji 7"
        numer2(32) = "Liczba realizacji 8"
        numer2(33) = "Liczba realizacji 9"
        numer2(34) = "Liczba realizacji 11"
        numer2(35) = "Liczba realizacji 22"
        numer2(36) = "Liczba realizacji 33"

        numer2(37) = "Cele ekspresji 1"
        numer2(38) = "Cele ekspresji 2"
        numer2(39) = "Cele ekspresji 3"
        numer2(40) = "Cele ekspresji 4"
        numer2(41) = "Cele ekspresji 5"
        numer2(42) = "Cele ekspresji 6"
        numer2(43) = "Cele ekspresji 7"
        numer2(44) = "Cele ekspresji 8"
        numer2(45) = "Cele ekspresji 9"
        numer2(46) = "Cele ekspresji 11"
        numer2(47) = "Cele ekspresji 22"
        numer2(48) = "Cele ekspresji 33"

        ' The combination labels run in blocks of nine by their first number, matching the keys
        ' set below: numer3 is the block number and numer4 the position within the block.
        numer2(49) = "Cele ekspresji 1=1+9"
        numer2(50) = "Cele ekspresji 1=2+8"
        numer2(51) = "Cele ekspresji 1=3+7"
        numer2(52) = "Cele ekspresji 1=4+6"
        numer2(53) = "Cele ekspresji 1=5+5"
        numer2(54) = "Cele ekspresji 1=6+4"
        numer2(55) = "Cele ekspresji 1=7+3"
        numer2(56) = "Cele ekspresji 1=8+2"
        numer2(57) = "Cele ekspresji 1=9+1"
        numer2(58) = "Cele ekspresji 2=1+1"
        numer2(59) = "Cele ekspresji 2=2+9"
        numer2(60) = "Cele ekspresji 2=3+8"
        numer2(61) = "Cele ekspresji 2=4+7"
        numer2(62) = "Cele ekspresji 2=5+6"
        numer2(63) = "Cele ekspresji 2=6+5"
        numer2(64) = "Cele ekspresji 2=7+4"
        numer2(65) = "Cele ekspresji 2=8+3"
        numer2(66) = "Cele ekspresji 2=9+11"
        numer2(67) = "Cele ekspresji 3=1+2"
        numer2(68) = "Cele ekspresji 3=2+1"
        numer2(69) = "Cele ekspresji 3=3+9"
        numer2(70) = "Cele ekspresji 3=4+8"
        numer2(71) = "Cele ekspresji 3=5+7"
        numer2(72) = "Cele ekspresji 3=6+6"
        numer2(73) = "Cele ekspresji 3=7+5"
        numer2(74) = "Cele ekspresji 3=8+4"
        numer2(75) = "Cele ekspresji 3=9+3"
        numer2(76) = "Cele ekspresji 4=1+3"
        numer2(77) = "Cele ekspresji 4=2+2"
        numer2(78) = "Cele ekspresji 4=3+1"
        numer2(79) = "Cele ekspresji 4=4+9"
        numer2(80) = "Cele ekspresji 4=5+8"
        numer2(81) = "Cele ekspresji 4=6+7"
        numer2(82) = "Cele ekspresji 4=7+6"
        numer2(83) = "Cele ekspresji 4=8+5"
        numer2(84) = "Cele ekspresji 4=9+4"
        numer2(85) = "Cele ekspresji 5=1+4"
        numer2(86) = "Cele ekspresji 5=2+3"
        numer2(87) = "Cele ekspresji 5=3+2"
        numer2(88) = "Cele ekspresji 5=4+1"
        numer2(89) = "Cele ekspresji 5=5+9"
        numer2(90) = "Cele ekspresji 5=6+8"
        numer2(91) = "Cele ekspresji 5=7+7"
        numer2(92) = "Cele ekspresji 5=8+6"
        numer2(93) = "Cele ekspresji 5=9+5"
        numer2(94) = "Cele ekspresji 6=1+5"
        numer2(95) = "Cele ekspresji 6=2+4"
        numer2(96) = "Cele ekspresji 6=3+3"
        numer2(97) = "Cele ekspresji 6=4+2"
        numer2(98) = "Cele ekspresji 6=5+1"
        numer2(99) = "Cele ekspresji 6=6+9"
        numer2(100) = "Cele ekspresji 6=7+8"
        numer2(101) = "Cele ekspresji 6=8+7"
        numer2(102) = "Cele ekspresji 6=9+6"
        numer2(103) = "Cele ekspresji 7=1+6"
        numer2(104) = "Cele ekspresji 7=2+5"
        numer2(105) = "Cele ekspresji 7=3+4"
        numer2(106) = "Cele ekspresji 7=4+3"
        numer2(107) = "Cele ekspresji 7=5+2"
        numer2(108) = "Cele ekspresji 7=6+1"
        numer2(109) = "Cele ekspresji 7=7+9"
        numer2(110) = "Cele ekspresji 7=8+8"
        numer2(111) = "Cele ekspresji 7=9+7"
        numer2(112) = "Cele ekspresji 8=1+7"
        numer2(113) = "Cele ekspresji 8=2+6"
        numer2(114) = "Cele ekspresji 8=3+5"
        numer2(115) = "Cele ekspresji 8=4+4"
        numer2(116) = "Cele ekspresji 8=5+3"
        numer2(117) = "Cele ekspresji 8=6+2"
        numer2(118) = "Cele ekspresji 8=7+1"
        numer2(119) = "Cele ekspresji 8=8+9"
        numer2(120) = "Cele ekspresji 8=9+8"
        numer2(121) = "Cele ekspresji 9=1+8"
        numer2(122) = "Cele ekspresji 9=2+7"
        numer2(123) = "Cele ekspresji 9=3+6"
        numer2(124) = "Cele ekspresji 9=4+5"
        numer2(125) = "Cele ekspresji 9=5+4"
        numer2(126) = "Cele ekspresji 9=6+3"
        numer2(127) = "Cele ekspresji 9=7+2"
        numer2(128) = "Cele ekspresji 9=8+1"
        numer2(129) = "Cele ekspresji 9=9+9"

        numer2(130) = "Liczba mocy 1 "
        numer2(131) = "Liczba mocy 2 "
        numer2(132) = "Liczba mocy 3 "
        numer2(133) = "Liczba mocy 4 "
        numer2(134) = "Liczba mocy 5 "
        numer2(135) = "Liczba mocy 6 "
        numer2(136) = "Liczba mocy 7 "
        numer2(137) = "Liczba mocy 8 "
        numer2(138) = "Liczba mocy 9 "

        numer2(139) = "Liczba przeznaczenia 1"
        numer2(140) = "Liczba przeznaczenia 2"
        numer2(141) = "Liczba przeznaczenia 3"
        numer2(142) = "Liczba przeznaczenia 4"
        numer2(143) = "Liczba przeznaczenia 5"
        numer2(144) = "Liczba przeznaczenia 6"
        numer2(145) = "Liczba przeznaczenia 7"
        numer2(146) = "Liczba przeznaczenia 8"
        numer2(147) = "Liczba przeznaczenia 9"
        numer2(148) = "Przeznaczenie 2 dla 1"
        numer2(149) = "Przeznaczenie 3 dla 1"
        numer2(150) = "Przeznaczenie 4 dla 1"
        numer2(151) = "Przeznaczenie 5 dla 1"
        numer2(152) = "Przeznaczenie 6 dla 1"
        numer2(153) = "Przeznaczenie 7 dla 1"
        numer2(154) = "Przeznaczenie 8 dla 1"
        numer2(155) = "Przeznaczenie 9 dla 1"
        numer2(156) = "Przeznaczenie 1 dla 1"
        numer2(157) = "Przeznaczenie 3 dla 2"
        numer2(158) = "Przeznaczenie 4 dla 2"
        numer2(159) = "Przeznaczenie 5 dla 2"
        numer2(160) = "Przeznaczenie 6 dla 2"
        numer2(161) = "Przeznaczenie 7 dla 2"
        numer2(162) = "Przeznaczenie 8 dla 2"
        numer2(163) = "Przeznaczenie 9 dla 2"
        numer2(164) = "Przeznaczenie 1 dla 2"
        numer2(165) = "Przeznaczenie 2 dla 2"
        numer2(166) = "Przeznaczenie 4 dla 3"
        numer2(167) = "Przeznaczenie 5 dla 3"
        numer2(168) = "Przeznaczenie 6 dla 3"
        numer2(169) = "Przeznaczenie 7 dla 3"
        numer2(170) = "Przeznaczenie 8 dla 3"
        numer2(171) = "Przeznaczenie 9 dla 3"
        numer2(172) = "Przeznaczenie 1 dla 3"
        numer2(173) = "Przeznaczenie 2 dla 3"
        numer2(174) = "Przeznaczenie 3 dla 3"
        numer2(175) = "Przeznaczenie 5 dla 4"
        numer2(176) = "Przeznaczenie 6 dla 4"
        numer2(177) = "Przeznaczenie 7 dla 4"
        numer2(178) = "Przeznaczenie 8 dla 4"
        numer2(179) = "Przeznaczenie 9 dla 4"
        numer2(180) = "Przeznaczenie 1 dla 4"
        numer2(181) = "Przeznaczenie 2 dla 4"
        numer2(182) = "Przeznaczenie 3 dla 4"
        numer2(183) = "Przeznaczenie 4 dla 4"
        numer2(184) = "Przeznaczenie 6 dla 5"
        numer2(185) = "Przeznaczenie 7 dla 5"
        numer2(186) = "Przeznaczenie 8 dla 5"
        numer2(187) = "Przeznaczenie 9 dla 5"
        numer2(188) = "Przeznaczenie 1 dla 5"
        numer2(189) = "Przeznaczenie 2 dla 5"
        numer2(190) = "Przeznaczenie 3 dla 5"
        numer2(191) = "Przeznaczenie 4 dla 5"
        numer2(192) = "Przeznaczenie 5 dla 5"
        numer2(193) = "Przeznaczenie 7 dla 6"
        numer2(194) = "Przeznaczenie 8 dla 6"
        numer2(195) = "Przeznaczenie 9 dla 6"
        numer2(196) = "Przeznaczenie 1 dla 6"
        numer2(197) = "Przeznaczenie 2 dla 6"
        numer2(198) = "Przeznaczenie 3 dla 6"
        numer2(199) = "Przeznaczenie 4 dla 6"
        numer2(200) = "Przeznaczenie 5 dla 6"
        numer2(201) = "Przeznaczenie 6 dla 6"
        numer2(202) = "Przeznaczenie 8 dla 7"
        numer2(203) = "Przeznaczenie 9 dla 7"
        numer2(204) = "Przeznaczenie 1 dla 7"
        numer2(205) = "Przeznaczenie 2 dla 7"
        numer2(206) = "Przeznaczenie 3 dla 7"
        numer2(207) = "Przeznaczenie 4 dla 7"
        numer2(208) = "Przeznaczenie 5 dla 7"
        numer2(209) = "Przeznaczenie 6 dla 7"
        numer2(210) = "Przeznaczenie 7 dla 7"
        numer2(211) = "Przeznaczenie 9 dla 8"
        numer2(212) = "Przeznaczenie 1 dla 8"
        numer2(213) = "Przeznaczenie 2 dla 8"
        numer2(214) = "Przeznaczenie 3 dla 8"
        numer2(215) = "Przeznaczenie 4 dla 8"
        numer2(216) = "Przeznaczenie 5 dla 8"
        numer2(217) = "Przeznaczenie 6 dla 8"
        numer2(218) = "Przeznaczenie 7 dla 8"
        numer2(219) = "Przeznaczenie 8 dla 8"
        numer2(220) = "Przeznaczenie 1 dla 9"
        numer2(221) = "Przeznaczenie 2 dla 9"
        numer2(222) = "Przeznaczenie 3 dla 9"
        numer2(223) = "Przeznaczenie 4 dla 9"
        numer2(224) = "Przeznaczenie 5 dla 9"
        numer2(225) = "Przeznaczenie 6 dla 9"
        numer2(226) = "Przeznaczenie 7 dla 9"
        numer2(227) = "Przeznaczenie 8 dla 9"
        numer2(228) = "Przeznaczenie 9 dla 9"

        numer2(229) = "Cykl formujący 1"
        numer2(230) = "Cykl formujący 2"
        numer2(231) = "Cykl formujący 3"
        numer2(232) = "Cykl formujący 4"
        numer2(233) = "Cykl formujący 5"
        numer2(234) = "Cykl formujący 6"
        numer2(235) = "Cykl formujący 7"
        numer2(236) = "Cykl formujący 8"
        numer2(237) = "Cykl formujący 9"

        numer2(238) = "Cykl twórczy 1"
        numer2(239) = "Cykl twórczy 2"
        numer2(240) = "Cykl twórczy 3"
        numer2(241) = "Cykl twórczy 4"
        numer2(242) = "Cykl twórczy 5"
        numer2(243) = "Cykl twórczy 6"
        numer2(244) = "Cykl twórczy 7"
        numer2(245) = "Cykl twórczy 8"
        numer2(246) = "Cykl twórczy 9"

        numer2(247) = "Cykl żniwny 1 "
        numer2(248) = "Cykl żniwny 2 "
        numer2(249) = "Cykl żniwny 3 "
        numer2(250) = "Cykl żniwny 4 "
        numer2(251) = "Cykl żniwny 5 "
        numer2(252) = "Cykl żniwny 6 "
        numer2(253) = "Cykl żniwny 7 "
        numer2(254) = "Cykl żniwny 8 "
        numer2(255) = "Cykl żniwny 9 "

        numer2(256) = "I warunek wcielenia 1"
        numer2(257) = "I warunek wcielenia 2"
        numer2(258) = "I warunek wcielenia 3"
        numer2(259) = "I warunek wcielenia 4"
        numer2(260) = "I warunek wcielenia 5"
        numer2(261) = "I warunek wcielenia 6"
        numer2(262) = "I warunek wcielenia 7"
        numer2(263) = "I warunek wcielenia 8"
        numer2(264) = "I warunek wcielenia 9"

        numer2(265) = "II warunek zewnętrzny 1"
        numer2(266) = "II warunek zewnętrzny 2"
        numer2(267) = "II warunek zewnętrzny 3"
        numer2(268) = "II warunek zewnętrzny 4"
        numer2(269) = "II warunek zewnętrzny 5"
        numer2(270) = "II warunek zewnętrzny 6"
        numer2(271) = "II warunek zewnętrzny 7"
        numer2(272) = "II warunek zewnętrzny 8"
        numer2(273) = "II warunek zewnętrzny 9"
        numer2(274) = "II warunek zewn. rozszerzony 1"
        numer2(275) = "II warunek zewn. rozszerzony 2"
        numer2(276) = "II warunek zewn. rozszerzony 3"
        numer2(277) = "II warunek zewn. rozszerzony 4"
        numer2(278) = "II warunek zewn. rozszerzony 5"
        numer2(279) = "II warunek zewn. rozszerzony 6"
        numer2(280) = "II warunek zewn. rozszerzony 7"
        numer2(281) = "II warunek zewn. rozszerzony 8"
        numer2(282) = "II warunek zewn. rozszerzony 9"

        numer2(283) = "III warunek zewnętrzny 1"
        numer2(284) = "III warunek zewnętrzny 2"
        numer2(285) = "III warunek zewnętrzny 3"
        numer2(286) = "III warunek zewnętrzny 4"
        numer2(287) = "III warunek zewnętrzny 5"
        numer2(288) = "III warunek zewnętrzny 6"
        numer2(289) = "III warunek zewnętrzny 7"
        numer2(290) = "III warunek zewnętrzny 8"
        numer2(291) = "III warunek zewnętrzny 9"
        numer2(292) = "III warunek zewn. rozszerzony 1"
        numer2(293) = "III warunek zewn. rozszerzony 2"
        numer2(294) = "III warunek zewn. rozszerzony 3"
        numer2(295) = "III warunek zewn. rozszerzony 4"
        numer2(296) = "III warunek zewn. rozszerzony 5"
        numer2(297) = "III warunek zewn. rozszerzony 6"
        numer2(298) = "III warunek zewn. rozszerzony 7"
        numer2(299) = "III warunek zewn. rozszerzony 8"
        numer2(300) = "III warunek zewn. rozszerzony 9"

        numer2(301) = "IV warunek zewnętrzny 1"
        numer2(302) = "IV warunek zewnętrzny 2"
        numer2(303) = "IV warunek zewnętrzny 3"
        numer2(304) = "IV warunek zewnętrzny 4"
        numer2(305) = "IV warunek zewnętrzny 5"
        numer2(306) = "IV warunek zewnętrzny 6"
        numer2(307) = "IV warunek zewnętrzny 7"
        numer2(308) = "IV warunek zewnętrzny 8"
        numer2(309) = "IV warunek zewnętrzny 9"
        numer2(310) = "IV warunek zewn. rozszerzony 1"
        numer2(311) = "IV warunek zewn. rozszerzony 2"
        numer2(312) = "IV warunek zewn. rozszerzony 3"
        numer2(313) = "IV warunek zewn. rozszerzony 4"
        numer2(314) = "IV warunek zewn. rozszerzony 5"
        numer2(315) = "IV warunek zewn. rozszerzony 6"
        numer2(316) = "IV warunek zewn. rozszerzony 7"
        numer2(317) = "IV warunek zewn. rozszerzony 8"
        numer2(318) = "IV warunek zewn. rozszerzony 9"

        numer2(319) = "1 w I wyzwaniu wtórnym"
        numer2(320) = "2 w I wyzwaniu wtórnym"
        numer2(321) = "3 w I wyzwaniu wtórnym"
        numer2(322) = "4 w I wyzwaniu wtórnym"
        numer2(323) = "5 w I wyzwaniu wtórnym"
        numer2(324) = "6 w I wyzwaniu wtórnym"
        numer2(325) = "7 w I wyzwaniu wtórnym"
        numer2(326) = "8 w I wyzwaniu wtórnym"
        numer2(327) = "9 w I wyzwaniu wtórnym"
        numer2(328) = "1 w I wyzwaniu wtórnym rozsz."
        numer2(329) = "2 w I wyzwaniu wtórnym rozsz."
        numer2(330) = "3 w I wyzwaniu wtórnym rozsz."
        numer2(331) = "4 w I wyzwaniu wtórnym rozsz."
        numer2(332) = "5 w I wyzwaniu wtórnym rozsz."
        numer2(333) = "6 w I wyzwaniu wtórnym rozsz."
        numer2(334) = "7 w I wyzwaniu wtórnym rozsz."
        numer2(335) = "8 w I wyzwaniu wtórnym rozsz."
        numer2(336) = "9 w I wyzwaniu wtórnym rozsz."

        numer2(337) = "1 w II wyzwaniu wtórnym"
        numer2(338) = "2 w II wyzwaniu wtórnym"
        numer2(339) = "3 w II wyzwaniu wtórnym"
        numer2(340) = "4 w II wyzwaniu wtórnym"
        numer2(341) = "5 w II wyzwaniu wtórnym"
        numer2(342) = "6 w II wyzwaniu wtórnym"
        numer2(343) = "7 w II wyzwaniu wtórnym"
        numer2(344) = "8 w II wyzwaniu wtórnym"
        numer2(345) = "9 w II wyzwaniu wtórnym"
        numer2(346) = "1 w II wyzwaniu wtórnym rozsz."
        numer2(347) = "2 w II wyzwaniu wtórnym rozsz."
        numer2(348) = "3 w II wyzwaniu wtórnym rozsz."
        numer2(349) = "4 w II wyzwaniu wtórnym rozsz."
        numer2(350) = "5 w II wyzwaniu wtórnym rozsz."
        numer2(351) = "6 w II wyzwaniu wtórnym rozsz."
        numer2(352) = "7 w II wyzwaniu wtórnym rozsz."
        numer2(353) = "8 w II wyzwaniu wtórnym rozsz."
        numer2(354) = "9 w II wyzwaniu wtórnym rozsz."

        numer2(355) = "1 w wyzwaniu głównym"
        numer2(356) = "2 w wyzwaniu głównym"
        numer2(357) = "3 w wyzwaniu głównym"
        numer2(358) = "4 w wyzwaniu głównym"
        numer2(359) = "5 w wyzwaniu głównym"
        numer2(360) = "6 w wyzwaniu głównym"
        numer2(361) = "7 w wyzwaniu głównym"
        numer2(362) = "8 w wyzwaniu głównym"
        numer2(363) = "9 w wyzwaniu głównym"
        numer2(364) = "1 w wyzwaniu głównym rozsz."
        numer2(365) = "2 w wyzwaniu głównym rozsz."
        numer2(366) = "3 w wyzwaniu głównym rozsz."
        numer2(367) = "4 w wyzwaniu głównym rozsz."
        numer2(368) = "5 w wyzwaniu głównym rozsz."
        numer2(369) = "6 w wyzwaniu głównym rozsz."
        numer2(370) = "7 w wyzwaniu głównym rozsz."
        numer2(371) = "8 w wyzwaniu głównym rozsz."
        numer2(372) = "9 w wyzwaniu głównym rozsz."

        numer2(373) = "1 w wyzwaniu dodatkowym"
        numer2(374) = "2 w wyzwaniu dodatkowym"
        numer2(375) = "3 w wyzwaniu dodatkowym"
        numer2(376) = "4 w wyzwaniu dodatkowym"
        numer2(377) = "5 w wyzwaniu dodatkowym"
        numer2(378) = "6 w wyzwaniu dodatkowym"
        numer2(379) = "7 w wyzwaniu dodatkowym"
        numer2(380) = "8 w wyzwaniu dodatkowym"
        numer2(381) = "9 w wyzwaniu dodatkowym"
        numer2(382) = "1 w wyzwaniu dodatk. rozszerz."
        numer2(383) = "2 w wyzwaniu dodatk. rozszerz."
        numer2(384) = "3 w wyzwaniu dodatk. rozszerz."
        numer2(385) = "4 w wyzwaniu dodatk. rozszerz."
        numer2(386) = "5 w wyzwaniu dodatk. rozszerz."
        numer2(387) = "6 w wyzwaniu dodatk. rozszerz."
        numer2(388) = "7 w wyzwaniu dodatk. rozszerz."
        numer2(389) = "8 w wyzwaniu dodatk. rozszerz."
        numer2(390) = "9 w wyzwaniu dodatk. rozszerz."

        numer2(391) = "Plaszczyzna ekspresji 1"
        numer2(392) = "Plaszczyzna ekspresji 2"
        numer2(393) = "Plaszczyzna ekspresji 3"
        numer2(394) = "Plaszczyzna ekspresji 4"

        numer2(395) = "Lekcja karmiczna 1"
        numer2(396) = "Lekcja karmiczna 2"
        numer2(397) = "Lekcja karmiczna 3"
        numer2(398) = "Lekcja karmiczna 4"
        numer2(399) = "Lekcja karmiczna 5"
        numer2(400) = "Lekcja karmiczna 6"
        numer2(401) = "Lekcja karmiczna 7"
        numer2(402) = "Lekcja karmiczna 8"
        numer2(403) = "Lekcja karmiczna 9"

        numer2(404) = "Nadmiar liczby 1"
        numer2(405) = "Nadmiar liczby 2"
        numer2(406) = "Nadmiar liczby 3"
        numer2(407) = "Nadmiar liczby 4"
        numer2(408) = "Nadmiar liczby 5"
        numer2(409) = "Nadmiar liczby 6"
        numer2(410) = "Nadmiar liczby 7"
        numer2(411) = "Nadmiar liczby 8"
        numer2(412) = "Nadmiar liczby 9"

        ' These 29 labels are keyed in four groups below: 413–417 as (0, 0)–(0, 4), 418–425 as (1,
        ' 1)–(1, 8), 426–433 as (2, 1)–(2, 8) and 434–441 as (3, 1)–(3, 8). The numbers in the
        ' labels are therefore not the keys themselves.
        numer2(413) = "Kwadrat mantyczny 0"
        numer2(414) = "Kwadrat mantyczny 1"
        numer2(415) = "Kwadrat mantyczny 2"
        numer2(416) = "Kwadrat mantyczny 3"
        numer2(417) = "Kwadrat mantyczny 4"
        numer2(418) = "Kwadrat mantyczny 11"
        numer2(419) = "Kwadrat mantyczny 12"
        numer2(420) = "Kwadrat mantyczny 13"
        numer2(421) = "Kwadrat mantyczny 14"
        numer2(422) = "Kwadrat mantyczny 15"
        numer2(423) = "Kwadrat mantyczny 16"
        numer2(424) = "Kwadrat mantyczny 17"
        numer2(425) = "Kwadrat mantyczny 18"
        numer2(426) = "Kwadrat mantyczny 21"
        numer2(427) = "Kwadrat mantyczny 22"
        numer2(428) = "Kwadrat mantyczny 23"
        numer2(429) = "Kwadrat mantyczny 24"
        numer2(430) = "Kwadrat mantyczny 25"
        numer2(431) = "Kwadrat mantyczny 26"
        numer2(432) = "Kwadrat mantyczny 27"
        numer2(433) = "Kwadrat mantyczny 28"
        numer2(434) = "Kwadrat mantyczny 31"
        numer2(435) = "Kwadrat mantyczny 32"
        numer2(436) = "Kwadrat mantyczny 33"
        numer2(437) = "Kwadrat mantyczny 34"
        numer2(438) = "Kwadrat mantyczny 35"
        numer2(439) = "Kwadrat mantyczny 36"
        numer2(440) = "Kwadrat mantyczny 37"
        numer2(441) = "Kwadrat mantyczny 38"

        ' Master vibrations get the keys 11, 22 and so on up to 99 below, the same numbers
        ' opisnumer reads three characters at a time from mistr.
        numer2(442) = "Wibracja mistrzowska 11"
        numer2(443) = "Wibracja mistrzowska 22"
        numer2(444) = "Wibracja mistrzowska 33"
        numer2(445) = "Wibracja mistrzowska 44"
        numer2(446) = "Wibracja mistrzowska 55"
        numer2(447) = "Wibracja mistrzowska 66"
        numer2(448) = "Wibracja mistrzowska 77"
        numer2(449) = "Wibracja mistrzowska 88"
        numer2(450) = "Wibracja mistrzowska 99"

        ' Karmic debt and special vibration entries share category 16 with the master vibrations.
        ' Their keys are assigned one by one below because the numbers are not evenly spaced.
        numer2(451) = "Dług karmiczny 13"
        numer2(452) = "Dług karmiczny 14"
        numer2(453) = "Dług karmiczny 16"
        numer2(454) = "Dług karmiczny 19"
        numer2(455) = "Dług karmiczny 26"

        numer2(456) = "Wibracja szczególna 17"
        numer2(457) = "Wibracja szczególna 27"
        numer2(458) = "Wibracja szczególna 40"
        numer2(459) = "Wibracja szczególna 41"

        ' Day-of-month entries are keyed 1 to 31 and are matched against dbior in opisnumer.
        numer2(460) = "Urodzony 1 dnia miesiąca"
        numer2(461) = "Urodzony 2 dnia miesiąca"
        numer2(462) = "Urodzony 3 dnia miesiąca"
        numer2(463) = "Urodzony 4 dnia miesiąca"
        numer2(464) = "Urodzony 5 dnia miesiąca"
        numer2(465) = "Urodzony 6 dnia miesiąca"
        numer2(466) = "Urodzony 7 dnia miesiąca"
        numer2(467) = "Urodzony 8 dnia miesiąca"
        numer2(468) = "Urodzony 9 dnia miesiąca"
        numer2(469) = "Urodzony 10 dnia miesiąca"
        numer2(470) = "Urodzony 11 dnia miesiąca"
        numer2(471) = "Urodzony 12 dnia miesiąca"
        numer2(472) = "Urodzony 13 dnia miesiąca"
        numer2(473) = "Urodzony 14 dnia miesiąca"
        numer2(474) = "Urodzony 15 dnia miesiąca"
        numer2(475) = "Urodzony 16 dnia miesiąca"
        numer2(476) = "Urodzony 17 dnia miesiąca"
        numer2(477) = "Urodzony 18 dnia miesiąca"
        numer2(478) = "Urodzony 19 dnia miesiąca"
        numer2(479) = "Urodzony 20 dnia miesiąca"
        numer2(480) = "Urodzony 21 dnia miesiąca"
        numer2(481) = "Urodzony 22 dnia miesiąca"
        numer2(482) = "Urodzony 23 dnia miesiąca"
        numer2(483) = "Urodzony 24 dnia miesiąca"
        numer2(484) = "Urodzony 25 dnia miesiąca"
        numer2(485) = "Urodzony 26 dnia miesiąca"
        numer2(486) = "Urodzony 27 dnia miesiąca"
        numer2(487) = "Urodzony 28 dnia miesiąca"
        numer2(488) = "Urodzony 29 dnia miesiąca"
        numer2(489) = "Urodzony 30 dnia miesiąca"
        numer2(490) = "Urodzony 31 dnia miesiąca"

        numer2(491) = "Zywiol wody "
        numer2(492) = "Zywiol ognia"
        numer2(493) = "Zywiol powietrza"

        ' Letter-count entries are keyed 10 to 50, which is why opisnumer adds an Aura description
        ' only for values in that range.
        numer2(494) = "Aura z 10 liter"
        numer2(495) = "Aura z 11 liter"
        numer2(496) = "Aura z 12 liter"
        numer2(497) = "Aura z 13 liter"
        numer2(498) = "Aura z 14 liter"
        numer2(499) = "Aura z 15 liter"
        numer2(500) = "Aura z 16 liter"
        numer2(501) = "Aura z 17 liter"
        numer2(502) = "Aura z 18 liter"
        numer2(503) = "Aura z 19 liter"
        numer2(504) = "Aura z 20 liter"
        numer2(505) = "Aura z 21 liter"
        numer2(506) = "Aura z 22 liter"
        numer2(507) = "Aura z 23 liter"
        numer2(508) = "Aura z 24 liter"
        numer2(509) = "Aura z 25 liter"
        numer2(510) = "Aura z 26 liter"
        numer2(511) = "Aura z 27 liter"
        numer2(512) = "Aura z 28 liter"
        numer2(513) = "Aura z 29 liter"
        numer2(514) = "Aura z 30 liter"
        numer2(515) = "Aura z 31 liter"
        numer2(516) = "Aura z 32 liter"
        numer2(517) = "Aura z 33 liter"
        numer2(518) = "Aura z 34 liter"
        numer2(519) = "Aura z 35 liter"
        numer2(520) = "Aura z 36 liter"
        numer2(521) = "Aura z 37 liter"
        numer2(522) = "Aura z 38 liter"
        numer2(523) = "Aura z 39 liter"
        numer2(524) = "Aura z 40 liter"
        numer2(525) = "Aura z 41 liter"
        numer2(526) = "Aura z 42 liter"
        numer2(527) = "Aura z 43 liter"
        numer2(528) = "Aura z 44 liter"
        numer2(529) = "Aura z 45 liter"
        numer2(530) = "Aura z 46 liter"
        numer2(531) = "Aura z 47 liter"
        numer2(532) = "Aura z 48 liter"
        numer2(533) = "Aura z 49 liter"
        numer2(534) = "Aura z 50 liter"

        numer2(535) = "Rok osobisty 1"
        numer2(536) = "Rok osobisty 2"
        numer2(537) = "Rok osobisty 3"
        numer2(538) = "Rok osobisty 4"
        numer2(539) = "Rok osobisty 5"
        numer2(540) = "Rok osobisty 6"
        numer2(541) = "Rok osobisty 7"
        numer2(542) = "Rok osobisty 8"
        numer2(543) = "Rok osobisty 9"

        numer2(544) = "Rok numerologiczny 1"
        numer2(545) = "Rok numerologiczny 2"
        numer2(546) = "Rok numerologiczny 3"
        numer2(547) = "Rok numerologiczny 4"
        numer2(548) = "Rok numerologiczny 5"
        numer2(549) = "Rok numerologiczny 6"
        numer2(550) = "Rok numerologiczny 7"
        numer2(551) = "Rok numerologiczny 8"
        numer2(552) = "Rok numerologiczny 9"

        ' These entries are keyed as (first number, second number) and are matched by the category
        ' 22 pair that opisnumer builds from RNInterpre and ROInterpre.
        numer2(553) = "Lata 1+1"
        numer2(554) = "Lata 1+2"
        numer2(555) = "Lata 1+3"
        numer2(556) = "Lata 1+4"
        numer2(557) = "Lata 1+5"
        numer2(558) = "Lata 1+6"
        numer2(559) = "Lata 1+7"
        numer2(560) = "Lata 1+8"
        numer2(561) = "Lata 1+9"
        numer2(562) = "Lata 2+1"
        numer2(563) = "Lata 2+2"
        numer2(564) = "Lata 2+3"
        numer2(565) = "Lata 2+4"
        numer2(566) = "Lata 2+5"
        numer2(567) = "Lata 2+6"
        numer2(568) = "Lata 2+7"
        numer2(569) = "Lata 2+8"
        numer2(570) = "Lata 2+9"
        numer2(571) = "Lata 3+1"
        numer2(572) = "Lata 3+2"
        numer2(573) = "Lata 3+3"
        numer2(574) = "Lata 3+4"
        numer2(575) = "Lata 3+5"
        numer2(576) = "Lata 3+6"
        numer2(577) = "Lata 3+7"
        numer2(578) = "Lata 3+8"
        numer2(579) = "Lata 3+9"
        numer2(580) = "Lata 4+1"
        numer2(581) = "Lata 4+2"
        numer2(582) = "Lata 4+3"
        numer2(583) = "Lata 4+4"
        numer2(584) = "Lata 4+5"
        numer2(585) = "Lata 4+6"
        numer2(586) = "Lata 4+7"
        numer2(587) = "Lata 4+8"
        numer2(588) = "Lata 4+9"
        numer2(589) = "Lata 5+1"
        numer2(590) = "Lata 5+2"
        numer2(591) = "Lata 5+3"
        numer2(592) = "Lata 5+4"
        numer2(593) = "Lata 5+5"
        numer2(594) = "Lata 5+6"
        numer2(595) = "Lata 5+7"
        numer2(596) = "Lata 5+8"
        numer2(597) = "Lata 5+9"
        numer2(598) = "Lata 6+1"
        numer2(599) = "Lata 6+2"
        numer2(600) = "Lata 6+3"
        numer2(601) = "Lata 6+4"
        numer2(602) = "Lata 6+5"
        numer2(603) = "Lata 6+6"
        numer2(604) = "Lata 6+7"
        numer2(605) = "Lata 6+8"
        numer2(606) = "Lata 6+9"
        numer2(607) = "Lata 7+1"
        numer2(608) = "Lata 7+2"
        numer2(609) = "Lata 7+3"
        numer2(610) = "Lata 7+4"
        numer2(611) = "Lata 7+5"
        numer2(612) = "Lata 7+6"
        numer2(613) = "Lata 7+7"
        numer2(614) = "Lata 7+8"
        numer2(615) = "Lata 7+9"
        numer2(616) = "Lata 8+1"
        numer2(617) = "Lata 8+2"
        numer2(618) = "Lata 8+3"
        numer2(619) = "Lata 8+4"
        numer2(620) = "Lata 8+5"
        numer2(621) = "Lata 8+6"
        numer2(622) = "Lata 8+7"
        numer2(623) = "Lata 8+8"
        numer2(624) = "Lata 8+9"
        numer2(625) = "Lata 9+1"
        numer2(626) = "Lata 9+2"
        numer2(627) = "Lata 9+3"
        numer2(628) = "Lata 9+4"
        numer2(629) = "Lata 9+5"
        numer2(630) = "Lata 9+6"
        numer2(631) = "Lata 9+7"
        numer2(632) = "Lata 9+8"
        numer2(633) = "Lata 9+9"

        ' sortowanie jest przeznaczone dla ostatecznego druku pozycji opisu horoskopu 
        ' numer3() jest posortowany numerycznie, a numer4() kolejność dla dni i miesięcy
        ' na etapie finału interpretacji sortowana jest interpretacja zebrana w kolejności horoskopowej
        ' na kolejność numerologiczną

        For i = 1 To 12 'droga życia
            ' Relies on a True comparison counting as −1 in arithmetic. For i = 10 the middle term
            ' adds 1 and the last is 0, giving 11; for i = 11 it gives 11 + 1 + 10 = 22; for i =
            ' 12 it gives 12 + 1 + 20 = 33. Indices 1 to 9 keep their own value, so the keys are
            ' 1–9, 11, 22 and 33, each with numer4 = 0.
            numer3(i) = i - (i > 9) - 10 * (i - 10) * (i > 10)
            numer4(i) = 0
        Next i
        For i = 13 To 24 'dusza
            ' Same scheme shifted by 12: i = 22 gives 10 + 1 = 11, i = 23 gives 11 + 1 + 10 = 22,
            ' and i = 24 gives 12 + 1 + 20 = 33.
            numer3(i) = i - 12 - (i > 21) - 10 * (i - 22) * (i > 22)
            numer4(i) = 0
        Next i
        For i = 25 To 36 'realizac.
            numer3(i) = i - 24 - (i > 33) - 10 * (i - 34) * (i > 34)
            numer4(i) = 0
        Next i
        For i = 37 To 48 'cele
            numer3(i) = i - 36 - (i > 45) - 10 * (i - 46) * (i > 46)
            numer4(i) = 0
        Next i
        For i = 49 To 129 'kombinacje
            ' Splits the 81 indices into nine blocks of nine. i = 49 gives (1, 1), i = 57 gives
            ' (1, 9) and i = 58 gives (2, 1). i = 129 gives Int(80 / 9) + 1 = 9 and 129 − 48 − 72
            ' = 9. opisnumer fills this pair with the numereczek results of Cele and LiczbaDuszy.
            numer3(i) = Int((i - 49) / 9) + 1
            numer4(i) = i - 48 - 9 * (numer3(i) - 1)
        Next i
        For i = 130 To 138 'siła
            numer3(i) = i - 129
            numer4(i) = 0
        Next i
        For i = 139 To 147 'przezn.
            numer3(i) = i - 138
            numer4(i) = 0
        Next i
        For i = 148 To 228 'przezn.
            ' The listed indices get the key (0, 0). They can only be found by a category 8
            ' description whose two keys are both 0, and then the first of them in index order
            ' wins. Every other index gets a block-of-nine key.
            If i = 148 Or (i >= 151 And i <= 154) Or (i >= 158 And i <= 162) _
                Or i = 167 Or i = 168 Or i = 170 Or i = 175 Or i = 176 _
                Or i = 178 Or i = 179 Or i = 181 Or i = 184 Or i = 186 _
                Or i = 188 Or i = 189 Or i = 191 Or i = 192 Or i = 194 _
                Or i = 197 Or (i >= 199 And i <= 201) Or (i >= 205 And i <= 209) _
                Or (i >= 215 And i <= 218) Or (i >= 223 And i <= 225) Or i = 227 Then
                numer3(i) = 0
                numer4(i) = 0
            Else
                ' Same split as the combinations, offset to start at 148: i = 157 gives Int(9 / 9)
                ' + 1 = 2 and 157 − 147 − 9 = 1, so the key is (2, 1).
                numer3(i) = Int((i - 148) / 9) + 1
                numer4(i) = i - 147 - 9 * (numer3(i) - 1)
            End If
        Next i
        For j = 229 To 255 'cykle
            ' The 27 cycle entries give numer3 = 1 to 3 and numer4 = 1 to 9. This matches the
            ' three cycle descriptions whose first key is the cycle slot and whose second is
            ' cykle(k); j = 238 gives (2, 1).
            numer3(j) = Int((j - 229) / 9) + 1
            numer4(j) = j - 228 - 9 * (numer3(j) - 1)
        Next j
        For j = 256 To 318 'warunki
            ' The 63 entries give numer3 = 1 to 7, the slot numbers opisnumer uses for category
            ' 10. For example, j = 300 gives Int(44 / 9) + 1 = 5 and 300 − 255 − 36 = 9, so the
            ' key is (5, 9).
            numer3(j) = Int((j - 256) / 9) + 1
            numer4(j) = j - 255 - 9 * (numer3(j) - 1)
        Next j
        For j = 319 To 390 'wyzwania
            ' The 72 entries give numer3 = 1 to 8, the slot numbers opisnumer uses for category
            ' 11, with numer4 = 1 to 9 in each block.
            numer3(j) = Int((j - 319) / 9) + 1
            numer4(j) = j - 318 - 9 * (numer3(j) - 1)
        Next j
        For j = 391 To 394 'plaszczyzny
            numer3(j) = j - 390
            numer4(j) = 0
        Next j
        For j = 395 To 403 'karma
            numer3(j) = j - 394
            numer4(j) = 0
        Next j
        For j = 404 To 412 'karma nadmiar
            numer3(j) = j - 403
            numer4(j) = 0
        Next j
        ' These are the square's marker entries. opisnumer looks up (0, 0) and (0, 1) as the
        ' headings of the first and second grid, (0, 2) before full lines and (0, 3) before
        ' two-cell lines.
        For j = 413 To 417 'kwadrat
            numer3(j) = 0
            numer4(j) = j - 413
        Next j
        ' Two-cell line k of the grid is keyed (1, k), so it lands on index 417 + k; full lines in
        ' the group after next land on 425 + k.
        For j = 418 To 425
            numer3(j) = 1
            numer4(j) = j - 417
        Next j
        For j = 426 To 433
            numer3(j) = 2
            numer4(j) = j - 425
        Next j
        For j = 434 To 441
            numer3(j) = 3
            numer4(j) = j - 433
        Next j
        For j = 442 To 450 'wibracje
            ' j = 442 gives 11 and j = 450 gives 99.
            numer3(j) = 11 * (j - 441)
            numer4(j) = 0
        Next j
        ' These numbers are stored directly because they follow no step; each pairs with numer4 =
        ' 0.
        numer3(451) = 13 'dlug karmiczny
        numer4(451) = 0
        numer3(452) = 14
        numer4(452) = 0
        numer3(453) = 16
        numer4(453) = 0
        numer3(454) = 19
        numer4(454) = 0
        numer3(455) = 26
        numer4(455) = 0
        numer3(456) = 17 'wibracje szczególne
        numer4(456) = 0
        numer3(457) = 27
        numer4(457) = 0
        numer3(458) = 40
        numer4(458) = 0
        numer3(459) = 41
        numer4(459) = 0
        For j = 460 To 490 'dzien urodzenia
            numer3(j) = j - 459
            numer4(j) = 0
        Next j
        For j = 491 To 493 'elementy
            numer3(j) = j - 490
            numer4(j) = 0
        Next j
        For j = 494 To 534 'aura z ilosci liter
            ' j = 494 gives 10 and j = 534 gives 50.
            numer3(j) = j - 484
            numer4(j) = 0
        Next j
        For j = 535 To 543 'rok osob.
            numer3(j) = j - 534
            numer4(j) = 0
        Next j
        For j = 544 To 552 'rok numer.
            numer3(j) = j - 543
            numer4(j) = 0
        Next j
        For j = 553 To 633 'lata
            ' Blocks of nine by first number: j = 553 gives (1, 1), and j = 562 gives (2, 1). j =
            ' 561 gives Int(8 / 9 + 1) = 1 with 9 Mod 9 = 0, which the next line turns into 9.
            numer3(j) = CInt(Int((j - 553) / 9 + 1))
            numer4(j) = ((j - 552) Mod 9)
            ' A True comparison counts as −1, so a zero becomes 0 + 9 = 9 and any other value
            ' stays as it is.
            numer4(j) = numer4(j) - 9 * (numer4(j) = 0)
        Next j
    End Sub
    '----------------------------------------------------
    Public Sub opisnumer()
        ' maksymalna ilość pozycji w numer2 jest 633 ale w rzeczywistym horoskopie nie ma tyle opisów
        ileOpisow = 0
        ' Fills opis1 with the category and opis3 and opis4 with the two keys for every
        ' description the chart produces, counting them in ileOpisow. Each entry increments the
        ' counter before writing, so valid entries run from 1 to ileOpisow. The keys must equal
        ' numer1, numer3 and numer4 of some catalogue index, or interpretujNumer prints nothing
        ' for that entry.
        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 1
        'drogazycia z rozdzieleniem na duze i sredni spis
        If DrogaŻycia <= 33 Then
            opis3(ileOpisow) = DrogaŻycia
        Else
            ' Values above 33 go through numereczek, which takes its input in n1 and leaves its
            ' result there. Values of 33 or less are used as they are, so a value such as 15
            ' matches no catalogue key and yields no text.
            n1 = DrogaŻycia
            Call numereczek()
            opis3(ileOpisow) = CInt(n1)
        End If
        opis4(ileOpisow) = 0
        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 2
        'duszalicz
        If LiczbaDuszy <= 33 Then
            opis3(ileOpisow) = LiczbaDuszy
        Else
            n1 = LiczbaDuszy
            Call numereczek()
            opis3(ileOpisow) = CInt(n1)
        End If
        opis4(ileOpisow) = 0
        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 3
        'relizac
        If LiczbaRealizacji <= 33 Then
            opis3(ileOpisow) = LiczbaRealizacji
        Else
            n1 = LiczbaRealizacji
            Call numereczek()
            opis3(ileOpisow) = CInt(n1)
        End If
        opis4(ileOpisow) = 0
        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 4
        'celeOpisow
        If Cele <= 33 Then
            opis3(ileOpisow) = Cele
        Else
            n1 = Cele
            Call numereczek()
            opis3(ileOpisow) = CInt(n1)
        End If
        opis4(ileOpisow) = 0
        ileOpisow = ileOpisow + 1
        ' The combination key pairs the numereczek result of Cele with that of LiczbaDuszy, with
        ' no 33 limit. For example, results 3 and 7 give the key (3, 7), which selects catalogue
        ' index 49 + 18 + 6 = 73.
        opis1(ileOpisow) = 5
        n1 = Cele
        Call numereczek()
        opis3(ileOpisow) = CInt(n1)
        n1 = LiczbaDuszy
        Call numereczek()
        opis4(ileOpisow) = CInt(n1)

        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 6
        'LiczbaMocy
        opis3(ileOpisow) = LiczbaMocy
        opis4(ileOpisow) = 0
        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 7
        'Przeznaczenie
        opis3(ileOpisow) = Przeznaczenie
        opis4(ileOpisow) = 0
        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 8
        'podpis
        n1 = DrogaŻycia
        Call numereczek()
        opis3(ileOpisow) = CInt(n1)
        opis4(ileOpisow) = podpisik

        'cykl formujący
        ileOpisow = ileOpisow + 1
        ' Three cycle entries use the fixed slots 1 to 3, with the cycle values as the second key.
        opis1(ileOpisow) = 9
        opis3(ileOpisow) = 1
        opis4(ileOpisow) = cykle(1)

        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 9
        opis3(ileOpisow) = 2
        opis4(ileOpisow) = cykle(2)
        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 9
        opis3(ileOpisow) = 3
        opis4(ileOpisow) = cykle(3)
        ' warunki
        ileOpisow = ileOpisow + 1
        ' n11, n12 and n13 are set from 36 minus the numereczek result of DrogaŻycia, in steps of
        ' 9; a result of 5 gives 31, 40 and 49. They are only stored here, and the warunki entries
        ' take their second key from PPZ, DPZ, TPZ and CPZ instead.
        n1 = DrogaŻycia
        Call numereczek()
        n1 = 36 - n1
        n11 = CShort(n1)
        opis1(ileOpisow) = 10
        opis3(ileOpisow) = 1
        opis4(ileOpisow) = PPZ

        ileOpisow = ileOpisow + 1
        n1 = n1 + 9
        n12 = CShort(n1)
        opis1(ileOpisow) = 10
        opis3(ileOpisow) = 2
        opis4(ileOpisow) = DPZ1
        ' A second value gets its own slot only when it is set and differs from the first, so no
        ' number is described twice in the same group.
        If DPZ2 > 0 And DPZ1 <> DPZ2 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 10
            opis3(ileOpisow) = 3
            opis4(ileOpisow) = DPZ2
        End If

        ileOpisow = ileOpisow + 1
        n1 = n1 + 9
        n13 = CShort(n1)
        opis1(ileOpisow) = 10
        opis3(ileOpisow) = 4
        opis4(ileOpisow) = TPZ1
        If TPZ2 > 0 And TPZ1 <> TPZ2 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 10
            opis3(ileOpisow) = 5
            opis4(ileOpisow) = TPZ2
        End If

        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 10
        opis3(ileOpisow) = 6
        opis4(ileOpisow) = CPZ1
        If CPZ2 > 0 And CPZ1 <> CPZ2 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 10
            opis3(ileOpisow) = 7
            opis4(ileOpisow) = CPZ2
        End If
        ' warunki główne najpierw
        If PWW1 > 0 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 11
            opis3(ileOpisow) = 1
            opis4(ileOpisow) = PWW1
        End If
        ' Slots 1 to 8 of category 11 pair up as the first and second values of four groups. Each
        ' second value is added only when it is positive and differs from its first.
        If PWW2 > 0 And PWW1 <> PWW2 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 11
            opis3(ileOpisow) = 2
            opis4(ileOpisow) = PWW2
        End If

        If DWW1 > 0 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 11
            opis3(ileOpisow) = 3
            opis4(ileOpisow) = DWW1
        End If
        If DWW2 > 0 And DWW1 <> DWW2 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 11
            opis3(ileOpisow) = 4
            opis4(ileOpisow) = DWW2
        End If

        If TWG1 > 0 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 11
            opis3(ileOpisow) = 5
            opis4(ileOpisow) = TWG1
        End If
        If TWG2 > 0 And TWG1 <> TWG2 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 11
            opis3(ileOpisow) = 6
            opis4(ileOpisow) = TWG2
        End If

        ' The CWD values are also compared with the TWG values, so a CWD number equal to the TWG
        ' number in the same position is not repeated.
        If CWD1 > 0 And CWD1 <> TWG1 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 11
            opis3(ileOpisow) = 7
            opis4(ileOpisow) = CWD1
        End If
        If CWD2 > 0 And CWD1 <> CWD2 And CWD2 <> TWG2 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 11
            opis3(ileOpisow) = 8
            opis4(ileOpisow) = CWD2
        End If
        '----------------------------Plazsczyzna ekspresji
        Dim n As Short
        ' Each character becomes one description keyed by that digit, and an empty string adds
        ' nothing. CShort throws on a non-digit character, and opisnumer has no error handler of
        ' its own, so such an error reaches the caller. Only the digits 1 to 4 have category 12
        ' entries.
        For n = 1 To Len(PlaszczyznaEkspresji)
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 12
            opis3(ileOpisow) = CShort(Mid(PlaszczyznaEkspresji, n, 1))
            opis4(ileOpisow) = 0
        Next
        '----------------------------Lekcja Karmiczna
        Dim u As Short
        ' Category 13 has keys 1 to 9 (indices 395–403), so only those digits find an entry.
        For u = 1 To Len(LekcjeKarmiczne)
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 13
            opis3(ileOpisow) = CShort(Mid(LekcjeKarmiczne, u, 1))
            opis4(ileOpisow) = 0
        Next
        '--------------------------------------Talenty ukryte i Kluczowe i Rkluczowe
        Dim n6 As Short
        ' Category 14 holds only keys 1 to 9 (indices 404–412), so a 0 character finds no entry.
        For n6 = 1 To Len(Talenty)
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 14
            opis3(ileOpisow) = CShort(Mid(Talenty, n6, 1))
            opis4(ileOpisow) = 0
        Next
        Dim i As Short
        ' The first grid comes from zmant; ObliczKwadrat reads it only through S.
        For i = 1 To 9
            S(i) = zmant(i)
        Next i
        ObliczKwadrat()
        ' The (0, 0) heading for the first grid is added even when no line qualifies.
        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 15
        opis3(ileOpisow) = 0
        opis4(ileOpisow) = 0
        ' Full lines are reported as a (0, 2) marker followed by (2, line index) for each line.
        ' X(i) − 20 turns 24 back into 4, which matches the kwadrat rows keyed (2, 1)–(2, 8).
        If X1 > 0 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 15
            opis3(ileOpisow) = 0
            opis4(ileOpisow) = 2
            For i = 1 To 9
                If X(i) > 20 Then
                    ileOpisow = ileOpisow + 1
                    opis1(ileOpisow) = 15
                    opis3(ileOpisow) = 2
                    opis4(ileOpisow) = X(i) - 20
                End If
            Next i
        End If
        If X2 > 0 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 15
            opis3(ileOpisow) = 0
            opis4(ileOpisow) = 3
            For i = 1 To 9
                ' Two-cell lines carry 11–18, and the upper bound of 20 keeps full lines (21–28)
                ' out. Subtracting 10 yields the (1, 1)–(1, 8) keys.
                If X(i) > 10 And X(i) < 20 Then
                    ileOpisow = ileOpisow + 1
                    opis1(ileOpisow) = 15
                    opis3(ileOpisow) = 1
                    opis4(ileOpisow) = X(i) - 10
                End If
            Next i
        End If
        ' The second grid, from z2mant, reuses S and X. ObliczKwadrat recomputes X1 and X2 from 0
        ' and, for non-negative cells, reassigns X(1) to X(8), so nothing from the first grid
        ' carries over.
        For i = 1 To 9
            S(i) = z2mant(i)
        Next i
        ObliczKwadrat()
        ' The second grid's heading uses the marker (0, 1), catalogue index 414, which keeps the
        ' two grids apart in the output.
        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 15
        opis3(ileOpisow) = 0
        opis4(ileOpisow) = 1
        If X1 > 0 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 15
            opis3(ileOpisow) = 0
            opis4(ileOpisow) = 2
            For i = 1 To 9
                If X(i) > 20 Then
                    ileOpisow = ileOpisow + 1
                    opis1(ileOpisow) = 15
                    opis3(ileOpisow) = 2
                    opis4(ileOpisow) = X(i) - 20
                End If
            Next i
        End If
        If X2 > 0 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 15
            opis3(ileOpisow) = 0
            opis4(ileOpisow) = 3
            For i = 1 To 9
                If X(i) > 10 And X(i) < 20 Then
                    ileOpisow = ileOpisow + 1
                    opis1(ileOpisow) = 15
                    opis3(ileOpisow) = 1
                    opis4(ileOpisow) = X(i) - 10
                End If
            Next i
        End If
        '---------------------------------------------------------Wibracja mistrzowska------*
        For n = 1 To Len(mistr) / 3
            ' A master number equal to DrogaŻycia is left out while DrogaŻycia is 33 or less, the
            ' range in which it was used unreduced as the category 1 key. Above 33, every field is
            ' kept.
            If Val(Mid(mistr, 3 * n - 2, 3)) <> DrogaŻycia Or DrogaŻycia > 33 Then
                ileOpisow = ileOpisow + 1
                opis1(ileOpisow) = 16
                opis3(ileOpisow) = CShort(Mid(mistr, 3 * n - 2, 3))
                opis4(ileOpisow) = 0
            End If
        Next n
        '-------------------------------------------Karma
        For n = 1 To Len(karmi) / 3
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 16
            opis3(ileOpisow) = CShort(Mid(karmi, 3 * n - 2, 3))
            opis4(ileOpisow) = 0
        Next n
        '---------------------------------------------------------Wibracje szczególne
        For n = 1 To Len(szcze) / 3
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 16
            opis3(ileOpisow) = CShort(Mid(szcze, 3 * n - 2, 3))
            opis4(ileOpisow) = 0
        Next n

        '-----------------------------------------------------------dni
        ileOpisow = ileOpisow + 1
        ' dbior matches the day entries 1 to 31.
        opis1(ileOpisow) = 17
        opis3(ileOpisow) = dbior
        opis4(ileOpisow) = 0
        ileOpisow = ileOpisow + 1
        ' Żywiołek matches the three element entries, keyed 1 to 3.
        opis1(ileOpisow) = 18
        opis3(ileOpisow) = Żywiołek
        opis4(ileOpisow) = 0
        ' Only letter counts that have a catalogue entry are added.
        If Aura >= 10 And Aura <= 50 Then
            ileOpisow = ileOpisow + 1
            opis1(ileOpisow) = 19
            opis3(ileOpisow) = Aura
            opis4(ileOpisow) = 0
        End If
        ' Categories 20 and 21 take ROInterpre and RNInterpre, and category 22 below combines
        ' them.
        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 20
        opis3(ileOpisow) = ROInterpre
        opis4(ileOpisow) = 0
        ileOpisow = ileOpisow + 1
        opis1(ileOpisow) = 21
        opis3(ileOpisow) = RNInterpre
        opis4(ileOpisow) = 0

        'ostastnia zmiana 21-01-2002 żeby program obsłużdniej mieszanej
        ileOpisow = ileOpisow + 1
        ' The pair (RNInterpre, ROInterpre) picks the years entry at 553 + 9 × (RN − 1) + (RO − 1)
        ' for values 1 to 9. For example, RN = 3 and RO = 5 give index 575.
        opis1(ileOpisow) = 22
        opis3(ileOpisow) = RNInterpre
        opis4(ileOpisow) = ROInterpre
    End Sub
    '-----------------------------------------------------------------------
    Public Sub nagloweknumer(ByVal ai As Integer)
        ' Prepares the output for catalogue index ai. It sets naglowek to the entry's label and
        ' spisRPT to the full path of the description file for its category, with an extension
        ' chosen below. interpretujNumer and cbnumer call it before opening spisRPT.
        naglowek = numer2(ai)
        ' Every index filled by SpisNumer has a category from 1 to 22, and each of these has a
        ' case here.
        Select Case numer1(ai)
            Case 1
                spisRPT = "Interpre\Droga"
            Case 2
                spisRPT = "Interpre\Dusza"
            Case 3
                spisRPT = "Interpre\Realizac"
            Case 4
                spisRPT = "Interpre\Cele"
            Case 5
                spisRPT = "Interpre\Kombinac"
            Case 6
                spisRPT = "Interpre\Moc"
            Case 7
                spisRPT = "Interpre\Przeznac"
            Case 8
                spisRPT = "Interpre\Podpis"
            Case 9
                spisRPT = "Interpre\Cykle"
            Case 10
                spisRPT = "Interpre\Warunki"
            Case 11
                spisRPT = "Interpre\Wyzwania"
            Case 12
                spisRPT = "Interpre\Ekspresja"
            Case 13
                spisRPT = "Interpre\Karma"
            Case 14
                spisRPT = "Interpre\Talenty"
            Case 15
                spisRPT = "Interpre\KwadMant"
            Case 16
                spisRPT = "Interpre\MistKarm"
            Case 17 'DroBrak
                spisRPT = "Interpre\Urodzeni"
            Case 18 'Zywioł
                spisRPT = "Interpre\Zywiol"
            Case 19 'aura
                spisRPT = "Interpre\Aura"
            Case 20 'rok osob
                spisRPT = "Interpre\RokOsob"
            Case 21 'roNumer
                spisRPT = "Interpre\RokNumer"
            Case 22 'Lata
                spisRPT = "Interpre\LataON"
        End Select
        'szybkie dokleiniec rozszerzenia horoskopów
        spisRPT = System.Windows.Forms.Application.StartupPath & "\" & spisRPT

        ' The path is built relative to the program's start folder. The extension added below is
        ' .nuk where optKobieta applies and .num where optMezczyzna applies.
        If horoskop = "numer" Then
            ' In "numer" mode the letter comes from txtPłeć, txtPłećM or txtPłećI, according to
            ' whether l0 is 1, 5 or 7. LCase makes "K" count the same as "k".
            If (l0 = 1 And LCase(frmNumer.txtPłeć.Text) = "k") Or
                 (l0 = 5 And LCase(frmNumer.txtPłećM.Text) = "k") Or
                 (l0 = 7 And LCase(frmNumer.txtPłećI.Text) = "k") Then

                spisRPT = spisRPT & ".nuk"

                ' The matching option button is set as well. A later lookup whose text box holds
                ' neither letter therefore falls back on the same choice.
                frmEdytor.optKobieta.Checked = True
                Exit Sub
            ElseIf (l0 = 1 And LCase(frmNumer.txtPłeć.Text) = "m") Or (l0 = 5 And
                LCase(frmNumer.txtPłećM.Text) = "m") Or (l0 = 7 And
                LCase(frmNumer.txtPłećI.Text) = "m") Then

                spisRPT = spisRPT & ".num"
                frmEdytor.optMezczyzna.Checked = True
                Exit Sub
            Else
                ' If neither letter is given, or l0 is another value, the editor's option decides;
                ' anything but optKobieta gives .num.
                If frmEdytor.optKobieta.Checked = True Then

                    spisRPT = spisRPT & ".nuk"
                Else
                    spisRPT = spisRPT & ".num"
                End If
            End If
        ElseIf horoskop = "edytor" Then
            ' In "edytor" mode only the option button counts. For any other horoskop value, no
            ' extension is added.
            If frmEdytor.optKobieta.Checked = True Then
                spisRPT = spisRPT & ".nuk"
            Else
                spisRPT = spisRPT & ".num"
            End If
        End If
        Exit Sub
    End Sub
    '----------------------------------------
    Public Sub interpretujNumer()
        'tu zaimklementowano algorytm radny 
        On Error GoTo L0
        ' Writes the full interpretation into the editor. It builds a header from the name fields
        ' and print options, then, for each description from opisnumer, finds its catalogue index,
        ' opens the matching file and lets wyszukajOpis read it. Any runtime error jumps to L0 and
        ' ends in błąd. SpisNumer and opisnumer must have run first, because the loop reads their
        ' tables.
        CurrentFileName = Nothing
        frmNumer.Opacity = 0.5
        ' The first given name is followed by a space, and each later part adds another space in
        ' front of itself, so two spaces always follow the first name. Empty second and third
        ' parts are left out.
        inn = frmNumer.txtImię1.Text & " "
        If frmNumer.txtImię2.Text <> "" Then inn = inn & " " & frmNumer.txtImię2.Text
        If frmNumer.txtImię3.Text <> "" Then inn = inn & " " & frmNumer.txtImię3.Text
        inn = inn & " " & frmNumer.txtNazwisko.Text
        If frmNumer.txtNazwisko2.Text <> "" Then inn = inn & " " & frmNumer.txtNazwisko2.Text
        If frmNumer.txtNazwisko3.Text <> "" Then inn = inn & " " & frmNumer.txtNazwisko3.Text

        ' The title is padded with 21 spaces on each side, and the variant name is appended after
        ' it.
        linia1 = Space(21) & "K A R T A   N U M E R O L O G I C Z N A" & Space(21)

        ' iDruk(3) selects the variant text; any value other than N, T, R or P leaves it off.
        If iDruk(3) = "N" Then
            linia1 = linia1 & "Diament Życia Kabalistyczny"
        ElseIf iDruk(3) = "T" Then
            linia1 = linia1 & "Diament Życia Kabalistyczny i Rozszerzony"
        ElseIf iDruk(3) = "R" Then
            linia1 = linia1 & "Diament Życia Rozszerzony z podliczbami"
        ElseIf iDruk(3) = "P" Then
            linia1 = linia1 & "Diament Życia Kabalistycznyny z podliczbami"
        End If
        ' iDruk(1) = "T" chooses the first wording and any other value the second, each pushed
        ' right by 103 spaces.
        If (iDruk(1) = "T") Then
            linia1 = linia1 + vbCrLf + (Space(103) + "Y zdefiniowana jako samogłoska")
        Else
            linia1 = linia1 + vbCrLf + (Space(103) + "Y zdefiniowana jako spółgłoska")
        End If

        linia1 = linia1 & vbCrLf & inn & vbCrLf

        Dim a2 As String = Nothing '  pomocniczy
        frmEdytor.Show()
        ' A file number left open by an earlier run is closed before a new free number is taken.
        If spisnum > 0 Then FileClose(CInt(spisnum))
        spisnum = CByte(FreeFile())

        Dim n1 As Short
        ' Descriptions are handled in the order opisnumer produced them.
        For n1 = 1 To ileOpisow
            Dim i As Short
            For i = 1 To UBound(numer1)
                ' The search stops at the first index whose category and both keys match; a
                ' description with no match adds nothing.
                If opis1(n1) = numer1(i) And opis3(n1) = numer3(i) And opis4(n1) = numer4(i) Then
                    Call nagloweknumer(i)
                    If numer2(i) = vbNullString Then
                        Exit For
                    Else
                        ' The file is reopened only when the path differs from the last one used.
                        ' Consecutive descriptions from the same file therefore share one handle,
                        ' at whatever position wyszukajOpis left it.
                        If a2 <> spisRPT Then
                            FileClose(CInt(spisnum))
                            FileOpen(CInt(spisnum), spisRPT, OpenMode.Input)
                        End If
                        ' For category 10, the catalogue index is stored in ij before wyszukajOpis
                        ' runs.
                        If opis1(n1) = 10 Then
                            ij = CShort(i) ''wyz gl
                        End If
                        'dopisanie nastepnej linii opisu w wersji FS
                        Call wyszukajOpis()
                        ' a2 records the path only after a successful lookup, and the reopen test
                        ' compares against it.
                        a2 = spisRPT
                        Exit For
                    End If
                End If
            Next i
        Next n1

        ' The shared handle is closed once, and spisnum is reset to 0, the value the opening test
        ' treats as no file open.
        FileClose(CInt(spisnum))
        spisnum = 0

        frmEdytor.Text = "Edytor   "
        Dim God As String
        ' Only when l0 = 1 do the date line and pustkaDruk follow the header. The day and month
        ' are taken as two-character slices of ng at position 2 × value + 1, so day 5 reads
        ' characters 11 and 12.
        If l0 = 1 Then
            God = vbCrLf + Space(23) + "Rok Osobisty i Numerologiczny oblczono dla daty " & Mid(ng, 2 * Now.Day + 1, 2) & "." & Mid(ng, 2 * Now.Month + 1, 2) & "." & Now.Year.ToString & vbCrLf
            frmEdytor.RichTextBox1.Text = linia1 & God & pustkaDruk
        Else
            frmEdytor.RichTextBox1.Text = linia1
        End If

        On Error GoTo L0
        Exit Sub
L0:
        błąd()
    End Sub
    '---pod Edytor w wersji FS
    Public Sub numerowySpis()
        ' Shows the editor's combo box. When its text reads "spis numerologiczny", it adds every
        ' non-empty label from index 1 to 633 in index order, for cbnumer to look up later.
        frmEdytor.cboNumer.Visible = True
        If frmEdytor.cboNumer.Text = "spis numerologiczny" Then
            frmEdytor.Refresh()
            Dim i As Short
            For i = 1 To 633
                If numer2(i) <> vbNullString Then
                    frmEdytor.cboNumer.Items.Add(numer2(i))
                End If
            Next i
        End If
    End Sub
    '-----------------------------------------------------
    Public Sub cbnumer()
        ' Prints the description for the label chosen in the combo box. It finds the first index
        ' whose label equals the combo text, lets nagloweknumer set spisRPT, and reads the file
        ' through wyszukajOpis, using a handle opened and closed for this one entry. Errors go to
        ' L0 and błąd.
        On Error GoTo L0
        ' With korekta = 1 the earlier text is cleared first; otherwise linia1 keeps its content
        ' and is shown again at the end.
        If korekta = 1 Then
            linia1 = ""
            frmEdytor.RichTextBox1.Text = ""
        End If
        ' pisznaglowek is 1 while this lookup runs and is set back to 0 after it.
        pisznaglowek = 1
        Dim i As Short
        ' Matching is by label text, so the combo text must equal a numer2 entry exactly,
        ' including any trailing space.
        For i = 1 To 633

            If frmEdytor.cboNumer.Text = numer2(i) Then
                Call nagloweknumer(i)
                If spisnum > 0 Then FileClose(CInt(spisnum))
                spisnum = CByte(FreeFile())
                ' A fresh handle is opened for every call, unlike interpretujNumer, which keeps
                ' one open across descriptions from the same file.
                FileOpen(CInt(spisnum), spisRPT, OpenMode.Input)
                Call wyszukajOpis()
                FileClose(CInt(spisnum))
                spisnum = 0
                Exit For
            End If
        Next i
        ' This runs even when no label matched, in which case the text box shows linia1 as it was.
        frmEdytor.RichTextBox1.Text = linia1
        pisznaglowek = 0
        Exit Sub
L0:
        błąd()
    End Sub
    '----------------pod wersję E
    Public Sub ObliczKwadrat()
        ' Classifies each of the eight grid lines in S (three rows, three columns, two diagonals)
        ' by how many of its cells are above 0. It writes a code to X(1)–X(8) and counts the
        ' classes in X1, X2 and x3. For non-negative cells, the three tests for a line exclude one
        ' another and cover every case, so each X(k) is written exactly once per call.
        X1 = 0
        ' Full line: all three cells are above 0. The row 1, 2, 3 gets 21, the column 1, 4, 7 gets
        ' 24, and the diagonal 1, 5, 9 gets 27.
        If S(1) > 0 And S(2) > 0 And S(3) > 0 Then
            X(1) = 21
            X1 = X1 + 1
        End If
        If S(4) > 0 And S(5) > 0 And S(6) > 0 Then
            X(2) = 22
            X1 = X1 + 1
        End If
        If S(7) > 0 And S(8) > 0 And S(9) > 0 Then
            X(3) = 23
            X1 = X1 + 1
        End If
        If S(1) > 0 And S(4) > 0 And S(7) > 0 Then
            X(4) = 24
            X1 = X1 + 1
        End If
        If S(2) > 0 And S(5) > 0 And S(8) > 0 Then
            X(5) = 25
            X1 = X1 + 1
        End If
        If S(3) > 0 And S(6) > 0 And S(9) > 0 Then
            X(6) = 26
            X1 = X1 + 1
        End If

        If S(1) > 0 And S(5) > 0 And S(9) > 0 Then
            X(7) = 27
            X1 = X1 + 1
        End If
        If S(3) > 0 And S(5) > 0 And S(7) > 0 Then
            X(8) = 28
            X1 = X1 + 1
        End If

        ' The tests below need at least one zero cell, so they never reach a line already classed
        ' as full.
        X2 = 0
        ' And binds tighter than Or, so each condition reads as three alternatives, one for each
        ' position the single zero can take. For example, cells 1 = 0, 2 = 4 and 3 = 1 give X(1) =
        ' 11.
        If S(1) = 0 And S(2) > 0 And S(3) > 0 Or S(1) > 0 And S(2) = 0 And S(3) > 0 Or S(1) > 0 And S(2) > 0 And S(3) = 0 Then
            X(1) = 11
            X2 = X2 + 1
        End If
        If S(4) = 0 And S(5) > 0 And S(6) > 0 Or S(4) > 0 And S(5) = 0 And S(6) > 0 Or S(4) > 0 And S(5) > 0 And S(6) = 0 Then
            X(2) = 12
            X2 = X2 + 1
        End If
        If S(7) = 0 And S(8) > 0 And S(9) > 0 Or S(7) > 0 And S(8) = 0 And S(9) > 0 Or S(7) > 0 And S(8) > 0 And S(9) = 0 Then
            X(3) = 13
            X2 = X2 + 1
        End If

        If S(1) = 0 And S(4) > 0 And S(7) > 0 Or S(1) > 0 And S(4) = 0 And S(7) > 0 Or S(1) > 0 And S(4) > 0 And S(7) = 0 Then
            X(4) = 14
            X2 = X2 + 1
        End If
        If S(2) = 0 And S(5) > 0 And S(8) > 0 Or S(2) > 0 And S(5) = 0 And S(8) > 0 Or S(2) > 0 And S(5) > 0 And S(8) = 0 Then
            X(5) = 15
            X2 = X2 + 1
        End If
        If S(3) = 0 And S(6) > 0 And S(9) > 0 Or S(3) > 0 And S(6) = 0 And S(9) > 0 Or S(3) > 0 And S(6) > 0 And S(9) = 0 Then
            X(6) = 16
            X2 = X2 + 1
        End If

        If S(1) = 0 And S(5) > 0 And S(9) > 0 Or S(1) > 0 And S(5) = 0 And S(9) > 0 Or S(1) > 0 And S(5) > 0 And S(9) = 0 Then
            X(7) = 17
            X2 = X2 + 1
        End If
        If S(3) = 0 And S(5) > 0 And S(7) > 0 Or S(3) > 0 And S(5) = 0 And S(7) > 0 Or S(3) > 0 And S(5) > 0 And S(7) = 0 Then
            X(8) = 18
            X2 = X2 + 1
        End If
        ' x3 counts the lines that end up with the bare line number, which opisnumer does not
        ' report.
        x3 = 0
        ' Lines with two or three zero cells get the bare line number 1 to 8. For example, cells
        ' 0, 0, 2 meet the test on cells 1 and 2, so X(1) = 1.
        If S(2) = 0 And S(3) = 0 Or S(1) = 0 And S(3) = 0 Or S(1) = 0 And S(2) = 0 Then
            X(1) = 1
            x3 = x3 + 1
        End If
        If S(5) = 0 And S(6) = 0 Or S(4) = 0 And S(6) = 0 Or S(4) = 0 And S(5) = 0 Then
            X(2) = 2
            x3 = x3 + 1
        End If
        If S(8) = 0 And S(9) = 0 Or S(7) = 0 And S(9) = 0 Or S(7) = 0 And S(8) = 0 Then
            X(3) = 3
            x3 = x3 + 1
        End If

        If S(4) = 0 And S(7) = 0 Or S(1) = 0 And S(7) = 0 Or S(1) = 0 And S(4) = 0 Then
            X(4) = 4
            x3 = x3 + 1
        End If
        If S(5) = 0 And S(8) = 0 Or S(2) = 0 And S(8) = 0 Or S(2) = 0 And S(5) = 0 Then
            X(5) = 5
            x3 = x3 + 1
        End If
        If S(6) = 0 And S(9) = 0 Or S(3) = 0 And S(9) = 0 Or S(3) = 0 And S(6) = 0 Then
            X(6) = 6
            x3 = x3 + 1
        End If

        If S(5) = 0 And S(9) = 0 Or S(1) = 0 And S(9) = 0 Or S(1) = 0 And S(5) = 0 Then
            X(7) = 7
            x3 = x3 + 1
        End If
        If S(5) = 0 And S(7) = 0 Or S(3) = 0 And S(7) = 0 Or S(3) = 0 And S(5) = 0 Then
            X(8) = 8
            x3 = x3 + 1
        End If

    End Sub
End Module
