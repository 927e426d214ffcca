' Startup routine that fills the module's shared state before the first form is shown. It checks
' the screen against stored dimensions, opens the print file and two handles on plik.dat, and runs
' the archive files in Archiwum and Osoby through one backup-or-restore rule against each file's
' .old twin. It then lists the topic files in Osoby, picks the active one through Spisy.txt, and
' loads the spread names from each Projekt*.dat into arrays. Next it turns the 23 codes in
' ustaw.txt into typed settings and calls the loaders. Problems are left in shared fields rather
' than raised: runowy collects conversion notices, krytyczny holds a blocking condition, and any
' runtime error ends in L1.
Imports VB = Microsoft.VisualBasic
Partial Module Proced

    ''' <summary>
    ''' Main takes no arguments and returns nothing, so callers learn about problems only by reading
    ''' krytyczny, runowy, fal and bladMain after it returns. None of these outcomes arrives as an
    ''' exception.
    ''' </summary>
    Public Sub Main()
        ' From here on, any runtime error jumps to L1 and skips all remaining setup. That includes
        ' FileLen on a missing file, a Byte counter overflowing, or a failed FileOpen or Kill.
        ' Globals set later then keep their previous values, and handles already opened stay open.
        On Error GoTo L1

        ' Only the first three characters of My.Computer.Info.OSVersion are kept, so any
        ' comparison made elsewhere must use that short prefix rather than the full version
        ' string.
        WinVers = My.Computer.Info.OSVersion.Substring(0, 3)
        frmEzo.odczytajSkale()
        pixY = Screen.PrimaryScreen.Bounds.Height
        pixX = Screen.PrimaryScreen.Bounds.Width
        ' krytyczny is cleared first so that a value left from an earlier run does not survive
        ' when the screen size matches.
        krytyczny = Nothing
        ' The size comes from the primary screen only. A mismatch in either width or height
        ' against TruepixX/TruepixY, compared after frmEzo.odczytajSkale() has run, marks
        ' krytyczny as "skala".
        If TruepixX <> pixX Or TruepixY <> pixY Then
            krytyczny = "skala"
        End If

        ' runowy gathers the conversion notices built below. Each later block appends to it with a
        ' CrLf when text is already present, so starting from Nothing makes the first notice the
        ' whole message.
        runowy = Nothing
        sprawdz = False

        druknum1 = FreeFile()
        ' komunikat is set just before the print file is opened and cleared right after it. If
        ' FileOpen raises, control reaches L1 with komunikat still "druk0", so the value records
        ' which step was running.
        komunikat = "druk0"
        ' OpenMode.Output truncates druk0.prn on every start, so nothing written to it in an
        ' earlier session survives.
        FileOpen(druknum1, Application.StartupPath + "\druk0.prn", OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
        komunikat = Nothing

        pliknum = FreeFile()
        ' plik.dat is opened twice on separate handles, with record lengths 2 and 4. Shared access
        ' lets both stay open together. Record numbers on each handle count in its own unit, so
        ' record n starts at byte (n-1)*2 on pliknum and at byte (n-1)*4 on pliknum1.
        FileOpen(pliknum, Application.StartupPath + "\plik.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 2)

        pliknum1 = FreeFile()
        FileOpen(pliknum1, Application.StartupPath + "\plik.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 4)

        ' Finding any one of these four text files in Archiwum is enough to set the notice. Their
        ' contents and sizes are not examined.
        If (IO.File.Exists(Application.StartupPath + "\Archiwum\Icing.txt")) Or
        (IO.File.Exists(Application.StartupPath + "\Archiwum\Numerol.txt")) Or
        (IO.File.Exists(Application.StartupPath + "\Archiwum\Runy.txt")) Or
        (IO.File.Exists(Application.StartupPath + "\Archiwum\Tarot.txt")) Then

            runowy = "W folderze Archiwum znaleziono ezoteryczne pliki Astrologa wymagające konwersji do obecnej wersji Ezoteryka." & ControlChars.CrLf & "Uruchom konwersję plików z menu Archiwum -> Konwersja dywinacji."

        End If


        ' -- <Archiwum runowe> --------------------------------------------------------------------------------
        Dim ilekart As Short
        ' odp receives the MsgBox result; the value 6 tested in each restore prompt is
        ' MsgBoxResult.Yes, and any other answer counts as No.
        Dim odp As Integer
        ' Uwaga! W wersji 1.2 Runy.dat wydłużono o znak do 6 znaków! ---------------------------------------------------
        If IO.File.Exists(Application.StartupPath + "\Archiwum\Runy.dat") Then
            ' A file is accepted only when its length divides evenly by the record length, because
            ' Int() of the quotient then equals the quotient itself. With 30-byte records, a
            ' 90-byte file gives 3 = 3 and passes. A 95-byte file gives 3 against 3.1666 and is
            ' flagged. A flagged file is neither opened nor backed up on this start; it only adds
            ' a notice.
            If Int(FileLen(Application.StartupPath + "\Archiwum\Runy.dat") / Len(Runy)) <> FileLen(Application.StartupPath + "\Archiwum\Runy.dat") / Len(Runy) Then
                ' The wording depends on whether the text-file notice already exists, so that the
                ' two notices read as one combined message.
                If runowy <> Nothing Then
                    runowy = runowy + ControlChars.CrLf + "Ponadto plik Runy.dat wymaga konwersji do wersji 1.2 Ezoteryka. Uruchom konwersję plików."
                Else
                    runowy = "Plik Runy.dat wymaga konwersji do wersji Ezoteryka 1.2." + ControlChars.CrLf + "Uruchom konwersję pliku z menu Archiwum -> Konwersja dywinacji."
                End If
            Else
                osobyNum = FreeFile()
                ' Random-mode FileOpen creates a missing file with length zero, so when Runy.old
                ' does not exist yet, LOF on osobyNum1 reports 0 instead of raising.
                FileOpen(osobyNum, Application.StartupPath + "\Archiwum\Runy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Runy))
                osobyNum1 = FreeFile()
                FileOpen(osobyNum1, Application.StartupPath + "\Archiwum\Runy.old", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Runy))
                ' This backup rule is repeated for every archive below. When the live file has
                ' data and its byte size differs from the backup, the old backup is deleted and
                ' replaced by a fresh copy. Equal sizes are treated as unchanged, so an edit that
                ' keeps the record count leaves the older backup in place. Both handles are closed
                ' first, because Kill and FileCopy act on files still held by FileOpen.
                If (FileSystem.LOF(osobyNum) <> FileSystem.LOF(osobyNum1)) And FileSystem.LOF(osobyNum) > 0 Then
                    FileClose(osobyNum, osobyNum1)
                    Kill(Application.StartupPath + "\Archiwum\Runy.old")
                    FileCopy(Application.StartupPath + "\Archiwum\Runy.dat", Application.StartupPath + "\Archiwum\Runy.old")
                Else
                    ' Gdy baza runowa Runy.dat jest pusta -------------------------------------------------------
                    If (FileSystem.LOF(osobyNum) = 0) And (FileSystem.LOF(osobyNum1) > 0) Then
                        FileClose(osobyNum, osobyNum1)
                        odp = MsgBox("Baza rozkładów run Runy.dat jest pusta. Czy chcesz ją odtworzyć z kopii zapasowej Runy.old ?", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Archiwum Run")
                        ' Yes copies the backup over the empty live file. No deletes the backup,
                        ' so on the next start FileOpen recreates Runy.old empty, both sizes are
                        ' zero, and the question is not asked again.
                        If odp = 6 Then
                            FileCopy(Application.StartupPath + "\Archiwum\Runy.old", Application.StartupPath + "\Archiwum\Runy.dat")
                        Else
                            Kill(Application.StartupPath + "\Archiwum\Runy.old")
                        End If
                    Else
                        ' The remaining cases only release the handles: equal non-zero sizes, or
                        ' both files empty. A backup file that FileOpen has just created empty
                        ' stays on disk.
                        FileClose(osobyNum, osobyNum1)
                    End If
                End If
                ' Assigning Nothing to the numeric handle variables stores 0. The files themselves
                ' were already closed in every branch above.
                osobyNum = Nothing
                osobyNum1 = Nothing
            End If
        End If
        ' -- </Archiwum runowe> -------------------------------------------------------------------------------

        ' -- <Archiwum Tarota> --------------------------------------------------------------------------------
        If Not IO.File.Exists(Application.StartupPath + "\Archiwum\Tarot.dat") Then
            osobyNum = FreeFile()
            ' A missing Tarot.dat is created empty by opening it for Output and closing it. This
            ' branch skips the length test and the backup rule, so Tarot.old is not touched on
            ' this start.
            FileOpen(osobyNum, Application.StartupPath + "\Archiwum\Tarot.dat", OpenMode.Output)
            FileClose(osobyNum)
            osobyNum = Nothing
            ' Uwaga! W wersji 1.2 Tarot.dat wydłużony o znak do 6 znaków! ---------------------------------------------------
        ElseIf Int(FileLen(Application.StartupPath + "\Archiwum\Tarot.dat") / Len(Tarot)) <> FileLen(Application.StartupPath + "\Archiwum\Tarot.dat") / Len(Tarot) Then
            If runowy <> Nothing Then
                runowy = runowy + ControlChars.CrLf + "Także plik Tarot.dat wymaga konwersji do wersji 1.2 Ezoteryka. Uruchom konwersję plików z menu Archiwum -> Konwersja dywinacji."
            Else
                runowy = "Plik Tarot.dat wymaga konwersji do wersji Ezoteryka 1.2." + ControlChars.CrLf + "Uruchom konwersję pliku z menu Archiwum -> Konwersja dywinacji."
            End If
        ElseIf Int(FileLen(Application.StartupPath + "\Archiwum\Tarot.dat") / Len(Tarot)) = FileLen(Application.StartupPath + "\Archiwum\Tarot.dat") / Len(Tarot) Then
            osobyNum = FreeFile()
            FileOpen(osobyNum, Application.StartupPath + "\Archiwum\Tarot.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
            osobyNum1 = FreeFile()
            FileOpen(osobyNum1, Application.StartupPath + "\Archiwum\Tarot.old", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
            ' The backup-or-restore rule from the Runy block applies here, with Tarot record
            ' lengths on both handles.
            If (FileSystem.LOF(osobyNum) <> FileSystem.LOF(osobyNum1)) And FileSystem.LOF(osobyNum) > 0 Then
                FileClose(osobyNum, osobyNum1)
                Kill(Application.StartupPath + "\Archiwum\Tarot.old")
                FileCopy(Application.StartupPath + "\Archiwum\Tarot.dat", Application.StartupPath + "\Archiwum\Tarot.old")
            Else
                ' Gdy baza tarota Tarot.dat jest pusta -------------------------------------------------------
                If (FileSystem.LOF(osobyNum) = 0) And (FileSystem.LOF(osobyNum1) > 0) Then
                    FileClose(osobyNum, osobyNum1)
                    ' The restore question is asked only after both handles are closed, so
                    ' answering Yes can copy Tarot.old over Tarot.dat without a sharing conflict.
                    odp = MsgBox("Baza rozkładów Tarota Tarota.dat jest pusta. Czy chcesz ją odtworzyć z kopii zapasowej Tarot.old ?",
                    CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Archiwum Tarota")
                    If odp = 6 Then
                        FileCopy(Application.StartupPath + "\Archiwum\Tarot.old", Application.StartupPath + "\Archiwum\Tarot.dat")
                    Else
                        Kill(Application.StartupPath + "\Archiwum\Tarot.old")
                    End If
                Else
                    FileClose(osobyNum, osobyNum1)
                End If
            End If
            osobyNum = Nothing
            osobyNum1 = Nothing
        End If
        ' -- </Archiwum Tarota> -------------------------------------------------------------------------------

        ' -- <Archiwum kart> ----------------------------------------------------------------------------------
        If Not (IO.File.Exists(Application.StartupPath + "\Archiwum\Karty.dat")) Then
            ' File.Create returns an open stream. Closing it at once frees the file for the
            ' FileOpen calls that follow.
            IO.File.Create(Application.StartupPath + "\Archiwum\Karty.dat").Close()
        End If
        osobyNum = FreeFile()
        ' Unlike Runy and Tarot, Karty.dat has no record-alignment check. It always goes through
        ' the backup rule once it exists.
        FileOpen(osobyNum, Application.StartupPath + "\Archiwum\Karty.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
        osobyNum1 = FreeFile()
        FileOpen(osobyNum1, Application.StartupPath + "\Archiwum\Karty.old", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))

        ' Same backup rule: a size difference with a non-empty Karty.dat refreshes Karty.old by a
        ' byte-for-byte FileCopy.
        If (FileSystem.LOF(osobyNum) <> FileSystem.LOF(osobyNum1)) And FileSystem.LOF(osobyNum) > 0 Then
            FileClose(osobyNum, osobyNum1)
            Kill(Application.StartupPath + "\Archiwum\Karty.old")
            FileCopy(Application.StartupPath + "\Archiwum\Karty.dat", Application.StartupPath + "\Archiwum\Karty.old")
        Else
            ' Gdy baza kart Karty.dat jest pusta -------------------------------------------------------
            If (FileSystem.LOF(osobyNum) = 0) And (FileSystem.LOF(osobyNum1) > 0) Then
                FileClose(osobyNum, osobyNum1)
                ' A Yes restores Karty.dat from Karty.old; a No deletes Karty.old, so the empty
                ' base stays empty and no backup remains.
                odp = MsgBox("Baza rozkładów kart klasycznych Karty.dat jest pusta. Czy chcesz ją odtworzyć z kopii zapasowej Karty.old ?",
                CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Archiwum kart klasycznych")
                If odp = 6 Then
                    FileCopy(Application.StartupPath + "\Archiwum\Karty.old", Application.StartupPath + "\Archiwum\Karty.dat")
                Else
                    Kill(Application.StartupPath + "\Archiwum\Karty.old")
                End If
            Else
                FileClose(osobyNum, osobyNum1)
            End If
        End If
        ' -- </Archiwum kart> ---------------------------------------------------------------------------------

        ' -- <Archiwum I Ching> -------------------------------------------------------------------------------
        If Not (IO.File.Exists(Application.StartupPath + "\Archiwum\Iching.dat")) Then
            osobyNum = FreeFile()
            ' A missing Iching.dat is created empty with an Output open, so both Random opens
            ' below always find a file.
            FileOpen(osobyNum, Application.StartupPath + "\Archiwum\Iching.dat", OpenMode.Output)
            FileClose(osobyNum)
        End If
        osobyNum = Nothing
        osobyNum1 = Nothing
        osobyNum = FreeFile()
        ' Iching.dat and Iching.old are opened with the YiJing record length.
        FileOpen(osobyNum, Application.StartupPath + "\Archiwum\Iching.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(YiJing))
        osobyNum1 = FreeFile()
        FileOpen(osobyNum1, Application.StartupPath + "\Archiwum\Iching.old", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(YiJing))

        ' The comparison uses LOF, which counts bytes, so the outcome depends only on the two file
        ' sizes.
        If (FileSystem.LOF(osobyNum) <> FileSystem.LOF(osobyNum1)) And FileSystem.LOF(osobyNum) > 0 Then
            FileClose(osobyNum, osobyNum1)
            Kill(Application.StartupPath + "\Archiwum\Iching.old")
            FileCopy(Application.StartupPath + "\Archiwum\Iching.dat", Application.StartupPath + "\Archiwum\Iching.old")
        Else
            If (FileSystem.LOF(osobyNum) = 0) And (FileSystem.LOF(osobyNum1) > 0) Then
                FileClose(osobyNum, osobyNum1)
                ' Answering Yes copies Iching.old over Iching.dat; any other answer deletes
                ' Iching.old.
                odp = MsgBox("Baza dywinacji Iching.dat jest pusta. Czy chcesz ją odtworzyć z kopii zapasowej Iching.old ?",
                CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Archiwum dywinacji")
                If odp = 6 Then
                    FileCopy(Application.StartupPath + "\Archiwum\Iching.old", Application.StartupPath + "\Archiwum\Iching.dat")
                Else
                    Kill(Application.StartupPath + "\Archiwum\Iching.old")
                End If
            Else
                FileClose(osobyNum, osobyNum1)
            End If
        End If
        ' -- </Archiwum I Ching> ------------------------------------------------------------------------------

        ' -- <Nowe>
        osobyNum = FreeFile()
        ' Osoby.dat is opened without an existence check. Random-mode FileOpen creates a missing
        ' file with length zero, and the default-list logic in the listing section relies on that
        ' empty Osoby.dat.
        FileOpen(osobyNum, Application.StartupPath + "\Osoby\Osoby.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Numerol))
        osobyNum1 = FreeFile()
        FileOpen(osobyNum1, Application.StartupPath + "\Osoby\Osoby.old", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Numerol))

        ' Same backup rule for the numerology base, with both files kept in the Osoby folder
        ' rather than in Archiwum.
        If (FileSystem.LOF(osobyNum) <> FileSystem.LOF(osobyNum1)) And FileSystem.LOF(osobyNum) > 0 Then
            FileClose(osobyNum, osobyNum1)
            Kill(Application.StartupPath + "\Osoby\Osoby.old")
            FileCopy(Application.StartupPath + "\Osoby\Osoby.dat", Application.StartupPath + "\Osoby\Osoby.old")
        Else
            ' Gdy baza numerologiczna Osoby.dat jest pusta -------------------------------------------------------
            If (FileSystem.LOF(osobyNum) = 0) And (FileSystem.LOF(osobyNum1) > 0) Then
                FileClose(osobyNum, osobyNum1)
                ' Answering Yes copies Osoby.old over Osoby.dat; any other answer deletes
                ' Osoby.old.
                odp = MsgBox("Baza numerologiczna Osoby.dat jest pusta. Czy chcesz ją odtworzyć z kopii zapasowej Osoby.old ?", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Archiwum numerologiczne")
                If odp = 6 Then
                    FileCopy(Application.StartupPath + "\Osoby\Osoby.old", Application.StartupPath + "\Osoby\Osoby.dat")
                Else
                    Kill(Application.StartupPath + "\Osoby\Osoby.old")
                End If
            Else
                FileClose(osobyNum, osobyNum1)
            End If
        End If
        ' -- <Nowe>

        ' -- <Kart klasycznych> -------------------------------------------------------------------------------
        If Not (IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektKarty24.dat")) Then
            osobyNum = FreeFile()
            ' Each of the three card-project files is created empty when missing and then paired
            ' with its .old file under the same backup rule.
            FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektKarty24.dat", OpenMode.Output)
            FileClose(osobyNum)
        End If
        osobyNum = Nothing
        osobyNum1 = Nothing
        osobyNum = FreeFile()
        ' The record length passed here is also the one used when these project records are
        ' counted and read further down.
        FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektKarty24.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty24))
        osobyNum1 = FreeFile()
        FileOpen(osobyNum1, Application.StartupPath + "\Archiwum\ProjektKarty24.old", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty24))

        ' A size difference with a non-empty ProjektKarty24.dat refreshes ProjektKarty24.old.
        If (FileSystem.LOF(osobyNum) <> FileSystem.LOF(osobyNum1)) And FileSystem.LOF(osobyNum) > 0 Then
            FileClose(osobyNum, osobyNum1)
            Kill(Application.StartupPath + "\Archiwum\ProjektKarty24.old")
            FileCopy(Application.StartupPath + "\Archiwum\ProjektKarty24.dat", Application.StartupPath + "\Archiwum\ProjektKarty24.old")
        Else
            ' Gdy baza ProjektKarty24.dat jest pusta -------------------------------------------------------
            If (FileSystem.LOF(osobyNum) = 0) And (FileSystem.LOF(osobyNum1) > 0) Then
                FileClose(osobyNum, osobyNum1)
                odp = MsgBox("Baza projektów rozkładów Kart klasycznych ProjektKarty24 jest pusta. Czy chcesz ją odtworzyć z kopii zapasowej ProjektKarty24.old ?",
                CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Archiwum numerologiczne")
                If odp = 6 Then
                    FileCopy(Application.StartupPath + "\Archiwum\ProjektKarty24.old", Application.StartupPath + "\Archiwum\ProjektKarty24.dat")
                Else
                    Kill(Application.StartupPath + "\Archiwum\ProjektKarty24.old")
                End If
            Else
                FileClose(osobyNum, osobyNum1)
            End If
        End If
        ' -- </Kart klasycznych> -------------------------------------------------------------------------------

        ' -- <Kart klasycznych> -------------------------------------------------------------------------------
        If Not (IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektKarty32.dat")) Then
            osobyNum = FreeFile()
            ' ProjektKarty32.dat is created empty when missing and then handled like the 24-card
            ' file.
            FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektKarty32.dat", OpenMode.Output)
            FileClose(osobyNum)
        End If
        osobyNum = Nothing
        osobyNum1 = Nothing
        osobyNum = FreeFile()
        FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektKarty32.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty32))
        osobyNum1 = FreeFile()
        FileOpen(osobyNum1, Application.StartupPath + "\Archiwum\ProjektKarty32.old", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty32))

        If (FileSystem.LOF(osobyNum) <> FileSystem.LOF(osobyNum1)) And FileSystem.LOF(osobyNum) > 0 Then
            FileClose(osobyNum, osobyNum1)
            Kill(Application.StartupPath + "\Archiwum\ProjektKarty32.old")
            FileCopy(Application.StartupPath + "\Archiwum\ProjektKarty32.dat", Application.StartupPath + "\Archiwum\ProjektKarty32.old")
        Else
            ' Gdy baza ProjektKarty32.dat jest pusta -------------------------------------------------------
            If (FileSystem.LOF(osobyNum) = 0) And (FileSystem.LOF(osobyNum1) > 0) Then
                FileClose(osobyNum, osobyNum1)
                odp = MsgBox("Baza projektów rozkładów Kart klasycznych ProjektKarty32 jest pusta. Czy chcesz ją odtworzyć z kopii zapasowej ProjektKarty32.old ?",
                CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Archiwum numerologiczne")
                If odp = 6 Then
                    FileCopy(Application.StartupPath + "\Archiwum\ProjektKarty32.old", Application.StartupPath + "\Archiwum\ProjektKarty32.dat")
                Else
                    Kill(Application.StartupPath + "\Archiwum\ProjektKarty32.old")
                End If
            Else
                FileClose(osobyNum, osobyNum1)
            End If
        End If
        ' -- </Kart klasycznych> -------------------------------------------------------------------------------

        ' -- <Kart klasycznych> -------------------------------------------------------------------------------
        If Not (IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektKarty52.dat")) Then
            osobyNum = FreeFile()
            ' ProjektKarty52.dat is created empty when missing and then handled like the other
            ' card projects.
            FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektKarty52.dat", OpenMode.Output)
            FileClose(osobyNum)
        End If
        osobyNum = Nothing
        osobyNum1 = Nothing
        osobyNum = FreeFile()
        FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektKarty52.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty52))
        osobyNum1 = FreeFile()
        FileOpen(osobyNum1, Application.StartupPath + "\Archiwum\ProjektKarty52.old", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty32))

        ' LOF reports bytes, so the record lengths given to the two FileOpen calls do not affect
        ' this size comparison or the copy that follows.
        If (FileSystem.LOF(osobyNum) <> FileSystem.LOF(osobyNum1)) And FileSystem.LOF(osobyNum) > 0 Then
            FileClose(osobyNum, osobyNum1)
            Kill(Application.StartupPath + "\Archiwum\ProjektKarty52.old")
            FileCopy(Application.StartupPath + "\Archiwum\ProjektKarty52.dat", Application.StartupPath + "\Archiwum\ProjektKarty52.old")
        Else
            ' Gdy baza ProjektKarty52.dat jest pusta -------------------------------------------------------
            If (FileSystem.LOF(osobyNum) = 0) And (FileSystem.LOF(osobyNum1) > 0) Then
                FileClose(osobyNum, osobyNum1)
                odp = MsgBox("Baza projektów rozkładów Kart klasycznych ProjektKarty52 jest pusta. Czy chcesz ją odtworzyć z kopii zapasowej ProjektKarty52.old ?",
                CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Archiwum numerologiczne")
                If odp = 6 Then
                    FileCopy(Application.StartupPath + "\Archiwum\ProjektKarty52.old", Application.StartupPath + "\Archiwum\ProjektKarty52.dat")
                Else
                    Kill(Application.StartupPath + "\Archiwum\ProjektKarty52.old")
                End If
            Else
                FileClose(osobyNum, osobyNum1)
            End If
        End If
        ' -- </Kart klasycznych> -------------------------------------------------------------------------------

        osobyNum = FreeFile()
        ' -- <Projekty kart Tarota> ---------------------------------------------------------------------------
        If Not (IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektTarotD.dat")) Then
            osobyNum = FreeFile()
            ' ProjektTarotD, ProjektTarotM and ProjektTarotT each get the same create-if-missing
            ' step and the same backup rule.
            FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektTarotD.dat", OpenMode.Output)
            FileClose(osobyNum)
        End If
        osobyNum = Nothing
        osobyNum1 = Nothing
        osobyNum = FreeFile()
        FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektTarotD.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotD))
        osobyNum1 = FreeFile()
        FileOpen(osobyNum1, Application.StartupPath + "\Archiwum\ProjektTarotD.old", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotD))

        ' The backup is refreshed only when the live file has data and the two byte sizes differ.
        If (FileSystem.LOF(osobyNum) <> FileSystem.LOF(osobyNum1)) And FileSystem.LOF(osobyNum) > 0 Then
            FileClose(osobyNum, osobyNum1)
            Kill(Application.StartupPath + "\Archiwum\ProjektTarotD.old")
            FileCopy(Application.StartupPath + "\Archiwum\ProjektTarotD.dat", Application.StartupPath + "\Archiwum\ProjektTarotD.old")
        Else
            ' Gdy baza ProjektTarotD.dat jest pusta -------------------------------------------------------
            If (FileSystem.LOF(osobyNum) = 0) And (FileSystem.LOF(osobyNum1) > 0) Then
                FileClose(osobyNum, osobyNum1)
                odp = MsgBox("Baza projektów rozkładów kart Tarota ProjektTarotD jest pusta. Czy chcesz ją odtworzyć z kopii zapasowej ProjektTarotD.old ?",
                CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Archiwum numerologiczne")
                If odp = 6 Then
                    FileCopy(Application.StartupPath + "\Archiwum\ProjektTarotD.old", Application.StartupPath + "\Archiwum\ProjektTarotD.dat")
                Else
                    Kill(Application.StartupPath + "\Archiwum\ProjektTarotD.old")
                End If
            Else
                FileClose(osobyNum, osobyNum1)
            End If
        End If
        ' -- </Projekty kart Tarota> --------------------------------------------------------------------------

        ' -- <Projekty kart Tarota> ---------------------------------------------------------------------------
        If Not (IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektTarotM.dat")) Then
            osobyNum = FreeFile()
            FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektTarotM.dat", OpenMode.Output)
            FileClose(osobyNum)
        End If
        osobyNum = Nothing
        osobyNum1 = Nothing
        osobyNum = FreeFile()
        ' Both handles use the ProjektTarotM record length.
        FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektTarotM.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotM))
        osobyNum1 = FreeFile()
        FileOpen(osobyNum1, Application.StartupPath + "\Archiwum\ProjektTarotM.old", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotM))

        If (FileSystem.LOF(osobyNum) <> FileSystem.LOF(osobyNum1)) And FileSystem.LOF(osobyNum) > 0 Then
            FileClose(osobyNum, osobyNum1)
            Kill(Application.StartupPath + "\Archiwum\ProjektTarotM.old")
            FileCopy(Application.StartupPath + "\Archiwum\ProjektTarotM.dat", Application.StartupPath + "\Archiwum\ProjektTarotM.old")
        Else
            ' Gdy baza ProjektTarotM.dat jest pusta -------------------------------------------------------
            If (FileSystem.LOF(osobyNum) = 0) And (FileSystem.LOF(osobyNum1) > 0) Then
                FileClose(osobyNum, osobyNum1)
                odp = MsgBox("Baza projektów rozkładów kart Tarota ProjektTarotM jest pusta. Czy chcesz ją odtworzyć z kopii zapasowej ProjektTarotM.old ?",
                CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Archiwum Tarota")
                If odp = 6 Then
                    FileCopy(Application.StartupPath + "\Archiwum\ProjektTarotM.old", Application.StartupPath + "\Archiwum\ProjektTarotM.dat")
                Else
                    Kill(Application.StartupPath + "\Archiwum\ProjektTarotM.old")
                End If
            Else
                FileClose(osobyNum, osobyNum1)
            End If
        End If
        ' -- </Projekty kart Tarota> --------------------------------------------------------------------------

        ' -- <Projekty kart Tarota> ---------------------------------------------------------------------------
        If Not (IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektTarotT.dat")) Then
            osobyNum = FreeFile()
            FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektTarotT.dat", OpenMode.Output)
            FileClose(osobyNum)
        End If
        osobyNum = Nothing
        osobyNum1 = Nothing
        osobyNum = FreeFile()
        ' Both handles use the ProjektTarotT record length.
        FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektTarotT.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotT))
        osobyNum1 = FreeFile()
        FileOpen(osobyNum1, Application.StartupPath + "\Archiwum\ProjektTarotT.old", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotT))

        If (FileSystem.LOF(osobyNum) <> FileSystem.LOF(osobyNum1)) And FileSystem.LOF(osobyNum) > 0 Then
            FileClose(osobyNum, osobyNum1)
            Kill(Application.StartupPath + "\Archiwum\ProjektTarotT.old")
            FileCopy(Application.StartupPath + "\Archiwum\ProjektTarotT.dat", Application.StartupPath + "\Archiwum\ProjektTarotT.old")
        Else
            ' Gdy baza ProjektTarotT.dat jest pusta -------------------------------------------------------
            If (FileSystem.LOF(osobyNum) = 0) And (FileSystem.LOF(osobyNum1) > 0) Then
                FileClose(osobyNum, osobyNum1)
                odp = MsgBox("Baza projektów rozkładów kart Tarota ProjektTarotT jest pusta. Czy chcesz ją odtworzyć z kopii zapasowej ProjektTarotT.old ?",
                CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Archiwum Tarota")
                If odp = 6 Then
                    FileCopy(Application.StartupPath + "\Archiwum\ProjektTarotT.old", Application.StartupPath + "\Archiwum\ProjektTarotT.dat")
                Else
                    Kill(Application.StartupPath + "\Archiwum\ProjektTarotT.old")
                End If
            Else
                FileClose(osobyNum, osobyNum1)
            End If
        End If
        ' -- </Projekty kart Tarota> --------------------------------------------------------------------------

        ' -- <Projekty Run> -----------------------------------------------------------------------------------
        If Not (IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektRuny.dat")) Then
            osobyNum = FreeFile()
            ' ProjektRuny.dat is created empty when missing, then paired with ProjektRuny.old
            ' under the same rule.
            FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektRuny.dat", OpenMode.Output)
            FileClose(osobyNum)
        End If
        osobyNum = Nothing
        osobyNum1 = Nothing
        osobyNum = FreeFile()
        FileOpen(osobyNum, Application.StartupPath + "\Archiwum\ProjektRuny.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektRuny))
        osobyNum1 = FreeFile()
        FileOpen(osobyNum1, Application.StartupPath + "\Archiwum\ProjektRuny.old", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektRuny))

        ' Same backup rule; the restore prompt below is reached only when ProjektRuny.dat is empty
        ' and ProjektRuny.old is not.
        If (FileSystem.LOF(osobyNum) <> FileSystem.LOF(osobyNum1)) And FileSystem.LOF(osobyNum) > 0 Then
            FileClose(osobyNum, osobyNum1)
            Kill(Application.StartupPath + "\Archiwum\ProjektRuny.old")
            FileCopy(Application.StartupPath + "\Archiwum\ProjektRuny.dat", Application.StartupPath + "\Archiwum\ProjektRuny.old")
        Else
            ' Gdy baza runowa ProjektRuny.dat jest pusta -------------------------------------------------------
            If (FileSystem.LOF(osobyNum) = 0) And (FileSystem.LOF(osobyNum1) > 0) Then
                FileClose(osobyNum, osobyNum1)
                odp = MsgBox("Baza projektów rozkładów run ProjektRuny jest pusta. Czy chcesz ją odtworzyć z kopii zapasowej ProjektRuny.old ?", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Archiwum run")
                If odp = 6 Then
                    FileCopy(Application.StartupPath + "\Archiwum\ProjektRuny.old", Application.StartupPath + "\Archiwum\ProjektRuny.dat")
                Else
                    Kill(Application.StartupPath + "\Archiwum\ProjektRuny.old")
                End If
            Else
                FileClose(osobyNum, osobyNum1)
            End If

        End If
        ' -- </Projekty Run> ----------------------------------------------------------------------------------

        If Not (System.IO.Directory.Exists(Application.StartupPath + "\Obrazy")) Then
            ' The three output folders are created when missing. CreateDirectory also creates any
            ' missing parent folders and does nothing for a folder that already exists.
            System.IO.Directory.CreateDirectory(Application.StartupPath + "\Obrazy")
        End If
        If Not (System.IO.Directory.Exists(Application.StartupPath + "\Obrazy_Pdf")) Then
            System.IO.Directory.CreateDirectory(Application.StartupPath + "\Obrazy_Pdf")
        End If
        If Not (System.IO.Directory.Exists(Application.StartupPath + "\Kopie ekranowe")) Then
            System.IO.Directory.CreateDirectory(Application.StartupPath + "\Kopie ekranowe")
        End If

        osobyNum = Nothing
        osobyNum1 = Nothing
        Dim i As Byte
        Dim i1 As Long
        ' nazwaPlikuPaliny holds the path of the Osoby folder, not a file name; the topic lists
        ' are found by scanning that folder.
        Dim nazwaPlikuPaliny As String = Application.StartupPath + "\Osoby"
        ' Sortowanie tablicy
        If IO.File.Exists(Application.StartupPath + "\Osoby\Osoby.dat") Or
                    IO.File.Exists(Application.StartupPath + "\Osoby\Postaci.dat") Or
                    IO.File.Exists(Application.StartupPath + "\Osoby\Zbiorczy.dat") Then
            ' The listing runs when at least one of the three named lists exists. Otherwise
            ' krytyczny receives a message and Main returns early.
            Dim dateiPfaden As String
            i = 0
            ' GetFiles returns the full path of every file in Osoby. Sorting the paths makes the
            ' numbering in spistemat follow their alphabetical order.
            Dim allDateiPfaden() As String = IO.Directory.GetFiles(nazwaPlikuPaliny)
            Array.Sort(allDateiPfaden)
            For Each dateiPfaden In allDateiPfaden
                ' zet is the file length divided by 238, and a whole-number result means the file
                ' is a whole number of 238-byte blocks. For example, 476 bytes gives 2 and 500
                ' bytes gives 2.1008. An empty file gives 0, which also counts as whole.
                zet = (FileSystem.FileLen(Application.StartupPath + "\Osoby\" + IO.Path.GetFileName(dateiPfaden))) / 238

                ' usunięcie plików .dat lub .old o okresślonej dlugości zerowej
                If IO.Path.GetFileName(dateiPfaden) = ".dat" Or IO.Path.GetFileName(dateiPfaden) = ".old" Then
                    FileSystem.Kill(Application.StartupPath + "\Osoby\" + IO.Path.GetFileName(dateiPfaden))
                ElseIf VB.LCase(IO.Path.GetExtension(dateiPfaden)) = ".dat" And zet = Int(zet) Then
                    ' i is a Byte, so a 256th listed file would overflow and send control to L1.
                    i = i + 1
                    spistemat(i) = IO.Path.GetFileNameWithoutExtension(dateiPfaden)
                ElseIf VB.LCase(IO.Path.GetExtension(dateiPfaden)) = ".old" And zet = 0 Then
                    FileSystem.Kill(Application.StartupPath + "\Osoby\" + IO.Path.GetFileName(dateiPfaden))
                End If

            Next dateiPfaden
            ' spistem holds the number of listed files and bounds every loop over spistemat below.
            spistem = i
            If IO.File.Exists(Application.StartupPath + "\Osoby\Spisy.txt") AndAlso FileSystem.FileLen(Application.StartupPath + "\Osoby\Spisy.txt") > 0 Then
                FileNum = FreeFile()
                FileSystem.FileOpen(FileNum, Application.StartupPath + "\Osoby\Spisy.txt", OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                ' Input reads only the first delimited field of Spisy.txt into slot 0, so any
                ' further values in the file are ignored.
                FileSystem.Input(FileNum, spistemat(0))
                FileSystem.FileClose(FileNum)
                FileNum = Nothing
            Else
                ' A missing or empty Spisy.txt leaves slot 0 empty, which sends control into the
                ' default branch that follows.
                spistemat(0) = Nothing
            End If
            ' When no name is stored, the default is "Osoby" (the Osoby.dat made above), or the
            ' first listed file when konwersZ is set. The default is written back to Spisy.txt so
            ' the next start finds it.
            If spistemat(0) = Nothing Then
                If konwersZ = False Then
                    spistemat(0) = "Osoby"
                Else
                    spistemat(0) = spistemat(1)
                End If
                ' FileNum is 0 when no handle is held, so a new number is fetched only in that
                ' case.
                If FileNum = 0 Then
                    FileNum = FreeFile()
                End If
                ' Output mode replaces Spisy.txt. Print writes the name followed by a line break,
                ' which Input reads back as one field on the next start.
                FileSystem.FileOpen(FileNum, Application.StartupPath + "\Osoby\Spisy.txt", OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
                FileSystem.Print(FileNum, spistemat(0))
                FileSystem.FileClose(FileNum)
                FileNum = Nothing
            Else
                ' The stored name must exactly match one of the listed base names; the match is
                ' case-sensitive. If Spisy.txt says "Osoby" and Osoby.dat was listed, it is kept.
                ' A name whose .dat was removed or failed the length test falls back to the
                ' default, which is written back.
                wyraz = Nothing
                For i1 = 1 To spistem
                    If spistemat(0) = spistemat(i1) Then
                        wyraz = spistemat(0)
                        Exit For
                    End If
                Next i1
                If wyraz = Nothing Then
                    If konwersZ = False Then
                        spistemat(0) = "Osoby"
                    Else
                        spistemat(0) = spistemat(1)
                    End If
                    ' A number still recorded in FileNum is closed before the same number is
                    ' reused for rewriting Spisy.txt.
                    If FileNum > 0 Then
                        FileClose(FileNum)
                    Else
                        FileNum = FreeFile()
                    End If
                    FileSystem.FileOpen(FileNum, Application.StartupPath + "\Osoby\Spisy.txt", OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
                    FileSystem.Print(FileNum, spistemat(0))
                    FileSystem.FileClose(FileNum)
                    FileNum = Nothing
                Else
                    ' wyraz is cleared again so it does not carry a list name into later code that
                    ' reuses it.
                    wyraz = Nothing
                End If
            End If
            ' Each listed .dat that has data is copied over its .old twin on every start. Empty
            ' lists are skipped, so their existing backups are not overwritten by empty files.
            ' bazadat ends up holding the path of the last listed file.
            For i1 = 1 To spistem
                bazadat = Application.StartupPath + "\Osoby\" + spistemat(i1) + ".dat"
                If FileSystem.FileLen(Application.StartupPath + "\Osoby\" + spistemat(i1) + ".dat") > 0 Then
                    FileSystem.FileCopy(Application.StartupPath + "\Osoby\" + spistemat(i1) + ".dat", Application.StartupPath + "\Osoby\" + spistemat(i1) + ".old")
                End If
            Next i1
            spistemOld = spistem
        Else
            krytyczny = "Brak spisów tematycznych (wymagany przynajmniej jeden ze spisów: Osoby.dat, Zbiorczy.dat lub Postaci.dat)"
            ' Returning here skips all remaining setup, so the settings are not read and forma is
            ' never set to "Menu" on this path.
            Exit Sub
        End If

        ' Kart klasycznych ProjektKarty24 -----------------------------------------------------------------------------------
        If IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektKarty24.dat") Then
            ' The record count is the file length divided by the record length, stored in a Short.
            ' VB rounds the Double when converting, so a whole number of records gives an exact
            ' count, e.g. 3 records gives 3.
            ilekart = (FileSystem.FileLen(Application.StartupPath + "\Archiwum\ProjektKarty24.dat") / Len(ProjektKarty24))
            ' ReDim makes slots 0 to ilekart. Records fill slots 1 to ilekart and slot 0 stays
            ' empty; projektK24max keeps the count, which is 0 for an empty file.
            ReDim projektK24(ilekart)
            projektK24max = ilekart
            If ilekart > 0 Then
                kartynum = FreeFile()
                FileOpen(kartynum, Application.StartupPath + "\Archiwum\ProjektKarty24.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty24))

                ' FileGet record numbers start at 1, matching the array slots. The loop counter is
                ' a Byte, so more than 255 records overflow and jump to L1.
                For i = 1 To ilekart
                    FileGet(kartynum, objPK24, i)
                    ProjektKarty24 = objPK24
                    ' Each record is read into objPK24 and copied to ProjektKarty24, and only its
                    ' trimmed ukladkartInfo is kept. After the loop, ProjektKarty24 holds the last
                    ' record read.
                    projektK24(i) = Trim(ProjektKarty24.ukladkartInfo)
                Next i
                FileClose(kartynum)
                kartynum = Nothing
            End If
        End If

        ' Kart klasycznych ProjektKarty32 ------------------------------------------------------------------------------
        If IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektKarty32.dat") Then
            ' Same counting and loading pattern for the 32-card projects, filling projektK32 and
            ' projektK32max.
            ilekart = (FileSystem.FileLen(Application.StartupPath + "\Archiwum\ProjektKarty32.dat") / Len(ProjektKarty32))
            ReDim projektK32(ilekart)
            projektK32max = ilekart
            If ilekart > 0 Then
                kartynum = FreeFile()
                FileOpen(kartynum, Application.StartupPath + "\Archiwum\ProjektKarty32.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty32))

                For i = 1 To ilekart
                    FileGet(kartynum, objPK32, i)
                    ProjektKarty32 = objPK32
                    projektK32(i) = Trim(ProjektKarty32.ukladkartInfo)
                Next i
                FileClose(kartynum)
                kartynum = Nothing
            End If
        End If

        ' Kart klasycznych ProjektKarty52 ------------------------------------------------------------------------------
        If IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektKarty52.dat") Then
            ' Same pattern for the 52-card projects. The record length comes from ProjektKarty52
            ' for both the count and the reads.
            ilekart = (FileSystem.FileLen(Application.StartupPath + "\Archiwum\ProjektKarty52.dat") / Len(ProjektKarty52))
            ReDim projektK52(ilekart)
            projektK52max = ilekart
            If ilekart > 0 Then
                kartynum = FreeFile()
                FileOpen(kartynum, Application.StartupPath + "\Archiwum\ProjektKarty52.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty52))

                For i = 1 To ilekart
                    FileGet(kartynum, objPK52, i)
                    ProjektKarty52 = objPK52
                    projektK52(i) = Trim(ProjektKarty52.ukladkartInfo)
                Next i
                FileClose(kartynum)
                kartynum = Nothing
            End If
        End If

        ' Run ProjektRuny ---------------------------------------------------------------------------------------------
        If IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektRuny.dat") Then
            ' The rune project names go into projektR, with the count in projektRmax.
            ilekart = (FileSystem.FileLen(Application.StartupPath + "\Archiwum\ProjektRuny.dat") / Len(ProjektRuny))
            ReDim projektR(ilekart)
            projektRmax = ilekart
            If ilekart > 0 Then
                kartynum = FreeFile()
                FileOpen(kartynum, Application.StartupPath + "\Archiwum\ProjektRuny.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektRuny))

                For i = 1 To ilekart
                    FileGet(kartynum, objPR, i)
                    ProjektRuny = objPR
                    projektR(i) = Trim(ProjektRuny.ukladkartInfo)
                Next i
                FileClose(kartynum)
                kartynum = Nothing
            End If
        End If

        ' Tarota ProjektTarotDuże -------------------------------------------------------------------------------------
        If IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektTarotD.dat") Then
            ' The three Tarot project files load into projektTD, projektTM and projektTT, each
            ' with its own max count and its own record length.
            ilekart = (FileSystem.FileLen(Application.StartupPath + "\Archiwum\ProjektTarotD.dat") / Len(ProjektTarotD))
            ReDim projektTD(ilekart)
            projektTDmax = ilekart
            If ilekart > 0 Then
                kartynum = FreeFile()
                FileOpen(kartynum, Application.StartupPath + "\Archiwum\ProjektTarotD.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotD))

                For i = 1 To ilekart
                    FileGet(kartynum, objPTD, i)
                    ProjektTarotD = objPTD
                    projektTD(i) = Trim(ProjektTarotD.ukladkartInfo)
                Next i
                FileClose(kartynum)
                kartynum = Nothing
            End If
        End If


        ' Tarota ProjektTarotMałe -------------------------------------------------------------------------------------
        If IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektTarotM.dat") Then
            ' Same pattern for ProjektTarotM.
            ilekart = (FileSystem.FileLen(Application.StartupPath + "\Archiwum\ProjektTarotM.dat") / Len(ProjektTarotM))
            ReDim projektTM(ilekart)
            projektTMmax = ilekart
            If ilekart > 0 Then
                kartynum = FreeFile()
                FileOpen(kartynum, Application.StartupPath + "\Archiwum\ProjektTarotM.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotM))

                For i = 1 To ilekart
                    FileGet(kartynum, objPTM, i)
                    ProjektTarotM = objPTM
                    projektTM(i) = Trim(ProjektTarotM.ukladkartInfo)
                Next i
                FileClose(kartynum)
                kartynum = Nothing
            End If
        End If

        ' Tarota ProjektTarotŚrednie -------------------------------------------------------------------------------------
        If IO.File.Exists(Application.StartupPath + "\Archiwum\ProjektTarotT.dat") Then
            ' Same pattern for ProjektTarotT, again reading through a Byte counter.
            ilekart = (FileSystem.FileLen(Application.StartupPath + "\Archiwum\ProjektTarotT.dat") / Len(ProjektTarotT))
            ReDim projektTT(ilekart)
            projektTTmax = ilekart
            If ilekart > 0 Then
                kartynum = FreeFile()
                FileOpen(kartynum, Application.StartupPath + "\Archiwum\ProjektTarotT.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotT))

                For i = 1 To ilekart
                    FileGet(kartynum, objPTT, i)
                    ProjektTarotT = objPTT
                    projektTT(i) = Trim(ProjektTarotT.ukladkartInfo)
                Next i
                FileClose(kartynum)
                kartynum = Nothing
            End If
        End If

        ' Folder kopi ekranowych ------------------------------------------------------
        If Not (My.Computer.FileSystem.DirectoryExists(Application.StartupPath + "\Kopie ekranowe")) Then
            ' The screen-copy folder is created only when it is missing; CreateDirectory leaves an
            ' existing folder untouched.
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Kopie ekranowe")
        End If
        ''' --------------------------------------------------------------------------

        juld = False
        konwers = False
        ' ng holds 100 two-character cells for 0 to 99 in order, with single digits zero-padded.
        ' The text for n is Mid(ng, 2*n+1, 2); for example, n = 42 takes characters 85 and 86,
        ' giving "42".
        ng = "00010203040506070809101112131415161718192021222324252627282930313233343536373839404142434445464748495051525354555657585960616263646566676869707172737475767778798081828384858687888990919293949596979899"
        ' nd uses the same 100-cell layout, but pads single digits with a space, so n = 7 gives "
        ' 7" where ng gives "07".
        nd = " 0 1 2 3 4 5 6 7 8 9101112131415161718192021222324252627282930313233343536373839404142434445464748495051525354555657585960616263646566676869707172737475767778798081828384858687888990919293949596979899"


        grubosc = 1
        skalaX = 1
        skalaY = 1
        skalaF = 1
        ' hName and hSize are called with "Arial" and 8.5 once the line width and the three scale
        ' factors have been set to 1.
        hName("Arial")
        hSize(8.5!)


        kopia = 0
        kopiaakt = 0

        ' 4·atan(1) equals π. q is π/180, the degrees-to-radians factor, so 30 * q is about
        ' 0.5236.
        pi = 4 * Math.Atan(1)
        q = pi / 180
        copy = "Copyright © 1989-2025 Piotr Nowak & Adam Kowalski, www.ezoteria.example"
        matka = ""
        ToolTip = False
        atrament = Color.Black
        ' barwa starts as the same colour as atrament, black.
        barwa = atrament
        AktForm = 1                                            ' nr aktywnego formularza

        horoskop = "menu"

        ' iDruk_num is reserved before the existence test and closed after it in both branches.
        iDruk_num = FreeFile()
        If IO.File.Exists(Application.StartupPath + "\ustaw.txt") Then
            FileSystem.FileOpen(iDruk_num, Application.StartupPath + "\ustaw.txt", OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            ' Up to 23 fields are read, one per setting slot. If the file ends early, all 23 slots
            ' are overwritten with defaults, including those already read, and the loop stops. So
            ' a 20-line ustaw.txt yields only default values, never a mix.
            For i = 1 To 23

                If FileSystem.EOF(iDruk_num) Then
                    ' These defaults must stay identical to the list used when ustaw.txt is
                    ' missing, since both fill the same 23 slots.
                    For i1 = 1 To 23
                        If i1 = 1 Then
                            iDruk(i1) = "N"
                        ElseIf i1 = 2 Then
                            iDruk(i1) = "S"
                        ElseIf i1 = 3 Then
                            iDruk(i1) = "N"
                        ElseIf i1 = 4 Then
                            iDruk(i1) = "N"
                        ElseIf i1 = 5 Then
                            iDruk(i1) = "C"
                        ElseIf i1 = 6 Then
                            iDruk(i1) = "N"
                        ElseIf i1 = 7 Then
                            iDruk(i1) = "1"
                        ElseIf i1 = 8 Then
                            iDruk(i1) = "D"
                        ElseIf i1 = 9 Then
                            iDruk(i1) = "N"
                        ElseIf i1 = 10 Then
                            iDruk(i1) = "1"
                        ElseIf i1 = 11 Then
                            iDruk(i1) = "3"
                        ElseIf i1 = 12 Then
                            iDruk(i1) = "N"
                        ElseIf i1 = 13 Then
                            iDruk(i1) = "N"
                        ElseIf i1 = 14 Then
                            iDruk(i1) = "V"
                        ElseIf i1 = 15 Then
                            iDruk(i1) = "T"
                        ElseIf i1 = 16 Then
                            iDruk(i1) = "K"
                        ElseIf i1 = 17 Then
                            iDruk(i1) = "T"
                        ElseIf i1 = 18 Then
                            iDruk(i1) = "K"
                        ElseIf i1 = 19 Then
                            iDruk(i1) = "T"
                        ElseIf i1 = 20 Then
                            iDruk(i1) = "T"
                        ElseIf i1 = 21 Then
                            iDruk(i1) = "L"
                        ElseIf i1 = 22 Then
                            iDruk(i1) = "T"
                        ElseIf i1 = 23 Then
                            iDruk(i1) = "T"
                        End If
                    Next i1
                    Exit For
                Else
                    ' Input reads the next delimited field into iDruk(i). The tests below compare
                    ' each slot with whole one-letter strings, so any extra characters make it
                    ' match none of them.
                    FileSystem.Input(iDruk_num, iDruk(i))
                End If
            Next i
        Else
            ' When ustaw.txt is missing, the same defaults are set and ZapiszUstawienia() is
            ' called. Only this branch calls it; the short-file branch does not.
            iDruk(1) = "N"
            iDruk(2) = "S"
            iDruk(3) = "N"
            iDruk(4) = "N"
            iDruk(5) = "C"
            iDruk(6) = "N"
            iDruk(7) = "1"
            iDruk(8) = "D"
            iDruk(9) = "N"
            iDruk(10) = "1"
            iDruk(11) = "3"
            iDruk(12) = "N"
            iDruk(13) = "N"
            iDruk(14) = "V"
            iDruk(15) = "T"
            iDruk(16) = "K"
            iDruk(17) = "T"
            iDruk(18) = "K"
            iDruk(19) = "T"
            iDruk(20) = "T"
            iDruk(21) = "L"
            iDruk(22) = "T"
            iDruk(23) = "T"
            ' ZapiszUstawienia() runs only after all 23 slots have been filled.
            ZapiszUstawienia()
        End If
        FileSystem.FileClose(iDruk_num)
        iDruk_num = Nothing

        ' -- </iDruk>

        wyraz = "1234567891234567891234567813535618899"
        ' The first 36 characters of wyraz go into alf(1) through alf(36), one character per slot.
        ' wyraz is reused later as scratch text.
        For i = 1 To 36
            alf(i) = Mid(wyraz, i, 1)
        Next

        ' Second() of the current time string gives 0 to 59, so sek runs from 0 to 354 in steps of
        ' 6; at 14:05:42 it is 252.
        sek = (Second(TimeString)) * 6

        ' wersja Opisy.txt
        wersjaOpisow()

        ' "S" gives 0.25, "N" gives 1, and any other code, including an empty slot, gives 4. tczas
        ' and tkczas use the same mapping from slots 6 and 9.
        If iDruk(4) = "S" Then
            lczas = 0.25!
        ElseIf iDruk(4) = "N" Then
            lczas = 1
        Else
            lczas = 4
        End If

        ' Only "C" in slot 5 turns moneta_polska off; any other code turns it on. The default "C"
        ' gives False.
        If iDruk(5) = "C" Then
            moneta_polska = False
        Else
            moneta_polska = True
        End If

        If iDruk(6) = "S" Then
            tczas = 0.25!
        ElseIf iDruk(6) = "N" Then
            tczas = 1
        Else
            tczas = 4
        End If

        ' tlo must be assigned before WczytajTlo is called, and tloK before WczytajTloK, so both
        ' loaders see the chosen codes.
        tlo = iDruk(7)
        WczytajTlo()

        taltar = iDruk(8)

        ' Only "M", "D" and "C" set talia; any other code leaves whatever value talia already had.
        If taltar = "M" Then
            talia = "małe"

        ElseIf taltar = "D" Then
            talia = "duże"

        ElseIf taltar = "C" Then
            talia = "cała"

        End If


        If iDruk(9) = "S" Then
            tkczas = 0.25!
        ElseIf iDruk(9) = "N" Then
            tkczas = 1
        Else
            tkczas = 4
        End If

        tloK = iDruk(10)

        WczytajTloK()

        ' talia is shared with the Tarot choice just made. When slot 11 is "2", "3" or "5", it
        ' overwrites that value. With the defaults, slot 8 "D" first gives "duże", then slot 11
        ' "3" gives "32", so talia ends as "32".
        talkar = iDruk(11)
        If talkar = "2" Then
            talia = "24"
        ElseIf talkar = "3" Then
            talia = "32"
        ElseIf talkar = "5" Then
            talia = "52"
        End If

        ' rozrozniaj is True only for "T" in slot 12; the default "N" gives False.
        rozrozniaj = (iDruk(12) = "T") ' rozrozniaj
        ' Only "H" makes orient True; the default "V" and any other code give False. lupOrient
        ' copies the decided value, and orientacja keeps the raw code.
        If iDruk(14) = "H" Then ' orient
            orient = True

        Else
            orient = False
        End If
        ' wydruk schematu znaków
        lupOrient = orient

        orientacja = iDruk(14)

        ' centruj is True only for "T" in slot 15, which is the default.
        centruj = (iDruk(15) = "T")
        If iDruk(16) = "M" Then
            wydruk_mono = True

        Else
            wydruk_mono = False
        End If
        ' A True comparison is -1 in VB, so negating it gives kolor = 1 for "K" and 0 otherwise.
        ' The default "K" gives kolor 1 and wydruk_mono False.
        kolor = -(iDruk(16) = "K")
        kolorek = 1

        ' Visual styles are set here, before any form is shown, because EnableVisualStyles affects
        ' only controls created after it is called. Any code other than "T" switches styles off
        ' through VisualStyleState.
        If iDruk(19) = "T" Then
            stylXP = True
            Application.EnableVisualStyles()
        Else
            stylXP = False
            Application.VisualStyleState = Windows.Forms.VisualStyles.VisualStyleState.NoneEnabled
        End If

        ' zapisPDF is True only for "T" in slot 20.
        If iDruk(20) = "T" Then
            zapisPDF = True
        Else
            zapisPDF = False
        End If

        taliaTarota = iDruk(21)

        ' Codes "P", "L" and "Z" give widths of 100, 103 and 122. Only "L" and "Z" also call
        ' wczytajBitmapyR. Any other code leaves szerokosckart unchanged; the default "L" gives
        ' 103.
        If taliaTarota = "P" Then ' typy kart tarota (small, long, very long)
            szerokosckart = 100
        ElseIf taliaTarota = "L" Then
            szerokosckart = 103
            wczytajBitmapyR()
        ElseIf taliaTarota = "Z" Then
            szerokosckart = 122
            wczytajBitmapyR()
        End If

        wybranaPamiec = Color.FromArgb(255, 192, 192)  ' jasny czerwony
        wybraneDane = Color.FromArgb(192, 192, 255)  ' jasny niebieski
        wybraneMiasta = Color.FromArgb(192, 255, 192)  '  jasny pozielony
        wybranaPamiec_tekst = System.Drawing.Color.Black
        wybraneDane_tekst = System.Drawing.Color.Black
        wybraneMiasta_tekst = System.Drawing.Color.Black

        ' A number still recorded in FileNum is closed. Otherwise a fresh number is reserved, so
        ' either way FileNum ends as a number with no file open on it.
        If FileNum > 0 Then
            FileSystem.FileClose(FileNum)
        Else
            FileNum = FreeFile()
        End If

        ' zaznaczanie bierzącej daty
        y = System.DateTime.Now.Year
        m = System.DateTime.Now.Month
        d = System.DateTime.Now.Day
        g = System.DateTime.Now.Hour
        f = System.DateTime.Now.Minute

        ' horoskop is set to "menu" again just before odczyt() is called.
        horoskop = "menu"
        odczyt()

        wersjaProgramu()
        wersjaOpisow()



        ' wczytajMenu() and the description and layout loaders run only after every setting above
        ' is assigned, in this fixed order.
        wczytajMenu()


        WczytajIcing()
        WczytajRuny()
        WczytajUkładyRun()
        WczytajArkana1()
        WczytajUkłady()
        WczytajArkana2()
        wczytajOpisyTarot()
        WczytajUkłady2()
        WczytajUkłady2a()
        WczytajUkłady2b()
        wczytajKarty()
        wczytajOpisyKarty()
        ' The icon's length is compared with one fixed byte count. Any other length shows the
        ' critical message, sets wyraz to "meta" and calls koniec(). A missing icon makes FileLen
        ' raise instead, which leads to L1.
        If FileSystem.FileLen(Application.StartupPath + "\Ezoteryk.ico") <> 222492 Then
            MsgBox("Brak oryginalnego logo Ezoteryka 2.0", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Logo Ezoteryka 2.0")
            wyraz = "meta"
            koniec()
        End If

        ' forma is set to "Menu" only on the successful path. Exit Sub keeps control from falling
        ' through into the L1 handler.
        forma = "Menu"
        Exit Sub

' The handler has no Resume. Main returns normally with fal = 2 and the error text in bladMain,
' nothing after the failing statement runs, and no exception reaches the caller.
L1:     ' -- Obsługa błędów
        fal = 2
        bladMain = ErrorToString()
    End Sub
End Module
