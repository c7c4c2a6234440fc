' Edit form for one payment line of a saldo (a balance of charges and payments), plus a check that
' the fiscal printer is ready. Inicializuj runs from the constructor. For a new line, it attaches
' the line to its saldo and pre-fills the amount left to pay and the source and currency data. It
' then binds the editors to the line and sets labels and lookups according to the JU licence and
' the saldo agenda. The fiscal check must succeed before anything that needs the printer.
Imports DevExpress.Data.Filtering
Imports DevExpress.Printing.Core.PdfExport.Metafile
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Utility.RawInput
Imports ObneDor.Xapi.Latte

Partial Public Class EditSaldoUhrada
    Inherits Fw.Win._frmEditDetail
    Implements iFiscalEcoSunForm

    Public ReadOnly Property IsJU As Boolean
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU
        End Get
    End Property


    ''' <summary>
    ''' Returns DokladPol when it is set, otherwise the source of the edited saldo line.
    ''' </summary>
    Public ReadOnly Property Zdroj() As XPObjectObneDor
        Get
            Return If(DokladPol IsNot Nothing, CType(DokladPol, XPObjectObneDor), dwn.Zdroj)
        End Get
    End Property


    Public ReadOnly Property EditSaldoKR() As tSaldoPol
        Get
            Return CType(EditObject, tSaldoPol).PolozkaKR
        End Get

    End Property

    Public ReadOnly Property dwn As tSaldoPol
        Get
            Return CType(EditObject, tSaldoPol)
        End Get
    End Property

    ''' <summary>
    ''' Finds the saldo from the parent object: a tSaldo directly, a tDokladPDF through its
    ''' tDokladOPF source, or a tDoklad through its Saldo. With no parent, it uses the edited line's
    ''' own Saldo. Any other parent type yields Nothing. tDokladPDF is tested before tDoklad, so a
    ''' tDokladPDF always takes that branch.
    ''' </summary>
    Public ReadOnly Property EditSaldo() As tSaldo
        Get
            If ParentObject Is Nothing = False Then
                If TypeOf ParentObject Is tSaldo Then
                    Return CType(ParentObject, tSaldo)
                ElseIf TypeOf ParentObject Is tDokladPDF Then
                    Return CType(CType(ParentObject, tDokladPDF).Zdroj, tDokladOPF).Saldo
                ElseIf TypeOf ParentObject Is tDoklad Then
                    Return CType(ParentObject, tDoklad).Saldo
                End If
            Else
                Return CType(EditObject, tSaldoPol).Saldo
            End If

            Return Nothing
        End Get
    End Property
    ReadOnly Property ADE() As AplikaciaDataEcosun Implements iFiscalEcoSunForm.ADE
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property
    ReadOnly Property Fiscal() As FiscalEcoSun Implements iFiscalEcoSunForm.Fiscal
        Get
            Return ADE.SpolocneAppDataEcoSun.Fiscal
        End Get
    End Property
    ''' <summary>
    ''' Starts the fiscal printer, showing the wait indicator around the call only when the setting
    ''' asks for it. Returns False if the start fails, showing the message passed in
    ''' informaciaOVypnutomStave. It also returns False when the printer started but is not in a
    ''' state that allows a sale, so True means both conditions hold.
    ''' </summary>
    Public Function FiscalInicializacia() As Boolean Implements iFiscalEcoSunForm.FiscalInicializacia
        Dim informaciaOVypnutomStave As String = String.Empty
        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) = True Then
            AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, FindForm)
        End If
        Dim FiskalnePlatna As Boolean = Fiscal.Start(ADE, False, informaciaOVypnutomStave)
        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) = True Then
            AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If

        If FiskalnePlatna = False Then
            Info.Zakaz(informaciaOVypnutomStave)
            Return False
        Else
            If Fiscal.JeMoznyPredaj = False Then
                Info.Vystraha("Fiškálna tlačiareň nie je v stave umožňujúcom predaj!")
                Return False
            End If
        End If
        Return True
    End Function


    Sub New(ByVal lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        InitializeComponent()
        ' Inicializuj binds controls, so it must run after InitializeComponent has created them.
        Inicializuj()
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorSaldo
    End Sub
    ''' <summary>
    ''' Ak nie je zadané automatické prepočítavanie kurzu podľa Ciastok v MENÁCH príslušnej pokladne
    ''' </summary>
    Dim ratamKurzom As Boolean = False

    Private WithEvents EditPD As EditPokladnicnyDokladBase
    Private WithEvents EditPenaznyDennik As EditPenaznyDennik

    Private Sub Inicializuj()
        ' In the designer there is no data or application context, so initialization is skipped.
        If Systemove.IsDesignMode = True Then Return

        If EditMod = EditMod.Novy Then
            If ParentObject Is Nothing Then
                ' The saldo passed as the helper object is reloaded through EditUnitOfWork by its
                ' Oid, so the parent lives in the same unit of work as the edited line.
                If EDP.PomocnyObjekt Is Nothing = False AndAlso TypeOf EDP.PomocnyObjekt Is tSaldo Then
                    ParentObject = CType(EditUnitOfWork.FindObject(GetType(tSaldo), CriteriaOperator.Parse("Oid= ?", CType(EDP.PomocnyObjekt, Object).oid)), tSaldo)
                End If
            End If

            ' In new mode a saldo must be found by this point, because its members are read
            ' without a null check.
            dwn.Saldo = EditSaldo
            EditSaldo.Polozky.Add(dwn)
            dwn.Typ = eSaldoPolTyp.Úhrada
            ' Pre-fills the amount still owed, but only when the remainder has the same sign as
            ' the charge. For example, Predpis 100 with Uhrada 30 gives 70, and Predpis -50 with
            ' Uhrada -20 gives -30. When Predpis is 0, the amount is left as it was.
            If EditSaldo.Predpis > 0 Then
                If EditSaldo.Predpis > EditSaldo.Uhrada Then dwn.Uhrada = CDec(EditSaldo.Predpis - EditSaldo.Uhrada)
            ElseIf EditSaldo.Predpis < 0 Then
                If EditSaldo.Predpis < EditSaldo.Uhrada Then dwn.Uhrada = CDec(EditSaldo.Predpis - EditSaldo.Uhrada)
            End If

            ' Clamps the amount so it never has the opposite sign to the charge; a positive charge
            ' forbids a negative payment, and the reverse.
            If EditSaldo.Predpis > 0 Then
                If dwn.Uhrada < 0 Then dwn.Uhrada = 0
            ElseIf EditSaldo.Predpis < 0 Then
                If dwn.Uhrada > 0 Then dwn.Uhrada = 0
            End If

            ' The foreign-currency remainder is never negative. CmPredpis -40 with CmUhrada 0
            ' gives -40, which becomes 0.
            dwn.CmUhrada = CDec(EditSaldo.CmPredpis - EditSaldo.CmUhrada)
            If dwn.CmUhrada < 0 Then dwn.CmUhrada = 0
            dwn.Datum = Now
            dwn.OidZdroj = EditSaldo.OidZdroj
            dwn.RokZdroja = EditSaldo.RokZdroja
            dwn.CisloDokladu = EditSaldo.CisloDokladu
            dwn.Tabulka = EditSaldo.Tabulka

            dwn.CudziaMena = EditSaldo.CudziaMena
            dwn.Mena = EditSaldo.Mena
            dwn.Kurz = EditSaldo.Kurz
            ' Copies the account's HS when the account tracks HS, falling back to the saldo's HS
            ' when the account has none.
            If EditSaldo.Ucet?.SledovatHS = True Then dwn.HS = (If(EditSaldo.Ucet.HS, EditSaldo.HS))

            bCheckButtonZadavatVMene.Checked = dwn.CudziaMena
            PocitajUhradu()
        End If

        If EditSaldo Is Nothing = False Then
            BTextEditOrganizacia.EditValue = EditSaldo?.Organizacia?.Nazov
            BTextEditVS.EditValue = EditSaldo.VarSymbol
            BDateEditSplatnost.EditValue = EditSaldo.DatumSplatnosti
        End If
        BindXpoTextEdit(BTextEditPoznamka, NameOf(dwn.Poznamka))
        BindXpoTextEdit(BCalcEditUhrada, NameOf(dwn.Uhrada))
        BindXpoTextEdit(BCalcEditUhradaCM, NameOf(dwn.CmUhrada))
        BindXpoTextEdit(BTextEditCisloUhrady, NameOf(dwn.CisloDokladu))
        BindXpoTextEdit(ButtonEditKurz, NameOf(dwn.Kurz))
        ' The rate editor is given the currency, the foreign-currency toggle and the date editor,
        ' and binding comes first.
        ButtonEditKurz.Init(dwn.Mena, bCheckButtonZadavatVMene, Nothing, BDateEditDatum, Nothing, Nothing, Nothing)
        BindXpoCheckButton(bCheckButtonZadavatVMene, NameOf(dwn.ZadavatVCudzejMene))
        BindXpoTextEdit(BDateEditDatum, NameOf(dwn.Datum))
        BindImageComboBoxEditEnum(bIcbFormaUhrady, GetType(eFormaUhrady), NameOf(dwn.FormaUhrady), False)
        BindXpoLookupView(BLookUpEditHS, NameOf(tHSBase.Cislo), GetView(Of tHS)(Nothing, Nothing), "HS!", {NameOf(tHSBase.Cislo), NameOf(tHSBase.Nazov)}, 0)
        ' With the JU licence, the account lookup lists cash-journal movement classes and stores a
        ' Guid in PohybClenenieOid. Otherwise it lists analytic accounts filtered by
        ' DajCriteriaAnalytUcet.
        If IsJU = True Then
            BindXpoLookupViewGuid(BLookUpEditUcet, NameOf(tPohybClenenie.DruhPohybu), GetView(Of tPohybCleneniePenaznyDennik)(Nothing, Nothing),
                              NameOf(tSaldoPol.PohybClenenieOid),
                              {NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), NameOf(tPohybCleneniePenaznyDennik.NazovPohybu)}, 0)
        Else
            BindXpoLookupView(BLookUpEditUcet, NameOf(tUcetBase.Ucet), GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing),
                          "Ucet!", {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetBase.Nazov)}, 0)
        End If
        BindXpoLookupView(BLookUpEditDruh, NameOf(tDruhUctDokladuBase.Druh), GetView(Of tDruhUctDokladu)(CriteriaOperator.Parse("Neplatny=False"), Nothing), "DruhDokladu!", {NameOf(tDruhUctDokladuBase.Druh), NameOf(tDruhUctDokladuBase.Nazov)}, 0)
        If CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
            ' The cash-desk lookup lists journal agendas under JU and cash desks otherwise; both
            ' are bound by object.
            SpolFun.BindXpoLookupView(BLookUpEditPokladna, "CisloNazov", GetView(Of tAgendaPenaznyDennik)(Nothing, Nothing), Nothing, {"Cislo", "Nazov", "$CisloNazov"}, Nothing, 0, -1, "EditValueObject")
        Else
            SpolFun.BindXpoLookupView(BLookUpEditPokladna, "CisloNazov", GetView(Of tPokladna)(Nothing, Nothing), Nothing, {"Cislo", "Nazov", "$CisloNazov"}, Nothing, 0, -1, "EditValueObject")
        End If
        BLookUpEditPokladna.VypniTriBodkyTlacitka = True

        If EditSaldo Is Nothing = False Then
            uPanelGridSaldo.DajCriteriaPreAnalUcty(criteriaUcetUhrada, True, EditSaldo.Agenda)
            BCalcEditPredpis.EditValue = dwn.Saldo.Predpis
            BCalcEditPredpisCM.EditValue = dwn.Saldo.CmPredpis

            ' For an existing line, the saldo total already contains this line, so its own amount
            ' is subtracted. For example, total 300 with this line at 100 shows 200 paid so far.
            If EditObject.NovyZaznam = True Then
                BCalcEditDoterazUhradene.EditValue = EditSaldo.Uhrada
                BCalcEditDoterazUhradeneCM.EditValue = EditSaldo.CmUhrada
            Else
                BCalcEditDoterazUhradene.EditValue = EditSaldo.Uhrada - dwn.Uhrada
                BCalcEditDoterazUhradeneCM.EditValue = EditSaldo.CmUhrada - dwn.CmUhrada
            End If
        End If

        If CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU = True Then
            LayoutControlItemUcet.Text = "Pohyb PD"
            layZapisatDoPokladne.Text = "Zapísať do agendy"
            LayoutControlItemUcet1.Text = "Pohyb PD"
        Else
            ' Agendas not listed here keep the label text from the designer.
            If EditSaldo.Agenda = eSaldoAgenda.Odberatelia Or EditSaldo.Agenda = eSaldoAgenda.DanoveRadenie Then
                LayoutControlItemUcet.Text = "Účet MD"
            ElseIf EditSaldo.Agenda = eSaldoAgenda.Dodavatelia Or EditSaldo.Agenda = eSaldoAgenda.InéPohľadávky Then
                LayoutControlItemUcet.Text = "Účet DL"
            End If
        End If

        Dim QZakazka As XPQuery(Of tPripad) = DataSpolfunEcoSun.GetZakazkyWhere(GetQuery(Of tPripad))

        BindSearchLookUpEditLinq(BSearchLookUpEditZakazka, SpolFunES.GetDisplayMemberPripad(AplikaciaData), QZakazka,
                                    "Zakazka!", SpolFunES.GetStlpcePripad(AplikaciaData), 750, 0)

        BindXpoCheckEdit(BCheckEditNedavatDoPreddavku, NameOf(dwn.NeponukatDoPreddavku))
        ZobrazCheckPreddavok()

        ' The saldo's payment state and payment total are recorded at the end of initialization,
        ' after any new-mode defaults. The total is 0 when there is no saldo.
        _povodnyStavUhrady = dwn.Saldo?.U
        _povodnaSumaUhrady = If(dwn.Saldo Is Nothing, 0, dwn.Saldo.Uhrada)
    End Sub

    ''' <summary>
    ''' Builds a filter matching records whose Kod equals the given JU agenda type.
    ''' </summary>
    Private Function GetCriteriaJuAgenda(ByVal typ As eJUagenda) As CriteriaOperator
        Return CriteriaOperator.Parse("Kod=?", typ)
    End Function
    ''' <summary>
    ''' The advance-payment option is shown only for the InéPohľadávky and DanoveRadenie agendas.
    ''' </summary>
    Private Sub ZobrazCheckPreddavok()
        If EditSaldo.Agenda = eSaldoAgenda.InéPohľadávky Or EditSaldo.Agenda = eSaldoAgenda.DanoveRadenie Then
            BLayoutControlItemNedavatDoPreddavku.ContentVisible = True
        Else
            BLayoutControlItemNedavatDoPreddavku.ContentVisible = False
        End If
    End Sub


    Private Property FormShown As Boolean = False

    Private _povodnyStavUhrady As String = String.Empty
    Private _povodnaSumaUhrady As Decimal = 0

    Public Property ZdrojPrepoctuCM As eZdrojPrepoctuCM = eZdrojPrepoctuCM.Nič
    Private Property NovyPD As Boolean = True

    Private Property ZadavatCmAjKurz As Boolean = False

End Class
