' Persists one item of a price list and keeps its two prices consistent while they are edited.
' OnChanged runs when a price is set: for a Veľkoobchodný list it recalculates CenaDph from
' CenaBezDph, and for a Maloobchodný list it works the other way. That recalculation also sets
' _cenaSaMenila. OnSaving reads that flag and calls ZapisZmenuCeny, which writes a tHistoriaCeny
' record with the old and new prices. Read-only properties derive a store card, a difference from
' the catalog price and a margin from the linked Katalog and Cennik.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.OasisPelvino)> _
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.polozka)> _
<NazovTabulky("Položka cenníka", "Položky cenníka")> _
Public Class tCennikPolozka
    Inherits XpoEcoSunRocna


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "Fieldy"

    Private _nazov As String
    <Size(250)> _
    <ComponentModel.DXDisplayName(GetType(tCennikPolozka), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    Private _StaraCenaBezDph As Decimal
    <ComponentModel.DXDisplayName(GetType(tCennikPolozka), "EcoSunDataRes", "StaraCenaBezDph", " Stara cena bez DPH")> _
    Public Property StaraCenaBezDph() As Decimal
        Get
            Return _StaraCenaBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("StaraCenaBezDph", _StaraCenaBezDph, value)
        End Set
    End Property

    ''' <summary>
    ''' Set only by the price recalculation in OnChanged and cleared in OnSaving. It decides whether
    ''' saving writes a price history record.
    ''' </summary>
    Private _cenaSaMenila As Boolean = False
    ''' <summary>
    ''' Optional callback that receives a warning text. Callers assign it, and OnChanged ignores its
    ''' Boolean result.
    ''' </summary>
    Public FuncUpozornenieVyskakovacieOkno As Func(Of String, Boolean) = Nothing

    <NonPersistent>
    Public Shared EditForm As Type

    Private _cenaDph As Decimal
    <ComponentModel.DXDisplayName(GetType(tCennikPolozka), "EcoSunDataRes", "CenaDph", "Cena s DPH")> _
    Public Property CenaDph() As Decimal
        Get
            Return _cenaDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaDph", _cenaDph, value)
        End Set
    End Property

    Private _cenaBezDph As Decimal
    <ComponentModel.DXDisplayName(GetType(tCennikPolozka), "EcoSunDataRes", "CenaBezDph", "Cena bez DPH")> _
    Public Property CenaBezDph() As Decimal
        Get
            Return _cenaBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaBezDph", _cenaBezDph, value)
        End Set
    End Property

    Private _katalog As tKatalog
    <ComponentModel.DXDisplayName(GetType(tCennikPolozka), "EcoSunDataRes", "Katalog", "Katalóg")> _
    Public Property Katalog() As tKatalog
        Get
            Return _katalog
        End Get
        Set(ByVal value As tKatalog)
            SetPropertyValue(Of tKatalog)("Katalog", _katalog, value)
        End Set
    End Property

    Private _katalogOid As Guid
    Public Property KatalogOid As Guid
        Get
            Return _katalogOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("KatalogOid", _katalogOid, value)
        End Set
    End Property

    ''' <summary>
    ''' Cache for the SkladKarta getter. Once a card is found it is returned on every later read
    ''' without querying again.
    ''' </summary>
    Private _skladKarta As tKarta
    <ShowInGrid(InGrid.Visible)>
    <ComponentModel.DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "SkladKarta", "Skladová Karta")>
    Public ReadOnly Property SkladKarta As tKarta
        Get
            ' A card is looked up only when Cennik.Sklady holds exactly one comma-separated entry.
            ' With two or more entries nothing is found, the cache stays empty, and the check runs
            ' again on the next read.
            If _skladKarta Is Nothing Then
                ' This also covers a missing Cennik, because Cennik?.Sklady is then Nothing.
                If Cennik?.Sklady Is Nothing OrElse Cennik?.Sklady.IsEmpty Then Return Nothing
                Dim skladyCennika() As String
                skladyCennika = Cennik.Sklady.Split(New Char() {","c})
                If skladyCennika.Length = 1 Then
                    ' Searches the session for a tKarta with the same Katalog whose Sklad has the
                    ' Oid parsed from the single entry. Guid.Parse throws if that entry is not a
                    ' GUID.
                    _skladKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog=? and Sklad.Oid=?", Katalog, Guid.Parse(skladyCennika(0))))
                End If
            End If
            Return _skladKarta
        End Get
    End Property

    Private _OznacVx As String
    <ShowInGrid(InGrid.Visible)>
    <Size(100)>
    <ComponentModel.DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "OznacVx", "Označ V")>
    <Indexed>
    <GroupField("Príznaky")> _
    Public Property OznacVx() As String
        Get
            Return _OznacVx
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OznacVx", _OznacVx, value)
        End Set
    End Property

    Private _oznacX As String
    <ShowInGrid(InGrid.Visible)>
    <Size(1)>
    <ComponentModel.DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "OznacX", "Označ X")>
    <Indexed>
    <GroupField("Príznaky")> _
    Public Property OznacX() As String
        Get
            Return _oznacX
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OznacX", _oznacX, value)
        End Set
    End Property

    Private _cennik As tCennik
    <Association("Cennik-Polozka")>
    <ComponentModel.DXDisplayName(GetType(tCennikPolozka), "EcoSunDataRes", "Cennik", "Cenník")> _
    Public Property Cennik() As tCennik
        Get
            Return _cennik
        End Get
        Set(ByVal value As tCennik)
            SetPropertyValue(Of tCennik)("Cennik", _cennik, value)
        End Set
    End Property

    ''' <summary>
    ''' Re-entry guard for OnChanged. Writing CenaDph and CenaBezDph back inside the recalculation
    ''' raises OnChanged again, and this flag stops that nested call from recalculating a second
    ''' time.
    ''' </summary>
    <NonPersistent>
    Private MenimCenu As Boolean = False

    ''' <summary>
    ''' Cached VAT rate in percent. It is read from Katalog.DphSadzba.Percento whenever it is still
    ''' 0 at the start of OnChanged.
    ''' </summary>
    <NonPersistent>
    Public DphSadzba As Decimal

    ''' <summary>
    ''' Cennik.AutomatickyPrecenovat chooses one of Katalog.CenaBezDph1 to CenaBezDph8, and the
    ''' result is -(1 - CenaBezDph/level)*100. For a level of 100 and a CenaBezDph of 90 that gives
    ''' -10. The result is 0 when the setting is 0 or outside 1 to 8, and also when the chosen level
    ''' is 0.
    ''' </summary>
    <ShowInGrid(InGrid.Invisible)>
    <PersistentAlias("-1 * iif(Cennik.AutomatickyPrecenovat <> 0, iif(Cennik.AutomatickyPrecenovat = 1, iif(Katalog.CenaBezDph1 <> 0, (1-CenaBezDph/Katalog.CenaBezDph1)*100, 0), iif(Cennik.AutomatickyPrecenovat = 2, iif(Katalog.CenaBezDph2 <> 0, (1-CenaBezDph/Katalog.CenaBezDph2)*100, 0), iif(Cennik.AutomatickyPrecenovat = 3, iif(Katalog.CenaBezDph3 <> 0, (1-CenaBezDph/Katalog.CenaBezDph3)*100, 0), iif(Cennik.AutomatickyPrecenovat = 4, iif(Katalog.CenaBezDph4 <> 0, (1-CenaBezDph/Katalog.CenaBezDph4)*100, 0), iif(Cennik.AutomatickyPrecenovat = 5, iif(Katalog.CenaBezDph5 <> 0, (1-CenaBezDph/Katalog.CenaBezDph5)*100, 0), iif(Cennik.AutomatickyPrecenovat = 6, iif(Katalog.CenaBezDph6 <> 0, (1-CenaBezDph/Katalog.CenaBezDph6)*100, 0), iif(Cennik.AutomatickyPrecenovat = 7, iif(Katalog.CenaBezDph7 <> 0, (1-CenaBezDph/Katalog.CenaBezDph7)*100, 0), iif(Cennik.AutomatickyPrecenovat = 8, iif(Katalog.CenaBezDph8 <> 0, (1-CenaBezDph/Katalog.CenaBezDph8)*100, 0), 0)))))))), 0)")>
    <ComponentModel.DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "rozdielMedziCenouKataloguACennika", "Rozdiel medzi cenou katalógu a cenníka v %")>
    Public ReadOnly Property rozdielMedziCenouKataloguACennika As Decimal
        Get
            ' EvaluateAlias computes the PersistentAlias expression above for this object in
            ' memory.
            Return CDec(EvaluateAlias("rozdielMedziCenouKataloguACennika"))
        End Get
    End Property

    ''' <summary>
    ''' Percentage markup of CenaBezDph over Katalog.CenaNakupBezDphOn. The result is 0 when either
    ''' price is 0.
    ''' </summary>
    <ShowInGrid(InGrid.Visible)>
    <ComponentModel.DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PercentoMarze", "Marža %")>
    Public ReadOnly Property PercentoMarze As Decimal
        Get
            Dim _etalonMena As String
            _etalonMena = Cennik?.Mena?.KodMeny
            ' For a non-EUR list currency, the list price is first divided by the current ECB
            ' rate. For example, 250 at a rate of 25 gives 10, and against a catalog price of 8
            ' that is (10-8)/8*100 = 25.
            If ExtensionsString.IsNotEmpty(_etalonMena) AndAlso _etalonMena <> "EUR" Then
                Dim etalonDeviza As Decimal
                Dim HttpGetECBerror As IO.StringWriter = Nothing
                etalonDeviza = tMena.DajAktualnyKurzECB(_etalonMena, Me.Uow, HttpGetECBerror)
                ' If no positive rate comes back, the margin falls back to 0 rather than dividing
                ' by the rate.
                If etalonDeviza > 0 Then
                    Dim cenaZCennika As Decimal = Me.CenaBezDph / etalonDeviza
                    Dim cenaKatalog As Decimal = Me.Katalog.CenaNakupBezDphOn
                    If cenaZCennika = 0 OrElse cenaKatalog = 0 Then Return 0
                    Return ((cenaZCennika - cenaKatalog) / cenaKatalog) * 100
                End If
                Return 0
            Else
                If Me.CenaBezDph = 0 OrElse Me.Katalog.CenaNakupBezDphOn = 0 Then Return 0
                Return ((Me.CenaBezDph - Me.Katalog.CenaNakupBezDphOn) / Me.Katalog.CenaNakupBezDphOn) * 100
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Visible)>
    <ComponentModel.DXDisplayName(GetType(tCennikPolozka), "EcoSunDataRes", "MaNizkuMarzu", "Nízka marža")>
    Public ReadOnly Property MaNizkuMarzu As Boolean
        Get
            ' The threshold comes from the global application settings, and an item counts as low
            ' only when its margin is strictly below it.
            Dim sadzbaNizkejMarze As Decimal = CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NastavMinMarzu
            Return Me.PercentoMarze < sadzbaNizkejMarze
        End Get
    End Property

#End Region

#Region "Ostatné"

    ''' <summary>
    ''' Nazov is the text used when this item is logged.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property

#End Region

#Region "AfterLoad"

#End Region

#Region "BeforSave"

    ''' <summary>
    ''' Applies the price rules only while application logic is enabled. The base OnChanged is
    ''' called last, after any recalculated prices have already been written.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If
        Dim c As Decimal
        Dim p As Decimal
        ' A rate of 0 is taken to mean "not loaded yet", so the rate is read again from the
        ' catalog on every change until it becomes non-zero.
        If Me.DphSadzba = 0 Then
            If Not Me.Katalog?.DphSadzba Is Nothing Then
                Me.DphSadzba = Me.Katalog.DphSadzba.Percento
            End If
        End If
        If propertyName = "CenaBezDph" Then
            ' Cennik is dereferenced here without a null check, so it must be assigned before any
            ' price is set.
            If Me.Cennik.Charakter = tCennik.eCharakterCennika.Veľkoobchodný Then
                If Not MenimCenu Then
                    MenimCenu = True
                    _cenaSaMenila = True
                    ' The recalculated pair is read back from c and p after the call and then
                    ' written to both properties under the guard.
                    c = Me.CenaBezDph
                    p = Me.CenaDph
                    Call PrepoctyOasis.VypocitajCenyZdola(c, p, Me.DphSadzba, eCharakterCeny.Veľkoobchodná, Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien, False)
                    Me.CenaDph = p
                    Me.CenaBezDph = c
                    MenimCenu = False
                    Me.EndEdit()
                End If
            End If
            ' This minimum markup check runs on every CenaBezDph change, whatever the list's
            ' character. The minimum is CenaPriem12 * (1 + MinimalnaPrirazka/100); for example, 10
            ' with 20 % gives 12, so a price of 11 triggers the warning.
            If Me.AplikaciaDataEcoSun.SpolocneAppData.Pelvino Then
                Dim vCenaPriemernaBezDph As Decimal
                vCenaPriemernaBezDph = Me.CenaBezDph
                ' If Katalog, CenaPriem12, KartaSkupina or MinimalnaPrirazka is missing, the
                ' nullable result is Nothing. The comparison below then yields Nothing, which If
                ' treats as False, so no warning is shown.
                Dim minPrirazka As Decimal? = Me.Katalog?.CenaPriem12 + (Me.Katalog?.CenaPriem12 * (Me.Katalog?.KartaSkupina?.MinimalnaPrirazka / 100))
                If vCenaPriemernaBezDph < minPrirazka Then
                    If Me.FuncUpozornenieVyskakovacieOkno IsNot Nothing Then Me.FuncUpozornenieVyskakovacieOkno("Cena bez DPH je pod minimálnou prirážkou!")
                End If
            End If
        End If
        If propertyName = "CenaDph" Then
            ' Mirror of the wholesale branch: for a Maloobchodný list, CenaDph is the input and
            ' both prices are recalculated from it.
            If Me.Cennik.Charakter = tCennik.eCharakterCennika.Maloobchodný Then
                If Not MenimCenu Then
                    MenimCenu = True
                    _cenaSaMenila = True
                    c = Me.CenaBezDph
                    p = Me.CenaDph
                    Call PrepoctyOasis.VypocitajCenyZhora(c, p, Me.DphSadzba, eCharakterCeny.Maloobchodná, Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien, False)
                    Me.CenaDph = p
                    Me.CenaBezDph = c
                    MenimCenu = False
                    Me.EndEdit()
                End If
            End If
        End If
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' Skipped entirely, apart from the base call, when application logic is disabled.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If
        ' The flag is cleared before the history record is written, so a second save of the same
        ' unchanged object does not write another record.
        If _cenaSaMenila Then
            _cenaSaMenila = False
            ZapisZmenuCeny()
        End If

        ' Marks the linked catalog item and store card as changed with SetLogZmena. Reading
        ' SkladKarta here may run its lookup query.
        If Not AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Abse Then
            If Me.Katalog IsNot Nothing Then
                Me.Katalog.SetLogZmena(True)
            End If
            If Me.SkladKarta IsNot Nothing Then
                Me.SkladKarta.SetLogZmena(True)
            End If
        End If


        MyBase.OnSaving()
    End Sub


    <NonPersistent>
    Public PovodnaPolozka As Guid

