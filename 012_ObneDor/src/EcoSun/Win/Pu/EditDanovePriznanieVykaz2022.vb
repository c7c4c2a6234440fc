' Sets up an edit form for a `tDanovePriznanieVykaz` record. Each control is tied to a named
' property of the edited object through the base form's `BindXpoTextEdit`, `BindXpoDateEdit` and
' `BindXpoCheckEdit` helpers. Only the constructor that takes `EditDetailParametre` runs
' `InitProperties`. That routine binds the description and XML path, calls the page routines in
' page order, and then sets the overpayment checkboxes by hand from the object's state. Page 1
' also fills empty return-period dates from the application year. Most amount controls get a
' grouped, two-decimal display mask right after binding.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2022
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Typed view of the base form's `EditObject`. `CType` throws `InvalidCastException` if the
    ''' form was opened on an object of another type.
    ''' </summary>
    Public ReadOnly Property EditObjectDP As tDanovePriznanieVykaz
        Get
            Return CType(EditObject, tDanovePriznanieVykaz)
        End Get
    End Property

#Region " Constructors & Initialization "

	''' <summary>
	''' Runs only the designer setup. No binding or default-filling happens on this path.
	''' </summary>
	Public Sub New()
		MyBase.New()
		' This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	''' <summary>
	''' The parameters go to the base class first, and the bindings run only after
	''' `InitializeComponent`, because every `Bind*` call needs the designer-created controls to
	''' exist.
	''' </summary>
	Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
		MyBase.New(EDP)
		' This call is required by the Windows Form Designer.
		InitializeComponent()
		Call InitProperties()
	End Sub

	''' <summary>
	''' Order matters here. Bindings and field defaults come first, then the manual checkbox state,
	''' and `InitPanels` runs last so it starts after both are in place.
	''' </summary>
	Private Sub InitProperties()
		ErrorProviderDisabled = True
		' poznamka
		BindXpoTextEdit(Me.BTextEditPopis, "Popis")
		BindXpoTextEdit(Me.ButtonEditCestaNaUlozenieXML, "CestaNaUlozenieXML")
		' Page routines run in page order. Pages 2 to 5 each bind their own header textbox to the
		' same `S01r01DIC` property, so one stored value shows on every page.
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
		DPPOstrana13()
		DPPOstrana14()
		DPPOstrana15()
		DPPOstrana16()
		DPPOstrana17()
		' The three overpayment checkboxes are not bound and are derived here. With
		' `VratitPreplatok` true, the refund box is checked and `S13sposobPlatby` picks the
		' method: postal order checks only the postal box, and any other value checks only the
		' account box. With it false, all three are cleared.
		If CType(EditObject, tDanovePriznanieVykaz).VratitPreplatok Then
			BChs13ziadamPreplatok.Checked = True
			If CType(EditObject, tDanovePriznanieVykaz).S13sposobPlatby = eDppoSposobPlatby.Poštovou_poukážkou Then
				BChs13ziadamPoukazkou.Checked = True
				BChs13ziadamUcet.Checked = False
			Else
				BChs13ziadamPoukazkou.Checked = False
				BChs13ziadamUcet.Checked = True
			End If
			' The refund date is filled with the current moment only when it is empty, so a date
			' already stored is kept.
			If EditObjectDP.S13datumPreplatok.IsEmpty Then EditObjectDP.S13datumPreplatok = Date.Now
		Else
			BChs13ziadamPreplatok.Checked = False
			BChs13ziadamPoukazkou.Checked = False
			BChs13ziadamUcet.Checked = False
			' When no refund is requested, the refund date is reset to `Date.MinValue` even if one
			' was stored before.
			EditObjectDP.S13datumPreplatok = Date.MinValue
		End If
		' Called only after the checkbox states above are settled.
		InitPanels()
	End Sub


	' RIADKOVE SPOJOVATKO ZA MESACE
	Private napocet As Boolean = False


#End Region

