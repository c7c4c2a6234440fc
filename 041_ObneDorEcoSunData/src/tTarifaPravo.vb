' Stores one attorney tariff item that belongs to a fee statement (Vycislenie), and keeps its fee,
' overhead flat rate and their VAT-inclusive amounts consistent as fields change. OnChanged is the
' hub. Edits to Datum, TarifHodnota, PocOsob, CasovyUsek or Ukon run VyratajOdmenu or a yearly
' flat-rate lookup, and edits to Odmena, RezijPausal or DphSadzba recompute the VAT amounts
' through tVycisleniePravo.VyratajDPH. Changes in the aggregated SubTarify children arrive through
' ZmenaZretazenejKolekcieVP, and PoratajKolekcie folds them into Odmena and the parent's totals.
' Each property assignment can raise further OnChanged calls and parent recounts unless
' AplikacnaLogikaVypnuta is set.
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo
Imports DxCriteria = DevExpress.Data.Filtering.CriteriaOperator
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
'''Tarifné odmeny advokáta
''' </summary>
<Aplikacia(eAplikaciaTyp.eKancelarska)>
<NazovTabulky("Základná tarifná odmena advokáta za jednotlivé úkony + réžijný paušál", "")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Sumarny)>
Public Class tTarifaPravo

    Inherits XpoEcoSun
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type


    Private _ulohaVezba As tUloha

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' Registers this type's validator and initialises the instance that is returned, so
        ' validation is active from construction.
        Dim m = PridajValidator(New tTarifaPravoValidator)
        InitValidator(m)
    End Sub

    Private _DphSadzba As tDphSadzba
    ''' <summary>
    ''' VAT rate shared by OdmenaSDph and RezijPausalSDph; a change to it recomputes both.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "DphSadzba", "Dph sadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return _DphSadzba
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(Of tDphSadzba)(NameOf(DphSadzba), _DphSadzba, value)
        End Set
    End Property
    ''' <summary>
    ''' Child sub-items aggregated under this item, so XPO deletes them together with it. Their
    ''' changes reach PoratajKolekcie through ZmenaZretazenejKolekcieVP.
    ''' </summary>
    <Aggregated,
     Association("Tarifa-SubTarifa", GetType(tTarifaSubPravo)),
     DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "SubTarify", "Sub.tarify")>
    Public ReadOnly Property SubTarify() As XPCollectionSun
        Get
            Return DirectCast(CObj(GetCollection(NameOf(SubTarify))), XPCollectionSun)
        End Get
    End Property

    Private _Popis As String
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Popis", "Popis")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Popis), _Popis, value)
        End Set
    End Property
    Private _Vypracoval As tUzivatel
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Vypracoval", "Konajúci právnik")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property Vypracoval As tUzivatel
        Get
            Return _Vypracoval
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(Of tUzivatel)(NameOf(Vypracoval), _Vypracoval, value)
        End Set
    End Property
    Private _Vycislenie As tVycisleniePravo
    ''' <summary>
    ''' Owning fee statement. Its Tarify collection and Suma totals are what PoratajKolekcie and the
    ''' Vycislenie.PoratajKolekcie calls keep current; most code here checks it for Nothing first.
    ''' </summary>
    <Association("Vycislenie-Tarifa"),
    DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Vycislenie", "Vyčíslenie")>
    Public Property Vycislenie As tVycisleniePravo
        Get
            Return _Vycislenie
        End Get
        Set(value As tVycisleniePravo)
            SetPropertyValue(Of tVycisleniePravo)(NameOf(Vycislenie), _Vycislenie, value)
        End Set
    End Property
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "UlohaVezba", "Úloha")>
    Public Property UlohaVezba As tUloha
        Get
            Return _ulohaVezba
        End Get
        Set(value As tUloha)
            SetPropertyValue(Of tUloha)(NameOf(UlohaVezba), _ulohaVezba, value)
        End Set
    End Property

    Private _Datum As Date
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Datum", "Dátum")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(Datum), _Datum, value)
        End Set
    End Property
    ''' <summary>
    ''' Contributes no text to the log for this type.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Private _Ukon As tUkonSluzbyPravo
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Ukon", "Úkon")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property Ukon As tUkonSluzbyPravo
        Get
            Return _Ukon
        End Get
        Set(value As tUkonSluzbyPravo)
            SetPropertyValue(Of tUkonSluzbyPravo)(NameOf(Ukon), _Ukon, value)
        End Set
    End Property
    Private _Stupen As tStupenPravo
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Stupen", "Stupeň")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property Stupen As tStupenPravo
        Get
            Return _Stupen
        End Get
        Set(value As tStupenPravo)
            SetPropertyValue(Of tStupenPravo)(NameOf(Stupen), _Stupen, value)
        End Set
    End Property
    Private _TarifHodnota As Decimal
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "TarifHodnota", "Tarifná hodnota veci")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property TarifHodnota As Decimal
        Get
            Return _TarifHodnota
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(TarifHodnota), _TarifHodnota, value)
        End Set
    End Property
    Private _CasovyUsek As Decimal
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "CasovyUsek", "Časový úsek")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property CasovyUsek As Decimal
        Get
            Return _CasovyUsek
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(CasovyUsek), _CasovyUsek, value)
        End Set
    End Property
    ''' <summary>
    ''' Evaluated by the data layer. Combined items show 'Spojená vec', items whose
    ''' VycislVeciVyjadrenie code is not HN01 show 'Osobit.výp.', and HN01 items yield '€' followed
    ''' by TarifHodnota rounded to two places.
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("iif(Vypocitavany,'Spojená vec',iif(VycislVeciVyjadrenie.Kod<>'HN01','Osobit.výp.',Concat('€',Round(TarifHodnota,2))))")>
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "TarifHodnotaPro", "Tarifná hodnota")>
    <ShowInGridAttribute(InGrid.Extra)>
    Public ReadOnly Property TarifHodnotaPro As String
        Get
            ' Only the '€' form is reformatted: the text after the sign goes through CDec and is
            ' shown with two decimals in the current culture's currency format. The two label
            ' texts pass through unchanged.
            Dim s = EvaluateAlias("TarifHodnotaPro").ToString
            If s.Contains("€") Then
                If s.Contains(".") Or s.Contains(",") Then
                    Return String.Format("{0:c2}", CDec(s.Substring(1)))
                ElseIf s.Contains("€0") Then
                    Return String.Format("{0:c2}", 0)
                Else
                    Return String.Format("{0:c2}", CDec(s.Substring(1)))
                End If
            Else
                Return s
            End If
        End Get
    End Property
    Private _PocOsob As Integer
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "PocOsob", "Počet osôb")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property PocOsob As Integer
        Get
            Return _PocOsob
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(PocOsob), _PocOsob, value)
        End Set
    End Property
    Private _vypocitavany As Boolean
    <ShowInGridAttribute(InGrid.Extra)>
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Pro_tTarifaPravo_Pro_tTarifaPravo_Vypocitavany_Vypocitavany_Caption_Vypocitavany_Caption", "Vypočítavaný")>
    Public Property Vypocitavany As Boolean
        Get
            Return _vypocitavany
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Vypocitavany), _vypocitavany, value)
        End Set
    End Property
    ''' <summary>
    ''' Not stored. The parent's SumaTarif sums this value over its tariff items; for example,
    ''' Odmena 120 and RezijPausal 15 give 135.
    ''' </summary>
    <DevExpress.Xpo.NonPersistent()>
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Pro_tTarifaPravo_SpoluOdmena_OdmenaSpolu_Caption", "Odmena spolu")>
    Public ReadOnly Property SpoluOdmena() As Decimal
        Get
            Return Odmena + RezijPausal
        End Get
    End Property
    Private _Odmena As Decimal
    ''' <summary>
    ''' Final fee after the person, act-ratio and time-span adjustments. Each assignment re-enters
    ''' OnChanged, which recomputes OdmenaSDph and recounts the parent.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Pro_tTarifaPravo_Pro_tTarifaPravo_Odmena_OdmenaAdvokata_Caption_OdmenaAdvokata_Caption", "Odmena advokáta")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property Odmena() As Decimal
        Get
            Return _Odmena
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Odmena), _Odmena, value)
        End Set
    End Property
    Private _OdmenasDph As Decimal
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Pro_tTarifaPravo_OdmenaSDph_OdmenaAdvokataSDPH_Caption", "Odmena advokáta s DPH")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property OdmenaSDph() As Decimal
        Get
            Return _OdmenasDph
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(OdmenaSDph), _OdmenasDph, value)
        End Set
    End Property
    Private _ZaklOdmena As Decimal
    ''' <summary>
    ''' Set in VyratajOdmenu after the multi-person adjustment but before the Ukon ratio and time
    ''' span are applied.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "ZaklOdmena", "Zakl. odmena adv.")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property ZaklOdmena() As Decimal
        Get
            Return _ZaklOdmena
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(ZaklOdmena), _ZaklOdmena, value)
        End Set
    End Property
    Private _RezijPausal As Decimal
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "RezijPausal", "Réžijný paušál")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property RezijPausal() As Decimal
        Get
            Return _RezijPausal
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(RezijPausal), _RezijPausal, value)
        End Set
    End Property
    Private _RezijPausalSDph As Decimal
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Pro_tTarifaPravo_RezijPausalSDph_RezijnyPausalSDph_Caption", "Réžijný paušál s dph")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property RezijPausalSDph() As Decimal
        Get
            Return _RezijPausalSDph
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(RezijPausalSDph), _RezijPausalSDph, value)
        End Set
    End Property
    Private _rezijnyPausalPravo As tRezijnyPausalPravo
    ''' <summary>
    ''' Flat-rate row for the year of Datum, set by the Datum branch of OnChanged. Its VypocZaklad
    ''' supplies the base value for items whose code is not HN01.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "RezijnyPausalPravo", "Réžijný paušál")>
    Public Property RezijnyPausalPravo() As tRezijnyPausalPravo
        Get
            Return _rezijnyPausalPravo
        End Get
        Set(value As tRezijnyPausalPravo)
            SetPropertyValue(Of tRezijnyPausalPravo)(NameOf(RezijnyPausalPravo), _rezijnyPausalPravo, value)
        End Set
    End Property
    Private _hodnotaVeciPravo As tHodnotaVeciPravo
    ''' <summary>
    ''' Value bracket picked by VyratajOdmenu for the current base value.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Pro_tTarifaPravo_Pro_tTarifaPravo_HodnotaVeciPravo_HodnotaVeci_Caption_HodnotaVeci_Caption", "Hodnota veci")>
    Public Property HodnotaVeciPravo() As tHodnotaVeciPravo
        Get
            Return _hodnotaVeciPravo
        End Get
        Set(value As tHodnotaVeciPravo)
            SetPropertyValue(Of tHodnotaVeciPravo)(NameOf(HodnotaVeciPravo), _hodnotaVeciPravo, value)
        End Set
    End Property
    Private _nepocitat As Boolean
    ''' <summary>
    ''' Excludes the item from counting; toggling it makes the parent recount.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Nepocitat", "Nepočítať")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property Nepocitat() As Boolean
        Get
            Return _nepocitat
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Nepocitat), _nepocitat, value)
        End Set
    End Property

    Private _vycislVeciVyjadrenie As tHodnotuVeciVyjadreniePravo
    <DXDisplayNameAttribute(GetType(tTarifaPravo), "EcoSunDataRes", "Pro_tTarifaPravo_Pro_tTarifaPravo_Pro_tTarifaPravo_VycislVeciVyjadrenie_VycislVeciVyjadrenie_Caption_VycislVeciVyjadrenie_Caption_VycislVeciVyjadrenie_Caption", "Vyčísl. veci vyjadrenie")>
    <ShowInGridAttribute(InGrid.Standard)>
    Public Property VycislVeciVyjadrenie As tHodnotuVeciVyjadreniePravo
        Get
            Return _vycislVeciVyjadrenie
        End Get
        Set(value As tHodnotuVeciVyjadreniePravo)
            SetPropertyValue(Of tHodnotuVeciVyjadreniePravo)(NameOf(VycislVeciVyjadrenie), _vycislVeciVyjadrenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Raised by the base class when a linked collection changes. Only the changed object's type is
    ''' passed on, so PoratajKolekcie does work only for tTarifaSubPravo changes.
    ''' </summary>
    Private Sub ZmenaZretazenejKolekcieVP(ByVal sender As Object, ByVal e As XPCollectionChangedEventArgs) Handles MyBase.ZmenaZretazenejKolekcie


        Dim lEChangedObject = e.ChangedObject


        PoratajKolekcie(lEChangedObject.GetType)
    End Sub
    ''' <summary>
    ''' Combines the counted sub-items into Odmena: the sub-item with the highest base value counts
    ''' in full and every other counted one adds a third of its fee. Any type other than
    ''' tTarifaSubPravo leaves both this item and the parent untouched.
    ''' </summary>
    Public Sub PoratajKolekcie(lEChangedObjectGetType As Type)

        Odmena = 0
        Dim zalaho As Decimal = 0
        ' Starts at -1 so that the first counted sub-item, even with base 0, becomes the maximum.
        Dim zahodnota As Decimal = -1
        Dim hodnota As Decimal = 0
        Dim suma As Decimal = 0
        Dim hodnotavec As Decimal = 0
        If lEChangedObjectGetType Is GetType(tTarifaSubPravo) Then
            ' The first pass finds the largest base value. That is TarifHodnota for HN01
            ' sub-items; otherwise it is the yearly VypocZaklad, which needs RezijnyPausalPravo to
            ' be set.
            For Each sub1 In SubTarify
                Dim subtarpravo = DirectCast(sub1, tTarifaSubPravo)

                If IsNothing(subtarpravo.VycislVeciVyjadrenie) Then
                    Continue For
                End If

                If Not subtarpravo.Nepocitat Then
                    If subtarpravo.VycislVeciVyjadrenie.Kod = "HN01" Then
                        hodnotavec = subtarpravo.TarifHodnota
                    Else
                        hodnotavec = RezijnyPausalPravo.VypocZaklad
                    End If
                    If zahodnota < hodnotavec Then zahodnota = hodnotavec
                End If
            Next
            Dim nezrataj As Boolean = False
            For Each sub1 In SubTarify
                Dim subtarpravo = DirectCast(sub1, tTarifaSubPravo)
                If Not subtarpravo.Nepocitat And Not IsNothing(subtarpravo.VycislVeciVyjadrenie) Then
                    suma += subtarpravo.TarifHodnota

                    If subtarpravo.VycislVeciVyjadrenie.Kod = "HN01" Then
                        hodnotavec = subtarpravo.TarifHodnota
                    Else
                        hodnotavec = RezijnyPausalPravo.VypocZaklad
                    End If
                    ' Only the first sub-item that matches the maximum gets its full Odmena; later
                    ' ties fall to the one-third rule. Example: bases 1000, 500 and 500 with fees
                    ' 100, 60 and 60 give 100 + 20 + 20 = 140, and each share is stored in
                    ' PercentHodnota.
                    If zahodnota = hodnotavec And Not nezrataj Then

                        hodnota = subtarpravo.Odmena
                        subtarpravo.PercentHodnota = hodnota
                        nezrataj = True
                    Else
                        hodnota = Math.Round(CDec(subtarpravo.Odmena * (1 / 3)), 2)
                        subtarpravo.PercentHodnota = hodnota
                    End If


                    zalaho += hodnota

                End If
            Next
            ' Assigning Odmena and then TarifHodnota raises OnChanged. A changed TarifHodnota can
            ' run VyratajOdmenu, so the act ratio below applies to whatever Odmena holds after
            ' that.
            Odmena = zalaho
            ' Combined items keep their own TarifHodnota; the others take the sum of the counted
            ' sub-item values.
            If Not Vypocitavany Then
                TarifHodnota = suma
            End If

            'Kvoli nutnosti vycisleni veci vyjadrenie.
            If Ukon IsNot Nothing Then
                ' Scales by the act's ratio PNCit/PNMen, with a zero PNMen counting as 1; for
                ' example, 140 at 1/2 gives 70.
                Odmena = Math.Round(CDec(Odmena * (Ukon.PNCit / IIf(Ukon.PNMen = 0, 1, Ukon.PNMen))), 2)
            End If

        End If

        If lEChangedObjectGetType Is GetType(tTarifaSubPravo) Then
            Dim sumaTarif As Decimal = 0

            ' Rebuilds the parent totals from each sibling tariff item's SpoluOdmena. SumaCelkom
            ' is the expense total less SumaZaloh; for example, expenses of 500 and 200 in
            ' SumaZaloh give 300.
            For Each tarif As tTarifaPravo In Vycislenie.Tarify
                sumaTarif = sumaTarif + tarif.SpoluOdmena

            Next
            Vycislenie.SumaTarif = Math.Round(sumaTarif, 2)
            Vycislenie.SumaVydavkov = (Vycislenie.SumaTarif + Vycislenie.SumaHodina + Vycislenie.SumaCestovne + Vycislenie.SumaHotove + Vycislenie.SumaVydKlient + Vycislenie.SumaIneOdmeny + Vycislenie.SumaPausal)
            Vycislenie.SumaCelkom = Vycislenie.SumaVydavkov - Vycislenie.SumaZaloh

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' With AplikacnaLogikaVypnuta set, only the base notification runs. Otherwise each branch acts
    ''' only on a real change and ends with EndEdit; DphSadzba matches two branches, so both VAT
    ''' amounts are refreshed.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If


        If propertyName = "Nepocitat" Then
            If Not newValue.Equals(oldValue) Then

                If Not Vycislenie Is Nothing Then
                    Vycislenie.PoratajKolekcie(Me.GetType, False)
                End If

                EndEdit()
            End If
        End If

        If propertyName = "PocOsob" Then
            If Not newValue.Equals(oldValue) Then
                VyratajOdmenu(Me, False)
                EndEdit()
            End If
        End If

        If propertyName = "Datum" Then
            If Not newValue.Equals(oldValue) Then
                ' The year of Datum, as text, is the Kod of the flat-rate row; if no row exists
                ' for that year, the flat rate becomes 0.
                Dim kod = Datum.Year.ToString
                RezijnyPausalPravo = CType(Session.FindObject(GetType(tRezijnyPausalPravo),
                                        DxCriteria.Parse("[Kod] = ?", kod.Trim)), tRezijnyPausalPravo)
                If Not IsNothing(RezijnyPausalPravo) Then
                    RezijPausal = RezijnyPausalPravo.RezijnyPausal

                    If Not Vycislenie Is Nothing Then
                        If Not VycislVeciVyjadrenie Is Nothing Then
                            ' Items not valued by HN01 take the yearly VypocZaklad as their tariff
                            ' value, and that assignment reruns VyratajOdmenu through the
                            ' TarifHodnota branch.
                            If VycislVeciVyjadrenie.Kod <> "HN01" Then
                                TarifHodnota = RezijnyPausalPravo.VypocZaklad
                            End If
                        End If
                    End If
                Else
                    RezijPausal = 0
                End If
                ' VAT is recomputed even when the flat rate has dropped to 0.
                tVycisleniePravo.VyratajDPH(Me, NameOf(RezijPausal), NameOf(RezijPausalSDph), NameOf(DphSadzba), 0)
                If Not Vycislenie Is Nothing Then
                    Vycislenie.PoratajKolekcie(Me.GetType, False)
                End If
                EndEdit()
            End If
        End If

        If propertyName = "TarifHodnota" Then
            If Not newValue.Equals(oldValue) Then
                VyratajOdmenu(Me, False)
                EndEdit()
            End If
        End If


        If propertyName = "Odmena" Or propertyName = "DphSadzba" Then
            If Not newValue.Equals(oldValue) Then
                tVycisleniePravo.VyratajDPH(Me, NameOf(Odmena), NameOf(OdmenaSDph), NameOf(DphSadzba), 0)
                If Not Vycislenie Is Nothing Then
                    Vycislenie.PoratajKolekcie(Me.GetType, False)
                End If
                EndEdit()
            End If
        End If
        If propertyName = "RezijPausal" Or propertyName = "DphSadzba" Then
            If Not newValue.Equals(oldValue) Then
                tVycisleniePravo.VyratajDPH(Me, NameOf(RezijPausal), NameOf(RezijPausalSDph), NameOf(DphSadzba), 0)
                If Not Vycislenie Is Nothing Then
                    Vycislenie.PoratajKolekcie(Me.GetType, False)
                End If
                EndEdit()
            End If
        End If

        If propertyName = "CasovyUsek" Then
            ' Time span matters only for acts flagged PocitatCasovyUsek; a missing act skips the
            ' recalculation.
            If Not newValue.Equals(oldValue) And Ukon IsNot Nothing AndAlso Ukon.PocitatCasovyUsek Then
                VyratajOdmenu(Me, False)
                EndEdit()

            End If
        End If

        If propertyName = "Ukon" Then
            If newValue IsNot Nothing Then
                If Not newValue.Equals(oldValue) Then
                    ' A newly chosen act names the item and triggers a fee recalculation; clearing
                    ' the act does nothing here.
                    Popis = Ukon.Nazov
                    PoratajKolekcie(SubTarify.GetType())
                    VyratajOdmenu(Me, False)
                    EndEdit()
                End If
            End If
        End If
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub
    ''' <summary>
    ''' Computes Odmena from the base value, value bracket, person count, act ratio and time span,
    ''' then refreshes VAT and the parent. Passing nepotic as True skips the act ratio.
    ''' Vypocitavany, Vycislenie, VycislVeciVyjadrenie and Ukon are read from Me in some places and
    ''' from the argument in others; every call shown passes Me and False.
    ''' </summary>
    Public Sub VyratajOdmenu(editTarifnePravo As tTarifaPravo, nepotic As Boolean)
        ' Zero persons counts as one. That assignment raises OnChanged, which re-enters this
        ' method with PocOsob 1 before this call continues.
        If editTarifnePravo.PocOsob = 0 Then editTarifnePravo.PocOsob = 1

        If IsNothing(editTarifnePravo.VycislVeciVyjadrenie) Then
            Exit Sub
        Else
            ' Combined items keep whatever fee they already hold.
            If Vypocitavany Then
                Exit Sub
            End If
        End If
        Dim vypocitat As Boolean = False
        Dim pHodnotaVeci As Decimal = editTarifnePravo.TarifHodnota

        ' Items whose code is not HN01 use the yearly VypocZaklad instead of TarifHodnota, and the
        ' lookup by year must find a row.
        If editTarifnePravo.VycislVeciVyjadrenie.Kod <> "HN01" Then
            Dim rPausal As tRezijnyPausalPravo
            rPausal = CType(Session.FindObject(GetType(tRezijnyPausalPravo),
                            DxCriteria.Parse("[Kod] = ?", editTarifnePravo.Datum.Year.ToString.Trim)), tRezijnyPausalPravo)
            pHodnotaVeci = rPausal.VypocZaklad

        End If


        If Not Vypocitavany Then
            If Not Vycislenie Is Nothing Then
                If Not VycislVeciVyjadrenie Is Nothing Then
                    ' For items not coded HN01, the fee is base × PNCit/PNMen of the expression,
                    ' with PNMen 0 counting as 1; for example, 1000 × 1/13 = 76.92. The bracket
                    ' formula below is then skipped.
                    If VycislVeciVyjadrenie.Kod <> "HN01" Then

                        editTarifnePravo.Odmena = Math.Round(CDec(pHodnotaVeci * (VycislVeciVyjadrenie.PNCit / IIf(VycislVeciVyjadrenie.PNMen = 0, 1, VycislVeciVyjadrenie.PNMen))), 2)
                        vypocitat = True
                    Else
                        ' An HN01 item with zero value gets fee 0 and returns here, before the
                        ' bracket lookup and VAT.
                        If pHodnotaVeci = 0 Then
                            editTarifnePravo.Odmena = 0
                            If Not Vycislenie Is Nothing Then
                                Vycislenie.PoratajKolekcie(Me.GetType, False)
                            End If

                            Exit Sub
                        End If
                        'odmenu vyratanu vyssie nezahadzujeme, aby  sadzbu z UP nemuse opakovane otvarat 
                    End If
                End If
            End If
        End If
        ' Takes the V1 bracket whose ZakladOd..ZakladDo range holds the base value; if none
        ' matches a positive value, the V1 row with ZakladDo 0 is used. The bracket is stored even
        ' when the fee came from the ratio above.
        editTarifnePravo.HodnotaVeciPravo = CType(editTarifnePravo.Session.FindObject(GetType(tHodnotaVeciPravo), DxCriteria.Parse("[ZakladOd] <= ? And [ZakladDo] >= ? And [Vzorec] = ?", pHodnotaVeci, pHodnotaVeci, "V1")), tHodnotaVeciPravo)
        If IsNothing(editTarifnePravo.HodnotaVeciPravo) And pHodnotaVeci > 0 Then
            editTarifnePravo.HodnotaVeciPravo = CType(editTarifnePravo.Session.FindObject(GetType(tHodnotaVeciPravo), DxCriteria.Parse("[ZakladDo] = ? And [Vzorec] = ?", 0, "V1")), tHodnotaVeciPravo)
        End If


        If Not vypocitat Then
            If Not Vypocitavany Then

                Dim hodnotaVeci As tHodnotaVeciPravo = editTarifnePravo.HodnotaVeciPravo
                If hodnotaVeci IsNot Nothing Then
                    ' Counts the started steps of ZKazdych above the bracket start, with ZKazdych
                    ' 0 counting as 1. ZakladOd 1000.01, step 1000 and value 3500 give
                    ' ceiling(2500/1000) = 3, so Odmena = CenaZaklad + 3 × Navyse.
                    Dim pnc As Integer = Math.Ceiling((Math.Round(Convert.ToDouble(pHodnotaVeci) - Math.Round(Convert.ToDouble(hodnotaVeci.ZakladOd) - 0.01, 2), 2)) / IIf(hodnotaVeci.ZKazdych = 0, 1, hodnotaVeci.ZKazdych))
                    editTarifnePravo.Odmena = (hodnotaVeci.CenaZaklad + (pnc * hodnotaVeci.Navyse))
                Else
                    ' With no bracket at all, there is no fee.
                    editTarifnePravo.Odmena = 0
                End If
            End If
        End If

        If editTarifnePravo.Odmena <> 0 Then
            ' With several persons, each counts half; for example, a fee of 200 for 3 persons
            ' becomes 300, and one person leaves it unchanged.
            If editTarifnePravo.PocOsob > 1 Then
                editTarifnePravo.Odmena = Math.Round(CDec(editTarifnePravo.Odmena * 0.5 * editTarifnePravo.PocOsob), 2)
            End If
        End If

        editTarifnePravo.ZaklOdmena = editTarifnePravo.Odmena
        'Kvoli nutnosti vycisleni veci vyjadrenie.
        If Not Vypocitavany Then
            If Ukon IsNot Nothing And Not nepotic Then
                editTarifnePravo.Odmena = Math.Round(CDec(editTarifnePravo.Odmena * (editTarifnePravo.Ukon.PNCit / IIf(editTarifnePravo.Ukon.PNMen = 0, 1, editTarifnePravo.Ukon.PNMen))), 2)
            End If
        End If

        ' Time-based acts multiply the fee by CasovyUsek; for example, 300 over 1.5 units gives
        ' 450.
        If editTarifnePravo.Ukon IsNot Nothing AndAlso editTarifnePravo.Ukon.PocitatCasovyUsek Then
            editTarifnePravo.Odmena = Math.Round(editTarifnePravo.Odmena * editTarifnePravo.CasovyUsek, 2)
        End If

        ' Both VAT amounts and the parent totals are refreshed only for an item attached to a
        ' statement.
        If Not Vycislenie Is Nothing Then
            tVycisleniePravo.VyratajDPH(Me, NameOf(Odmena), NameOf(OdmenaSDph), NameOf(DphSadzba), 0)
            tVycisleniePravo.VyratajDPH(Me, NameOf(RezijPausal), NameOf(RezijPausalSDph), NameOf(DphSadzba), 0)
            If Not Vycislenie Is Nothing Then
                Vycislenie.PoratajKolekcie(Me.GetType, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' After the base save, the parent recounts so its totals include the stored item; this is
    ''' skipped while application logic is off.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
            Exit Sub
        End If
        MyBase.OnSaved()
        If Not Vycislenie Is Nothing Then
            Vycislenie.PoratajKolekcie(Me.GetType, False)
        End If

    End Sub
    ''' <summary>
    ''' For a sub-item, the member is cleared and KontrolovatReferencie is switched off (late-bound,
    ''' since theObject is typed Object) before the base clearing runs. Other objects go straight to
    ''' the base.
    ''' </summary>
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As XPMemberInfo) As Object
        If TypeOf theObject Is tTarifaSubPravo Then
            ObneDor.Fw.Data.XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function


End Class