#End Region

    ''' <summary>
    ''' Writes a record only when CenaDph differs from its old value, so a change in CenaBezDph
    ''' alone leaves no history. The new tHistoriaCeny is created in this item's own unit of work.
    ''' </summary>
    Private Sub ZapisZmenuCeny()
        Dim cenaDPHNova As Decimal
        cenaDPHNova = 0
        Dim cenaDPHStara As Decimal
        cenaDPHStara = 0
        cenaDPHNova = Me.GetMemberValue("CenaDph")
        cenaDPHStara = Me.GetOldValue("CenaDph")
        If cenaDPHNova <> cenaDPHStara Then
            Dim unitOfWork As UnitOfWorkEcoSun = CType(Me.Session, UnitOfWorkEcoSun)
            Dim nova As New tHistoriaCeny(unitOfWork)
            nova.Zodpovedny = unitOfWork.AplikaciaData.AktualnyUzivatelFromUnit(unitOfWork)
            nova.Zmenil = nova.Zodpovedny.LoginMeno
            nova.DatZmCeny = Now
            nova.Datum = Now
            nova.CenaDphPovodna = cenaDPHStara
            nova.CenaBezDphPovodna = Me.GetOldValue("CenaBezDph")
            nova.CenaDph = cenaDPHNova
            nova.CenaBezDph = Me.GetMemberValue("CenaBezDph")
            nova.TypCeny = eCenoveHladiny.Žiadna_cena
            nova.Neviazana = False
            ' A missing Katalog is stored as Guid.Empty.
            nova.Katalog = If(Me.Katalog?.Oid, Guid.Empty)
            ' The price list's Oid and Nazov go into the history's Sklad and Agenda fields, and
            ' Zdroj marks the record as coming from a price list.
            nova.Sklad = Me.Cennik.Oid
            nova.SkladKarta = Nothing
            nova.KartaCislo = Me.Katalog?.Cislo
            nova.KartaNazov = Me.Katalog?.Nazov
            nova.Agenda = Me.Cennik.Nazov
            nova.Zdroj = eHistoriaCenyZdroj.Cenník
            nova.CisloDL = Nothing
            nova.CisloFA = Nothing
            ' Keeps the previous CenaBezDph on the item itself as well as in the history record.
            Me.StaraCenaBezDph = Me.GetOldValue("CenaBezDph")
        End If
    End Sub

End Class