#Region " STRANA 1, Podania a zapocitania proti preplatkom "
	''' <summary>
	''' Binds page 1: the return period, taxpayer identification, legal form, activity, address and
	''' contact fields, the declaration checkboxes, and the establishment address and count.
	''' </summary>
	Private Sub DPPOstrana01()
		BindXpoDateEdit(BDateEditDatumDpOd, "DatumPriznaniaOd")
		BindXpoDateEdit(BDateEditDatumDpDo, "DatumPriznaniaDo")

		' `Rok()` supplies the year as text for the default period. For example, "2022" yields
		' 01.01.2022 to 31.12.2022. `CType` from `String` to `Date` parses with the current
		' culture, so these day-first dotted strings need a culture that reads them that way.
		Dim d As String = CType(AplikaciaData, AplikaciaDataEcosun).Rok()
		' Each default is applied only when the date is empty, so a saved record keeps its own
		' period. The bindings are made before these assignments.
		If EditObjectDP.DatumPriznaniaOd.isEmpty Then EditObjectDP.DatumPriznaniaOd = CType("01.01." & d, Date)
		If EditObjectDP.DatumPriznaniaDo.isEmpty Then EditObjectDP.DatumPriznaniaDo = CType("31.12." & d, Date)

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
		' Flag checkboxes bound directly to `Boolean` properties. Unlike the refund boxes, these
		' need no manual syncing.
		BindXpoCheckEdit(BChs01_uplatnujemPar17, "S01_uplatnujemPar17")
		BindXpoCheckEdit(BChs01_ukoncujemPar17, "S01_ukoncujemUplatPar17")
		BindXpoCheckEdit(BChs01_obmedzenie, "S01_obmedzenie")
		BindXpoCheckEdit(BChs01_zapocitanieLicencie, "S01_zapocitaniePar46")

		BindXpoCheckEdit(BChs01_prepojenie, "S01_prepojenie")
		BindXpoCheckEdit(BChs01_somPlatitel, "S01_somPlatitel")
		BindXpoCheckEdit(BChs01_polLicencie, "S01_polLicencie")
		BindXpoCheckEdit(BChs01_uplatOslobodenia, "S01_uplatOslobodenie")
		BindXpoCheckEdit(BChs01_obrat500tis, "S01_rocnyObrat")

		BindXpoTextEdit(BTs01r13ulica, "S01r13UlicaPrevadzky")
		BindXpoTextEdit(BTs01R14supis, "S01r14supisneCislo")
		BindXpoTextEdit(BTs01r15psc, "S01r15psc")
		BindXpoTextEdit(BTs01R16obec, "S01r16obec")
		' The establishment count uses a text edit with the pattern `###0.00`. As a .NET custom
		' numeric format, a count of 3 would read 3.00.
		BindXpoTextEdit(BCs01R17pocet, "S01r17pocetPrevadzkarni")
		Me.BCs01R17pocet.SetFormat("###0.00")

	End Sub
#End Region

#Region " STRANA 2, VYPOCET DANE Z PRIJMOV "

	''' <summary>
	''' Binds page 2, the income-tax calculation rows. Each row control is bound to the matching
	''' `S02r` property, and each amount gets the same space-grouped two-decimal mask.
	''' </summary>
	Private Sub DPPOstrana02()
		BindXpoTextEdit(BTs02dic, "S01r01DIC")
		BindXpoTextEdit(Me.BCS02r100, "S02r100")
		Me.BCS02r100.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r110, "S02r110")
		Me.BCs02r110.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r130, "S02r130")
		Me.BCs02r130.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r140, "S02r140")
		Me.BCs02r140.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r150, "S02r150")
		Me.BCs02r150.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r170, "S02r170")
		Me.BCs02r170.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r180, "S02r180")
		Me.BCs02r180.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r200, "S02r200")
		Me.BCs02r200.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r210, "S02r210")
		Me.BCs02r210.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r220, "S02r220")
		Me.BCs02r220.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r230, "S02r230")
		Me.BCs02r230.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r240, "S02r240")
		Me.BCs02r240.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r250, "S02r250")
		Me.BCs02r250.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r260, "S02r260")
		Me.BCs02r260.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r270, "S02r270")
		Me.BCs02r270.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r280, "S02r280")
		Me.BCs02r280.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r290, "S02r290")
		Me.BCs02r290.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs02r300, "S02r300")
		Me.BCs02r300.SetFormat("## ### ### ##0.00")

		' Rows 301 to 304 follow row 300 and are bound and masked the same way as the rest of the
		' page.
		BindXpoTextEdit(Me.BCs02r301, "S02r301")
		Me.BCs02r301.SetFormat("## ### ### ##0.00")

		BindXpoTextEdit(Me.BCs02r302, "S02r302")
		Me.BCs02r302.SetFormat("## ### ### ##0.00")

		BindXpoTextEdit(Me.BCs02r303, "S02r303")
		Me.BCs02r303.SetFormat("## ### ### ##0.00")
	
		BindXpoTextEdit(Me.BCs02r304, "S02r304")
		Me.BCs02r304.SetFormat("## ### ### ##0.00")
	End Sub

