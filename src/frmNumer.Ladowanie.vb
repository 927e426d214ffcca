' Sets up the numerology form and loads the person it shows. Load fills shared lookup tables,
' reads four fixed-record name files into in-memory arrays, opens the current person list as
' numerNum, and resets the form to mode l0 = 1. Choosing an item in cboNumer reads that person's
' record from numerNum by number and fills the fields of the active mode, then starts that mode's
' calculations. All of this works through module-level variables from Deklar and Proced, so Load
' must run before any selection. Activated sizes the form inside frmEzo, and cboSpisy switches the
' person list the other handlers work on.
Imports System
Imports System.Windows.Forms
Imports System.Math
Imports System.Convert
Imports Ezoteryk.Deklar
Imports Ezoteryk.Proced

Partial Public Class frmNumer
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Load sets up everything the selection handler reads later: the lookup tables, the in-memory
	''' name lists and the open person file numerNum. It ends in mode 1 and, when the form was
	''' started from the archive, chooses that person.
	''' </summary>
	Private Sub frmNumer_Load( _
	ByVal sender As Object, _
	ByVal e As System.EventArgs) Handles MyBase.Load	
		'''*******  NASTĘPNA GRUPA POLECEŃ (DECLARACJA I NADANIE WARTOŚCI
		'''*******  ZMIENNYM OBIEKTOWYM) MUSI BYĆ ZAWSZE UMIESZCZONA W KODZIE FORMULARZA,
		'''*******  W PRZECIWNYM RAZIE PRZY URUCHOMIENIU FORMULARZA Z INNEGO FORMULARZA (np. z formularza startowego FRMEzo)
		'''*******  WYSTĄPI BŁĄD: "Unhandled exception has occured in your application..."!!!!
		MdiParent = frmEzo
		Dim czymOsoba() As TextBox = New TextBox(7) {txtWibra0, _
		txtWibra1, txtWibra2, txtWibra3, txtWibra4, txtWibra5, txtWibra6, _
		txtWibra7}
		Dim lblOsoba() As Label = New Label(7) {lblCyfra0, lblCyfra1, _
		lblCyfra2, lblCyfra3, lblCyfra4, lblCyfra5, lblCyfra6, lblCyfra7}

		Me.MdiParent = frmEzo

		'''**********************     LISTING  *******************************

		ToolTip1.SetToolTip(txtDrogaŻycia, "Wibracja sumy cyfr daty urodzenia")
		ToolTip1.SetToolTip(txtDrogaŻyciaM, "Wibracja sumy cyfr daty urodzenia")
		ToolTip1.SetToolTip(txtDusza, "Wibracja sumy samogłosek imion i nazwisk")
		ToolTip1.SetToolTip(txtRealizacja, "Wibracja sumy spółgłosek imion i nazwisk")
		ToolTip1.SetToolTip(txtCele, "Wibracja sumy liter imion i nazwisk")
		ToolTip1.SetToolTip(txtMoc, "Suma wibracji Drogi Życia i Celów Ekspresji")
		ToolTip1.SetToolTip(txtObecnyPodpis, "Wibracja sumy liter Obecnego Podpisu")
		ToolTip1.SetToolTip(txtPrzyszłość, "Suma wibracji Drogi Życia i Obecnego Podpisu")
		ToolTip1.SetToolTip(txtLiczbaDnia, "Wibracja dnia urodzenia")
		ToolTip1.SetToolTip(txtLiteraImienia, _
		"Wibracja pierwszej litery pierwszego imienia")
		ToolTip1.SetToolTip(txtLiczbaImienia, "Wibracja pierwszego imienia")

		ToolTip1.SetToolTip(txtDU, "Wibracja dnia, miesiąca i roku kalendarzowego")
		ToolTip1.SetToolTip(txtMU, "Wibracja miesiąca i roku kalendarzowego")
		ToolTip1.SetToolTip(txtRU, "Wibracja roku kalendarzowego")
		ToolTip1.SetToolTip(txtDO, "Wibracja dnia i miesiąca kalendarzowego oraz roku osobistego")
		ToolTip1.SetToolTip(txtMO, "Wibracja miesiąca kalendarzowego i roku osobistego")
		ToolTip1.SetToolTip(txtRO, "Wibracja dnia i miesiąca urodzenia (KW) oraz roku kalendarzowego od urodzin do urodzin")
		ToolTip1.SetToolTip(txtPrognoza, "Wibracja daty i czasu kalendarzowego")

		' tabzgo is filled row by row from this 81-digit string: tabzgo(i, j) takes character j +
		' 9*(i-1), so tabzgo(2, 1) is character 10 and tabzgo(9, 9) is character 81.
		litera = "432553542344535424245335335553434553533343324355435335543533424425523233245345335"

		Dim i, j As Short
		For i = 1 To 9
			For j = 1 To 9
				tabzgo(i, j) = Mid$(litera, j + 9 * (i - 1), 1)
			Next j
		Next i

		' litera gets its second value only after the loop, so tabzgo keeps the first string's
		' digits. The new value has 35 characters, as many as alfabet has letters.
		litera = "12345678912345678912345678135356188"

		alfabet = "ABCDEFGHIJKLMNOPQRSTUVWXYZĄĆĘŁŃÓŚŹŻ"
		' The three szablon groups place each Polish letter next to its base letter, so the groups
		' differ from plain alphabet order.
		szablon(1) = "AĄBCĆDEĘFGHI"
		szablon(2) = "JKLŁMNŃOÓPQR"
		szablon(3) = "SŚTUVWXYZŹŻ"

		wyrnum(1) = " osoby, dla której chcesz sporzadzić kartę numerologiczną"
		wyrnum(2) = " osoby, dla której chcesz sporzadzić numer. kartę parnerską"
		wyrnum(3) = " osoby, dla której chcesz sporzadzić tranzyty numerologiczne"
		wyrnum(4) = " osoby, dla której chcesz sporządzić program życia"
		wyrnum(5) = " dziecka, dla którego poszukujesz imion"
		wyrnum(6) = " osoby, dla której chcesz dobrać podpis lub pseudonim"
		wyrnum(7) = " osoby, dla której chcesz dobrać imię bierzmowania"
		wyrnum(9) = " osoby, dla której chcesz sporządzić trójkąt marsylianski"


		dureacel(1) = "731832437797718729819483898"
		dureacel(2) = "19191112313437" & _
		"1382922393933314977178988189999"
		dureacel(3) = "731832729819663887898"
		dureacel(4) = "191123134639911922393933314189369999"
		dureacel(5) = "731437797718729832898819"
		dureacel(6) = "191123911922134988189369999"
		dureacel(7) = "191123933134371911922393314977178189999"
		dureacel(8) = "191134189922123314178369919999"
		dureacel(9) = "731832718729819"

		' wibrasam(n, k) writes each choice of k digits from 1 to n as a k-digit group, in rising
		' order. For example, wibrasam(4, 2) holds 12 13 14 23 24 34, the six pairs from four. For
		' k = 1 and k = n the string is the same, read as n one-digit groups or as one n-digit
		' group. The & joins only split literals, and groups run across them: "1231" & "2413" &
		' "4234" reads 123 124 134 234.
		wibrasam(1, 1) = "1"

		wibrasam(2, 1) = "12"
		wibrasam(2, 2) = "12"

		wibrasam(3, 1) = "123"
		wibrasam(3, 2) = "1213" & "23"
		wibrasam(3, 3) = "123"

		wibrasam(4, 1) = "1234"
		wibrasam(4, 2) = "1213" & "1423" & "2434"
		wibrasam(4, 3) = "1231" & "2413" & "4234"
		wibrasam(4, 4) = "1234"

		wibrasam(5, 1) = "12345"
		wibrasam(5, 2) = "12131415232425343545"
		wibrasam(5, 3) = "123124125134135145234235245345"
		wibrasam(5, 4) = "1234" & "12351245134523" & _
		"45"
		wibrasam(5, 5) = "12345"

		wibrasam(6, 1) = "123456"
		wibrasam(6, 2) = "1213141516" & "232425" & _
		"2634353645465" & "6"
		wibrasam(6, 3) = "123124125126134135136145146156234235236245246256345346356456"
		wibrasam(6, 4) = "123412351236124512461256134513461356145623452346235624563456"
		wibrasam(6, 5) = "123451234612356124561345623456"
		wibrasam(6, 6) = "123456"

		wibrasam(7, 1) = "1234567"
		wibrasam(7, 2) = "12131415161723242526" & "273435363745" & _
		"46475657" & "67"

		wibrasam(7, 3) = "123124125126127134135136137145146147156157167234235236237245246247256257267345346347356357367456457467567"
		wibrasam(7, 4) = "12341235123612371245124612471256125712671345134613471356135713671456145714671567234523462347235623572367245624572467256734563457346735674567"
		wibrasam(7, 5) = "123451234612347123561235712367124561245712467125671345613457134671356714567234562345723467235672456734567"
		wibrasam(7, 6) = "123456123457123467123567124567134567" & _
		"234567"
		wibrasam(7, 7) = "1234567"

		wibrasam(8, 1) = "12345678"
		wibrasam(8, 2) = "121314151617182324252627283435" & _
		"36373845464748565758676878"
		wibrasam(8, 3) = "123124125126127128134135136137138145146147148156157158167168178234235236237238245246247248256257258267268278345346347348356357358367368378456457458467468478567568578678"
		wibrasam(8, 4) = "1234" & _
		"1235" & _
		"1236" & _
		"1237" & _
		"1238" & _
		"1245" & _
		"1246" & _
		"1247" & _
		"1248" & _
		"1256" & _
		"1257" & _
		"1258" & _
		"1267" & _
		"1268" & _
		"1278" & _
		"1345" & _
		"1346" & _
		"1347" & _
		"1348" & _
		"1356" & _
		"1357" & _
		"1358" & _
		"1367" & _
		"1368" & _
		"1378" & _
		"1456" & _
		"1457" & _
		"1458" & _
		"1467" & _
		"1468" & _
		"1478" & _
		"1567" & _
		"1568" & _
		"1578" & _
		"1678" & _
		"2345" & _
		"2346" & _
		"2347" & _
		"2348" & _
		"2356" & _
		"2357" & _
		"2358" & _
		"2367" & _
		"2368" & _
		"2378" & _
		"2456" & _
		"2457" & _
		"2458" & _
		"2467" & _
		"2468" & _
		"2478" & _
		"2567" & _
		"2568" & _
		"2578" & _
		"2678" & _
		"3456" & _
		"3457" & _
		"3458" & _
		"3467" & _
		"3468" & _
		"3478" & _
		"3567" & _
		"3568" & _
		"3578" & _
		"3678" & _
		"4567" & _
		"4568" & _
		"4578" & _
		"4678" & _
		"5678"

		wibrasam(8, 5) = "1234512346123471234812356123571235812367123681237812456124571245812467124681247812567125681257812678134561345713458134671346813478135671356813578136781456714568145781467815678234562345723458234672346823478235672356823578236782456724568245782467825678345673456834578346783567845678"

		wibrasam(8, 6) = "123456123457123458123467123468123478123567123568123578123678124567124568124578124678125678134567134568134578134678135678145678234567234568234578234678235678245678345678"

		wibrasam(8, 7) = "12345671234568123457812346781235678124567813456782345678"
		wibrasam(8, 8) = "12345678"


		' The record count is the file length divided by the fixed 14-byte record size, so 1400
		' bytes give 100 records. Records are read from number 1, so row 0 and column 0 of imie_m
		' stay unused. Column 1 takes the name and column 2 its number field, both trimmed of
		' padding.
		LastIm = CShort(FileLen(Application.StartupPath & "\Numerologia\Imiona_m.dat") / 14)
		ReDim imie_m(LastIm, 2)
		' A file number kept from an earlier load of the form is closed and reused. The first
		' time, FreeFile supplies the number.
		If Imiona_mNum = 0 Then Imiona_mNum = FreeFile() Else FileClose(Imiona_mNum)
		FileOpen(Imiona_mNum, Application.StartupPath & "\Numerologia\Imiona_m.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)

		For i = 1 To LastIm
			FileGet(Imiona_mNum, objYM, i)
			Imiona_m = objYM
			imie_m(i, 1) = Trim(Imiona_m.imie)
			imie_m(i, 2) = Trim(Imiona_m.liczba)
		Next

		' This follows the same pattern as the male list, using Imiona_kNum and imie_k.
		LastIk = CShort(FileLen(Application.StartupPath & "\Numerologia\Imiona_k.dat") / 14)
		ReDim imie_k(LastIk, 2)
		If Imiona_kNum = 0 Then Imiona_kNum = FreeFile() Else FileClose(Imiona_kNum)
		FileOpen(Imiona_kNum, Application.StartupPath & "\Numerologia\Imiona_k.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)
		For i = 1 To LastIk
			FileGet(Imiona_kNum, objYK, i)
			Imiona_k = objYK
			imie_k(i, 1) = Trim(Imiona_k.imie)
			imie_k(i, 2) = Trim(Imiona_k.liczba)
		Next

		' The confirmation-name files have 16-byte records with a third field, ranga, which goes
		' into column 3.
		LastImb = CShort(FileLen(Application.StartupPath & "\Numerologia\Bierzmo_m.dat") / 16)
		ReDim bierz_m(LastImb, 3)
		If Bierzmo_mNUm = 0 Then Bierzmo_mNUm = FreeFile() Else FileClose(Bierzmo_mNUm)
		FileOpen(Bierzmo_mNUm, Application.StartupPath & "\Numerologia\Bierzmo_m.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 16)

		For i = 1 To LastImb
			FileGet(Bierzmo_mNUm, objBM, i)
			Bierzmo_m = objBM
			bierz_m(i, 1) = Trim(Bierzmo_m.imie)
			bierz_m(i, 2) = Trim(Bierzmo_m.liczba)
			bierz_m(i, 3) = Trim(Bierzmo_m.ranga)
		Next

		LastIkb = CShort(FileLen(Application.StartupPath & "\Numerologia\Bierzmo_k.dat") / 16)
		ReDim bierz_k(LastIkb, 3)

		' FormClosed does not close these two files or numerNum, so this Else branch is what
		' closes them when the form opens again.
		If Bierzmo_kNum = 0 Then Bierzmo_kNum = FreeFile() Else FileClose(Bierzmo_kNum)
		FileOpen(Bierzmo_kNum, Application.StartupPath & "\Numerologia\Bierzmo_k.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 16)
		For i = 1 To LastIkb
			FileGet(Bierzmo_kNum, objBK, i)
			Bierzmo_k = objBK
			bierz_k(i, 1) = Trim(Bierzmo_k.imie)
			bierz_k(i, 2) = Trim(Bierzmo_k.liczba)
			bierz_k(i, 3) = Trim(Bierzmo_k.ranga)
		Next

		If numerNum = 0 Then numerNum = FreeFile() Else FileClose(numerNum)
		' Each person record is 238 bytes. The same size divides the file length for the count
		' below. The list opened is the current one, spistemat(0).
		bazadat = Application.StartupPath & "\Osoby\" & spistemat(0) & ".dat"
		FileOpen(numerNum, bazadat, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)

		' Person records are read by number, from 1 up to OstatniRecord. ObecnyRecord starts at
		' the first record until a person is chosen.
		OstatniRecord = CShort(FileLen(bazadat) / 238)
		ObecnyRecord = 1

		' numerWczyt = 0 marks cboNumer as not yet filled. The DropDown handler fills it on first
		' opening, and until then the combo only shows this caption.
		numerWczyt = 0
		cboNumer.Text = "alfabetyczny spis danych numerologicznych"

		SchowajOsobęNum()
		''' imiona żeńskie i męskie które wczytane raz pozostają w RAMie do rozpatrzenia
		txtPłeć.Text = "m"
		WczytajImiona()
		txtPłeć.Text = "k"
		WczytajImiona()
		txtPłeć.Text = vbNullString
		DataZm1.Text = vbNullString
		DataZm2.Text = vbNullString
		fraPrognoza.Visible = False
		fraLiczby.Visible = True
		' l0 is the mode the other handlers branch on. Mode 1 goes with the individual chart
		' option checked next, and ustawFormę then arranges the form.
		l0 = 1
		optKartaIndywidualna.Checked = True
		ustawFormę()
		' Opened by Odtwórz of the archive (frmEzo.Odtworz marks it with odkryj): the person chosen there,
		' record CurrentRecord of the current list, is chosen from cboNumer as a user would choose it.
		If odkryj = "archiwum" Then
			odkryj = Nothing
			' The list is filled before the search because the match is made against its item
			' texts. Setting SelectedIndex raises SelectedIndexChanged, which loads the record.
			' The loop checks every item, so the last match stays chosen. For example,
			' CurrentRecord 12 compares the last 5 characters of each item with " [12]".
			WczytSpisNumer() : numerWczyt = 1
			For i = 0 To cboNumer.Items.Count - 1
				If Strings.Right(cboNumer.Items(i).ToString, Len(CurrentRecord.ToString) + 3) = " [" & CurrentRecord.ToString & "]" Then cboNumer.SelectedIndex = i
			Next
		End If
	End Sub
	
	Private Sub cboNumer_DropDown( _
	ByVal sender As Object, _
	ByVal e As System.EventArgs) Handles cboNumer.DropDown
		' This fills cboNumer only on the first opening, because cboSpisy and the archive path set
		' numerWczyt themselves after filling it.
		If numerWczyt = 0 Then WczytSpisNumer() : numerWczyt = 1

	End Sub	
	
	Private Sub cboNumer_GotFocus( _
	ByVal sender As Object, _
	ByVal e As System.EventArgs) Handles cboNumer.GotFocus
		If numerWczyt = 0 Then txtInfo.Text = "Wczytaj spis danych numerologicznych" _
		Else txtInfo.Text = "Wybierz osobę z numerologicznego spisu lub " & _
		"wybierz przycisk Nowe Dane"
	
	End Sub	
	
	Private Sub cboNumer_SelectedIndexChanged( _
	ByVal sender As Object, _
	ByVal e As System.EventArgs) Handles cboNumer.SelectedIndexChanged
		
		' The previous person's fields are hidden first, so an empty or caption selection leaves
		' the form blank apart from the beep.
		SchowajOsobęNum()
		If cboNumer.Text = vbNullString Or Mid(cboNumer.Text, 2, 17) = _
		"alfabetyczny spis" Then Beep() : Exit Sub

		' The record number is taken from the "[n]" ending of the item text. For "Osoba [123]" the
		' last 7 characters are "a [123]", and the first 6 of those are "a [123". Characters
		' before "[" are dropped, then "[" itself, leaving "123". The "[" must fall within the
		' last 7 characters, so numbers of up to five digits are read.
		num = Mid(Strings.Right(cboNumer.Text, 7), 1, 6)
		Do While Strings.Left(num, 1) <> "["
		num = Strings.Right(num, Len(num) - 1)
		Loop

		ObecnyRecord = Strings.Right(num, Len(num) - 1)
		FileGet(numerNum, objN, ObecnyRecord)
		Numerol = objN

		' Mode 5 uses only sex, birth date and surname. The n0 left by each ObliczNumerBis(i) call
		' is summed into n2, passed to numereczek through n1, and the resulting n1 is shown after
		' the surname as l3 before Metoda1 or Metoda2 runs. wyraz, as lewuj leaves it, is what
		' gets summed and shown.
		If l0 = 5 Then
			txtPłećM.Text = Numerol.Plec
			DataM.Value = New Date(Numerol.Rok1, Numerol.Miesiac1, Numerol.Dzien1)
			txtNazwiskoM.Text = Trim(Numerol.Nazwisko1)

			n2 = 0
			'''*** SUMA NUMERÓW LITER NAZWISKA
			wyraz = Trim(txtNazwiskoM.Text)
			lewuj()

			Dim i As Short
			For i = 1 To Len(wyraz)
				ObliczNumerBis(i)
				n2 += n0
			Next
			n1 = n2
			numereczek()
			l3 = n1
			txtNazwiskoM.Text = wyraz & Space(2) & l3.ToString
			If optMetoda2.Checked Then
				Metoda2()
			Else
				Metoda1()
			End If
		ElseIf l0 = 7 Then
			txtPłećI.Text = Numerol.Plec
			DataI.Value = New Date(Numerol.Rok1, Numerol.Miesiac1, Numerol.Dzien1)
			txtImię1I.Text = Trim(Numerol.Imie1)
			txtImię2I.Text = Trim(Numerol.Imie2)
			txtNazwiskoI.Text = Trim(Numerol.Nazwisko1)
		Else
			txtPłeć.Text = Numerol.Plec
			Data.Value = New Date(Numerol.Rok1, Numerol.Miesiac1, Numerol.Dzien1)
			txtImię1.Text = Trim(Numerol.Imie1)
			txtImię2.Text = Trim(Numerol.Imie2)
			txtImię3.Text = Trim(Numerol.Imie3)
			txtNazwisko.Text = Trim(Numerol.Nazwisko1)
			txtNazwisko2.Text = Trim(Numerol.Nazwisko2)
			txtNazwisko3.Text = Trim(Numerol.Nazwisko3)
			' A later surname's date is built only when the surname and all three date parts are
			' non-blank, because New Date needs numbers. Otherwise the picker is cleared and
			' hidden. chkNazw1 is shown only in mode 4.
			If txtNazwisko2.Text <> vbNullString And _
			Trim(Numerol.Rok2) <> vbNullString And _
			Trim(Numerol.Miesiac2) <> vbNullString And _
			Trim(Numerol.Dzien2) <> vbNullString _
			Then
				DataZm1.Value = New Date(Numerol.Rok2, Numerol.Miesiac2, Numerol.Dzien2)
				DataZm1.Visible = True
				lblDataZm1.Visible = True
				chkNazw1.Visible = l0 = 4
			Else
				DataZm1.Text = vbNullString
				DataZm1.Visible = False
				lblDataZm1.Visible = False
				chkNazw1.Visible = False
			End If
			If txtNazwisko3.Text <> vbNullString And _
			Trim(Numerol.Rok3) <> vbNullString And _
			Trim(Numerol.Miesiac3) <> vbNullString And _
			Trim(Numerol.Dzien3) <> vbNullString _
			Then
				DataZm2.Value = New Date(Numerol.Rok3, Numerol.Miesiac3, Numerol.Dzien3)
				DataZm2.Visible = True
				lblDataZm2.Visible = True
				chkNazw2.Visible = l0 = 4
			Else
				DataZm2.Text = vbNullString
				DataZm2.Visible = False
				lblDataZm2.Visible = False
				chkNazw2.Visible = False
			End If
			txtPodpis.Text = Trim(Numerol.Podpis)


			' Each character of Akturo and Uzywka is converted to a Boolean for its checkbox, so
			' it must be a number, with 0 leaving the box clear. Pseudo uses only its first and
			' last characters.
			chkAkt1.Checked = Mid(Numerol.Akturo, 1, 1)
			chkAkt2.Checked = Mid(Numerol.Akturo, 2, 1)
			chkAkt3.Checked = Mid(Numerol.Akturo, 3, 1)
			chkAkt4.Checked = Mid(Numerol.Akturo, 4, 1)
			chkAkt5.Checked = Mid(Numerol.Akturo, 5, 1)
			chkAkt6.Checked = Mid(Numerol.Akturo, 6, 1)

			chkUży1.Checked = Mid(Numerol.Uzywka, 1, 1)
			chkUży2.Checked = Mid(Numerol.Uzywka, 2, 1)
			chkUży3.Checked = Mid(Numerol.Uzywka, 3, 1)
			chkUży4.Checked = Mid(Numerol.Uzywka, 4, 1)
			chkUży5.Checked = Mid(Numerol.Uzywka, 5, 1)
			chkUży6.Checked = Mid(Numerol.Uzywka, 6, 1)

			chkPseudo1.Checked = Strings.Left(Numerol.Pseudo, 1)
			chkPseudo2.Checked = Strings.Right(Numerol.Pseudo, 1)

			' d, m and y take the birth date just before WyświetlNumer is called. Mode 7 does the
			' same below from DataI.
			d = Data.Value.Day
			m = Data.Value.Month
			y = Data.Value.Year
			WyświetlNumer()
			txtInfo.Text = cmdWykreślKartęNum.Text
			' In mode 2 the hint speaks of several chosen persons.
			If l0 = 2 Then
				txtInfo.Text = txtInfo.Text & " dla wybranych osób"
			Else
				txtInfo.Text = txtInfo.Text & " dla wybranej osoby"
			End If
		End If

		' Mode 3 falls into the Else branch above, so ro, mo and dzo run after the person's fields
		' are filled and WyświetlNumer has been called.
		If l0 = 3 Then
			ro()
			mo()
			dzo()
		ElseIf l0 = 7 Then
			d = DataI.Value.Day
			m = DataI.Value.Month
			y = DataI.Value.Year
			WyświetlNumer()
			' The option button chooses between DobierzBierzmo and PrzeglądBazy, and the hint in
			' txtInfo matches the chosen path.
			If optDobierzBierzmo.Checked Then
				DobierzBierzmo()
				txtInfo.Text = "Wybierz oczekiwaną Liczbę Duszy, " & _
				"Liczbę Realizacji i Cele Ekspresji osoby"
			Else
				PrzeglądBazy()
				txtInfo.Text = "Dobierz imię bierzmowania osoby ze spisu " & _
				"imion świętych i / lub błogosławionych"
			End If
		End If
		
	End Sub	

	''' <summary>
	''' The form fills the parent's area from its top-left corner, slightly smaller than frmEzo.
	''' forma is set before the size changes so that the Resize layout runs for them.
	''' </summary>
	Private Sub frmNumer_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		Left = 0
		Top = 0
		' Resize lays the form out only while forma is "Numer".
		forma = "Numer"
		Height = frmEzo.Height - 43
		Width = frmEzo.Width - 20
		wczytajNumerlLocal()
		' The topic lists of the Osoby folder, found at the program's start.
		If cboSpisy.Items.Count = 0 Then
			' cboSpisy is filled only once. Entries start at spistemat(1) because index 0 holds
			' the current list's name.
			For i As Short = 1 To spistem
				cboSpisy.Items.Add(spistemat(i))
			Next
		End If
	End Sub

	Private Sub frmNumer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Resize leaves the closed form alone, and the name lists opened in Load are closed.
		forma = Nothing
		FileClose(Imiona_mNum, Imiona_kNum)
	End Sub

	Private Sub cboSpisy_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSpisy.SelectedIndexChanged
		' The chosen topic list becomes the current one (koniec writes it to Spisy.txt) and its persons
		' go to cboNumer. ustawFormę decides again whether the chart is offered for this list.
		spistemat(0) = cboSpisy.Text
		SchowajOsobęNum()
		' The persons of the list chosen before go: an empty list leaves cboNumer as WczytSpisNumer finds it.
		cboNumer.Items.Clear()
		WczytSpisNumer()
		' numerWczyt = 1 keeps the DropDown handler from reading the list again.
		numerWczyt = 1
		ustawFormę()
	End Sub

End Class
