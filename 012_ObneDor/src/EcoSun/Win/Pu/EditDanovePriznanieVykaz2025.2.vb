' Sets up an editor form for a `tDanovePriznanieVykaz` object. Only the constructor that takes
' parameters runs `InitProperties`. That method binds form controls to the object's properties by
' name, page by page, and gives numeric fields display formats. It fills empty period dates from
' the application year and turns stored enum values into check-box states. It then calls
' `InitPanels` and, if the object is locked, switches the form to view mode.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2025
	Inherits ObneDor.Fw.Win._frmEditDetail

	''' <summary>
	''' Declared `WithEvents`, so these calculator editors can be wired to handler methods through
	''' `Handles` clauses.
	''' </summary>
	Friend WithEvents BCr10s1 As bCalcEdit
	Friend WithEvents BCr9s2 As bCalcEdit
	Friend WithEvents BCr8s2 As bCalcEdit
	Friend WithEvents BCr8s1 As bCalcEdit
	Friend WithEvents BCr7s2 As bCalcEdit
	Friend WithEvents BCr7s1 As bCalcEdit
	Friend WithEvents BCr6s2 As bCalcEdit
	Friend WithEvents BCr6s1 As bCalcEdit
	Friend WithEvents BCr5s2 As bCalcEdit
	Friend WithEvents BCr5s1 As bCalcEdit
	Friend WithEvents BCr9s1 As bCalcEdit
	Friend WithEvents BCs04r1071 As bCalcEdit

	''' <summary>
	''' Typed access to `EditObject`. The `CType` cast throws `InvalidCastException` if the object
	''' is of another type and returns `Nothing` when `EditObject` is `Nothing`.
	''' </summary>
	Public ReadOnly Property EditObjectDP As tDanovePriznanieVykaz
		Get
			Return CType(EditObject, tDanovePriznanieVykaz)
		End Get
	End Property

	''' <summary>
	''' This constructor only builds the controls. It never calls `InitProperties`, so the form has
	''' no bindings and no defaults.
	''' </summary>
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call.

	End Sub
	''' <summary>
	''' The base constructor gets the parameters first. `InitProperties` then runs after
	''' `InitializeComponent`, because it binds controls that `InitializeComponent` creates and
	''' reads `EditObject`.
	''' </summary>
	Public Sub New(ByVal EDP As EditDetailParametre)
		MyBase.New(EDP)

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call.
		InitProperties()
	End Sub
#Region " Inicializacia "
	Private Sub InitProperties()
		' Set before any binding call in this method.
		ErrorProviderDisabled = True
		BindXpoTextEdit(BTextEditPopis, "Popis")
		BindXpoTextEdit(ButtonEditCestaNaUlozenieXML, "CestaNaUlozenieXML")

		' Each page method binds only its own controls. Several pages bind a control to the same
		' `S01r01DIC` property, so all of them show one value. The empty-date defaults are written
		' inside `DPPOstrana01`, so they happen during this sequence.
		DPPOstrana01()
		DPPOstrana02()
		DPPOstrana03()
		DPPOstrana04()
		DPPOstrana05()
		DPPOstrana06()
		DPPOstrana07()
		DPPOstrana08()
		DPPOstrana09()
		DPPOstrana10()
		DPPOstrana11()
		DPPOstrana12()
		DPPOstrana13VynosyDlhopisy()
		DPPOstrana13()
		DPPOstrana14()
		DPPOstrana15()
		DPPOstrana16()
		DPPOstrana17()
		DPPOstrana18()

		' When an overpayment refund is stored, the payment method picks exactly one of the two
		' method boxes. `Poštovou_poukážkou` checks the postal box, and every other enum value
		' checks the account box.
		If CType(EditObject, tDanovePriznanieVykaz).VratitPreplatok = True Then
			BChs13ziadamPreplatok.Checked = True
			If CType(EditObject, tDanovePriznanieVykaz).S13sposobPlatby = eDppoSposobPlatby.Poštovou_poukážkou Then
				BChs13ziadamPoukazkou.Checked = True
				BChs13ziadamUcet.Checked = False
			Else
				BChs13ziadamPoukazkou.Checked = False
				BChs13ziadamUcet.Checked = True
			End If
			' Fills a missing refund date with the current date and time. This changes the object
			' itself, not just the display.
			If EditObjectDP.S13datumPreplatok.IsEmpty Then EditObjectDP.S13datumPreplatok = Date.Now
		Else
			' When no refund is stored, all three boxes are cleared and any refund date is reset
			' to `Nothing`, so no stale date stays on the object.
			BChs13ziadamPreplatok.Checked = False
			BChs13ziadamPoukazkou.Checked = False
			BChs13ziadamUcet.Checked = False
			EditObjectDP.S13datumPreplatok = Nothing
		End If

		' Maps the three known `DruhDanovehoPriznania` values onto three check boxes, with at most
		' one checked. Any other value leaves all three unchecked.
		If CType(EditObject, tDanovePriznanieVykaz).DruhDanovehoPriznania = eDppoDruhPriznania.Daňové_priznanie Then
			BCheckEditDruhDP1.Checked = True
			BCheckEditDruhDPopr.Checked = False
			BCheckEditDruhDPdod.Checked = False
		ElseIf CType(EditObject, tDanovePriznanieVykaz).DruhDanovehoPriznania = eDppoDruhPriznania.Opravné_daňové_priznanie Then
			BCheckEditDruhDP1.Checked = False
			BCheckEditDruhDPopr.Checked = True
			BCheckEditDruhDPdod.Checked = False
		ElseIf CType(EditObject, tDanovePriznanieVykaz).DruhDanovehoPriznania = eDppoDruhPriznania.Dodatočné_daňové_priznanie Then
			BCheckEditDruhDP1.Checked = False
			BCheckEditDruhDPopr.Checked = False
			BCheckEditDruhDPdod.Checked = True
		Else
			BCheckEditDruhDP1.Checked = False
			BCheckEditDruhDPopr.Checked = False
			BCheckEditDruhDPdod.Checked = False
		End If

		' Runs only after every binding, default and check-box state above has been set.
		InitPanels()

		' Locking is checked last. Any defaults written above are already on the object, even when
		' the form opens as read-only.
		If CType(EditObject, tDanovePriznanieVykaz).Zamknute Then EditMod = ObneDor.Fw.Win.EditMod.View
	End Sub
	Private Sub DPPOstrana01()

		BindXpoDateEdit(BDateEditDatumDpOd, "DatumPriznaniaOd")
		BindXpoDateEdit(BDateEditDatumDpDo, "DatumPriznaniaDo")

		' The year comes from the application data as a string. `CDate` parses the joined text
		' using the current culture. For example, `rok` = "2025" gives "01.01.2025" and
		' "31.12.2025", which a day.month.year culture reads as the first and last day of that
		' year.
		Dim rok As String = CType(AplikaciaData, AplikaciaDataEcosun).Rok()
		' Only empty dates are replaced, so a period already saved on the object is kept.
		If EditObjectDP.DatumPriznaniaOd.IsEmpty Then EditObjectDP.DatumPriznaniaOd = CDate("01.01." & rok)
		If EditObjectDP.DatumPriznaniaDo.IsEmpty Then EditObjectDP.DatumPriznaniaDo = CDate("31.12." & rok)
		BindXpoTextEdit(BTextEditB01DIC, "S01r01DIC")
		BindXpoTextEdit(BTextEdit02ico, "S01r02ICO")
		BindXpoTextEdit(BTextEdit03forma1, "S01r03PravnaForma1")
		BindXpoTextEdit(BTextEdit03forma2, "S01r03PravnaForma2")
		BindXpoTextEdit(BTextEdit04sknace, "S01r04SkNaceStr")

		BindXpoTextEdit(BTs01r04cinnost, "S01r04HlavnaCinnost")
		BindXpoTextEdit(BTs01r05obchodneMeno, "S01r05ObchodneMeno")
		BindXpoTextEdit(BTs01r06ulica, "S01r06UlicaDanovnika")
		BindXpoTextEdit(BTs01R07supis, "S01r07SupisneCislo")
		BindXpoTextEdit(BTs01R08psc, "S01r08psc")
		BindXpoTextEdit(BTs01r09obec, "S01r09obecDanovnika")
		BindXpoTextEdit(BTs01r10stat, "S01r10stat")
		BindXpoTextEdit(BTs01r11telefon, "S01r11telefon")
		BindXpoTextEdit(BTs01r12email, "S01r12email")

		' Each of these check boxes is bound to its own Boolean-style property. No check box here
		' depends on another.
		BindXpoCheckEdit(BChs01_uplatnujemPar17, "S01_uplatnujemPar17")
		BindXpoCheckEdit(BChs01_ukoncujemPar17, "S01_ukoncujemUplatPar17")
		BindXpoCheckEdit(BChs01_obmedzenie, "S01_obmedzenie")
		BindXpoCheckEdit(BChs01_zapocitanieLicencie, "S01_zapocitaniePar46")
		BindXpoCheckEdit(BChs01_prepojenie, "S01_prepojenie")
		BindXpoCheckEdit(BChs01_somPlatitel, "S01_somPlatitel")
		BindXpoCheckEdit(BChs01_polLicencie, "S01_polLicencie")
		BindXpoCheckEdit(BChs01_uplatOslobodenia, "S01_uplatOslobodenie")
		BindXpoCheckEdit(BChs01_obrat500tis, "S01_rocnyObrat")
		BindXpoCheckEdit(BChs01_polMinDan, "S01_polMinDan")
		BindXpoCheckEdit(BChs01_neplatitMinDan, "S01_neplatenieMinDan")
		BindXpoCheckEdit(BChs01_zapocitanieMinDan, "S01_zapocitanieMinDan")


		' These address controls are bound to properties separate from the `S01r06`–`S01r10` set
		' above.
		BindXpoTextEdit(BTs01r13ulica, "S01r13UlicaPrevadzky")
		BindXpoTextEdit(BTs01R14supis, "S01r14supisneCislo")
		BindXpoTextEdit(BTs01r15psc, "S01r15psc")
		BindXpoTextEdit(BTs01R16obec, "S01r16obec")
		BindXpoTextEdit(BCs01R17pocet, "S01r17pocetPrevadzkarni")
		BCs01R17pocet.SetFormat("###0.00")

	End Sub
	Private Sub DPPOstrana02()
		' This control is bound to the same property as `BTextEditB01DIC`, so the identifier
		' appears on this page too.
		BindXpoTextEdit(BTs02dic, "S01r01DIC")
		BindXpoTextEdit(BCS02r100, "S02r100")
		' Each amount field gets its binding first and its display pattern right after. Amounts
		' use digit groups separated by literal spaces with two decimal places.
		BCS02r100.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r110, "S02r110")
		BCs02r110.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r130, "S02r130")
		BCs02r130.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r140, "S02r140")
		BCs02r140.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r150, "S02r150")
		BCs02r150.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r170, "S02r170")
		BCs02r170.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r180, "S02r180")
		BCs02r180.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r200, "S02r200")
		BCs02r200.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r210, "S02r210")
		BCs02r210.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r220, "S02r220")
		BCs02r220.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r230, "S02r230")
		BCs02r230.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r240, "S02r240")
		BCs02r240.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r250, "S02r250")
		BCs02r250.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r260, "S02r260")
		BCs02r260.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r270, "S02r270")
		BCs02r270.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r280, "S02r280")
		BCs02r280.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r290, "S02r290")
		BCs02r290.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r300, "S02r300")
		BCs02r300.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r301, "S02r301")
		BCs02r301.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r302, "S02r302")
		BCs02r302.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r303, "S02r303")
		BCs02r303.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs02r304, "S02r304")
		BCs02r304.SetFormat("## ### ### ##0.00")
	End Sub
	Private Sub DPPOstrana03()
		' The identifier is bound again so this page also shows it.
		BindXpoTextEdit(BTs03dic, "S01r01DIC")
		BindXpoTextEdit(BCs03r305, "S03r305")
		BCs03r305.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r306, "S03r306")
		BCs03r306.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r307, "S03r307")
		BCs03r307.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r308, "S03r308")
		BCs03r308.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r310, "S03r310")
		BCs03r310.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r320, "S03r320")
		BCs03r320.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r330, "S03r330")
		BCs03r330.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r400, "S03r400")
		BCs03r400.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r410, "S03r410")
		BCs03r410.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r500, "S03r500")
		BCs03r500.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r501, "S03r501")
		BCs03r501.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r502, "S03r502")
		BCs03r502.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r503, "S03r503")
		BCs03r503.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r510, "S03r510")
		BCs03r510.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r550, "S03r550")
		' Unlike the amount fields around it, this field uses a whole-number pattern with no
		' decimal places.
		BCs03r550.SetFormat("#0")
		BindXpoTextEdit(BCs03r560, "S03r560")
		BCs03r560.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r600, "S03r600")
		BCs03r600.SetFormat("## ### ### ##0.00")
		' This row has a free-text field bound to `S03r610ulavaNaDani`, next to the numeric
		' `S03r610` field bound on the following line.
		BindXpoTextEdit(BTs03r610text, "S03r610ulavaNaDani")
		BindXpoTextEdit(BCs03r610, "S03r610")
		BCs03r610.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r700, "S03r700")
		BCs03r700.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r710, "S03r710")
		BCs03r710.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r800, "S03r800")
		BCs03r800.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r900, "S03r900")
		' Another whole-number pattern, with one space-separated thousands group instead of two
		' decimals.
		BCs03r900.SetFormat("# ##0")
		BindXpoTextEdit(BCs03r910, "S03r910")
		BCs03r910.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(BCs03r920, "S03r920")
		BCs03r920.SetFormat("## ### ### ##0.00")
		' Last binding of this page. Everything from `S03r305` to here uses the same amount
		' pattern, except the two whole-number fields noted above.
		BindXpoTextEdit(BCs03r1000, "S03r1000")
		BCs03r1000.SetFormat("## ### ### ##0.00")
	End Sub
#End Region

End Class
End Namespace