#End Region

#Region " STRANA 3, VYPOCET DANOVEHO ZAKLADU DANE"

	''' <summary>
	''' Binds page 3, the tax-base rows. Most use the two-decimal mask. Rows 550 and 900 are the
	''' exceptions and show whole numbers.
	''' </summary>
	Private Sub DPPOstrana03()
		BindXpoTextEdit(BTs03dic, "S01r01DIC")
		BindXpoTextEdit(Me.BCs03r305, "S03r305")
		Me.BCs03r305.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r306, "S03r306")
		Me.BCs03r306.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r307, "S03r307")
		Me.BCs03r307.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r308, "S03r308")
		Me.BCs03r308.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r310, "S03r310")
		Me.BCs03r310.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r320, "S03r320")
		Me.BCs03r320.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r330, "S03r330")
		Me.BCs03r330.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r400, "S03r400")
		Me.BCs03r400.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r410, "S03r410")
		Me.BCs03r410.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r500, "S03r500")
		Me.BCs03r500.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r501, "S03r501")
		Me.BCs03r501.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r502, "S03r502")
		Me.BCs03r502.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r510, "S03r510")
		Me.BCs03r510.SetFormat("## ### ### ##0.00")
		' Row 550 uses `#0`, so it shows no decimals and no grouping. Changing it to the amount
		' mask would show decimals the other rows do not share.
		BindXpoTextEdit(Me.BCs03r550, "S03r550")
		Me.BCs03r550.SetFormat("#0")
		BindXpoTextEdit(Me.BCs03r560, "S03r560")
		Me.BCs03r560.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r600, "S03r600")
		Me.BCs03r600.SetFormat("## ### ### ##0.00")
		' Row 610 has a text companion, `S03r610ulavaNaDani`, bound to its own textbox next to the
		' row 610 amount.
		BindXpoTextEdit(Me.BTs03r610text, "S03r610ulavaNaDani")
		BindXpoTextEdit(Me.BCs03r610, "S03r610")
		Me.BCs03r610.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r700, "S03r700")
		Me.BCs03r700.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r710, "S03r710")
		Me.BCs03r710.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r800, "S03r800")
		Me.BCs03r800.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r900, "S03r900")
		' Row 900 uses `# ##0`, a grouped whole number with no decimal part.
		Me.BCs03r900.SetFormat("# ##0")
		BindXpoTextEdit(Me.BCs03r910, "S03r910")
		Me.BCs03r910.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r920, "S03r920")
		Me.BCs03r920.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs03r1000, "S03r1000")
		Me.BCs03r1000.SetFormat("## ### ### ##0.00")
	End Sub

#End Region

