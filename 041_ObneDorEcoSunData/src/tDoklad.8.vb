' Adds persisted fields (shipping status, order id, contact references, routing values,
' early-payment discount settings, own address, audit log) to the abstract document class,
' together with its recalculation chain. Prepocet is the entry point: unless an edit-form save
' flag cuts it short, it refreshes stock cards flagged for negative stock, copies VAT and JCD
' flags to the Saldo, totals the document, then runs SaldoPrepocet, ZakazkaPrepocet and
' UlohyPrepocet in that order. SaldoPrepocet creates, finds or deletes the linked tSaldo and its
' Predpis tSaldoPol, then NaplnSaldoPodlaTypuDokladu copies header values into the Saldo.
' NajdiMaxCisloDokladu builds a number-range criterion from the selected number series and passes
' it, in a separate unit of work, to DajDieruAleboMaxCislo.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public MustInherit Class tDoklad
    Inherits tDokladFenrevelShop
    Implements iSchvalovanie

    ''' <summary>
    ''' Stav doručenia balíka v Calririo
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CalririoStavDoruceniaBalika", "Calririo - stav doručenia balíka")>
    <GroupField("Príznaky")>
    <Nekopirovat>
    Public Property CalririoStavDoruceniaBalika As ShippingStatus
        Get
            Return _CalririoStavDoruceniaBalika
        End Get
        Set(ByVal value As ShippingStatus)
            ' As with every setter here, SetPropertyValue stores the value in the backing field
            ' through XPO, which tracks the change and raises change notification.
            SetPropertyValue("CalririoStavDoruceniaBalika", _CalririoStavDoruceniaBalika, value)
        End Set
    End Property

    ''' <summary>
    ''' ID objednávky pre Calririo
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CalririoOrderId", "Calririo - Id objednávky")>
    <GroupField("Príznaky")>
    <Nekopirovat>
    Public Property CalririoOrderId As String
        Get
            Return _CalririoOrderId
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CalririoOrderId", _CalririoOrderId, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The date part uses the current culture's short date format, so the text differs
            ' between machines with different regional settings.
            Return Tpoh.ToString() & ": " & Datum.ToShortDateString()
        End Get
    End Property

    ''' <summary>
    ''' Typ komunikačného čísla vyberá sa z predvoleného
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Mobil", "Mobil")>
    <NoForeignKey>
    Public Property Mobil As tKomunikacneCislo
        Get
            Return _Mobil
        End Get
        Set(ByVal value As tKomunikacneCislo)
            SetPropertyValue("Mobil", _Mobil, value)
        End Set
    End Property

    ''' <summary>
    ''' Mail
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DokladMail", "Mail")>
    <NoForeignKey>
    Public Property DokladMail As tKomunikacneCislo
        Get
            Return _DokladMail
        End Get
        Set(ByVal value As tKomunikacneCislo)
            SetPropertyValue("DokladMail", _DokladMail, value)
        End Set
    End Property

    ''' <summary>
    ''' Celkové interné náklady za položky na doklade
    ''' </summary>
    <PersistentAlias("[Polozky].Sum(NakladyNakup)")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "NakladyNakup", "Náklady nákup")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property NakladyNakup As Decimal
        Get
            ' The sum is evaluated from the PersistentAlias over the items; if the evaluation
            ' yields Nothing, CDec turns it into 0.
            Return CDec(EvaluateAlias("NakladyNakup"))
        End Get
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "IdNotifikacie", "ID notifikácie")>
    Public Property IdNotifikacie As String
        Get
            Return _idNotifikacie
        End Get
        Set(value As String)
            SetPropertyValue("IdNotifikacie", _idNotifikacie, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "IdNotifikacieMailOdoslany", "Notifikácia pre ID odoslaná")>
    Public Property IdNotifikacieMailOdoslany As Boolean
        Get
            Return _idNotifikacieMailOdoslany
        End Get
        Set(value As Boolean)
            SetPropertyValue("IdNotifikacieMailOdoslany", _idNotifikacieMailOdoslany, value)
        End Set
    End Property

    ''' <summary>
    ''' Auto logistika výber vozidla pre rozvoz
    ''' </summary>
    <GroupField("Rozvoz")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "RozvozVarA", "Rozvoz")>
    Public Property RozvozVarA As String
        Get
            Return _rozvozVarA
        End Get
        Set
            SetPropertyValue("RozvozVarA", _rozvozVarA, Value)
        End Set
    End Property

    ''' <summary>
    ''' Auto logistika uloženie výsledku výpočtu vzdialenosti
    ''' </summary>
    <GroupField("Rozvoz")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "LinkaVarA", "Linka")>
    Public Property LinkaVarA As String
        Get
            Return _linkaVarA
        End Get
        Set
            SetPropertyValue("LinkaVarA", _linkaVarA, Value)
        End Set
    End Property

    ''' <summary>
    ''' Auto logistika výpočet poradie
    ''' </summary>
    <GroupField("Rozvoz")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PoradieVarA", "Poradie")>
    Public Property PoradieVarA As Decimal
        Get
            Return _poradieVarA
        End Get
        Set
            SetPropertyValue("PoradieVarA", _poradieVarA, Value)
        End Set
    End Property

    ''' <summary>
    ''' Forma úhrady saldácie - výplatný list
    ''' </summary>
    <DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "FormaUhrady", "Forma úhrady")>
    Public Property FormaUhrady As eFormaUhrady
        Get
            ' The display name is resolved against tSaldoPol resources, not tDoklad.
            ' NaplnSaldoPodlaTypuDokladu copies this value to Saldo.FormaUhrady.
            Return _formaUhrady
        End Get
        Set
            SetPropertyValue("FormaUhrady", _formaUhrady, Value)
        End Set
    End Property

    ''' <summary>
    ''' Zľava pri predčasnej úhrade doklada
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "SkontoPercento", "Skonto %")>
    <ShowInGrid(ObneDor.Fw.Data.InGrid.ShoInNone)>
    Public Property SkontoPercento As Decimal
        Get
            Return _skontoPercento
        End Get
        Set
            ' This percentage is only stored here; the discount amount that reaches the Saldo is
            ' taken from the separate Skonto property.
            SetPropertyValue("SkontoPercento", _skontoPercento, Value)
        End Set
    End Property

    ''' <summary>
    ''' Skonto v určlosti dní kedy je nárok na Skonto percento predčasnej úhrady
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "SkontoDni", "Skonto – počet dní")>
    <ShowInGrid(ObneDor.Fw.Data.InGrid.ShoInNone)>
    Public Property SkontoDni As Integer
        Get
            Return _skontoDni
        End Get
        Set
            ' Copied unchanged into Saldo.SkontoDni by NaplnSaldoPodlaTypuDokladu.
            SetPropertyValue("SkontoDni", _skontoDni, Value)
        End Set
    End Property

    ''' <summary>
    ''' Skonto z ktorého dátumu sa skonto počíta
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "SkontoDatum", "Skonto – podľa dátumu")>
    <ShowInGrid(ObneDor.Fw.Data.InGrid.ShoInNone)>
    Public Property SkontoDatum As eSkontoDatum
        Get
            Return _skontoDatum
        End Get
        Set
            SetPropertyValue("SkontoDatum", _skontoDatum, Value)
        End Set
    End Property

    ''' <summary>
    ''' Výsledná hodnota Skonto v DM
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Skonto", "Skonto")>
    <ShowInGrid(ObneDor.Fw.Data.InGrid.ShoInNone)>
    Public Property Skonto As Decimal
        Get
            Return _skonto
        End Get
        Set
            ' NaplnSaldoPodlaTypuDokladu writes Celkom minus this value to Saldo.PredpisSkonto,
            ' for example Celkom 100 and Skonto 2 give 98.
            SetPropertyValue("Skonto", _skonto, Value)
        End Set
    End Property

    ''' <summary>
    ''' Ak je vyplené nepoužije sa Adresa Dodavateľa určená v záložke základné údaje na odberateľské dokumenty
    ''' </summary>
    <GroupField("Adresy")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VlastnaAdresa", "Vlastná adresa")>
    Public Property VlastnaAdresa As tAdresa
        Get
            Return _vlastnaAdresa
        End Get
        Set(ByVal value As tAdresa)
            SetPropertyValue("VlastnaAdresa", _vlastnaAdresa, value)
        End Set
    End Property

    ''' <summary>
    ''' Tag pre uloženie adresy
    ''' </summary>
    <Size(-1)>
    <DXDisplayName(GetType(tPolFS), "EcoSunDataRes", "Tag", "Tag")>
    Public Property Tag As String
        Get
            ' Size(-1) maps the column to an unlimited-length string in XPO.
            Return _tag
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Tag", _tag, value)
        End Set
    End Property

    ''' <summary>
    ''' Ecosun XML Audit 
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "EcosunXmlAuditLog", "Ecosun XML audit log")>
    <NoForeignKey>
    Public Property EcosunXmlAuditLog As tEcosunXmlAuditLog
        Get
            Return _ecosunXmlAuditLog
        End Get
        Set(value As tEcosunXmlAuditLog)
            SetPropertyValue("EcosunXmlAuditLog", _ecosunXmlAuditLog, value)
        End Set
    End Property

    ''' <summary>
    ''' While True, SaldoPrepocet returns at once and leaves Saldo and Predpis untouched.
    ''' </summary>
    Private Property MazemDoklad As Boolean

    ''' <summary>
    ''' Prepočítaj detail
    ''' </summary>
    Public Overrides Sub Prepocet()
        ' After an edit-form save, the flag is used up and only the balance is recalculated, and
        ' only if PrepocetNorritecOnSaving was set. Both flags are reset so the next call does the
        ' full recalculation.
        If Me.BolPrepocetZEditFormSave Then
            Me.BolPrepocetZEditFormSave = False
            If Me.PrepocetNorritecOnSaving Then
                Me.PrepocetNorritecOnSaving = False
                Me.SaldoPrepocet()
            End If
            Return
        End If

        ' Aby nepadala vyinimka že sa bude doklad deliť na 0 ( tsumDokladRozpocetu.DajCenuZaJednotkuMRTbl) ked sa da vytvoriť doklad na odpis, aj ked nie je kopček na sklade
        ' a pri editácil dokladu sumácie
        ReloadKarietExceptionZapornyStav()

        ' Runs before the totals, but it returns immediately while no Saldo is linked.
        ' NaplnSaldoPodlaTypuDokladu therefore calls it again after a Saldo has been created.
        NastavSaldo68dJCD()
        ' Must precede SaldoPrepocet, which reads Celkom, CmCelkom and Dph from the freshly
        ' computed totals.
        Sumcen(False)
        Me.SaldoPrepocet()
        Me.ZakazkaPrepocet()
        Me.UlohyPrepocet()
    End Sub
    ''' <summary>
    ''' Aby nepadala vyinimka že sa bude doklad deliť na 0 (tsumDokladRozpocetu.DajCenuZaJednotkuMRTbl) ked sa da vytvoriť doklad
    ''' na odpis, aj ked nie je kopček na sklade. Taktiez pri editácil dokladu sumácie
    ''' </summary>
    Private Sub ReloadKarietExceptionZapornyStav()
        ' Aby nepadala vyinimka že sa bude
        ' doklad deliť na 0 (tsumDokladRozpocetu.DajCenuZaJednotkuMRTbl) ked sa da vytvoriť doklad na odpis, aj ked nie je kopček na sklade
        ' a pri editácil dokladu sumácie
        If Me.PolozkyBase.OfType(Of tPol).Where(Function(p) p.SkladKarta IsNot Nothing AndAlso p.SkladKarta.ExceptionZapornyStav).Any() Then
            ' Both suppression flags are cleared so that the Sumcen and SaldoPrepocet calls that
            ' follow in Prepocet really run after the cards are reloaded.
            NepustajSumcen = False
            NespustajSaldoPrepocet = False
            ' Both the previous card (SkladKartaPred) and the current card are refreshed, because
            ' an item moved between cards affects both stock states.
            For Each it As tPol In Me.PolozkyBase
                If it.SkladKartaPred IsNot Nothing Then
                    ' Reloaded is cleared before reloading, and ExceptionZapornyStav is cleared
                    ' after it. The next Prepocet therefore skips this block unless some card gets
                    ' flagged again.
                    it.SkladKartaPred.Reloaded = False
                    it.SkladKartaPred.ReloadZaznamPreAktualizaciuStavu()
                    it.SkladKartaPred.ExceptionZapornyStav = False
                End If

                If it.SkladKarta IsNot Nothing Then
                    it.SkladKarta.Reloaded = False
                    it.SkladKarta.ReloadZaznamPreAktualizaciuStavu()
                    it.SkladKarta.ExceptionZapornyStav = False
                End If
            Next
        End If
    End Sub

    Friend Function EvidujeZakazkuNaPolozkach() As Boolean
        ' Decision table: all documents gives True; the received-documents setting gives True only
        ' for PE and OV_PFD; the issued-documents setting gives True only for VE and OD_PFV. Any
        ' other setting gives False.
        Select Case AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZakazkyNaPolozkachN

            Case eZakazkyNaPolozkach.naPolozkachVsetkychDokladov
                Return True

            Case eZakazkyNaPolozkach.naPolozkachDoslychDokladovInakNaHlavickach
                Return Me.Tpoh = eTpoh.PE OrElse Me.Tpoh = eTpoh.OV_PFD

            Case eZakazkyNaPolozkach.naPolozkachVystavenychDokladovInakNaHlavickach
                Return Me.Tpoh = eTpoh.VE OrElse Me.Tpoh = eTpoh.OD_PFV

            Case Else
                Return False
        End Select
    End Function

    Private Sub ZakazkaNaPolozky()
        ' When orders are kept on the items, the header order is cleared so it cannot disagree
        ' with them.
        If EvidujeZakazkuNaPolozkach() Then
            Me.Zakazka = Nothing
            Return
        End If

        ' Reached only when the items do not carry the order. Under the header-only setting and
        ' the two mixed settings, the remaining document types fall through to the copy loop; any
        ' other setting leaves the items untouched.
        Select Case AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZakazkyNaPolozkachN
            Case eZakazkyNaPolozkach.naHlavickachDokladov

            Case eZakazkyNaPolozkach.naPolozkachDoslychDokladovInakNaHlavickach
                If Me.Tpoh = eTpoh.PE OrElse Me.Tpoh = eTpoh.OV_PFD Then Return

            Case eZakazkyNaPolozkach.naPolozkachVystavenychDokladovInakNaHlavickach
                If Me.Tpoh = eTpoh.VE OrElse Me.Tpoh = eTpoh.OD_PFV Then Return

            Case Else
                Return
        End Select

        ' An already saved issued invoice (FA) with no current and no previous header order is
        ' skipped. Otherwise the loop would overwrite every item order with Nothing.
        If TypeOf Me Is tDokladVE AndAlso CType(Me, tDokladVE).FA AndAlso Not Me.Session.IsNewObject(Me) AndAlso Me.Zakazka Is Nothing AndAlso Me.ZakazkaPred Is Nothing Then
            Return
        End If

        ' Every item receives the header order, replacing any order set on the item itself.
        For Each it As tPol In Me.PolozkyBase
            it.Zakazka = Me.Zakazka
        Next
    End Sub

    ''' <summary>
    ''' V triede definuj akéhokoľvek potomka tejto triedy (polozkovy doklad, pokladnicny doklad, bankový doklad, ...)
    ''' trebaže si tento algoritmus môže potomok tejto triedy modifikovať, predefinovať, ...
    ''' </summary>
    Protected Overridable Sub ZakazkaPrepocet()
        ' Descendants override this to change how the order is distributed; the base only calls
        ' ZakazkaNaPolozky.
        ZakazkaNaPolozky()
    End Sub

    ''' <summary>
    ''' Empty base hook, called last by Prepocet after the balance and order steps.
    ''' </summary>
    Public Overridable Sub UlohyPrepocet()
    End Sub


    Public Sub SaldoPrepocet()
        ' Starts from the overridable TypNorritec and may be lowered to Žiadne below, which can
        ' trigger deletion of the Saldo.
        Dim TypS As eTypNorritec = Me.TypNorritec
        Dim OdpisFSProSkladom As Boolean = False

        If Me.IsDeleted Then Return
        If Me.MazemDoklad Then Return
        If Me.NespustajSaldoPrepocet Then Return
        ' ak z FS máme založený bankový výpis, tak to nesmie dobúvať
        If TypeOf Me Is tDokladFS Then
            Dim FS As tDokladFS
            FS = CType(Me, tDokladFS)
            ' An FS document with a Zaz_hpr value is exempt from the 202/204 branch below. Later
            ' it also reuses the Saldo that has the same Zaz_hpr.
            If Not (ExtensionsString.IsEmpty(FS.Zaz_hpr)) Then OdpisFSProSkladom = True
        End If
        Dim DokladTyp = Me.Typ
        ' If Typ is Nothing, the null-conditional comparison yields Nothing, which If treats as
        ' False. For codes 202/204, a new document gets no Saldo yet (Return), and an existing one
        ' is treated as Žiadne only when it previously had a different code.
        If ((DokladTyp?.TypPohybu.Kod = 202) OrElse (DokladTyp?.TypPohybu.Kod = 204)) AndAlso Not OdpisFSProSkladom Then
            If Not Me.NovyZaznam Then
                ' If TypPred is Nothing, both comparisons yield Nothing, so TypS keeps its value.
                If Me.TypPred?.TypPohybu.Kod <> 202 AndAlso Me.TypPred?.TypPohybu.Kod <> 204 Then
                    TypS = eTypNorritec.Žiadne
                End If
            Else
                Return
            End If
        End If


        If TypS = eTypNorritec.Žiadne Then
            ' Saldo records are removed only while no payments exist. With payments, processing
            ' continues and the Saldo is updated even for type Žiadne.
            If Me.Uhrady.Count = 0 Then

                If Me.Predpis IsNot Nothing Then
                    ' The Predpis is looked up again by the session; when the lookup returns
                    ' Nothing, the held reference itself is deleted.
                    Dim SaldoPol As tSaldoPol = CType(CType(Me.Session, UnitOfWorkEcoSun).GetObjectByOid(Me.Predpis), tSaldoPol)
                    If SaldoPol Is Nothing Then
                        ' Before deletion the line is marked manual, detached from its Saldo and
                        ' source, and exempted from the reference check on delete.
                        Me.Predpis.ManualneZadane = True
                        Me.Predpis.Saldo = Nothing
                        Me.Predpis.OidZdroj = System.Guid.Empty
                        Me.Predpis.NekontrolujReferenciePriDelete = True
                        Me.Predpis.Delete()
                    Else
                        SaldoPol.ManualneZadane = True
                        SaldoPol.Saldo = Nothing
                        SaldoPol.OidZdroj = System.Guid.Empty
                        SaldoPol.NekontrolujReferenciePriDelete = True
                        SaldoPol.Delete()
                    End If
                    ' The Predpis is dropped before the Saldo is handled, so the line no longer
                    ' points to the Saldo being deleted.
                    Me.Predpis = Nothing

                End If
                If Me.Saldo IsNot Nothing Then
                    Dim Saldo As tSaldo = CType(CType(Me.Session, UnitOfWorkEcoSun).GetObjectByOid(Me.Saldo), tSaldo)
                    If Saldo Is Nothing Then
                        Me.Saldo.ManualneZadane = True
                        Me.Saldo.OidZdroj = System.Guid.Empty
                        Me.Saldo.NekontrolujReferenciePriDelete = True
                        Me.Saldo.Delete()
                    Else
                        Saldo.ManualneZadane = True
                        Saldo.OidZdroj = System.Guid.Empty
                        Saldo.NekontrolujReferenciePriDelete = True
                        Saldo.Delete()
                    End If
                    Me.Saldo = Nothing
                End If
                ' With the records removed, there is nothing left to fill.
                Return
            End If
        End If
        ' A missing Saldo is reused when an FS document's Zaz_hpr matches an existing one;
        ' otherwise a new tSaldo is created in the unit of work.
        If Me.Saldo Is Nothing Then
            If TypeOf Me Is tDokladFS Then
                Dim FS As tDokladFS
                FS = CType(Me, tDokladFS)
                If Not (ExtensionsString.IsEmpty(FS.Zaz_hpr)) Then Me.Saldo = Me.Uow.FindObject(Of tSaldo)(CriteriaOperator.Parse("Zaz_hpr=?", FS.Zaz_hpr))
            End If
            If Me.Saldo Is Nothing Then Me.Saldo = New tSaldo(Me.Uow)
        End If

        If Me.Predpis Is Nothing Then
            ' An existing Predpis line for this Saldo is searched only when the Saldo already
            ' carries a non-zero Predpis amount; a zero amount always creates a new line.
            If Me.Saldo.Predpis <> 0 Then

                Me.Predpis = Me.Uow.FindObject(Of tSaldoPol)(CriteriaOperator.Parse(String.Format("({0}=?) and ({1}=?)", "Typ", "Saldo"), eSaldoPolTyp.Predpis, Me.Saldo))
                If Me.Predpis Is Nothing Then Me.Predpis = New tSaldoPol(Me.Uow)
            Else
                Me.Predpis = New tSaldoPol(Me.Uow)
            End If
            Me.Predpis.Saldo = Me.Saldo
            Me.Predpis.Typ = eSaldoPolTyp.Predpis
        End If
        Dim SumaUhradCM, sumaUhradCendza As Decimal

        SumaUhradCM = 0
        sumaUhradCendza = 0
        If (Me.Typ?.TypPohybu.Kod = 202) OrElse (Me.Typ?.TypPohybu.Kod = 204) Then
            ' InTransaction evaluation also sees uncommitted changes in this unit of work, so
            ' lines just created or altered are counted.
            Dim SaldoPoz As XPCollectionSun(Of tSaldoPol) = New XPCollectionSun(Of tSaldoPol)(PersistentCriteriaEvaluationBehavior.InTransaction, Me.Uow, _
             CriteriaOperator.Parse(String.Format("({0}=?) and ({1}=?)", "Typ", "Saldo"), eSaldoPolTyp.Predpis, Me.Saldo))
            ' For codes 202/204 the Predpis is chosen by count: no line gives a new one, exactly
            ' one line reuses that line, and several lines leave the remainder to the HOT line.
            If SaldoPoz.Count = 0 Then
                Me.Predpis = New tSaldoPol(Me.Uow)
                Me.Predpis.Saldo = Me.Saldo
                Me.Predpis.Typ = eSaldoPolTyp.Predpis
            ElseIf SaldoPoz.Count = 1 Then
                Me.Predpis = SaldoPoz(0)
            Else
                ' Non-HOT lines are summed and subtracted below. For example, Celkom 1000 with
                ' non-HOT lines of 300 and 200 leaves 500 on the HOT line.
                sumaUhradCendza = (From x In SaldoPoz Where x.FormaUhrady <> eFormaUhrady.HOT Select x.Predpis).Sum()
                SumaUhradCM = (From x In SaldoPoz Where x.FormaUhrady <> eFormaUhrady.HOT Select x.CmPredpis).Sum()
                Me.Predpis = Me.Uow.FindObject(Of tSaldoPol)(CriteriaOperator.Parse(String.Format("({0}=?) and ({1}=?) and ({2}=?)", "Typ", "Saldo", "FormaUhrady"), _
                                                                 eSaldoPolTyp.Predpis, Me.Saldo, eFormaUhrady.HOT))
                If Me.Predpis Is Nothing Then
                    Me.Predpis = New tSaldoPol(Me.Uow)
                    Me.Predpis.FormaUhrady = eFormaUhrady.HOT
                End If

            End If
        End If
        ' For other types both sums stay 0, so the Predpis equals the full document totals.
        Me.Predpis.Predpis = Me.Celkom - sumaUhradCendza
        Me.Predpis.CmPredpis = Me.CmCelkom - SumaUhradCM

        Me.Predpis.Mena = Me.Mena
        Me.Predpis.Kurz = Me.Kurz
        Me.Predpis.CudziaMena = Me.CudziaMena
        Me.Predpis.Datum = Me.Datum
        Me.Predpis.DruhDokladu = Me.DruhUctDokladu
        Me.Predpis.Ucet = Me.Ucet
        Me.Predpis.HS = Me.HS
        Me.Predpis.Zakazka = Me.Zakazka
        ' OidZdroj, the type name and the application year tie the line back to this document.
        Me.Predpis.OidZdroj = Me.Oid
        Me.Predpis.Tabulka = Me.GetType.ToString
        Me.Predpis.RokZdroja = AplikaciaDataEcoSun.ROT.AppRok.Rok
        ' Runs after the Predpis is filled so that the Saldo gets the same header values.
        NaplnSaldoPodlaTypuDokladu()
        ' GetOldValue returns the value loaded before this edit; a Nothing result becomes 0
        ' through CLng, which skips the renumbering.
        Dim OldCisloDokladu As Long = CLng(Me.Saldo.GetOldValue("CisloDokladu", Nothing))
        ' A changed document number is pushed to payments through the overridable hook, and only
        ' when payments exist.
        If OldCisloDokladu <> 0 And OldCisloDokladu <> Me.Saldo.CisloDokladu Then
            If Me.Uhrady.Count > 0 Then PrepisCisloDokladuNaUhradach(OldCisloDokladu, Me.Saldo.CisloDokladu)
        End If
    End Sub
    ''' <summary>
    ''' Empty base hook; descendants that hold payments override it to rewrite the number on them.
    ''' </summary>
    Protected Overridable Sub PrepisCisloDokladuNaUhradach(ByVal OldCisloDokladu As Long, ByVal NewCisloDokladu As Long)
    End Sub

    ''' <summary>
    ''' Naplní hodnoty dokladu do norritec
    ''' </summary>
    Public Overridable Sub NaplnSaldoPodlaTypuDokladu()
        ' An Oid is assigned first so that OidZdroj never links the Saldo to an empty Guid.
        If Me.Oid = Guid.Empty Then Me.Oid = Guid.NewGuid
        Me.Saldo.OidZdroj = Me.Oid
        Me.Saldo.Tabulka = Me.GetType.ToString
        Me.Saldo.RokZdroja = AplikaciaDataEcoSun.ROT.AppRok.Rok
        Me.Saldo.Datum = Me.Datum
        Me.Saldo.Dobropis = Me.Dobropis
        Me.Saldo.Predpis = Me.Celkom
        Me.Saldo.CmPredpis = Me.CmCelkom
        Me.Saldo.Dph = Me.Dph
        Me.Saldo.CmDph = Me.CmDph
        Me.Saldo.Mena = Me.Mena
        Me.Saldo.Kurz = Me.Kurz
        Me.Saldo.CudziaMena = Me.CudziaMena
        Me.Saldo.Organizacia = Me.Organizacia
        ' When the document has no bank account, the organization's main account is written both
        ' to the document and to the Saldo.
        If Me.BankovyUcet Is Nothing AndAlso Me.Organizacia IsNot Nothing AndAlso Me.Organizacia.HlavnyUcet IsNot Nothing Then
            Me.BankovyUcet = Me.Organizacia.HlavnyUcet
            Me.Saldo.BankovyUcet = Me.Organizacia.HlavnyUcet
        Else
            Me.Saldo.BankovyUcet = Me.BankovyUcet
        End If
        Me.Saldo.VlastnyBU = Me.VlastnyBU
        Me.Saldo.Zodpovedny = Me.Zodpovedny
        Me.Saldo.Ucet = Me.Ucet
        Me.Saldo.HS = Me.HS
        Me.Saldo.Zakazka = Me.Zakazka
        ' TypDokladu becomes Nothing when Typ is Nothing.
        Me.Saldo.TypDokladu = Me.Typ?.Kod
        Me.Saldo.CisloOP = Me.CisloOP
        NastavSaldo68dJCD()
        Me.Saldo.Kategoria1 = Me.Kategoria1
        Me.Saldo.Kategoria2 = Me.Kategoria2
        Me.Saldo.Kategoria3 = Me.Kategoria3
        Me.Saldo.Partner = Me.Partner
        ' Uses TypNorritec directly, not the value that SaldoPrepocet may have lowered to Žiadne.
        Me.Saldo.Typ = Me.TypNorritec
        Saldo.FormaUhrady = FormaUhrady
        Saldo.PredpisSkonto = Celkom - Skonto
        Saldo.SkontoDni = SkontoDni
        Saldo.SkontoDatum = SkontoDatum

    End Sub

    Private Sub NastavSaldo68dJCD()
        If Me.Saldo Is Nothing Then Return

        Me.Saldo.Dph68D = Me.Dph68d

        ' JCD is True only for movement code 130; a missing Typ or TypPohybu gives Nothing, which
        ' selects the False branch.
        If Me.Typ?.TypPohybu?.Kod = 130 Then
            Me.Saldo.JCD = True
        Else
            Me.Saldo.JCD = False
        End If

    End Sub

    ''' <summary>
    ''' Base documents report Žiadne, so without payments SaldoPrepocet removes their Saldo;
    ''' descendants override this.
    ''' </summary>
    Public Overridable Function TypNorritec() As eTypNorritec
        Return eTypNorritec.Žiadne
    End Function

    Public Overrides Function DajCenovuHladinu() As Data.eAkaCenaTyp
        ' A value of 0 means "not set" at every level. The temporary level wins outright.
        If Me.DocasnaCenovaHladina <> CType(0, Data.eAkaCenaTyp) Then
            Return Me.DocasnaCenovaHladina

        Else
            Dim ret As Data.eAkaCenaTyp
            Dim AOnas As tNastaveniaOasisGlobal = CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis

            ' Precedence from low to high: global setting, document type, organization. For
            ' example, with a global value, a type value of 0 and a non-zero organization value,
            ' the organization's value is returned.
            ret = AOnas.VydavatZaCenu


            If Me.Typ IsNot Nothing AndAlso Me.Typ.AkaCena <> CType(0, Data.eAkaCenaTyp) Then
                ret = Me.Typ.AkaCena
            End If

            If Me.Organizacia IsNot Nothing Then
                If Me.Organizacia.AkaCena <> CType(0, Data.eAkaCenaTyp) Then
                    ret = Me.Organizacia.AkaCena
                End If
            End If

            Return ret

        End If
    End Function

    Public Overridable Sub ONSumacia()
    End Sub

    Public Overridable Sub ONRozpocetNaPolozky()
    End Sub

    Protected Overridable Sub AktualizujDoklad()
        ' Runs the full Prepocet, unless the edit-form save flag shortens it to the balance step.
        Prepocet()
    End Sub

    ''' <summary>
    ''' Nájdi max číslo dokladu v ciselnom rade
    ''' </summary>
    ''' <param name="lAkyCiselnyRad">0 - primarny,1-sekundarny,0 alebo 2-terciarny</param>
    Public Function NajdiMaxCisloDokladu(ByVal PoleCislo As String, ByVal PoleDatum As String, ByVal lAkyCiselnyRad As eAkyCiselnyRad) As Long
        Dim bolLanrevex As Boolean = AplikaciaDataEcoSun.SpolocneAppData.Lanrevex

        Dim lCiselnyRad As tCiselnyRad = Nothing
        ' Each series choice returns 0 when the type or that series is missing.
        If lAkyCiselnyRad = eAkyCiselnyRad.CiselnyRad Then
            If Typ Is Nothing OrElse Typ.CiselnyRad Is Nothing Then
                Return 0
            End If
            lCiselnyRad = Typ.CiselnyRad
        ElseIf lAkyCiselnyRad = eAkyCiselnyRad.CiselnyRad2 Then
            If Typ Is Nothing OrElse Typ.CiselnyRad2 Is Nothing Then
                Return 0
            End If
            lCiselnyRad = Typ.CiselnyRad2
            ' With series 2, type code 202 and Lanrevex off, CisloFa is not numbered from this
            ' series.
            If Typ IsNot Nothing AndAlso Typ.TypPohybu.Kod = 202 And Not bolLanrevex Then
                If PoleCislo = "CisloFa" Then
                    Return 0
                End If
            End If
        ElseIf lAkyCiselnyRad = eAkyCiselnyRad.CiselnyRad3 Then
            If Typ Is Nothing OrElse Typ.CiselnyRad3 Is Nothing Then
                Return 0
            End If
            lCiselnyRad = Typ.CiselnyRad3
        End If

        ' Any other enum value leaves no series selected, so 0 is returned.
        If lCiselnyRad Is Nothing Then Return 0

        Dim Krit As CriteriaOperator
        ' Without a mask the range is the series' fixed MinCislo..MaxCislo. With a mask the bounds
        ' are derived from the date read through the PoleDatum member. For example, PoleCislo
        ' "CisloFa" gives "CisloFa>=? and CisloFa<=?".
        If lCiselnyRad.Maska.IsEmpty Then
            Krit = CriteriaOperator.Parse(String.Format("{0}>=? and {0}<=?", PoleCislo), _
                   lCiselnyRad.MinCislo, lCiselnyRad.MaxCislo)
        Else
            Krit = CriteriaOperator.Parse(String.Format("{0}>=? and {0}<=?", PoleCislo), _
                   (lCiselnyRad.MinCisloPodlaMasky(CType(Me.GetMemberValue(PoleDatum), Date))), _
                   (lCiselnyRad.MaxCisloPodlaMasky(CType(Me.GetMemberValue(PoleDatum), Date))))
        End If

        If PoleCislo = "CisloFa" Then
            ' When numbering CisloFa for a type other than 202/204, documents of types 202/204 are
            ' excluded, so their numbers do not affect this search.
            If Typ?.TypPohybu?.Kod <> 202 AndAlso Typ?.TypPohybu?.Kod <> 204 Then
                Krit = CriteriaOperator.And(Krit, CriteriaOperator.Parse("Typ.TypPohybu.Kod <> ? and Typ.TypPohybu.Kod <> ?", 202, 204))
            End If
        End If

        Dim ret As Long = 0

        ' The search runs in its own unit of work, which is disposed when the call returns, and
        ' receives the series as iMaskaCislo together with the criterion; its result is returned
        ' unchanged.
        Using lUow As New UnitOfWorkEcoSun(Me.AplikaciaDataEcoSun)
            ret = DataSpolfunEcoSun.DajDieruAleboMaxCislo(Me, PoleCislo, PoleDatum, lUow, CType(lCiselnyRad, iMaskaCislo), Krit)
        End Using
        Return ret
    End Function

End Class
