' Fills the module-level image arrays of Proced from the project's embedded resources. It loads a
' seven-entry logo table, then a 78-entry pair of card image arrays for whichever deck taliaTarota
' selects. The selected pair is loaded into its own arrays first (bitmapL/bitmapLo or
' bitmapZ/bitmapZo) and then mirrored entry by entry into bitmapR and bitmapRo, so code that reads
' the R pair does not need to know which deck is active. taliaTarota has to be set before this
' runs, and every array must already be sized for the indices written here.
Partial Module Proced

    ''' <summary>
    ''' Takes no arguments; its whole effect is on the Proced arrays. It can be called again, for
    ''' example after taliaTarota changes. The logo entries and the R pair are then overwritten,
    ''' while the arrays of the deck not selected this time keep whatever they held from an earlier
    ''' call. If taliaTarota is neither "L" nor "Z" (including Nothing, which Visual Basic compares
    ''' as an empty string), only the logo table is refreshed and bitmapR/bitmapRo are left as they
    ''' were.
    ''' </summary>
    Public Sub wczytajBitmapyR()
        'ladowanie bitmap do tablicy bitmapLogo
        bitmapLogo(0) = My.Resources.Logo
        ' Indices 1 to 6 hold the numbered silver variants, so bitmapLogo needs an upper bound of
        ' at least 6. A smaller array throws IndexOutOfRangeException here, before any card image
        ' has been loaded.
        bitmapLogo(1) = My.Resources.Logo1Silver
        bitmapLogo(2) = My.Resources.Logo2Silver
        bitmapLogo(3) = My.Resources.Logo3Silver
        bitmapLogo(4) = My.Resources.Logo4Silver
        bitmapLogo(5) = My.Resources.Logo5Silver
        bitmapLogo(6) = My.Resources.Logo6Silver

        ' Only two exact one-character values are handled. The L and Z branches mirror each other
        ' and differ only in array and resource names, so anyone editing one should check that the
        ' other keeps the same indices and count.
        If taliaTarota = "L" Then
            ' Resource number j goes to index j, from 0 through 77, giving 78 entries. The copy
            ' loop further down reads all 78 without checking for Nothing, so every index in that
            ' range must be filled here.
            bitmapL(0) = My.Resources.TarotL0
            bitmapL(1) = My.Resources.TarotL1
            bitmapL(2) = My.Resources.TarotL2
            bitmapL(3) = My.Resources.TarotL3
            bitmapL(4) = My.Resources.TarotL4
            bitmapL(5) = My.Resources.TarotL5
            bitmapL(6) = My.Resources.TarotL6
            bitmapL(7) = My.Resources.TarotL7
            bitmapL(8) = My.Resources.TarotL8
            bitmapL(9) = My.Resources.TarotL9
            bitmapL(10) = My.Resources.TarotL10
            bitmapL(11) = My.Resources.TarotL11
            bitmapL(12) = My.Resources.TarotL12
            bitmapL(13) = My.Resources.TarotL13
            bitmapL(14) = My.Resources.TarotL14
            bitmapL(15) = My.Resources.TarotL15
            bitmapL(16) = My.Resources.TarotL16
            bitmapL(17) = My.Resources.TarotL17
            bitmapL(18) = My.Resources.TarotL18
            bitmapL(19) = My.Resources.TarotL19
            bitmapL(20) = My.Resources.TarotL20
            bitmapL(21) = My.Resources.TarotL21
            bitmapL(22) = My.Resources.TarotL22
            bitmapL(23) = My.Resources.TarotL23
            bitmapL(24) = My.Resources.TarotL24
            bitmapL(25) = My.Resources.TarotL25
            bitmapL(26) = My.Resources.TarotL26
            bitmapL(27) = My.Resources.TarotL27
            bitmapL(28) = My.Resources.TarotL28
            bitmapL(29) = My.Resources.TarotL29
            bitmapL(30) = My.Resources.TarotL30
            bitmapL(31) = My.Resources.TarotL31
            bitmapL(32) = My.Resources.TarotL32
            bitmapL(33) = My.Resources.TarotL33
            bitmapL(34) = My.Resources.TarotL34
            bitmapL(35) = My.Resources.TarotL35
            bitmapL(36) = My.Resources.TarotL36
            bitmapL(37) = My.Resources.TarotL37
            bitmapL(38) = My.Resources.TarotL38
            bitmapL(39) = My.Resources.TarotL39
            bitmapL(40) = My.Resources.TarotL40
            bitmapL(41) = My.Resources.TarotL41
            bitmapL(42) = My.Resources.TarotL42
            bitmapL(43) = My.Resources.TarotL43
            bitmapL(44) = My.Resources.TarotL44
            bitmapL(45) = My.Resources.TarotL45
            bitmapL(46) = My.Resources.TarotL46
            bitmapL(47) = My.Resources.TarotL47
            bitmapL(48) = My.Resources.TarotL48
            bitmapL(49) = My.Resources.TarotL49
            bitmapL(50) = My.Resources.TarotL50
            bitmapL(51) = My.Resources.TarotL51
            bitmapL(52) = My.Resources.TarotL52
            bitmapL(53) = My.Resources.TarotL53
            bitmapL(54) = My.Resources.TarotL54
            bitmapL(55) = My.Resources.TarotL55
            bitmapL(56) = My.Resources.TarotL56
            bitmapL(57) = My.Resources.TarotL57
            bitmapL(58) = My.Resources.TarotL58
            bitmapL(59) = My.Resources.TarotL59
            bitmapL(60) = My.Resources.TarotL60
            bitmapL(61) = My.Resources.TarotL61
            bitmapL(62) = My.Resources.TarotL62
            bitmapL(63) = My.Resources.TarotL63
            bitmapL(64) = My.Resources.TarotL64
            bitmapL(65) = My.Resources.TarotL65
            bitmapL(66) = My.Resources.TarotL66
            bitmapL(67) = My.Resources.TarotL67
            bitmapL(68) = My.Resources.TarotL68
            bitmapL(69) = My.Resources.TarotL69
            bitmapL(70) = My.Resources.TarotL70
            bitmapL(71) = My.Resources.TarotL71
            bitmapL(72) = My.Resources.TarotL72
            bitmapL(73) = My.Resources.TarotL73
            bitmapL(74) = My.Resources.TarotL74
            bitmapL(75) = My.Resources.TarotL75
            bitmapL(76) = My.Resources.TarotL76
            ' Index 77 is also the upper bound of the copy loop below. Adding or removing cards
            ' means changing both load lists of each branch and the 77 in the loop together, or
            ' the loop would read unfilled entries or leave loaded ones uncopied.
            bitmapL(77) = My.Resources.TarotL77

            ' The second array of the pair takes the resources whose names end in "o", using the
            ' same index-to-number mapping as bitmapL, so bitmapL(j) and bitmapLo(j) come from
            ' resources with the same number j.
            bitmapLo(0) = My.Resources.TarotL0o
            bitmapLo(1) = My.Resources.TarotL1o
            bitmapLo(2) = My.Resources.TarotL2o
            bitmapLo(3) = My.Resources.TarotL3o
            bitmapLo(4) = My.Resources.TarotL4o
            bitmapLo(5) = My.Resources.TarotL5o
            bitmapLo(6) = My.Resources.TarotL6o
            bitmapLo(7) = My.Resources.TarotL7o
            bitmapLo(8) = My.Resources.TarotL8o
            bitmapLo(9) = My.Resources.TarotL9o
            bitmapLo(10) = My.Resources.TarotL10o
            bitmapLo(11) = My.Resources.TarotL11o
            bitmapLo(12) = My.Resources.TarotL12o
            bitmapLo(13) = My.Resources.TarotL13o
            bitmapLo(14) = My.Resources.TarotL14o
            bitmapLo(15) = My.Resources.TarotL15o
            bitmapLo(16) = My.Resources.TarotL16o
            bitmapLo(17) = My.Resources.TarotL17o
            bitmapLo(18) = My.Resources.TarotL18o
            bitmapLo(19) = My.Resources.TarotL19o
            bitmapLo(20) = My.Resources.TarotL20o
            bitmapLo(21) = My.Resources.TarotL21o
            bitmapLo(22) = My.Resources.TarotL22o
            bitmapLo(23) = My.Resources.TarotL23o
            bitmapLo(24) = My.Resources.TarotL24o
            bitmapLo(25) = My.Resources.TarotL25o
            bitmapLo(26) = My.Resources.TarotL26o
            bitmapLo(27) = My.Resources.TarotL27o
            bitmapLo(28) = My.Resources.TarotL28o
            bitmapLo(29) = My.Resources.TarotL29o
            bitmapLo(30) = My.Resources.TarotL30o
            bitmapLo(31) = My.Resources.TarotL31o
            bitmapLo(32) = My.Resources.TarotL32o
            bitmapLo(33) = My.Resources.TarotL33o
            bitmapLo(34) = My.Resources.TarotL34o
            bitmapLo(35) = My.Resources.TarotL35o
            bitmapLo(36) = My.Resources.TarotL36o
            bitmapLo(37) = My.Resources.TarotL37o
            bitmapLo(38) = My.Resources.TarotL38o
            bitmapLo(39) = My.Resources.TarotL39o
            bitmapLo(40) = My.Resources.TarotL40o
            bitmapLo(41) = My.Resources.TarotL41o
            bitmapLo(42) = My.Resources.TarotL42o
            bitmapLo(43) = My.Resources.TarotL43o
            bitmapLo(44) = My.Resources.TarotL44o
            bitmapLo(45) = My.Resources.TarotL45o
            bitmapLo(46) = My.Resources.TarotL46o
            bitmapLo(47) = My.Resources.TarotL47o
            bitmapLo(48) = My.Resources.TarotL48o
            bitmapLo(49) = My.Resources.TarotL49o
            bitmapLo(50) = My.Resources.TarotL50o
            bitmapLo(51) = My.Resources.TarotL51o
            bitmapLo(52) = My.Resources.TarotL52o
            bitmapLo(53) = My.Resources.TarotL53o
            bitmapLo(54) = My.Resources.TarotL54o
            bitmapLo(55) = My.Resources.TarotL55o
            bitmapLo(56) = My.Resources.TarotL56o
            bitmapLo(57) = My.Resources.TarotL57o
            bitmapLo(58) = My.Resources.TarotL58o
            bitmapLo(59) = My.Resources.TarotL59o
            bitmapLo(60) = My.Resources.TarotL60o
            bitmapLo(61) = My.Resources.TarotL61o
            bitmapLo(62) = My.Resources.TarotL62o
            bitmapLo(63) = My.Resources.TarotL63o
            bitmapLo(64) = My.Resources.TarotL64o
            bitmapLo(65) = My.Resources.TarotL65o
            bitmapLo(66) = My.Resources.TarotL66o
            bitmapLo(67) = My.Resources.TarotL67o
            bitmapLo(68) = My.Resources.TarotL68o
            bitmapLo(69) = My.Resources.TarotL69o
            bitmapLo(70) = My.Resources.TarotL70o
            bitmapLo(71) = My.Resources.TarotL71o
            bitmapLo(72) = My.Resources.TarotL72o
            bitmapLo(73) = My.Resources.TarotL73o
            bitmapLo(74) = My.Resources.TarotL74o
            bitmapLo(75) = My.Resources.TarotL75o
            bitmapLo(76) = My.Resources.TarotL76o
            bitmapLo(77) = My.Resources.TarotL77o

            ' This loop runs only after both bitmapL and bitmapLo are complete, because each pass
            ' reads one entry of each. Moving it above the loads would copy empty or stale entries
            ' into the R pair. The Int16 counter covers 0 to 77 inclusive, which is 78 passes and
            ' well inside its range. bitmapR and bitmapRo must also accept index 77.
            For j As Int16 = 0 To 77
                ' For example, at j = 10, bitmapR(10) receives what bitmapL(10) holds, the
                ' TarotL10 resource, and bitmapRo(10) receives TarotL10o. After the loop, the R
                ' pair matches the L pair index for index.
                bitmapR(j) = bitmapL(j)
                bitmapRo(j) = bitmapLo(j)
            Next
        ElseIf taliaTarota = "Z" Then
            ' Same layout as the L branch: TarotZ0 through TarotZ77 go into indices 0 to 77, so
            ' bitmapZ needs room for index 77.
            bitmapZ(0) = My.Resources.TarotZ0
            bitmapZ(1) = My.Resources.TarotZ1
            bitmapZ(2) = My.Resources.TarotZ2
            bitmapZ(3) = My.Resources.TarotZ3
            bitmapZ(4) = My.Resources.TarotZ4
            bitmapZ(5) = My.Resources.TarotZ5
            bitmapZ(6) = My.Resources.TarotZ6
            bitmapZ(7) = My.Resources.TarotZ7
            bitmapZ(8) = My.Resources.TarotZ8
            bitmapZ(9) = My.Resources.TarotZ9
            bitmapZ(10) = My.Resources.TarotZ10
            bitmapZ(11) = My.Resources.TarotZ11
            bitmapZ(12) = My.Resources.TarotZ12
            bitmapZ(13) = My.Resources.TarotZ13
            bitmapZ(14) = My.Resources.TarotZ14
            bitmapZ(15) = My.Resources.TarotZ15
            bitmapZ(16) = My.Resources.TarotZ16
            bitmapZ(17) = My.Resources.TarotZ17
            bitmapZ(18) = My.Resources.TarotZ18
            bitmapZ(19) = My.Resources.TarotZ19
            bitmapZ(20) = My.Resources.TarotZ20
            bitmapZ(21) = My.Resources.TarotZ21
            bitmapZ(22) = My.Resources.TarotZ22
            bitmapZ(23) = My.Resources.TarotZ23
            bitmapZ(24) = My.Resources.TarotZ24
            bitmapZ(25) = My.Resources.TarotZ25
            bitmapZ(26) = My.Resources.TarotZ26
            bitmapZ(27) = My.Resources.TarotZ27
            bitmapZ(28) = My.Resources.TarotZ28
            bitmapZ(29) = My.Resources.TarotZ29
            bitmapZ(30) = My.Resources.TarotZ30
            bitmapZ(31) = My.Resources.TarotZ31
            bitmapZ(32) = My.Resources.TarotZ32
            bitmapZ(33) = My.Resources.TarotZ33
            bitmapZ(34) = My.Resources.TarotZ34
            bitmapZ(35) = My.Resources.TarotZ35
            bitmapZ(36) = My.Resources.TarotZ36
            bitmapZ(37) = My.Resources.TarotZ37
            bitmapZ(38) = My.Resources.TarotZ38
            bitmapZ(39) = My.Resources.TarotZ39
            bitmapZ(40) = My.Resources.TarotZ40
            bitmapZ(41) = My.Resources.TarotZ41
            bitmapZ(42) = My.Resources.TarotZ42
            bitmapZ(43) = My.Resources.TarotZ43
            bitmapZ(44) = My.Resources.TarotZ44
            bitmapZ(45) = My.Resources.TarotZ45
            bitmapZ(46) = My.Resources.TarotZ46
            bitmapZ(47) = My.Resources.TarotZ47
            bitmapZ(48) = My.Resources.TarotZ48
            bitmapZ(49) = My.Resources.TarotZ49
            bitmapZ(50) = My.Resources.TarotZ50
            bitmapZ(51) = My.Resources.TarotZ51
            bitmapZ(52) = My.Resources.TarotZ52
            ' The lower-case spelling binds to the resource property in the same way as its
            ' neighbours, because Visual Basic identifiers are not case-sensitive.
            bitmapZ(53) = My.Resources.tarotZ53
            bitmapZ(54) = My.Resources.TarotZ54
            bitmapZ(55) = My.Resources.TarotZ55
            bitmapZ(56) = My.Resources.TarotZ56
            bitmapZ(57) = My.Resources.TarotZ57
            bitmapZ(58) = My.Resources.TarotZ58
            bitmapZ(59) = My.Resources.TarotZ59
            bitmapZ(60) = My.Resources.TarotZ60
            bitmapZ(61) = My.Resources.TarotZ61
            bitmapZ(62) = My.Resources.TarotZ62
            bitmapZ(63) = My.Resources.TarotZ63
            bitmapZ(64) = My.Resources.TarotZ64
            bitmapZ(65) = My.Resources.TarotZ65
            bitmapZ(66) = My.Resources.TarotZ66
            bitmapZ(67) = My.Resources.TarotZ67
            bitmapZ(68) = My.Resources.TarotZ68
            bitmapZ(69) = My.Resources.TarotZ69
            bitmapZ(70) = My.Resources.TarotZ70
            bitmapZ(71) = My.Resources.TarotZ71
            bitmapZ(72) = My.Resources.TarotZ72
            bitmapZ(73) = My.Resources.TarotZ73
            bitmapZ(74) = My.Resources.TarotZ74
            bitmapZ(75) = My.Resources.TarotZ75
            bitmapZ(76) = My.Resources.TarotZ76
            bitmapZ(77) = My.Resources.TarotZ77

            ' This array is filled in full before the copy loop for the same reason as bitmapLo:
            ' the loop reads bitmapZo(j) on every pass.
            bitmapZo(0) = My.Resources.TarotZ0o
            bitmapZo(1) = My.Resources.TarotZ1o
            bitmapZo(2) = My.Resources.TarotZ2o
            bitmapZo(3) = My.Resources.TarotZ3o
            bitmapZo(4) = My.Resources.TarotZ4o
            bitmapZo(5) = My.Resources.TarotZ5o
            bitmapZo(6) = My.Resources.TarotZ6o
            bitmapZo(7) = My.Resources.TarotZ7o
            bitmapZo(8) = My.Resources.TarotZ8o
            bitmapZo(9) = My.Resources.TarotZ9o
            bitmapZo(10) = My.Resources.TarotZ10o
            bitmapZo(11) = My.Resources.TarotZ11o
            bitmapZo(12) = My.Resources.TarotZ12o
            bitmapZo(13) = My.Resources.TarotZ13o
            bitmapZo(14) = My.Resources.TarotZ14o
            bitmapZo(15) = My.Resources.TarotZ15o
            bitmapZo(16) = My.Resources.TarotZ16o
            bitmapZo(17) = My.Resources.TarotZ17o
            bitmapZo(18) = My.Resources.TarotZ18o
            bitmapZo(19) = My.Resources.TarotZ19o
            bitmapZo(20) = My.Resources.TarotZ20o
            bitmapZo(21) = My.Resources.TarotZ21o
            bitmapZo(22) = My.Resources.TarotZ22o
            bitmapZo(23) = My.Resources.TarotZ23o
            bitmapZo(24) = My.Resources.TarotZ24o
            bitmapZo(25) = My.Resources.TarotZ25o
            bitmapZo(26) = My.Resources.TarotZ26o
            bitmapZo(27) = My.Resources.TarotZ27o
            bitmapZo(28) = My.Resources.TarotZ28o
            bitmapZo(29) = My.Resources.TarotZ29o
            bitmapZo(30) = My.Resources.TarotZ30o
            bitmapZo(31) = My.Resources.TarotZ31o
            bitmapZo(32) = My.Resources.TarotZ32o
            bitmapZo(33) = My.Resources.TarotZ33o
            bitmapZo(34) = My.Resources.TarotZ34o
            bitmapZo(35) = My.Resources.TarotZ35o
            bitmapZo(36) = My.Resources.TarotZ36o
            bitmapZo(37) = My.Resources.TarotZ37o
            bitmapZo(38) = My.Resources.TarotZ38o
            bitmapZo(39) = My.Resources.TarotZ39o
            bitmapZo(40) = My.Resources.TarotZ40o
            bitmapZo(41) = My.Resources.TarotZ41o
            bitmapZo(42) = My.Resources.TarotZ42o
            bitmapZo(43) = My.Resources.TarotZ43o
            bitmapZo(44) = My.Resources.TarotZ44o
            bitmapZo(45) = My.Resources.TarotZ45o
            bitmapZo(46) = My.Resources.TarotZ46o
            bitmapZo(47) = My.Resources.TarotZ47o
            bitmapZo(48) = My.Resources.TarotZ48o
            bitmapZo(49) = My.Resources.TarotZ49o
            bitmapZo(50) = My.Resources.TarotZ50o
            bitmapZo(51) = My.Resources.TarotZ51o
            bitmapZo(52) = My.Resources.TarotZ52o
            bitmapZo(53) = My.Resources.TarotZ53o
            bitmapZo(54) = My.Resources.TarotZ54o
            bitmapZo(55) = My.Resources.TarotZ55o
            bitmapZo(56) = My.Resources.TarotZ56o
            bitmapZo(57) = My.Resources.TarotZ57o
            bitmapZo(58) = My.Resources.TarotZ58o
            bitmapZo(59) = My.Resources.TarotZ59o
            bitmapZo(60) = My.Resources.TarotZ60o
            bitmapZo(61) = My.Resources.TarotZ61o
            bitmapZo(62) = My.Resources.TarotZ62o
            bitmapZo(63) = My.Resources.TarotZ63o
            bitmapZo(64) = My.Resources.TarotZ64o
            bitmapZo(65) = My.Resources.TarotZ65o
            bitmapZo(66) = My.Resources.TarotZ66o
            bitmapZo(67) = My.Resources.TarotZ67o
            bitmapZo(68) = My.Resources.TarotZ68o
            bitmapZo(69) = My.Resources.TarotZ69o
            bitmapZo(70) = My.Resources.TarotZ70o
            bitmapZo(71) = My.Resources.TarotZ71o
            bitmapZo(72) = My.Resources.TarotZ72o
            bitmapZo(73) = My.Resources.TarotZ73o
            bitmapZo(74) = My.Resources.TarotZ74o
            bitmapZo(75) = My.Resources.TarotZ75o
            bitmapZo(76) = My.Resources.TarotZ76o
            bitmapZo(77) = My.Resources.TarotZ77o
            ' Mirrors the Z pair into the R pair. With taliaTarota = "Z", the pass at j = 53 sets
            ' bitmapR(53) to the image loaded from tarotZ53 and bitmapRo(53) to TarotZ53o. Any R
            ' entries left by an earlier call with "L" are replaced at all 78 indices.
            For j As Int16 = 0 To 77
                ' Each assignment replaces the previous entry at j outright, so once this loop
                ' finishes, indices 0 to 77 of the R pair no longer mix images from the two decks.
                bitmapR(j) = bitmapZ(j)
                bitmapRo(j) = bitmapZo(j)
            Next
        End If
    End Sub
End Module
