' Persistent XPO business object holding a priced bill of legal services for one case. It owns
' aggregated child collections of tariffs, hourly fees, travel, cash expenses, client expenses,
' flat fees, court fees, other fees and advances, and stores their subtotals and totals as
' persistent decimal properties. Subtotals are not computed on read. PoratajKolekcie rebuilds
' them, driven by the base class's chained-collection change event, which passes the changed
' item's type so only that group is re-summed, and by OnChanged when NeratajTarifu or KonanieTlac
' change. Items count only when not flagged Nepocitat and when their stage matches the stage of
' KonanieTlac. The shared VyratajDPH helper converts a net amount to gross or back on any
' XPObjectObneDor, and setting AktualneKonanie copies its stage into Stupen.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


''' <summary>
''' trieda pre vycislenie
''' </summary>
<Aplikacia(eAplikaciaTyp.jednotny), NazovTabulky("Vyčíslenie pravnych služieb"), TypTabulky(TypTabulkyAttribute.Ciselnik.nedefinovany)>
Public Class tVycisleniePravo
    Inherits XpoEcoSun


#Region " Designer Props "

    ''' <summary>
    ''' Shared fields belong to the class, not to an instance, so every tVycisleniePravo sees the
    ''' same form types; they are plain Type references and hold no row data.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    ''' <summary>
    ''' Shared re-entry flag for VyratajDPH. It is True only while a conversion is running, so a
    ''' nested call made while the result is being written returns without doing anything. Because
    ''' it is Shared, it also blocks a conversion started on any other object during that window.
    ''' </summary>
    Public Shared RatamDph As Boolean = False

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' nastavovanie validatora
        Dim x As ValidatorBase = ValidatorGlobal.PridajValidator(New tVycisleniePravoValidator())
        ' The validator returned by PridajValidator, rather than the new instance directly, is the
        ' one bound to this object, so the object uses whatever instance the global registry hands
        ' back.
        MyBase.InitValidator(x)
    End Sub


    Private _DphSadzba As tDphSadzba

    ''' <summary>
    ''' DPH sadzba
    ''' </summary>
    <DXDisplayName(GetType(tTarifaPravo), "EcoSunDataRes", "DphSadzba", "DPH sadzba")> Public Property DphSadzba As tDphSadzba
        Get
            Return _DphSadzba
        End Get
        Set(ByVal value As tDphSadzba)
            ' SetPropertyValue stores the value and raises the XPO change notification that ends
            ' in OnChanged below; DphSadzba has no branch there, so changing it does not trigger a
            ' recount here.
            SetPropertyValue("DphSadzba", _DphSadzba, value)
        End Set
    End Property


    ''' <summary>
    ''' Reads three members by name from editobj: net amount (bezDph), gross amount (sDph) and the
    ''' VAT rate object (dphs). When koho is 0 it computes gross from net and writes sDph; any other
    ''' koho computes net from gross and writes bezDph. Values go through CDec, so each amount
    ''' member must hold something convertible to Decimal, and a Nothing value becomes 0.
    ''' </summary>
    Public Shared Sub VyratajDPH(ByVal editobj As XPObjectObneDor, ByVal bezDph As String, ByVal sDph As String, ByVal dphs As String, ByVal koho As Integer)

        If RatamDph = False Then
            ' The flag is raised before the write below, so a change handler reacting to
            ' SetMemberValue cannot start a second conversion that would write back into the
            ' member just read.
            RatamDph = True
            Dim hrbezDph As Decimal = CDec(editobj.GetMemberValue(bezDph))
            Dim hrsDph As Decimal = CDec(editobj.GetMemberValue(sDph))
            Dim DPH As tDphSadzba = DirectCast(editobj.GetMemberValue(dphs), tDphSadzba)
            ' Nothing assigned to a Decimal is 0; the branch below sets the real rate in every
            ' case anyway.
            Dim dph_percento As Decimal = Nothing

            ' A missing rate is treated as 0 %, so the amount is copied across unchanged: net 100
            ' with no rate gives gross 100.
            If DPH IsNot Nothing Then
                dph_percento = DPH.Percento
            Else
                dph_percento = 0
            End If

            ' Example for koho = 0: net 100 at 20 % gives 100 + 100 / 100 * 20 = 120, written to
            ' the gross member.
            If koho = 0 Then
                hrsDph = hrbezDph + hrbezDph / 100 * dph_percento
                editobj.SetMemberValue(sDph, hrsDph)
            Else
                ' Example for the reverse direction: gross 120 at 20 % gives 120 - 120 / 100 * 20
                ' = 120 - 24 = 96. The percentage is taken of the gross amount here.
                hrbezDph = hrsDph - hrsDph / 100 * dph_percento
                editobj.SetMemberValue(bezDph, hrbezDph)
            End If
            ' The flag drops only after the result is written, so calls nested inside
            ' SetMemberValue are all skipped.
            RatamDph = False
        End If
    End Sub


    Private _vycislVeciVyjadrenie As tHodnotuVeciVyjadreniePravo

    ''' <summary>
    ''' Vyčíslenie veci vyjadrenie
    ''' </summary>
    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_Pro_tVycisleniePravo_Pro_tVycisleniePravo_VycislVeciVyjadrenie_VycislVeciVyjadrenie_Caption_VycislVeciVyjadrenie_Caption_VycislVeciVyjadrenie_Caption", "Vyčísl. veci vyjadrenie")> Public Property VycislVeciVyjadrenie As tHodnotuVeciVyjadreniePravo
        Get
            Return _vycislVeciVyjadrenie
        End Get
        Set(ByVal value As tHodnotuVeciVyjadreniePravo)
            ' Only the reference is stored; nothing in this class reacts to it changing.
            SetPropertyValue("VycislVeciVyjadrenie", _vycislVeciVyjadrenie, value)
        End Set
    End Property

    ''' <summary>
    ''' The base class raises ZmenaZretazenejKolekcie when a chained collection changes. The runtime
    ''' type of the changed item selects the one subtotal group to re-sum, with vsetky left False.
    ''' For an item type not listed in PoratajKolekcie, no group is re-summed and only the final
    ''' totals are rebuilt from the stored subtotals.
    ''' </summary>
    Private Sub ZmenaZretazenejKolekcieVP(ByVal sender As Object, ByVal e As DevExpress.Xpo.XPCollectionChangedEventArgs) Handles MyBase.ZmenaZretazenejKolekcie
        Dim typObjektu As Type = e.ChangedObject.GetType()
        PoratajKolekcie(typObjektu)
    End Sub


    ''' <summary>
    ''' tato funkcia pouziva vlastnost KonanieTlac
    ''' </summary>
    Private Function MamRatatStupne(ByVal aky_stupe As tStupenPravo) As Boolean
        ' Decides whether an item with stage aky_stupe counts toward the sums. An item without a
        ' stage never counts. When there is no printed proceeding, or it has no stage, every
        ' staged item counts. Otherwise only items whose stage Kod equals the printed proceeding's
        ' stage Kod count.
        If aky_stupe Is Nothing Then Return False
        If KonanieTlac IsNot Nothing AndAlso KonanieTlac.Stupen IsNot Nothing Then
            ' Comparison is by Kod with Equals, so two distinct stage objects carrying the same
            ' code match, e.g. item stage Kod "1" and printed stage Kod "1" gives True even if
            ' they are different records.
            If aky_stupe.Kod.Equals(KonanieTlac.Stupen.Kod) = True Then
                Return True
            Else
                Return False
            End If
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' prepocita sumy kolekcie podla typu zmeneneho objektu, alebo vsetky kolekcie
    ''' </summary>
    Public Sub PoratajKolekcie(ByVal lEChangedObjectGetType As Type, Optional ByVal vsetky As Boolean = False)
        ' Each group below is re-summed only when the changed type is its item type or vsetky is
        ' True. Groups not selected keep their stored subtotals, and the totals at the end reuse
        ' those stored values, so they must already be current.
        SumaVydavkov = 0
        SumaVydavkovS = 0
        ' Advances are filtered only by Nepocitat, not by stage, so every non-excluded advance is
        ' deducted whatever proceeding is printed.
        If lEChangedObjectGetType Is GetType(tZalohyPravo) Or vsetky Then
            SumaZaloh = 0


            ' The typed loop variable casts each element, so the collection may contain only
            ' tZalohyPravo objects.
            For Each vp As tZalohyPravo In Zalohy
                If Not vp.Nepocitat Then
                    SumaZaloh += vp.Hodnota
                End If
            Next
        End If

        If lEChangedObjectGetType Is GetType(tTarifaPravo) Or vsetky Then
            SumaTarif = 0
            SumaTarifSDph = 0
            For Each vp As tTarifaPravo In Tarify

                If Not vp.Nepocitat Then
                    ' Tariffs, and every group below except advances, pass through MamRatatStupne,
                    ' so changing KonanieTlac can add or remove items from every sum at once.
                    If MamRatatStupne(vp.Stupen) Then
                        ' Each tariff contributes its reward plus its overhead lump sum, e.g.
                        ' Odmena 150 and RezijPausal 15 add 165; the VAT-inclusive subtotal is
                        ' built in parallel from the SDph fields.
                        SumaTarif += vp.Odmena + vp.RezijPausal
                        SumaTarifSDph += vp.OdmenaSDph + vp.RezijPausalSDph
                    End If
                End If

            Next
        End If

        ' END Tarify

        If lEChangedObjectGetType Is GetType(tHodinaPravo) Or vsetky Then
            SumaHodina = 0
            SumaHodinaSDph = 0
            ' Hourly items add Hodnota and HodnotaSDph; the stage filter is the same as for
            ' tariffs.
            For Each vp As tHodinaPravo In Hodiny

                If Not vp.Nepocitat Then
                    If MamRatatStupne(vp.Stupen) Then
                        SumaHodina += vp.Hodnota
                        SumaHodinaSDph += vp.HodnotaSDph
                    End If
                End If
            Next
        End If


        'END Hodiny

        If lEChangedObjectGetType Is GetType(tCestovnePravo) Or vsetky Then

            SumaCestovne = 0
            SumaCestovneSDph = 0
            ' Each travel item adds both NahrStratCasAdv and NahrCestAdv, and both SDph
            ' counterparts for the gross subtotal.
            For Each vp As tCestovnePravo In Cestovne
                If Not vp.Nepocitat Then
                    If MamRatatStupne(vp.Stupen) Then
                        SumaCestovne += vp.NahrStratCasAdv + vp.NahrCestAdv
                        SumaCestovneSDph += vp.NahrStratCasAdvSDph + vp.NahrCestAdvSDph
                    End If
                End If
            Next
        End If


        If lEChangedObjectGetType Is GetType(tHotovePravo) Or vsetky Then

            SumaHotove = 0
            SumaHotoveSDph = 0
            ' Cash expenses follow the same pattern: Hodnota into the net subtotal and HodnotaSDph
            ' into the gross one.
            For Each vp As tHotovePravo In Hotove
                If Not vp.Nepocitat Then
                    If MamRatatStupne(vp.Stupen) Then
                        SumaHotove += vp.Hodnota
                        SumaHotoveSDph += vp.HodnotaSDph
                    End If
                End If
            Next
        End If

        'END Hotove

        If lEChangedObjectGetType Is GetType(tVydavKlientPravo) Or vsetky Then
            SumaVydKlient = 0
            SumaVydKlientSDph = 0
            ' Client expenses are summed the same way and feed both the expense totals and
            ' SumaCelkomBezDPH.
            For Each vp As tVydavKlientPravo In VydavkyKlienta
                If Not vp.Nepocitat Then
                    If MamRatatStupne(vp.Stupen) Then
                        SumaVydKlient += vp.Hodnota
                        SumaVydKlientSDph += vp.HodnotaSDph
                    End If
                End If
            Next
        End If

        'END VydavKlient

        If lEChangedObjectGetType Is GetType(tPausalPravo) Or vsetky Then
            SumaPausal = 0
            SumaPausalSDph = 0
            ' Flat fees enter SumaVydavkov and SumaVydavkovS but not SumaCelkomBezDPH or
            ' SumaCelkomsDPH.
            For Each vp As tPausalPravo In Pausaly
                If Not vp.Nepocitat Then
                    If MamRatatStupne(vp.Stupen) Then
                        SumaPausal += vp.Hodnota
                        SumaPausalSDph += vp.HodnotaSDph
                    End If
                End If
            Next
        End If

        'END Pauzaly

        If lEChangedObjectGetType Is GetType(tSudnyPoplatokPravo) Or vsetky Then
            SumaSudPopl = 0
            SumaSudPoplSDph = 0
            ' Court fees are summed into their own subtotals only; neither SumaPoplatok value
            ' enters any of the totals computed at the end.
            For Each vp As tSudnyPoplatokPravo In SudnePoplatky
                If Not vp.Nepocitat Then
                    If MamRatatStupne(vp.Stupen) Then
                        SumaSudPopl += vp.Poplatok
                        SumaSudPoplSDph += vp.PoplatokSDph
                    End If
                End If
            Next
        End If

        If lEChangedObjectGetType Is GetType(tIneOdmenyPravo) Or vsetky Then
            SumaIneOdmeny = 0
            SumaIneOdmenySDph = 0
            ' Other fees enter SumaVydavkov and SumaVydavkovS but not the two SumaCelkom
            ' with-and-without VAT values.
            For Each vp As tIneOdmenyPravo In IneOdmenyPravo
                If Not vp.Nepocitat Then
                    If MamRatatStupne(vp.Stupen) Then
                        SumaIneOdmeny += vp.Hodnota
                        SumaIneOdmenySDph += vp.HodnotaSDph
                    End If
                End If

            Next
        End If

        ' IIf evaluates both branches and returns Object, hence the CDec. Example: SumaTarif 1000,
        ' SumaHodina 200, all other groups 0 gives 1200; with NeratajTarifu True the tariff is
        ' dropped and the result is 200.
        SumaVydavkov = CDec(IIf(NeratajTarifu, 0, SumaTarif)) + SumaHodina + SumaCestovne + SumaHotove + SumaVydKlient + SumaIneOdmeny + SumaPausal

        ' Advances are deducted from the expense total and the result may go negative: expenses
        ' 200 with advances 300 gives -100.
        SumaCelkom = SumaVydavkov - SumaZaloh
        SumaVydavkovS = CDec(IIf(NeratajTarifu, 0, SumaTarifSDph)) + SumaHodinaSDph + SumaCestovneSDph + SumaHotoveSDph + SumaVydKlientSDph + SumaIneOdmenySDph + SumaPausalSDph

        ' The same advance sum is deducted from the VAT-inclusive expenses as is, with no VAT
        ' adjustment, e.g. 1440 - 300 = 1140.
        SumaCelkomS = SumaVydavkovS - SumaZaloh

        ' These two totals use only tariff, travel, cash and client expense groups, always include
        ' the tariff regardless of NeratajTarifu, and deduct no advances.
        SumaCelkomBezDPH = SumaTarif + SumaCestovne + SumaHotove + SumaVydKlient
        SumaCelkomsDPH = SumaTarifSDph + SumaCestovneSDph + SumaHotoveSDph + SumaVydKlientSDph


    End Sub

    Private _Datum As DateTime

    ''' <summary>
    ''' Datum vzniku prípadu.
    ''' </summary>
    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Datum", "Dátum")> Public Property Datum As DateTime
        Get
            Return _Datum
        End Get
        Set(ByVal value As DateTime)
            ' Datum also feeds IDVycislenieSpisu, formatted as day, full month name and two-digit
            ' year.
            SetPropertyValue("Datum", _Datum, value)
        End Set
    End Property

    Private _DatumTlace As DateTime

    ''' <summary>
    ''' Datum tlace
    ''' </summary>
    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "DatumTlace", "Dát.tlače")> Public Property DatumTlace As DateTime
        Get
            Return _DatumTlace
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("DatumTlace", _DatumTlace, value)
        End Set
    End Property

    Private _ZobrazZDph As Boolean

    ''' <summary>
    ''' Zjobraz sumy s DPH
    ''' </summary>
    <ShowInGrid(), DXDisplayName(GetType(tTarifaPravo), "EcoSunDataRes", "Pro_tTarifaPravo_ZobrazZDph_ZobrazSumyZDPH_Caption", "Zobraz sumy z DPH")> Public Property ZobrazZDph As Boolean
        Get
            Return _ZobrazZDph
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZobrazZDph", _ZobrazZDph, value)
        End Set
    End Property

    Private _NeratajTarifu As Boolean

    ''' <summary>
    ''' Nerátaj tarifu
    ''' </summary>
    <ShowInGrid(), DXDisplayName(GetType(tTarifaPravo), "EcoSunDataRes", "Pro_tTarifaPravo_NeratajTarifu_NeratajTarifu_Caption", "Nerátaj tarifu")> Public Property NeratajTarifu As Boolean
        Get
            Return _NeratajTarifu
        End Get
        Set(ByVal value As Boolean)
            ' A change here makes OnChanged rebuild the final totals, because the tariff is
            ' dropped from or restored to SumaVydavkov and SumaVydavkovS.
            SetPropertyValue("NeratajTarifu", _NeratajTarifu, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed makes XPO create a database index on this column.
    ''' </summary>
    Private _TypVycisleniaSpisu As eTypVycisleniaSpisu

    ''' <summary>
    ''' Typ spisu 
    ''' </summary>
    <Indexed, DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "TypVycisleniaSpisu", "Typ spisu")>
    Public Property TypVycisleniaSpisu As eTypVycisleniaSpisu
        Get
            Return _TypVycisleniaSpisu
        End Get
        Set(ByVal value As eTypVycisleniaSpisu)
            SetPropertyValue("TypVycisleniaSpisu", _TypVycisleniaSpisu, value)
        End Set
    End Property

    Private _PopisUcast As tPopisUcastnikaPravo

    ''' <summary>
    ''' Popis účastníkov 
    ''' </summary>
    <DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "PopisUcast", "Popis účastníka")> Public Property PopisUcast As tPopisUcastnikaPravo
        Get
            Return _PopisUcast
        End Get
        Set(ByVal value As tPopisUcastnikaPravo)
            SetPropertyValue("PopisUcast", _PopisUcast, value)
        End Set
    End Property

    ''' <summary>
    ''' ID vyčíslenia spisu na výber 
    ''' </summary>
    <NonPersistent(), ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "IDVycislenieSpisu", "Id vyčíslenia spisu")>
    Public ReadOnly Property IDVycislenieSpisu As String
        Get
            ' Builds the display label from the proceeding number, type name, stage name, date and
            ' note. Any missing reference leaves its part empty instead of failing.
            Dim lStupen As tStupenPravo = Stupen
            Dim typ_spisu As String = String.Empty
            Dim lNazovTypu As String = String.Empty
            Dim konanie As String = String.Empty
            If lStupen IsNot Nothing Then
                typ_spisu = lStupen.Nazov
            End If

            If AktualneKonanie IsNot Nothing Then
                konanie = AktualneKonanie.Cislo
            End If

            Dim lTyp As tTypPravo = Typ
            If lTyp IsNot Nothing Then
                lNazovTypu = lTyp.Nazov
            End If
            ' Arguments are placed by index, not in call order. Example: proceeding "K1", type
            ' "T", stage "S", note "P" gives "K1;[T - S] D:" followed by the date, three spaces
            ' and "P"; a Nothing note formats as an empty string.
            Return String.Format("{4};[{2} - {1}] D:{0:dd.MMMM.yy}   {3}", Datum, typ_spisu, lNazovTypu, Popis, konanie)

        End Get
    End Property

    <NonPersistent(), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Konania", "Konania")>
    Public ReadOnly Property Konania As XPCollectionSun
        Get
            ' Delegates to the case, so Pripad must be set before this is read.
            Return Me.Pripad.Konania
        End Get
    End Property

    <DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "LogString", "LogString")> Public Overrides ReadOnly Property LogString As String
        Get
            ' Always empty, so this object contributes no text to the log string the base class
            ' uses.
            Return String.Empty
        End Get
    End Property


    Private _PocOsob As Integer

    ''' <summary>
    ''' Počet osôb zúčastnených konania 
    ''' </summary>
    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tTarifaPravo), "EcoSunDataRes", "PocOsob", "Počet osôb")> Public Property PocOsob As Integer
        Get
            Return _PocOsob
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PocOsob", _PocOsob, value)
        End Set
    End Property

    Private _Stupen As tStupenPravo

    ''' <summary>
    ''' Stupen konania 
    ''' </summary>
    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Stupen", "Stupeň")> Public Property Stupen As tStupenPravo
        Get
            Return _Stupen
        End Get
        Set(ByVal value As tStupenPravo)
            ' Besides direct edits, OnChanged overwrites this whenever AktualneKonanie changes.
            ' The sums do not depend on it: MamRatatStupne compares with the stage of KonanieTlac,
            ' not with this value.
            SetPropertyValue("Stupen", _Stupen, value)
        End Set
    End Property

    Private _Konanie As tSuvisiacaOrganizacia

    ''' <summary>
    ''' Aktualne konanie - cislo konania 
    ''' </summary>
    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Konanie", "Aktuálne konanie")> Public Property AktualneKonanie As tSuvisiacaOrganizacia
        Get
            Return _Konanie
        End Get
        Set(ByVal value As tSuvisiacaOrganizacia)
            ' The backing field is _Konanie, but the name passed is "AktualneKonanie"; OnChanged
            ' matches that string, so it must stay equal to the property name.
            SetPropertyValue("AktualneKonanie", _Konanie, value)
        End Set
    End Property

    Private _KonanieTlac As tSuvisiacaOrganizacia

    ''' <summary>
    ''' Tlaceny stupen konania 
    ''' </summary>
    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_KonanieTlac_TlaceneKonanie_Caption", "Tlacene konanie")> Public Property KonanieTlac As tSuvisiacaOrganizacia
        Get
            Return _KonanieTlac
        End Get
        Set(ByVal value As tSuvisiacaOrganizacia)
            ' A change here makes OnChanged recount every group, because the stage filter in
            ' MamRatatStupne reads this property.
            SetPropertyValue("KonanieTlac", _KonanieTlac, value)
        End Set
    End Property

    Private _Popis As String

    ''' <summary>
    ''' Pouzívane ako poznamka
    ''' </summary>
    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Popis", "Popis")> Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            ' The note is shown as the last part of IDVycislenieSpisu.
            SetPropertyValue("Popis", _Popis, value)
        End Set
    End Property

    Private _CisloMandZml As String

    ''' <summary>
    ''' Cislo mandatnej zmluvy 
    ''' </summary>
    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_CisloMandZml_CisloMandatnejZmluvy_Caption", "Číslo mandátnej zmluvy")> Public Property CisloMandZml As String
        Get
            Return _CisloMandZml
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CisloMandZml", _CisloMandZml, value)
        End Set
    End Property

    Private _DatumMZ As DateTime

    ''' <summary>
    ''' Dátum mandátnej zmluvy 
    ''' </summary>
    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "DatumMZ", "Dátum mand.zml.")> Public Property DatumMZ As DateTime
        Get
            Return _DatumMZ
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("DatumMZ", _DatumMZ, value)
        End Set
    End Property

    Private _typ As tTypPravo

    ''' <summary>
    ''' Typ konania.
    ''' </summary>
    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Typ", "Typ")> Public Property Typ As tTypPravo
        Get
            Return _typ
        End Get
        Set(ByVal value As tTypPravo)
            SetPropertyValue("Typ", _typ, value)
        End Set
    End Property

    Private _Vypracoval As tUzivatel

    ''' <summary>
    ''' Vypracoval - advokat 
    ''' </summary>
    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Vypracoval", "Konajúci právnik")> Public Property Vypracoval As tUzivatel
        Get
            Return _Vypracoval
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue("Vypracoval", _Vypracoval, value)
        End Set
    End Property

    Private _Pripad As tPripad

    ''' <summary>
    ''' Prípad, ktorý je vyčíslený.
    ''' </summary>
    <Association("Pripad-VycisleniePravo"), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pripad", "Prípad")> Public Property Pripad As tPripad
        Get
            Return _Pripad
        End Get
        Set(ByVal value As tPripad)
            ' The association name must match the one on the case's side, or XPO cannot pair this
            ' reference with the case's collection.
            SetPropertyValue("Pripad", _Pripad, value)
        End Set
    End Property

#End Region

#Region " Tarify "

    <DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_Tarify_Tarify_Caption", "Tarify"), Aggregated(), Association("Vycislenie-Tarifa", GetType(tTarifaPravo))> Public ReadOnly Property Tarify As XPCollectionSun
        Get
            ' Aggregated ties the children's lifetime to this object in XPO, so they are saved and
            ' deleted with it. The name given to GetCollection must equal the property name, and
            ' the association name must match the back reference on tTarifaPravo.
            Return CType(Me.GetCollection("Tarify"), XPCollectionSun)
        End Get
    End Property
#End Region

#Region " IneOdmenyPravo "

    <DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "IneOdmenyPravo", "IneOdmenyPravo"), Aggregated(), Association("Vycislenie-IneOdmenyPravo", GetType(tIneOdmenyPravo))> Public ReadOnly Property IneOdmenyPravo As XPCollectionSun
        Get
            ' Same aggregated pattern as Tarify; items here feed SumaIneOdmeny and
            ' SumaIneOdmenySDph.
            Return CType(Me.GetCollection("IneOdmenyPravo"), XPCollectionSun)
        End Get
    End Property
#End Region

#Region " Suma tarif "
    Private _SumaTarif As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaTarif", "Suma tarifná")> Public Property SumaTarif As Decimal
        Get
            Return _SumaTarif
        End Get
        Set(ByVal value As Decimal)
            ' In this class the subtotal is written by PoratajKolekcie, so a value set from
            ' outside is replaced at the next recount that re-sums tariffs.
            SetPropertyValue("SumaTarif", _SumaTarif, value)
        End Set
    End Property

    ''' <summary>
    ''' Suma tarifných hodnota s DPH
    ''' </summary>
    Private _SumaTarifSDph As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_SumaTarifSDph_SumaTarifnaSDPH_Caption", "Suma tarifná s DPH")> Public Property SumaTarifSDph As Decimal
        Get
            Return _SumaTarifSDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumaTarifSDph", _SumaTarifSDph, value)
        End Set
    End Property
