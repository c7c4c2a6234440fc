' Connects the DPFO2024 pages of this edit form to the edited data object, one method per page,
' DPFOBstrana01 to DPFOBstrana04. Each line hands a control and a property name string to
' BindXpoTextEdit, BindXpoDateEdit or BindXpoCheckEdit. Amount and count fields then get a display
' mask through SetFormat. Each control is bound once across the four methods, and no method uses
' another's result. The property string "S01r01DIC" is bound to one control on each page, so all
' four controls point at the same property. No method here reads, computes or checks values;
' moving data between controls and properties is left to the binding helpers.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU
	Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Private Methods - DPFO2024"

	''' <summary>
	''' Binds the first page of the form: the year and date header, then the S01 rows 01 to 28.
	''' Text, date and check edits each go through their own helper, so a control must be passed to
	''' the helper that matches its editor type.
	''' </summary>
	Private Sub DPFOBstrana01()
		Dim rok As String = CType(AplikaciaData, AplikaciaDataEcosun).Rok

		'XtraTabPage1
		Me.BindXpoTextEdit(BTextEditRokPriznania, "RokPriznania")

		' A date editor goes through BindXpoDateEdit, not BindXpoTextEdit, so the helper can
		' handle the property's date type; switching the editor type of this control means
		' switching the helper too.
		Me.BindXpoDateEdit(BDateEditDatumPriznaniaDodat, "DatumPriznaniaDodat")

		'B02
		'XtraTabPage3
		Me.BindXpoTextEdit(BTextEditS01R01DIC, "S01r01DIC")
		Me.BindXpoDateEdit(BDateEditS01r02datumNarodenia, "S01r02datumNarodenia")
		Me.BindXpoTextEdit(BTextEditS01R03SkNaceStr, "S01r03SkNaceStr")
		Me.BindXpoTextEdit(BTs01r03HlavnaCinnost, "S01r03HlavnaCinnost")
		Me.BindXpoTextEdit(BTs01r04priezvisko, "S01r04Priezvisko")
		Me.BindXpoTextEdit(BTs01r05Meno, "S01r05Meno")
		Me.BindXpoTextEdit(BTs01r06TitulPred, "S01r06Titul")
		Me.BindXpoTextEdit(BTs01r06TitulZa, "s01r06TitulZa")
		Me.BindXpoTextEdit(BTs01r07ulica, "S01r07Ulica")
		Me.BindXpoTextEdit(BTs01R08supisneCislo, "S01r08SupisneCislo")
		Me.BindXpoTextEdit(BTs01R09psc, "S01r09psc")
		Me.BindXpoTextEdit(BTs01r10obecDanovnika, "S01r10obecDanovnika")
		Me.BindXpoTextEdit(BTs01r11stat, "S01r11stat")
		' The two S01 flags are bound as check edits, so their properties are expected to hold
		' on/off values rather than text.
		Me.BindXpoCheckEdit(BChs01_nerezident, "S01_nerezident")
		Me.BindXpoCheckEdit(BChs01_prepojenie, "S01_prepojenie")

		' Rows 14 to 28 follow the same pattern as rows 04 to 11: one text edit per property, with
		' names and property strings kept in step row by row.
		Me.BindXpoTextEdit(BTs01r14ulica, "S01r14Ulica")
		Me.BindXpoTextEdit(BTs01r15supisneCislo, "S01r15SupisneCislo")
		Me.BindXpoTextEdit(BTs01r16psc, "S01r16psc")
		Me.BindXpoTextEdit(BTs01r17obec, "S01r17obec")
		Me.BindXpoTextEdit(BTs01r18priezvisko, "S01r18Priezvisko")
		Me.BindXpoTextEdit(BTs01r19meno, "S01r19Meno")
		Me.BindXpoTextEdit(BTs01r20titulPred, "S01r20Titul")
		Me.BindXpoTextEdit(BTs01r20titulZa, "s01r20TitulZa")
		Me.BindXpoTextEdit(BTs01r21rodneCislo, "S01r21rodneCislo")
		Me.BindXpoTextEdit(BTs01r21rodneCisloZa, "s01r21rodneCisloZa")
		Me.BindXpoTextEdit(BTs01r22ulica, "S01r22Ulica")
		Me.BindXpoTextEdit(BTs01R23supisneCislo, "S01r23SupisneCislo")
		Me.BindXpoTextEdit(BTs01r24psc, "S01r24psc")
		Me.BindXpoTextEdit(BTs01R25obec, "S01r25obec")
		Me.BindXpoTextEdit(BTs01r26stat, "S01r26stat")
		Me.BindXpoTextEdit(BTs01r27telefon, "S01r27telefon")
		Me.BindXpoTextEdit(BTs01r28email, "S01r28email")
		'XtraTabPage3
	End Sub

	''' <summary>
	''' Binds the second page: the page's copy of the S01r01DIC field, the S02 rows 29 to 34a, and
	''' their masks. Masks are set right after the matching bind, so each formatted control's bind
	''' and SetFormat calls sit together.
	''' </summary>
	Private Sub DPFOBstrana02()
		' A second control on the same S01r01DIC property as page one, so that value appears on
		' this page as well.
		Me.BindXpoTextEdit(BTs02dic, "S01r01DIC")
		Me.BindXpoCheckEdit(BCs02r29poberalDochodok, "S02r29poberalDochodok")
		Me.BindXpoTextEdit(BCs02r30sumaDochodku, "S02r30sumaDochodku")
		' The mask shows two fixed decimals and uses spaces between digit groups. The same mask
		' string is repeated for every amount field in this file, so changing how amounts look
		' means editing each copy.
		BCs02r30sumaDochodku.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BTs02r31manzelMeno, "S02r31manzelMeno")
		Me.BindXpoTextEdit(BTs02r31manzelRC, "S02r31manzelRC")
		Me.BindXpoTextEdit(BTs02r31manzelRCza, "s02r31manzelRCza")
		Me.BindXpoCheckEdit(BCs02r32manzelUplatnujem, "S02r32manzelUplatnujem")
		Me.BindXpoTextEdit(BCs02r32manzelPrijmy, "S02r32manzelPrijmy")
		BCs02r32manzelPrijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs02r32manzelMesiace, "S02r32manzelMesiace")
		' "#0" gives a whole number with at least one digit and no decimals, so a zero count still
		' shows as 0 rather than an empty box.
		BCs02r32manzelMesiace.SetFormat("#0")

		' Rows 33_1 to 33_4 form four blocks of the same shape: a name, two identifier parts, a
		' Rok flag and twelve flags R01 to R12. When editing one block, keep the suffix in the
		' control name and in the property string the same, because nothing links them but the
		' literal text.
		Me.BindXpoTextEdit(BTs02r33_1meno, "S02r33_1meno")
		Me.BindXpoTextEdit(BTs02r33_1RcPred, "S02r33_1RcPred")
		Me.BindXpoTextEdit(BTs02r33_1RcZa, "S02r33_1RcZa")
		Me.BindXpoCheckEdit(BCs02r33_1rok, "S02r33_1Rok")
		Me.BindXpoCheckEdit(BCs02r33_1R01, "S02r33_1R01")
		Me.BindXpoCheckEdit(BCs02r33_1r02, "S02r33_1R02")
		Me.BindXpoCheckEdit(BCs02r33_1r03, "S02r33_1R03")
		Me.BindXpoCheckEdit(BCs02r33_1r04, "S02r33_1R04")
		Me.BindXpoCheckEdit(BCs02r33_1r05, "S02r33_1R05")
		Me.BindXpoCheckEdit(BCs02r33_1r06, "S02r33_1R06")
		Me.BindXpoCheckEdit(BCs02r33_1r07, "S02r33_1R07")
		Me.BindXpoCheckEdit(BCs02r33_1r08, "S02r33_1R08")
		Me.BindXpoCheckEdit(BCs02r33_1r09, "S02r33_1R09")
		Me.BindXpoCheckEdit(BCs02r33_1r10, "S02r33_1R10")
		Me.BindXpoCheckEdit(BCs02r33_1r11, "S02r33_1R11")
		Me.BindXpoCheckEdit(BCs02r33_1r12, "S02r33_1R12")
		Me.BindXpoTextEdit(BTs02r33_2meno, "S02r33_2meno")
		Me.BindXpoTextEdit(BTs02r33_2RcPred, "S02r33_2RcPred")
		Me.BindXpoTextEdit(BTs02r33_2RcZa, "S02r33_2RcZa")
		Me.BindXpoCheckEdit(BCs02r33_2rok, "S02r33_2Rok")
		Me.BindXpoCheckEdit(BCs02r33_2R01, "S02r33_2R01")
		Me.BindXpoCheckEdit(BCs02r33_2r02, "S02r33_2R02")
		Me.BindXpoCheckEdit(BCs02r33_2r03, "S02r33_2R03")
		Me.BindXpoCheckEdit(BCs02r33_2r04, "S02r33_2R04")
		Me.BindXpoCheckEdit(BCs02r33_2r05, "S02r33_2R05")
		Me.BindXpoCheckEdit(BCs02r33_2r06, "S02r33_2R06")
		Me.BindXpoCheckEdit(BCs02r33_2r07, "S02r33_2R07")
		Me.BindXpoCheckEdit(BCs02r33_2r08, "S02r33_2R08")
		Me.BindXpoCheckEdit(BCs02r33_2r09, "S02r33_2R09")
		Me.BindXpoCheckEdit(BCs02r33_2r10, "S02r33_2R10")
		Me.BindXpoCheckEdit(BCs02r33_2r11, "S02r33_2R11")
		Me.BindXpoCheckEdit(BCs02r33_2r12, "S02r33_2R12")
		Me.BindXpoTextEdit(BTs02r33_3meno, "S02r33_3meno")
		Me.BindXpoTextEdit(BTs02r33_3RcPred, "S02r33_3RcPred")
		Me.BindXpoTextEdit(BTs02r33_3RcZa, "S02r33_3RcZa")
		Me.BindXpoCheckEdit(BCs02r33_3rok, "S02r33_3Rok")
		Me.BindXpoCheckEdit(BCs02r33_3r01, "S02r33_3R01")
		Me.BindXpoCheckEdit(BCs02r33_3r02, "S02r33_3R02")
		Me.BindXpoCheckEdit(BCs02r33_3r03, "S02r33_3R03")
		Me.BindXpoCheckEdit(BCs02r33_3r04, "S02r33_3R04")
		Me.BindXpoCheckEdit(BCs02r33_3r05, "S02r33_3R05")
		Me.BindXpoCheckEdit(BCs02r33_3r06, "S02r33_3R06")
		Me.BindXpoCheckEdit(BCs02r33_3r07, "S02r33_3R07")
		Me.BindXpoCheckEdit(BCs02r33_3r08, "S02r33_3R08")
		Me.BindXpoCheckEdit(BCs02r33_3r09, "S02r33_3R09")
		Me.BindXpoCheckEdit(BCs02r33_3r10, "S02r33_3R10")
		Me.BindXpoCheckEdit(BCs02r33_3r11, "S02r33_3R11")
		Me.BindXpoCheckEdit(BCs02r33_3r12, "S02r33_3R12")
		Me.BindXpoTextEdit(BTs02r33_4meno, "S02r33_4meno")
		Me.BindXpoTextEdit(BTs02r33_4RcPred, "S02r33_4RcPred")
		Me.BindXpoTextEdit(BTs02r33_4RcZa, "S02r33_4RcZa")
		Me.BindXpoCheckEdit(BCs02r33_4rok, "S02r33_4Rok")
		Me.BindXpoCheckEdit(BCs02r33_4R01, "S02r33_4R01")
		Me.BindXpoCheckEdit(BCs02r33_4r02, "S02r33_4R02")
		Me.BindXpoCheckEdit(BCs02r33_4r03, "S02r33_4R03")
		Me.BindXpoCheckEdit(BCs02r33_4r04, "S02r33_4R04")
		Me.BindXpoCheckEdit(BCs02r33_4r05, "S02r33_4R05")
		Me.BindXpoCheckEdit(BCs02r33_4r06, "S02r33_4R06")
		Me.BindXpoCheckEdit(BCs02r33_4r07, "S02r33_4R07")
		Me.BindXpoCheckEdit(BCs02r33_4r08, "S02r33_4R08")
		Me.BindXpoCheckEdit(BCs02r33_4r09, "S02r33_4R09")
		Me.BindXpoCheckEdit(BCs02r33_4r10, "S02r33_4R10")
		Me.BindXpoCheckEdit(BCs02r33_4r11, "S02r33_4R11")
		Me.BindXpoCheckEdit(BCs02r33_4r12, "S02r33_4R12")


		' These two S02r33 flags belong to the row as a whole, not to any of the four blocks
		' above.
		Me.BindXpoCheckEdit(BCs02r33_a, "S02r33_a")
		Me.BindXpoCheckEdit(BCs02r33_uplatnujem, "S02r33_uplatnujem")


		' Row 34 repeats the block shape used in rows 33_1 to 33_4 for one more entry. It adds
		' three more flags and a separate amount field, S02r34aZakladDane.
		Me.BindXpoTextEdit(BTs02r34meno, "S02r34meno")
		Me.BindXpoTextEdit(BTs02r34RcPred, "S02r34RcPred")
		Me.BindXpoTextEdit(BTs02r34RcZa, "S02r34RcZa")
		Me.BindXpoCheckEdit(BCs02r34Rok, "S02r34Rok")
		Me.BindXpoCheckEdit(BCs02r34r01, "S02r34R01")
		Me.BindXpoCheckEdit(BCs02r34r02, "S02r34R02")
		Me.BindXpoCheckEdit(BCs02r34r03, "S02r34R03")
		Me.BindXpoCheckEdit(BCs02r34r04, "S02r34R04")
		Me.BindXpoCheckEdit(BCs02r34r05, "S02r34R05")
		Me.BindXpoCheckEdit(BCs02r34r06, "S02r34R06")
		Me.BindXpoCheckEdit(BCs02r34r07, "S02r34R07")
		Me.BindXpoCheckEdit(BCs02r34r08, "S02r34R08")
		Me.BindXpoCheckEdit(BCs02r34r09, "S02r34R09")
		Me.BindXpoCheckEdit(BCs02r34r10, "S02r34R10")
		Me.BindXpoCheckEdit(BCs02r34r11, "S02r34R11")
		Me.BindXpoCheckEdit(BCs02r34r12, "S02r34R12")
		Me.BindXpoCheckEdit(BCs02r34podalaDP, "S02r34podalaDP")
		Me.BindXpoCheckEdit(BCs02r34rocneZuctovanie, "S02r34rocneZuctovanie")
		Me.BindXpoCheckEdit(BCs02r34zakladDane, "S02r34zakladDane")

		Me.BindXpoTextEdit(BCs02r34azakladDane, "S02r34aZakladDane")
		BCs02r34azakladDane.SetFormat("## ### ### ##0.00")
	End Sub

	''' <summary>
	''' Binds the third page: the page's S01r01DIC copy, the S03 rows 35 to 38, and the thirteen-row
	''' table. Amount fields are masked with two decimals and the month count with "#0".
	''' </summary>
	Private Sub DPFOBstrana03()
		Me.BindXpoTextEdit(BTs03dic, "S01r01DIC")

		Me.BindXpoCheckEdit(BCs03r35danovyBonus, "S03r35danovyBonus")
		Me.BindXpoTextEdit(BCs03r35zaplateneUroky, "S03r35zaplateneUroky")
		BCs03r35zaplateneUroky.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03r35mesiace, "S03r35mesiace")
		BCs03r35mesiace.SetFormat("#0")
		' The only date editor on this page, so it goes through BindXpoDateEdit like the header
		' date on page one.
		Me.BindXpoDateEdit(BDs03r35datumUveru, "S03r35datumUveru")

		' The property strings use a three-digit row form such as "S03r036" while the control
		' names use two digits. The property string is what the binding uses, so it must be kept
		' exactly as written.
		Me.BindXpoTextEdit(BCs03r36, "S03r036")
		BCs03r36.SetFormat("## ### ### ##0.00")

		Me.BindXpoTextEdit(BCs03r36a, "S03r036a")
		BCs03r36a.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03r37, "S03r037")
		BCs03r37.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03r38, "S03r038")
		BCs03r38.SetFormat("## ### ### ##0.00")

		'tabulka na prvej strane Ukoncena cinnost v roku Sumarizacny prehled o prijmoch vydavkoch
		Me.BindXpoTextEdit(BCs03tab1r01prijmy, "S03tab1r01prijmy")
		' The table has thirteen rows, r01 to r13. Each row has a prijmy and a vydavky amount, and
		' each amount gets its own bind and mask. Adding a row means adding both pairs with
		' matching suffixes.
		BCs03tab1r01prijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r01vydavky, "S03tab1r01vydavky")
		BCs03tab1r01vydavky.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r02prijmy, "S03tab1r02prijmy")
		BCs03tab1r02prijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r02vydavky, "S03tab1r02vydavky")
		BCs03tab1r02vydavky.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r03prijmy, "S03tab1r03prijmy")
		BCs03tab1r03prijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r03vydavky, "S03tab1r03vydavky")
		BCs03tab1r03vydavky.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r04prijmy, "S03tab1r04prijmy")
		BCs03tab1r04prijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r04vydavky, "S03tab1r04vydavky")
		BCs03tab1r04vydavky.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r05prijmy, "S03tab1r05prijmy")
		BCs03tab1r05prijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r05vydavky, "S03tab1r05vydavky")
		BCs03tab1r05vydavky.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r06prijmy, "S03tab1r06prijmy")
		BCs03tab1r06prijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r06vydavky, "S03tab1r06vydavky")
		BCs03tab1r06vydavky.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r07prijmy, "S03tab1r07prijmy")
		BCs03tab1r07prijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r07vydavky, "S03tab1r07vydavky")
		BCs03tab1r07vydavky.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r08prijmy, "S03tab1r08prijmy")
		BCs03tab1r08prijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r08vydavky, "S03tab1r08vydavky")
		BCs03tab1r08vydavky.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r09prijmy, "S03tab1r09prijmy")
		BCs03tab1r09prijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r09vydavky, "S03tab1r09vydavky")
		BCs03tab1r09vydavky.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r10prijmy, "S03tab1r10prijmy")
		BCs03tab1r10prijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r10vydavky, "S03tab1r10vydavky")
		BCs03tab1r10vydavky.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r11prijmy, "S03tab1r11prijmy")
		BCs03tab1r11prijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r11vydavky, "S03tab1r11vydavky")
		BCs03tab1r11vydavky.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r12prijmy, "S03tab1r12prijmy")
		BCs03tab1r12prijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r12vydavky, "S03tab1r12vydavky")
		BCs03tab1r12vydavky.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r13prijmy, "S03tab1r13prijmy")
		BCs03tab1r13prijmy.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs03tab1r13vydavky, "S03tab1r13vydavky")
		BCs03tab1r13vydavky.SetFormat("## ### ### ##0.00")

	End Sub

	''' <summary>
	''' Binds the fourth page: the page's S01r01DIC copy, the S04 option flags, one insurance amount
	''' and two tables of start and end amounts. Every amount on this page uses the same two-decimal
	''' mask.
	''' </summary>
	Private Sub DPFOBstrana04()


		Me.BindXpoTextEdit(BTs04DIC, "S01r01DIC")

		' The six S04 flags are bound one by one to their own properties. Nothing here makes them
		' exclusive, so any mix of them can be ticked unless the data object or binding code
		' limits it.
		Me.BindXpoCheckEdit(BCs04mikrodanovnik, "S04mikrodanovnik")
		Me.BindXpoCheckEdit(BCs04vydavkyPar6ods12, "S04vydavkyPar6ods12")
		Me.BindXpoCheckEdit(BCs04vydavkyPar6ods3, "S04vydavkyPar6ods3")
		Me.BindXpoCheckEdit(BCs04vydavkyPar6ods4, "S04vydavkyPar6ods4")
		Me.BindXpoCheckEdit(BCs04vydavkyPercPar6ods12, "S04vydavkyPercPar6ods12")
		Me.BindXpoCheckEdit(BCs04vydavkyPercPar6ods4, "S04vydavkyPercPar6ods4")

		Me.BindXpoTextEdit(BCs04poistne, "S04poistne")
		BCs04poistne.SetFormat("## ### ### ##0.00")
		' Four more independent flags. They pair the uplatnujem and ukoncujem options with the
		' Par6ods12 and Par6ods34 variants, one property each.
		Me.BindXpoCheckEdit(BCs04uplatnujemKRPar6ods12, "S04uplatnujemKRPar6ods12")
		Me.BindXpoCheckEdit(BCs04uplatnujemKRPar6ods34, "S04uplatnujemKRPar6ods34")
		Me.BindXpoCheckEdit(BCs04ukoncujemKRPar6ods12, "S04ukoncujemKRPar6ods12")
		Me.BindXpoCheckEdit(BCs04ukoncujemKRPar6ods34, "S04ukoncujemKRPar6ods34")

		' Table 1a has five rows, r01 to r05, each with a zaciatok and a koniec amount, and every
		' cell is bound and masked on its own. A new row needs both cells added the same way.
		Me.BindXpoTextEdit(BCs04tab1ar01zaciatok, "S04tab1ar01zaciatok")
		BCs04tab1ar01zaciatok.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs04Tab1ar01koniec, "S04tab1ar01koniec")
		BCs04Tab1ar01koniec.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs04tab1ar02zaciatok, "S04tab1ar02zaciatok")
		BCs04tab1ar02zaciatok.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs04tab1ar02koniec, "S04tab1ar02koniec")
		BCs04tab1ar02koniec.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs04tab1ar03zaciatok, "S04tab1ar03zaciatok")
		BCs04tab1ar03zaciatok.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs04tab1ar03koniec, "S04tab1ar03koniec")
		BCs04tab1ar03koniec.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs04tab1ar04zaciatok, "S04tab1ar04zaciatok")
		BCs04tab1ar04zaciatok.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs04tab1ar04koniec, "S04tab1ar04koniec")
		BCs04tab1ar04koniec.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs04tab1ar05zaciatok, "S04tab1ar05zaciatok")
		BCs04tab1ar05zaciatok.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs04tab1ar05koniec, "S04tab1ar05koniec")
		BCs04tab1ar05koniec.SetFormat("## ### ### ##0.00")
		' Table 1b repeats the table 1a layout with only two rows, r01 and r02. It uses its own
		' property strings with the tab1b prefix.
		Me.BindXpoTextEdit(BCs04tab1br01zaciatok, "S04tab1br01zaciatok")
		BCs04tab1br01zaciatok.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs04tab1br01koniec, "S04tab1br01koniec")
		BCs04tab1br01koniec.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs04tab1br02zaciatok, "S04tab1br02zaciatok")
		BCs04tab1br02zaciatok.SetFormat("## ### ### ##0.00")
		Me.BindXpoTextEdit(BCs04tab1br02koniec, "S04tab1br02koniec")
		BCs04tab1br02koniec.SetFormat("## ### ### ##0.00")

	End Sub

#End Region

End Class
End Namespace
