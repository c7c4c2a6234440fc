' Generates an accounting batch for one Rok/Mesiac as a tDennikDoklad document and deletes that
' document when the batch itself is deleted. VygenerujUctovnuDavku walks every
' tPamDefinicieZauctovania in PoradCislo order. For each one, DajVyber picks the matching
' employment relations and DajCiastku turns the definition's MzdyPolozky formula into an amount.
' NaplnDennikPol then writes one journal line per nonzero amount, or one per HS when the
' definition's account tracks HS. The Davka and Generovane fields are set once at the start of
' generation and stamped on every line. Progress is reported through the Priebeh event.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base.System.Linq.Dynamic

<NazovTabulky("Účtovná dávka PAM", "Účtovné dávky PAM"), TypTabulky(TypTabulkyAttribute.Ciselnik.Nie), Aplikacia(Fw.Base.eAplikaciaTyp.FwWinFormEcoSunPAM)>
Public Class tPamUctovnaDavka
    Inherits XpoEcoSunRocna
    ''' <summary>
    ''' Registers a new tPamUctovnaDavkaValidator with ValidatorGlobal and binds the returned
    ''' validator to this instance.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tPamUctovnaDavkaValidator))
    End Sub
#Region "IValidatorProperties"

#End Region
    ''' <summary>
    ''' Raised by VygenerujUctovnuDavku: once before the loop with infoValue -1, once per definition
    ''' with the current line counter, and once at the end with -3.
    ''' </summary>
    Public Event Priebeh(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
#Region "Reference properties"

    ''' <summary>
    ''' Casts oAplikaciaData to AplikaciaDataEcosun on every read, so it throws InvalidCastException
    ''' if the application data is of another type; NaplnDennikPol reads TypExportUctPAM through it.
    ''' </summary>
    Public ReadOnly Property PamNastaveniaGlobal As tNastaveniaPamGlobal
        Get
            Return DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property
#End Region

#Region "Properties"
    Private _druhDokladu As tDruhUctDokladu
    <ShowInGrid(inGrid:=InGrid.VisibleFirstInGrid), DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")>
    <Persistent("DruhUctDokladu")>
    Public Property DruhDokladu() As tDruhUctDokladu
        Get
            Return _druhDokladu
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(NameOf(DruhDokladu), _druhDokladu, value)
        End Set
    End Property
    Private _Rok As Integer
    <ShowInGrid(inGrid:=InGrid.VisibleFirstInGrid), DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok() As Integer
        Get
            Return _Rok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Rok), _Rok, value)
        End Set
    End Property
    Private _Mesiac As Integer
    <ShowInGrid(inGrid:=InGrid.VisibleFirstInGrid), DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property Mesiac() As Integer
        Get
            Return _Mesiac
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Mesiac), _Mesiac, value)
        End Set
    End Property
    Private _cisloDokladu As Long
    <ShowInGrid(inGrid:=InGrid.VisibleFirstInGrid), DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    <DevExpress.Utils.Filtering.FilterLookupAttribute()>
    Public Property CisloDokladu() As Long
        Get
            Return _cisloDokladu
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(NameOf(CisloDokladu), _cisloDokladu, value)
        End Set
    End Property
    Private _uctDoklad As tDennikDoklad
    <ShowInGrid(inGrid:=InGrid.VisibleFirstInGrid), DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "UctDoklad", "Účtovný doklad")>
    <ClearReference>
    Public Property UctDoklad() As tDennikDoklad
        Get
            Return _uctDoklad
        End Get
        Set(ByVal value As tDennikDoklad)
            SetPropertyValue(NameOf(UctDoklad), _uctDoklad, value)
        End Set
    End Property
    Private _exportovane As Date
    <ShowInGrid(inGrid:=InGrid.Auto), DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "Exportovane", "Exportované")>
    Public Property Exportovane() As Date
        Get
            Return _exportovane
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(Exportovane), _exportovane, value)
        End Set
    End Property
    ''' <summary>
    ''' Builds a new collection on each read, holding the tDennik rows whose DennikDoklad is the
    ''' current UctDoklad.
    ''' </summary>
    Public ReadOnly Property DennikPolozky As XPCollectionSun(Of tDennik)
        Get
            Return New XPCollectionSun(Of tDennik)(Session, CriteriaOperator.Parse("DennikDoklad = ?", UctDoklad))
        End Get
    End Property
    Private _datum As Date
    <ShowInGrid(inGrid:=InGrid.VisibleFirstInGrid), DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum() As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(Datum), _datum, value)
        End Set
    End Property
    Private _Poznamka As String
    <ShowInGrid(inGrid:=InGrid.VisibleFirstInGrid), DXDisplayName(GetType(tPamUctovnaDavka), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka() As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Poznamka), _Poznamka, value)
        End Set
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Creates the shared FieldsClass instance on first access and returns that same instance
    ''' afterwards.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