#End Region

#Region " CESTOVNE "

    ''' <summary>Cestovné</summary>
    <DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Cestovne", "Cestovné"), Aggregated(), Association("Vycislenie-Cestovne", GetType(tCestovnePravo))> Public ReadOnly Property Cestovne As XPCollectionSun
        Get
            ' Items here feed SumaCestovne and SumaCestovneSDph through the stage filter.
            Return CType(Me.GetCollection("Cestovne"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' cestovné nahrádza stratu času
    ''' </summary>
    Private _SumaCestovne As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaCestovne", "Suma cestovné")> Public Property SumaCestovne As Decimal
        Get
            Return _SumaCestovne
        End Get
        Set(ByVal value As Decimal)
            ' Part of SumaVydavkov and of SumaCelkomBezDPH.
            SetPropertyValue("SumaCestovne", _SumaCestovne, value)
        End Set
    End Property

    ''' <summary>
    ''' cestovné nahrádza stratu času s DPH
    ''' </summary>
    Private _SumaCestovneSDph As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_SumaCestovneSDph_SumaCestovneSDPH_Caption", "Suma cestovné s DPH")> Public Property SumaCestovneSDph As Decimal
        Get
            Return _SumaCestovneSDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumaCestovneSDph", _SumaCestovneSDph, value)
        End Set
    End Property

#End Region

#Region " HOTOVE "

    ''' <summary>Suma hotové výdavky advokáta</summary>
    <DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Hotove", "Hotové"), Aggregated(), Association("Vycislenie-Hotove", GetType(tHotovePravo))> Public ReadOnly Property Hotove As XPCollectionSun
        Get
            Return CType(Me.GetCollection("Hotove"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Suma hotové výdavky advokáta
    ''' </summary>
    Private _SumaHotove As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_SumaHotove_SumaVydAdvokata_Caption", "Suma vyd.advokáta")> Public Property SumaHotove As Decimal
        Get
            Return _SumaHotove
        End Get
        Set(ByVal value As Decimal)
            ' Part of SumaVydavkov and of SumaCelkomBezDPH.
            SetPropertyValue("SumaHotove", _SumaHotove, value)
        End Set
    End Property

    ''' <summary>
    ''' Suma hotové výdavky advokáta s DPH
    ''' </summary>
    Private _SumaHotoveSDph As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_SumaHotoveSDph_SumaVydAdvokataSDPH_Caption", "Suma vyd.advokáta s DPH")> Public Property SumaHotoveSDph As Decimal
        Get
            Return _SumaHotoveSDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumaHotoveSDph", _SumaHotoveSDph, value)
        End Set
    End Property

#End Region

#Region " VydavkyKlienta "


    ''' <summary>Suma vydavky klienta
    ''' </summary>
    <DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "VydavkyKlienta", "Výdavky klienta"), Aggregated(), Association("Vycislenie-VydavKlient", GetType(tVydavKlientPravo))> Public ReadOnly Property VydavkyKlienta As XPCollectionSun
        Get
            ' Items here feed SumaVydKlient and SumaVydKlientSDph.
            Return CType(Me.GetCollection("VydavkyKlienta"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Suma vydavky klienta
    ''' </summary>
    Private _SumaVydKlient As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_SumaVydKlient_SumaVydKlienta_Caption", "Suma vyd.klienta")> Public Property SumaVydKlient As Decimal
        Get
            Return _SumaVydKlient
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumaVydKlient", _SumaVydKlient, value)
        End Set
    End Property

    ''' <summary>
    ''' Suma vydavky klienta s DPH
    ''' </summary>
    Private _SumaVydKlientSDph As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_SumaVydKlientSDph_SumaVydKlientaSDPH_Caption", "Suma vyd.klienta s DPH")> Public Property SumaVydKlientSDph As Decimal
        Get
            Return _SumaVydKlientSDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumaVydKlientSDph", _SumaVydKlientSDph, value)
        End Set
    End Property

#End Region

#Region " PAUSALY "

    ''' <summary>pausalny vydavok</summary>
    <DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pausaly", "Paušál"), Aggregated(), Association("Vycislenie-Pausaly", GetType(tPausalPravo))> Public ReadOnly Property Pausaly As XPCollectionSun
        Get
            Return CType(Me.GetCollection("Pausaly"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Pausalny vydavok suma
    ''' </summary>
    Private _SumaPausal As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_SumaPausal_SumaPausVyd_Caption", "Suma pauš.vyd")> Public Property SumaPausal As Decimal
        Get
            Return _SumaPausal
        End Get
        Set(ByVal value As Decimal)
            ' Part of SumaVydavkov but not of SumaCelkomBezDPH.
            SetPropertyValue("SumaPausal", _SumaPausal, value)
        End Set
    End Property

    ''' <summary>
    ''' Pausalny vydavok suma s DPH
    ''' </summary>
    Private _SumaPausalSDph As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_SumaPausalSDph_SumaPausVydSDPH_Caption", "Suma pauš.vyd s DPH")> Public Property SumaPausalSDph As Decimal
        Get
            Return _SumaPausalSDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumaPausalSDph", _SumaPausalSDph, value)
        End Set
    End Property

#End Region

#Region " Hodiny "

    ''' <summary>Hodinova odmena</summary>
    <DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Hodiny", "Hodiny"), Aggregated(), Association("Vycislenie-HodinaPravo", GetType(tHodinaPravo))> Public ReadOnly Property Hodiny As XPCollectionSun
        Get
            Return CType(Me.GetCollection("Hodiny"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Hodinová odmena vo výske
    ''' </summary>
    Private _SumaHodina As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaHodina", "Suma hodinová")> Public Property SumaHodina As Decimal
        Get
            Return _SumaHodina
        End Get
        Set(ByVal value As Decimal)
            ' Part of SumaVydavkov but not of SumaCelkomBezDPH.
            SetPropertyValue("SumaHodina", _SumaHodina, value)
        End Set
    End Property

    ''' <summary>
    ''' Hodinová odmena vo výske s DPH
    ''' </summary>
    Private _SumaHodinaSDph As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaHodinaSDph", "Suma hodinová s DPH")> Public Property SumaHodinaSDph As Decimal
        Get
            Return _SumaHodinaSDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumaHodinaSDph", _SumaHodinaSDph, value)
        End Set
    End Property

#End Region

#Region " Súdne poplatky "


    ''' <summary>Súdne poplatky</summary>
    <DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "SudnePoplatky", "Poplatky"), Aggregated(), Association("Vycislenie-SudnyPoplatok", GetType(tSudnyPoplatokPravo))> Public ReadOnly Property SudnePoplatky As XPCollectionSun
        Get
            Return CType(Me.GetCollection("SudnePoplatky"), XPCollectionSun)
        End Get
    End Property


    ''' <summary>
    ''' Sumu vsetkych sudnych poplatkov
    ''' </summary>
    Private _SumaSudPopl As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaSudPopl", "Suma popl.")> Public Property SumaSudPopl As Decimal
        Get
            Return _SumaSudPopl
        End Get
        Set(ByVal value As Decimal)
            ' Kept as a separate figure only; none of the totals in PoratajKolekcie add it.
            SetPropertyValue("SumaSudPopl", _SumaSudPopl, value)
        End Set
    End Property

    ''' <summary>
    ''' Sumu vsetkych sudnych poplatkov s DPH
    ''' </summary>
    Private _SumaSudPoplSDph As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_SumaSudPoplSDph_SumaPoplSDPH_Caption", "Suma popl. s DPH")> Public Property SumaSudPoplSDph As Decimal
        Get
            Return _SumaSudPoplSDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumaSudPoplSDph", _SumaSudPoplSDph, value)
        End Set
    End Property
#End Region

#Region " Ine odmeny "

    ''' <summary>
    ''' Suma Ine odmeny 
    ''' </summary>
    Private _SumaIneOdmeny As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_SumaIneOdmeny_SumaIneOdmeny_Caption", "Suma ine odmeny")> Public Property SumaIneOdmeny As Decimal
        Get
            Return _SumaIneOdmeny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumaIneOdmeny", _SumaIneOdmeny, value)
        End Set
    End Property

    ''' <summary>
    ''' Suma Ine odmeny s DPH
    ''' </summary>
    Private _SumaIneOdmenySDph As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Pro_tVycisleniePravo_SumaIneOdmenySDph_SumaIneOdmenySDPH_Caption", "Suma ine odmeny s DPH")> Public Property SumaIneOdmenySDph As Decimal
        Get
            Return _SumaIneOdmenySDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumaIneOdmenySDph", _SumaIneOdmenySDph, value)
        End Set
    End Property
#End Region

#Region " Zaloha "

    ''' <summary>Zálohy</summary>
    <DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "Zalohy", "Zálohy"), Aggregated(), Association("Vycislenie-Zalohy", GetType(tZalohyPravo))> Public ReadOnly Property Zalohy As XPCollectionSun
        Get
            ' Items here are deducted rather than added and skip the stage filter.
            Return CType(Me.GetCollection("Zalohy"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Suma záloh
    ''' </summary>
    Private _SumaZaloh As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaZaloh", "Suma záloh")> Public Property SumaZaloh As Decimal
        Get
            Return _SumaZaloh
        End Get
        Set(ByVal value As Decimal)
            ' Deducted from SumaVydavkov and SumaVydavkovS; not deducted from SumaCelkomBezDPH or
            ' SumaCelkomsDPH.
            SetPropertyValue("SumaZaloh", _SumaZaloh, value)
        End Set
    End Property
#End Region

#Region " SUMACELKOM "


    ''' <summary>
    ''' Suma celkom minus zaloha
    ''' </summary>
    Private _SumaCelkom As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaCelkom", "Suma celkom")> Public Property SumaCelkom As Decimal
        Get
            Return _SumaCelkom
        End Get
        Set(ByVal value As Decimal)
            ' Equals SumaVydavkov minus SumaZaloh after each recount, so it honours NeratajTarifu.
            SetPropertyValue("SumaCelkom", _SumaCelkom, value)
        End Set
    End Property

    ''' <summary>
    ''' Suma celkom s DPH
    ''' </summary>
    Private _SumaCelkomS As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaCelkomS", "Suma celkom s DPH")> Public Property SumaCelkomS As Decimal
        Get
            Return _SumaCelkomS
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumaCelkomS", _SumaCelkomS, value)
        End Set
    End Property

    ''' <summary>
    ''' Suma celkom bez DPH
    ''' </summary>
    Private _SumaCelkomBezDPH As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaCelkomBezDPH", "Suma celkom bez DPH")> Public Property SumaCelkomBezDPH As Decimal
        Get
            Return _SumaCelkomBezDPH
        End Get
        Set(ByVal value As Decimal)
            ' Sum of tariff, travel, cash and client expense subtotals without VAT; not affected
            ' by NeratajTarifu or advances.
            SetPropertyValue("SumaCelkomBezDPH", _SumaCelkomBezDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' Suma celkom s DPH ( bez zaloh )
    ''' </summary>
    Private _SumaCelkomsDPH As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaCelkomsDPH", "Suma celkom s DPH")> Public Property SumaCelkomsDPH As Decimal
        Get
            Return _SumaCelkomsDPH
        End Get
        Set(ByVal value As Decimal)
            ' The VAT-inclusive counterpart of SumaCelkomBezDPH, built from the same four groups.
            SetPropertyValue("SumaCelkomsDPH", _SumaCelkomsDPH, value)
        End Set
    End Property

#End Region

#Region " vydavky "
    ''' <summary>
    ''' Suma vydavky
    ''' </summary>
    Private _SumaVydavkov As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaVydavkov", "Suma výdavkov")> Public Property SumaVydavkov As Decimal
        Get
            Return _SumaVydavkov
        End Get
        Set(ByVal value As Decimal)
            ' Zeroed at the start of each recount and reassigned at its end, so it always reflects
            ' the stored subtotals at that moment.
            SetPropertyValue("SumaVydavkov", _SumaVydavkov, value)
        End Set
    End Property

    ''' <summary>
    ''' Suma vydavky s DPH
    ''' </summary>
    Private _SumaVydavkovS As Decimal

    <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tVycisleniePravo), "EcoSunDataRes", "SumaVydavkovS", "Suma výdavkov s DPH")> Public Property SumaVydavkovS As Decimal
        Get
            Return _SumaVydavkovS
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumaVydavkovS", _SumaVydavkovS, value)
        End Set
    End Property

#End Region

    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        ' For these four reference types the member is cleared and reference checking is turned
        ' off on that object before the base logic runs; any other type goes straight to the base.
        ' theObject is typed Object, so KontrolovatReferencie is accessed late-bound and must
        ' exist on each of the four types.
        If (TypeOf theObject Is tOrganizacia) OrElse (TypeOf theObject Is tAdresa) OrElse (TypeOf theObject Is tOsoba) OrElse (TypeOf theObject Is tKomunikacneCislo) Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)

        ' With application logic off, no recounts or stage copying happen, but the base still
        ' receives the change notification.
        If (Me.AplikacnaLogikaVypnuta) Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Return
        End If

        If propertyName = "NeratajTarifu" Then
            'zmena kvoli tarifam
            PoratajKolekcie(Me.GetType(), False)
            Me.EndEdit()
        End If

        If propertyName = "KonanieTlac" Then
            'zmena kvoli aj vydavkom
            PoratajKolekcie(Me.GetType(), True)
            Me.EndEdit()
        End If

        If propertyName = "AktualneKonanie" Then
            'zmena kvoli aktualnemu konaniu
            If Me.AktualneKonanie IsNot Nothing Then
                ' Writing Stupen raises OnChanged for "Stupen", which no branch here handles, so
                ' this does not loop; it also triggers no recount.
                Me.Stupen = Me.AktualneKonanie.Stupen
            Else
                Me.Stupen = Nothing
            End If

            Me.EndEdit()
        End If

        ' The base is called last, so it runs after the recount and stage copy above have been
        ' applied.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

End Class