#Region " STRANA 4, VYPOCET DANE "

	''' <summary>
	''' Binds page 4, the tax calculation rows 1010 to 1190. All amounts use the two-decimal mask,
	''' and one date field sits among them.
	''' </summary>
	Private Sub DPPOstrana04()
		BindXpoTextEdit(BTs04DIC, "S01r01DIC")
		BindXpoTextEdit(Me.BCs04r1010, "S04r1010")
		Me.BCs04r1010.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1020, "S04r1020")
		Me.BCs04r1020.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1030, "S04r1030")
		Me.BCs04r1030.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1040, "S04r1040")
		Me.BCs04r1040.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1050, "S04r1050")
		Me.BCs04r1050.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1060, "S04r1060")
		Me.BCs04r1060.SetFormat("## ### ### ##0.00")
		
		' Rows 1061 and 1062 sit between 1060 and 1070 and are bound in that numeric order.
		BindXpoTextEdit(Me.BCs04r1061, "S04r1061")
		Me.BCs04r1061.SetFormat("## ### ### ##0.00")
		
		BindXpoTextEdit(Me.BCs04r1062, "S04r1062")
		Me.BCs04r1062.SetFormat("## ### ### ##0.00")
		
		BindXpoTextEdit(Me.BCs04r1070, "S04r1070")
		Me.BCs04r1070.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1080, "S04r1080")
		Me.BCs04r1080.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1090, "S04r1090")
		Me.BCs04r1090.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1100, "S04r1100")
		Me.BCs04r1100.SetFormat("## ### ### ##0.00")
		
		' Row 1101 follows 1100 and has the same binding and mask.
		BindXpoTextEdit(Me.BCs04r1101, "S04r1101")
		Me.BCs04r1101.SetFormat("## ### ### ##0.00")
		
		BindXpoTextEdit(Me.BCs04r1110, "S04r1110")
		Me.BCs04r1110.SetFormat("## ### ### ##0.00")
		' `S04ddpDatum` is the only date on this page, so it uses the date-edit binding with no
		' mask, placed between rows 1110 and 1120.
		BindXpoDateEdit(Me.BDs04ddpDatum, "S04ddpDatum")
		BindXpoTextEdit(Me.BCs04r1120, "S04r1120")
		Me.BCs04r1120.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1130, "S04r1130")
		Me.BCs04r1130.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1140, "S04r1140")
		Me.BCs04r1140.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1150, "S04r1150")
		Me.BCs04r1150.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1160, "S04r1160")
		Me.BCs04r1160.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1170, "S04r1170")
		Me.BCs04r1170.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1180, "S04r1180")
		Me.BCs04r1180.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs04r1190, "S04r1190")
		Me.BCs04r1190.SetFormat("## ### ### ##0.00")
	End Sub

#End Region

#Region " STRANA 5, PRIJMY OSTATNYCH ZDANOVANYCH OSOB, PRIJMY  "

	''' <summary>
	''' Binds page 5: table A rows 01 to 17 and table B rows 01 to 06, all with the two-decimal
	''' mask. For table B, the controls for rows 1 to 5 are named without a leading zero
	''' (`BCs05tabBr1`) while their properties use one (`S05tabBr01`). Only row 06 matches in both,
	''' so property names cannot be derived from control names here.
	''' </summary>
	Private Sub DPPOstrana05()
		BindXpoTextEdit(BTs05dic, "S01r01DIC")
		BindXpoTextEdit(Me.BCs05tabAr01, "S05tabAr01")
		Me.BCs05tabAr01.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr02, "S05tabAr02")
		Me.BCs05tabAr02.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr03, "S05tabAr03")
		Me.BCs05tabAr03.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr04, "S05tabAr04")
		Me.BCs05tabAr04.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr05, "S05tabAr05")
		Me.BCs05tabAr05.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr06, "S05tabAr06")
		Me.BCs05tabAr06.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr07, "S05tabAr07")
		Me.BCs05tabAr07.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr08, "S05tabAr08")
		Me.BCs05tabAr08.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr09, "S05tabAr09")
		Me.BCs05tabAr09.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr10, "S05tabAr10")
		Me.BCs05tabAr10.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr11, "S05tabAr11")
		Me.BCs05tabAr11.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr12, "S05tabAr12")
		Me.BCs05tabAr12.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr13, "S05tabAr13")
		Me.BCs05tabAr13.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr14, "S05tabAr14")
		Me.BCs05tabAr14.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr15, "S05tabAr15")
		Me.BCs05tabAr15.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr16, "S05tabAr16")
		Me.BCs05tabAr16.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabAr17, "S05tabAr17")
		Me.BCs05tabAr17.SetFormat("## ### ### ##0.00")
		' Table B starts here. Control suffixes 1 to 5 map to property suffixes 01 to 05.
		BindXpoTextEdit(Me.BCs05tabBr1, "S05tabBr01")
		Me.BCs05tabBr1.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabBr2, "S05tabBr02")
		Me.BCs05tabBr2.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabBr3, "S05tabBr03")
		Me.BCs05tabBr3.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabBr4, "S05tabBr04")
		Me.BCs05tabBr4.SetFormat("## ### ### ##0.00")
		BindXpoTextEdit(Me.BCs05tabBr5, "S05tabBr05")
		Me.BCs05tabBr5.SetFormat("## ### ### ##0.00")
		' The last table B row, where control and property both use the padded suffix 06.
		BindXpoTextEdit(Me.BCs05tabBr06, "S05tabBr06")
		Me.BCs05tabBr06.SetFormat("## ### ### ##0.00")
	End Sub

#End Region

End Class
End Namespace