#End Region
#Region "Methods"
    ''' <summary>
    ''' Batch id taken from Now.Ticks in VygenerujUctovnuDavku and copied to the document and to
    ''' every line, so all rows of one run share it.
    ''' </summary>
    Private Davka As Long
    ''' <summary>
    ''' Time stamp of the current generation run, written to each journal line by NaplnDennikPol.
    ''' </summary>
    Private Generovane As Date

    ''' <summary>
    ''' Returns early when AplikacnaLogikaVypnuta is set. After a delete, it also removes the
    ''' generated journal document, so the batch and its document go away together.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        If AplikacnaLogikaVypnuta Then Return
        If IsDeleted Then
            VymazUctovnuDavku()
        Else
        End If
    End Sub
    Private Sub VymazUctovnuDavku()
        ' The null-conditional call skips the delete when no document was ever generated; the
        ' commit still runs.
        UctDoklad?.Delete()
        Uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Rebuilds the journal document from scratch on each call. Calling it again on the same batch
    ''' refills the existing document and does not create a second one.
    ''' </summary>
    Public Sub VygenerujUctovnuDavku()
        Davka = Now.Ticks
        If UctDoklad Is Nothing Then
            ' First run: a new document is created in the same unit of work, so the final
            ' CommitChanges saves it together with its lines.
            UctDoklad = New tDennikDoklad(Uow)
        Else
            ' Repeat run: existing lines go through Recykluj, which pairs with
            ' DajRecyklovanyAleboNovy in NaplnDennikPol.
            UctDoklad.Polozky.Recykluj()
        End If
        UctDoklad.DruhDokladu = DruhDokladu
        UctDoklad.CisloDokladu = CisloDokladu
        UctDoklad.ObdobieMesiac = Mesiac
        ' Generation resets the posted flag, so a regenerated document is treated as not yet
        ' posted.
        UctDoklad.Zauctovane = False
        UctDoklad.Davka = Davka
        Generovane = Now
        Dim denpol As tDennik = Nothing
        ' Line counter passed ByRef to NaplnDennikPol. Numbering starts at 1 and stays continuous
        ' across all definitions and HS groups.
        Dim lPolozka As Integer = 1
        ' The ascending PoradCislo sort fixes the order in which definitions produce lines, and so
        ' the Polozka numbers they get.
        Dim zoznamDefinicii = New XPCollectionSun(Of tPamDefinicieZauctovania)(Uow) With {
            .Sorting = New SortingCollection From {New SortProperty("PoradCislo", SortingDirection.Ascending)}
        }
        ' Loaded once per run and shared by every definition; DajVyber and DajCiastku only filter
        ' this in-memory collection further.
        Dim pamMzdyVypocet = New XPCollection(Of tPamMzdyVypocet)(Uow, CriteriaOperator.Parse("Rok=? and Mesiac=?", Rok, Mesiac))
        ' Filtered by Mesiac only; DajCiastku narrows it further by employment relation and item
        ' code.
        Dim pamMzdyVypocetPolozky = New XPCollection(Of tPamMzdyVypocetPolozky)(Uow, CriteriaOperator.Parse("Mesiac=?", Mesiac))
        RaiseEvent Priebeh("Generovanie účtovnej dávky PAM", String.Empty, "1", -1, False, False)

        For Each lDef As tPamDefinicieZauctovania In zoznamDefinicii
            ' The first number shown is lPolozka, which advances only when a line is written. With
            ' 3 definitions where the first yields no amount, the second still shows 1/3.
            RaiseEvent Priebeh(String.Format("{0}/{1} {2}", lPolozka, zoznamDefinicii.Count, lDef.MzdyPolozky), String.Empty, String.Empty, lPolozka, True, False)
            Dim vyberPreDefiniciu = DajVyber(lDef, pamMzdyVypocet)
            ' When the definition's account tracks HS, the amount is split into one line per
            ' distinct HS found among the selected records.
            If HsRozuctovanie(lDef) Then
                ' Groups the selection by hs and keeps only the key, which gives the distinct HS
                ' values. A group whose hs is Nothing reaches DajCiastku with lHS Nothing, so that
                ' call is not narrowed by HS.
                Dim zoznamHS = vyberPreDefiniciu.ToList.GroupBy(Function(hss) hss.hs, Function(hs, a) New With {.hs = hs, .hsg = a}).Select(Function(a) New With {.hs = a.hs}).ToList
                For Each inhs In zoznamHS
                    Dim ciastka As Decimal = DajCiastku(lDef, vyberPreDefiniciu, pamMzdyVypocet, pamMzdyVypocetPolozky, inhs.hs)
                    ' Zero amounts produce no line, so definitions that match nothing leave no
                    ' trace in the document.
                    If ciastka <> 0 Then
                        NaplnDennikPol(denpol, lPolozka, lDef, ciastka, inhs.hs)
                    End If
                Next
            Else
                Dim ciastka As Decimal = DajCiastku(lDef, vyberPreDefiniciu, pamMzdyVypocet, pamMzdyVypocetPolozky)
                If ciastka <> 0 Then
                    NaplnDennikPol(denpol, lPolozka, lDef, ciastka)
                End If
            End If
        Next
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        zoznamDefinicii.Dispose()
        ' A single commit saves the document, all new or reused lines, and the changes made to
        ' UctDoklad above.
        Uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Computes a definition's signed amount from MzdyPolozky, a comma-separated list of tokens. It
    ''' returns 0 when the selection is empty or the formula is empty. With lHS given, only records
    ''' whose PracPomer HS matches are counted.
    ''' </summary>
    Private Function DajCiastku(ByVal lDef As tPamDefinicieZauctovania, ByVal vyber As IQueryable(Of VyberPreDefiniciu), MzdyVypocet As XPCollection(Of tPamMzdyVypocet), MzdyVypocetPol As XPCollection(Of tPamMzdyVypocetPolozky), Optional ByVal lHS As tHS = Nothing) As Decimal
        Dim result = Decimal.Zero
        If vyber.Count > 0 AndAlso Not String.IsNullOrEmpty(lDef.MzdyPolozky) Then
            ' Oids of the selected employment relations; both branches below keep only records
            ' belonging to these relations.
            Dim pracPomery = New List(Of Guid)
            For Each oVyber In vyber
                pracPomery.Add(oVyber.Oid)
            Next
            Dim lMzdyVypocet = MzdyVypocet.Where(Function(a) pracPomery.Contains(a.PracPomer.Oid))
            ' Each token needs a sign character first, then either "_" plus a column name or an
            ' item code. Example "+_HrubaMzda,-123" becomes +sum(HrubaMzda) - sum(items with Kod
            ' "123").
            Dim mzdOpers = lDef.MzdyPolozky.Split(","c)
            For Each mzdOper In mzdOpers
                Dim pomzdOper As String
                ' The first character only sets the sign: "-" gives -1, any other character gives
                ' +1. It is always dropped, so "123" without a sign would be read as code "23". An
                ' empty token throws here.
                Dim znam = If(mzdOper.Trim().Substring(0, 1) = "-", -1, 1)
                ' A token counts as a column when its second character is "_"; a token shorter
                ' than two characters makes JeStlpec throw.
                If JeStlpec(mzdOper) Then
                    ' Drops the sign and the underscore: "+_HrubaMzda" gives the column name
                    ' "HrubaMzda".
                    pomzdOper = mzdOper.Trim().Substring(2)
                    Dim oHodnota As Decimal
                    Dim lMzdyVypocetZoznam = MzdyVypocet.Where(Function(a) pracPomery.Contains(a.PracPomer.Oid))
                    ' In this branch the HS is compared by reference (Is), while the item branch
                    ' below compares Oid.
                    If lHS IsNot Nothing Then
                        lMzdyVypocetZoznam = lMzdyVypocetZoznam.Where(Function(x) x.PracPomer.Parametre.HS Is lHS)
                    End If
                    Select Case pomzdOper
                        ' VypocetSF is computed here instead of read from a column; relations
                        ' flagged NepocitajSocialnyFond are excluded first.
                        Case "VypocetSF"
                            lMzdyVypocetZoznam = lMzdyVypocetZoznam.Where(Function(x) Not x.PracPomer.NepocitajSocialnyFond)
                            ' Per employee: each record is rounded to 2 decimals, then summed. Two
                            ' records with base 100.30 at 1.5% give 1.50 + 1.50 = 3.00.
                            If DirectCast(oAplikaciaData, AplikaciaDataEcosun).NastaveniaPam.GlobalPam.SposobTvorbySocFondu = enumSposobTvorbySocFondu.Podľa_zamestnancov Then
                                oHodnota = lMzdyVypocetZoznam.Sum(Function(x) Math.Round((x.ZakladSocialnehoFondu * x.PercentoSocFondu) / 100, 2))
                            Else
                                ' Otherwise the bases are summed per HS and percentage and rounded
                                ' once per group. The same two records give 200.60 × 1.5 / 100 =
                                ' 3.009, which rounds to 3.01.
                                Dim lzd = lMzdyVypocetZoznam.GroupBy(Function(x) New With {
                                                                             Key .HS = x.PracPomer.Parametre.HS,
                                                                             Key .PercentoSocFondu = x.PercentoSocFondu}, Function(a, b) New With {.HS = a.HS, .PercentoSocFondu = a.PercentoSocFondu, .dphg = b}).
                                                               Select(Function(a) New With {.HS = a.HS,
                                                                                 .percento = a.PercentoSocFondu,
                                                                                 .SF = a.dphg.Sum(Function(x) x.ZakladSocialnehoFondu)}).ToList()
                                oHodnota = lzd.Sum(Function(x) Math.Round((x.SF * x.percento) / 100, 2))
                            End If

                        Case Else
                            ' Any other name is summed through dynamic LINQ, so it must be a
                            ' numeric property of tPamMzdyVypocet, or the Aggregate call fails;
                            ' the result is converted with CDec.
                            oHodnota = CDec(lMzdyVypocetZoznam.AsQueryable().Aggregate("Sum", pomzdOper))
                    End Select
                    result += oHodnota * znam
                Else
                    ' Drops only the sign character; the remainder must equal MzdovaPolozka.Kod
                    ' exactly, including case and any inner spaces.
                    pomzdOper = mzdOper.Trim().Substring(1)
                    Dim lMzdyVypocetPol = MzdyVypocetPol.Where(Function(a) a.MzdovaPolozka.Kod = pomzdOper And pracPomery.Contains(a.PracovnyPomer.Oid))
                    If lHS IsNot Nothing Then
                        lMzdyVypocetPol = lMzdyVypocetPol.Where(Function(x) x.PracovnyPomer.Parametre.HS.Oid = lHS.Oid)
                    End If
                    Dim suma = lMzdyVypocetPol.Sum(Function(x) x.Ciastka)
                    result += suma * znam
                End If
            Next
        End If
        Return result
    End Function

    ''' <summary>
    ''' Checks only the second character after trimming, so the caller's sign character is expected
    ''' in front.
    ''' </summary>
    Private Function JeStlpec(MzdovaPolozka As String) As Boolean
        Return MzdovaPolozka.Trim().Substring(1, 1) = "_"
    End Function
    ''' <summary>
    ''' Projects every record of the batch's Rok/Mesiac into VyberPreDefiniciu. It then narrows the
    ''' result by the definition's ZdravPoistovna, HS, DruhyPracPomeru and PracovneFunkcie; each
    ''' filter is applied only when that definition field is set.
    ''' </summary>
    Private Function DajVyber(ByVal lDef As tPamDefinicieZauctovania, MzdyVypocet As XPCollection(Of tPamMzdyVypocet)) As IQueryable(Of VyberPreDefiniciu)
        Dim lMzdyVypocet = MzdyVypocet.Where(Function(a) a.Rok = Rok And a.Mesiac = Mesiac)
        Dim Vyber = lMzdyVypocet.Select(Function(a)
                                            Dim pp = New VyberPreDefiniciu()
                                            pp.zp = a.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist
                                            pp.hs = a.PracPomer.Parametre.HS
                                            pp.DruhPracPomeru = a.PracPomer.Parametre.DruhPracovnehoPomeru
                                            ' Relations without a PracovnaFunkcia are counted as
                                            ' THP_zamestnanci, so definitions filtering on that
                                            ' category also match them.
                                            pp.PracFunkcia = If(a.PracPomer.Parametre.PracovnaFunkcia Is Nothing, enumKategoriaCinnostPam.THP_zamestnanci, a.PracPomer.Parametre.PracovnaFunkcia.Kategoria)
                                            pp.NepocitatSF = a.PracPomer.NepocitajSocialnyFond
                                            pp.Oid = a.PracPomer.Oid
                                            Return pp
                                        End Function)
        Dim ordVyber = Vyber.OrderBy(Function(x) x.hs)
        If lDef.ZdravPoistovna IsNot Nothing Then
            ' Records whose employee has no health insurer are dropped as soon as the definition
            ' names one.
            Vyber = Vyber.Where(Function(x) Not IsNothing(x.zp) AndAlso x.zp.Oid = lDef.ZdravPoistovna.Oid)
        End If
        If lDef.HS IsNot Nothing Then
            Vyber = Vyber.Where(Function(x) Not IsNothing(x.hs) AndAlso x.hs.Oid = lDef.HS.Oid)
        End If
        Dim vy = Vyber
        ' An empty DruhyPracPomeru or PracovneFunkcie means no restriction on that attribute.
        If Not String.IsNullOrEmpty(lDef.DruhyPracPomeru) Then
            vy = vy.Where(Function(x) lDef.DruhyPracPomeru.Contains(x.DruhPracPomeru))
        End If
        If Not String.IsNullOrEmpty(lDef.PracovneFunkcie) Then
            vy = vy.Where(Function(x) lDef.PracovneFunkcie.Contains(x.PracFunkcia))
        End If
        Return vy.AsQueryable
    End Function
    ''' <summary>
    ''' Writes one journal line for a definition and amount, then advances the caller's counter. The
    ''' line is taken from the document's Polozky, so the denpol argument passed in is replaced at
    ''' once.
    ''' </summary>
    Private Sub NaplnDennikPol(ByVal denpol As tDennik, ByRef lPolozka As Integer, ByVal lDef As tPamDefinicieZauctovania, ByVal lSuma As Decimal, Optional ByVal inhs As tHS = Nothing)
        denpol = UctDoklad.Polozky.DajRecyklovanyAleboNovy()
        denpol.DennikDoklad = UctDoklad
        denpol.Datum = Datum
        denpol.Agenda = eDennikAgenda.PAM
        denpol.Modul = eDennikModul.PAM
        denpol.Davka = Davka
        denpol.Generovane = Generovane
        ' Records the current user as resolved in this unit of work, so the reference belongs to
        ' the same session as the line.
        denpol.Generoval = oAplikaciaData.AktualnyUzivatelFromUnit(Uow)
        denpol.Polozka = lPolozka
        denpol.HS = inhs
        ' For Pohoda, SAP and Omega the amount always goes to MaDat on UcetMD, and the counter
        ' account number is written into Zaznam. Every other export type writes a one-sided line.
        Select Case PamNastaveniaGlobal.TypExportUctPAM
            Case enumExpUctDavkyPAM.Pohoda
                denpol.Ucet = lDef.UcetMD
                denpol.MaDat = lSuma
                ' Without a Dal account, Zaznam gets eight spaces instead of an account number.
                If lDef.UcetDAL Is Nothing Then
                    denpol.Zaznam = Space(8)
                Else
                    denpol.Zaznam = lDef.UcetDAL?.Ucet
                End If
            Case enumExpUctDavkyPAM.SAP
                denpol.Ucet = lDef.UcetMD
                denpol.MaDat = lSuma
                If lDef.UcetDAL Is Nothing Then
                    denpol.Zaznam = Space(8)
                Else
                    denpol.Zaznam = lDef.UcetDAL?.Ucet
                End If
            Case enumExpUctDavkyPAM.Omega
                denpol.Ucet = lDef.UcetMD
                denpol.MaDat = lSuma
                If lDef.UcetDAL Is Nothing Then
                    denpol.Zaznam = Space(8)
                Else
                    denpol.Zaznam = lDef.UcetDAL?.Ucet
                End If
            Case Else
                ' One-sided line: the amount goes to MaDat when UcetMD is set, otherwise to Dal on
                ' UcetDAL.
                If lDef.UcetMD IsNot Nothing Then
                    denpol.Ucet = lDef.UcetMD
                    denpol.MaDat = lSuma
                Else
                    denpol.Ucet = lDef.UcetDAL
                    denpol.Dal = lSuma
                End If
        End Select
        denpol.Poznamka = lDef.Poznamka
        ' ByRef, so the next line in VygenerujUctovnuDavku gets the next number.
        lPolozka += 1
    End Sub

    ''' <summary>
    ''' Decides HS splitting from UcetMD, or from UcetDAL when no MD account is set; it returns
    ''' False when the definition has neither account.
    ''' </summary>
    Private Function HsRozuctovanie(lDef As tPamDefinicieZauctovania) As Boolean
        Dim ucet = If(lDef.UcetMD IsNot Nothing, lDef.UcetMD, lDef.UcetDAL)
        Return If(ucet?.SledovatHS, False)
    End Function
#End Region

#Region "FieldsClass"
    ''' <summary>
    ''' Builds OperandProperty objects for criteria, with each name prefixed through GetNestedName
    ''' when the instance is created for a nested property path.
    ''' </summary>
    Public Class FieldsClass
        Inherits XpoEcoSunPlatnyOdDo.FieldsClass


        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Const DruhFieldName As String = "Druh"
        Public ReadOnly Property Druh() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhFieldName))
            End Get
        End Property
        Public Const CisDokFieldName As String = "CisDok"
        Public ReadOnly Property CisDok() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CisDokFieldName))
            End Get
        End Property
        Public Const PolozFieldName As String = "Poloz"
        Public ReadOnly Property Poloz() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PolozFieldName))
            End Get
        End Property
        Public Const DatumFieldName As String = "Datum"
        Public ReadOnly Property Datum() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DatumFieldName))
            End Get
        End Property
        Public Const UcetFieldName As String = "Ucet"
        Public ReadOnly Property Ucet() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UcetFieldName))
            End Get
        End Property
        Public Const HSFieldName As String = "HS"
        Public ReadOnly Property HS() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(HSFieldName))
            End Get
        End Property
        Public Const MDFieldName As String = "MD"
        Public ReadOnly Property MD() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MDFieldName))
            End Get
        End Property
        Public Const DLFieldName As String = "DL"
        Public ReadOnly Property DL() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DLFieldName))
            End Get
        End Property
        Public Const RokFieldName As String = "Rok"
        Public ReadOnly Property Rok() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RokFieldName))
            End Get
        End Property
        Public Const MesiacFieldName As String = "Mesiac"
        Public ReadOnly Property Mesiac() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MesiacFieldName))
            End Get
        End Property
        Public Const PoznamkaFieldName As String = "Poznamka"
        Public ReadOnly Property Poznamka() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoznamkaFieldName))
            End Get
        End Property

    End Class
#End Region

    ''' <summary>
    ''' Shared Type references marked NonPersistent so XPO does not map them; one value is shared by
    ''' all instances.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
End Class
