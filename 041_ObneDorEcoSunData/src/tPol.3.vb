' Adds more fields and calculated values to the persistent line object tPol, an XPO object derived
' from XpoEcoSunRocna. Stored properties keep their value in a backing field and write it through
' SetPropertyValue, so XPO can track the change. Read-only values come from one of two places.
' Some are criteria expressions in PersistentAlias attributes, evaluated on the object by
' EvaluateAlias. The rest are computed in code from SkladKarta, its Sklad and Katalog. CenaBezDph
' rounds values as they are assigned, and DajCenovuHladinuPreHistoriu turns PovodCeny into a price
' level.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Base


Partial Public MustInherit Class tPol
    Inherits XpoEcoSunRocna

#Region "Atributy"

    ''' <summary>
    ''' DXDisplayName takes the caption from the EcoSunDataRes resources under the given key and
    ''' falls back to the Slovak text. GroupField places the column in a field group, and the "|"
    ''' separator marks a subgroup.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "PrijemPredNulovanim", "Príjem pred nulovaním"), GroupField("Príjem a výdaj"), FormatField(eFormatField.Number)>
    Public Property PrijemPredNulovanim As Decimal
        Get
            Return _prijemPredNulovanim
        End Get
        Set(value As Decimal)
            ' SetPropertyValue stores the value in the backing field and raises the XPO change
            ' notification only when the value really differs.
            SetPropertyValue(NameOf(PrijemPredNulovanim), _prijemPredNulovanim, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "VydajPredNulovanim", "Výdaj pred nulovaním"), GroupField("Príjem a výdaj"), FormatField(eFormatField.Number)>
    Public Property VydajPredNulovanim As Decimal
        Get
            Return _vydajPredNulovanim
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(VydajPredNulovanim), _vydajPredNulovanim, value)
        End Set
    End Property

    ''' <summary>
    ''' The _mj pair stores a second set of values beside PrijemPredNulovanim and
    ''' VydajPredNulovanim. It uses the same group and number format.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "PrijemPredNulovanim_mj", "Príjem MJ pred nulovaním"), GroupField("Príjem a výdaj"), FormatField(eFormatField.Number)>
    Public Property PrijemPredNulovanim_mj As Decimal
        Get
            Return _prijemPredNulovanim_mj
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PrijemPredNulovanim_mj), _prijemPredNulovanim_mj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "VydajPredNulovanim_mj", "Výdaj MJ pred nulovaním"), GroupField("Príjem a výdaj"), FormatField(eFormatField.Number)>
    Public Property VydajPredNulovanim_mj As Decimal
        Get
            Return _vydajPredNulovanim_mj
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(VydajPredNulovanim_mj), _vydajPredNulovanim_mj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaBezDphPIOPOld", "Stará cena ovpl.priemer"), GroupField("Ceny a zľavy|Pomocné ceny")>
    Public Property CenaBezDphPIOPOld As Decimal
        Get
            Return _CenaBezDphPIOPOld
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CenaBezDphPIOPOld), _CenaBezDphPIOPOld, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the iPolDPH implementation. It carries no display attributes of its own.
    ''' </summary>
    Public Property CenaBezDph As Decimal Implements iPolDPH.CenaBezDph
        Get
            Return _cenaBezDph
        End Get
        Set(Value As Decimal)
            ' Rounding is skipped while XPO loads or saves the object, so values read from the
            ' database are kept as stored. Only assignments made at any other time are rounded.
            If Not Me.IsLoading And Not Me.IsSaving Then
                ' zaokruhliCenu applies the rounding rule selected by eAkaCena.CenaBez before the
                ' value reaches the backing field.
                Value = zaokruhliCenu(Value, eAkaCena.CenaBez)
            End If
            SetPropertyValue(NameOf(CenaBezDph), _cenaBezDph, Value)
        End Set
    End Property
    ''' <summary>
    ''' Returns a price level for the line in three stages. PovodCeny is checked first, and each
    ''' pair Cena_n / Cena_nS maps to the same level n. Any other origin falls back to
    ''' DajCenovuHladinu for the given card. Example: PovodCeny = Cena_3S gives Cena_3. Origin
    ''' Ind_Cenník with DajCenovuHladinu returning 5 gives level 5.
    ''' </summary>
    Private Function DajCenovuHladinuPreHistoriu(skladKarta As tKarta) As eCenoveHladiny
        Select Case PovodCeny
            Case ePovodCeny.Cena_1
                Return eCenoveHladiny.Cena_1
            Case ePovodCeny.Cena_1S
                Return eCenoveHladiny.Cena_1
            Case ePovodCeny.Cena_2
                Return eCenoveHladiny.Cena_2
            Case ePovodCeny.Cena_2S
                Return eCenoveHladiny.Cena_2
            Case ePovodCeny.Cena_3
                Return eCenoveHladiny.Cena_3
            Case ePovodCeny.Cena_3S
                Return eCenoveHladiny.Cena_3
            Case ePovodCeny.Cena_4
                Return eCenoveHladiny.Cena_4
            Case ePovodCeny.Cena_4S
                Return eCenoveHladiny.Cena_4
            Case ePovodCeny.Cena_5
                Return eCenoveHladiny.Cena_5
            Case ePovodCeny.Cena_5S
                Return eCenoveHladiny.Cena_5
            Case ePovodCeny.Cena_6
                Return eCenoveHladiny.Cena_6
            Case ePovodCeny.Cena_6S
                Return eCenoveHladiny.Cena_6
            Case ePovodCeny.Cena_7
                Return eCenoveHladiny.Cena_7
            Case ePovodCeny.Cena_7S
                Return eCenoveHladiny.Cena_7
            Case ePovodCeny.Cena_8
                Return eCenoveHladiny.Cena_8
            Case ePovodCeny.Cena_8S
                Return eCenoveHladiny.Cena_8
        End Select
        ' Every origin not listed above ends up here, including Ind_Cenník and Manuálne_zadaná.
        Dim inc As eAkaCenaTyp
        inc = DajCenovuHladinu(skladKarta)
        ' Only numeric values from 1 to 8 are reused as eCenoveHladiny. This relies on the two
        ' enums sharing those numbers. Zero, 9 or anything outside the range gives Žiadna_cena.
        If inc > 0 And inc < 9 Then
            Return CType(inc, eCenoveHladiny)
        Else
            Return eCenoveHladiny.Žiadna_cena
        End If
    End Function

    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaBezDphVSade", "Cena bez DPH v sade"), GroupField("Ceny a zľavy|Aktuálne ceny")>
    Public Property CenaBezDphVSade As Decimal
        Get
            Return _cenaBezDphVSade
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CenaBezDphVSade), _cenaBezDphVSade, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Indexed creates a database index on the column, and Size(8) limits it to 8 characters.
    ''' Zaznam1, Zaz_hov and Zaz_hpr follow the same pattern.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Zaznam", "Záznam"), GroupField("Doplnkové polia"), Indexed(), Size(8), Nekopirovat()>
    Public Property Zaznam As String
        Get
            Return _zaznam
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Zaznam), _zaznam, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Zaznam1", "Záznam1"), GroupField("Doplnkové polia"), Indexed(), Size(8), Nekopirovat()>
    Public Property Zaznam1 As String
        Get
            Return _zaznam1
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Zaznam1), _zaznam1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Zaz_hov", "Zaz_hov"), GroupField("Systémové polia"), Indexed(), Size(8), Nekopirovat()>
    Public Property Zaz_hov As String
        Get
            Return _Zaz_hov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Zaz_hov), _Zaz_hov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Zaz_hpr", "Zaz_hpr"), GroupField("Systémové polia"), Indexed(), Size(8), Nekopirovat()>
    Public Property Zaz_hpr As String
        Get
            Return _zaz_hpr
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Zaz_hpr), _zaz_hpr, value)
        End Set
    End Property

    ''' <summary>
    ''' The caption key is "Objem1" although the property is Objem.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Objem1", "Objem"), GroupField("Merné jednotky a obaly")>
    Public Property Objem As Decimal
        Get
            Return _objem
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Objem), _objem, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike its neighbours, Plocha has no GroupField, so it is not placed in a field group.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Plocha", "Plocha")>
    Public Property Plocha As Decimal
        Get
            Return _plocha
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Plocha), _plocha, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Hmotnost", "Hmotnosť"), GroupField("Merné jednotky a obaly")>
    Public Property Hmotnost As Decimal
        Get
            Return _hmotnost
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Hmotnost), _hmotnost, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "GenerovanyObal", "Generovaný obal"), GroupField("Merné jednotky a obaly")>
    Public Property GenerovanyObal As Boolean
        Get
            Return _generovanyObal
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(GenerovanyObal), _generovanyObal, value)
        End Set
    End Property

    Public Property Zakazka As tPripad
        Get
            Return _zakazka
        End Get
        Set(value As tPripad)
            SetPropertyValue(NameOf(Zakazka), _zakazka, value)
        End Set
    End Property

    Public Property IbaText As Boolean
        Get
            Return _ibaText
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(IbaText), _ibaText, value)
        End Set
    End Property

    ''' <summary>
    ''' NonPersistent keeps this value in memory only. It is lost when the object is reloaded, yet
    ''' it still raises change notifications.
    ''' </summary>
    <NonPersistent()>
    Public Property StareMnozstvo As Decimal
        Get
            Return _stareMnozstvo
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(StareMnozstvo), _stareMnozstvo, value)
        End Set
    End Property

    ''' <summary>
    ''' OznacVx allows 100 characters, while OznacX below allows a single character. Both are
    ''' indexed and always shown in the grid.
    ''' </summary>
    <ShowInGrid(InGrid.Allway), Size(100), DXDisplayName(GetType(tPol), "EcoSunDataRes", "OznacVx", "Označ V"), Indexed(), GroupField("Príznaky")>
    Public Property OznacVx As String
        Get
            Return _OznacVx
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OznacVx), _OznacVx, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Allway), Size(1), DXDisplayName(GetType(tPol), "EcoSunDataRes", "OznacX", "Označ X"), Indexed(), GroupField("Príznaky")>
    Public Property OznacX As String
        Get
            Return _oznacX
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OznacX), _oznacX, value)
        End Set
    End Property

    ''' <summary>
    ''' The caption for this property is looked up under the tSklad type, not tPol.
    ''' </summary>
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", "PohybClenenie", "Pohyb PD")>
    Public Property PohybClenenie As tPohybCleneniePenaznyDennik
        Get
            Return _pohybClenenie
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(PohybClenenie), _pohybClenenie, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Allway), DXDisplayName(GetType(tPol), "EcoSunDataRes", "ZmenaCeny", "Zmena ceny")>
    Public ReadOnly Property ZmenaCeny As String
        Get
            ' The result is "*" for an individual price-list origin and "+" or "-" for a manually
            ' entered price. Every other origin gives an empty string.
            Dim inc As String = String.Empty

            Select Case PovodCeny
                Case ePovodCeny.Ind_Cenník
                    inc = "*"
                Case ePovodCeny.Manuálne_zadaná
                    ' Each read builds and prepares a new CenyNaKarte through Uow, so showing this
                    ' column for many rows repeats that work per row.
                    Dim pole As New CenyNaKarte(False)
                    pole.PripravPoliaPreCenuKarty(Uow)

                    ' Example: a valid card price of 10 with CenaBezDph 8 gives "-". A CenaBezDph
                    ' of 10 or more gives "+", so equal prices count as "+".
                    If pole.DajPlatnuCenu(SkladKarta) > CenaBezDph Then
                        inc = "-"
                    Else
                        inc = "+"
                    End If
            End Select
            Return inc
        End Get
    End Property

    ''' <summary>
    ''' Written from its users (MarzaFAzANcON, PercentoMarzeFAzANcON): the current purchase price with procurement costs,
    ''' the card's own in an unbound warehouse, otherwise the catalogue item's (as the MarzaVociNakupuON aliases read it).
    ''' </summary>
    <NonPersistent()>
    Public ReadOnly Property AktualnaNakupnaCenaON As Decimal
        Get
            If SkladKarta Is Nothing Then Return 0D
            ' A card whose Sklad is Nothing does not count as unbound. It falls through to the
            ' catalogue price.
            If SkladKarta.Sklad IsNot Nothing AndAlso SkladKarta.Sklad.Neviazany Then Return SkladKarta.CenaNakupBezDphOn
            Return If(Katalog Is Nothing, 0D, Katalog.CenaNakupBezDphOn)
        End Get
    End Property

    <NonPersistent(), GroupField("Ceny a zľavy|Aktuálne ceny"), ShowInGrid(InGrid.Allway), OpravnenieStlpca("VidietMarzu"),
    DXDisplayName(GetType(tPolFS), "EcoSunDataRes", "MarzaFAzANcON", "Marža FA voči aktuálnej nákupnej cene s ON celkom")>
    Public ReadOnly Property MarzaFAzANcON() As Decimal ' predajojný doklad
        Get
            ' Outside the document types in eTpohPredajne the result is 0. Otherwise it is
            ' SpoluBezDPH minus the quantity times AktualnaNakupnaCenaON. Example: SpoluBezDPH
            ' 120, Vydaj_mj 10, Prijem_mj 0 and a purchase price of 9 give 120 − 90 = 30.
            Return If(Konstanty.InList(DokladFenrevel.Tpoh, Konstanty.eTpohPredajne), (SpoluBezDPH - (Prijem_mj + Vydaj_mj) * If(SkladKarta Is Nothing, 0D, Me.AktualnaNakupnaCenaON)), 0D)
        End Get
    End Property

    <ShowInGrid(InGrid.Allway), GroupField("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpca("VidietMarzu"),
    DXDisplayName(GetType(tPolFS), "EcoSunDataRes", "PercentoMarzeFAzANcON", "Percento marže FA voči aktuálnej nákupnej cene s ON")>
    Public ReadOnly Property PercentoMarzeFAzANcON() As Decimal ' predajojný doklad * 100
        Get
            Dim inc As Decimal
            ' The zero check avoids division by zero. Unlike MarzaFAzANcON, this value is not
            ' limited to the eTpohPredajne types. Example: Cena_mj 12 and a purchase price of 9
            ' give (12 − 9) / 12 × 100 = 25.
            If Cena_mj = 0 Then
                inc = 0
            Else
                inc = (Cena_mj - AktualnaNakupnaCenaON) / Cena_mj * 100
            End If


            Return inc
        End Get
    End Property


    ''' <summary>
    ''' The per-unit margin is Cena_mj minus a purchase price. That price is the card's
    ''' CenaNakupBezDphNeviazana in an unbound warehouse, and Katalog.CenaNakupBezDph otherwise. The
    ''' margin is then scaled by CenaBezDph / Cena_mj. Example: Cena_mj 12, purchase price 9,
    ''' CenaBezDph 24 give 3 × 2 = 6. Because the formula sits in the alias, XPO can also use it in
    ''' criteria.
    ''' </summary>
    <PersistentAlias("iif(Cena_mj = 0, 0, IIf(SkladKarta.Sklad.Neviazany=true, Cena_mj - SkladKarta.CenaNakupBezDphNeviazana, Cena_mj - Katalog.CenaNakupBezDph) * (CenaBezDph/Cena_mj))"), OpravnenieStlpca("VidietMarzu"), GroupField("Ceny a zľavy|Aktuálne ceny"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "MarzaVociNakupu", "Marža voči nákupu")>
    Public ReadOnly Property MarzaVociNakupu() As Decimal
        Get
            Return CDec(EvaluateAlias("MarzaVociNakupu"))
        End Get
    End Property

    ''' <summary>
    ''' The per-unit margin is the same as in MarzaVociNakupu, but it is multiplied by Prijem_mj +
    ''' Vydaj_mj. Example: margin 3 with a quantity of 5 gives 15.
    ''' </summary>
    <PersistentAlias("iif(Cena_mj = 0, 0, IIf(SkladKarta.Sklad.Neviazany=true,Cena_mj - SkladKarta.CenaNakupBezDphNeviazana, Cena_mj - Katalog.CenaNakupBezDph) * (Prijem_mj+Vydaj_mj))"), OpravnenieStlpca("VidietMarzu"), GroupField("Ceny a zľavy|Aktuálne ceny"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "MarzaVociNakupuCelkom", "Marža voči nákupu celkom")>
    Public ReadOnly Property MarzaVociNakupuCelkom() As Decimal
        Get
            Return CDec(EvaluateAlias("MarzaVociNakupuCelkom"))
        End Get
    End Property

    ''' <summary>
    ''' This mirrors MarzaVociNakupu but takes the On purchase prices from the card and the
    ''' catalogue.
    ''' </summary>
    <PersistentAlias("iif(Cena_mj = 0, 0, IIf(SkladKarta.Sklad.Neviazany=true, Cena_mj - SkladKarta.CenaNakupBezDphOnNeviazana, Cena_mj - Katalog.CenaNakupBezDphOn) * (CenaBezDph/Cena_mj))"), OpravnenieStlpca("VidietMarzu"), GroupField("Ceny a zľavy|Aktuálne ceny"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "MarzaVociNakupuON", "Marža voči nákupu s ON")>
    Public ReadOnly Property MarzaVociNakupuON() As Decimal
        Get
            Return CDec(EvaluateAlias("MarzaVociNakupuON"))
        End Get
    End Property

    ''' <summary>
    ''' This takes the On purchase prices times the line quantity, as MarzaVociNakupuCelkom does for
    ''' the plain prices.
    ''' </summary>
    <PersistentAlias("iif(Cena_mj = 0, 0, IIf(SkladKarta.Sklad.Neviazany=true,Cena_mj - SkladKarta.CenaNakupBezDphOnNeviazana, Cena_mj - Katalog.CenaNakupBezDphOn) * (Prijem_mj+Vydaj_mj))"), OpravnenieStlpca("VidietMarzu"), GroupField("Ceny a zľavy|Aktuálne ceny"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "MarzaVociNakupuOnCelkom", "Marža voči nákupu s ON celkom")>
    Public ReadOnly Property MarzaVociNakupuOnCelkom() As Decimal
        Get
            Return CDec(EvaluateAlias("MarzaVociNakupuOnCelkom"))
        End Get
    End Property

    ''' <summary>
    ''' The margin is expressed as a percentage of Cena_mj, using the On purchase prices. Cena_mj =
    ''' 0 gives 0.
    ''' </summary>
    <PersistentAlias("iif(Cena_mj = 0, 0, IIf(SkladKarta.Sklad.Neviazany=true,(Cena_mj - SkladKarta.CenaNakupBezDphOnNeviazana)/Cena_mj*100, (Cena_mj - Katalog.CenaNakupBezDphOn)/Cena_mj*100))"), GroupField("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpca("VidietMarzu"), DXDisplayName(GetType(tPolFS), "EcoSunDataRes", "PercentoMarzeVociNakupnejCeneON", "Percento marže voči nákupnej cene s ON")>
    Public ReadOnly Property PercentoMarzeVociNakupnejCeneON() As Decimal
        Get

            Return CDec(EvaluateAlias("PercentoMarzeVociNakupnejCeneON"))
        End Get
    End Property

    ''' <summary>
    ''' Missing links are checked step by step. With no card, the catalogue price is used, or 0 when
    ''' there is no catalogue. A card without Sklad gives 0 even if Katalog exists. The chosen unit
    ''' price is multiplied by Prijem_mj + Vydaj_mj. Example: Katalog price 4 with a quantity of 3
    ''' gives 12.
    ''' </summary>
    <PersistentAlias("iif(isnull(SkladKarta), iif(isnull(Katalog), 0m, Katalog.CenaNakupBezDph), iif(isnull(SkladKarta.Sklad), 0m, iif(SkladKarta.Sklad.Neviazany=true, SkladKarta.CenaNakupBezDphNeviazana, Katalog.CenaNakupBezDph))) * (Prijem_mj+Vydaj_mj)"), GroupField("Doplnkové polia"), OpravnenieStlpca("VidietMarzu"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "NakladyNakup", "Náklady nákup")>
    Public ReadOnly Property NakladyNakup() As Decimal
        Get
            Return CDec(EvaluateAlias("NakladyNakup"))
        End Get
    End Property

    <GroupField("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpca("VidietMarzu"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "NakupnaCena", "Nákup. cena 1 ks")>
    Public ReadOnly Property NakupnaCena() As Decimal
        Get
            ' The null-conditional chain yields Nothing when the card or its Sklad is missing, and
            ' If treats Nothing as False. This branch returns the card's CenaNakupBezDph, not the
            ' Neviazana price the aliases use.
            If SkladKarta?.Sklad?.Neviazany Then
                Return SkladKarta.CenaNakupBezDph
            ElseIf Katalog IsNot Nothing Then
                Return Katalog.CenaNakupBezDph
            ElseIf SkladKarta?.Katalog IsNot Nothing Then
                Return SkladKarta.Katalog.CenaNakupBezDph
            End If

            ' Nothing converts to 0 for a Decimal, so a line with no card and no catalogue reports
            ' 0.
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' ShowInGrid(InGrid.Never) keeps both identifiers out of the grid.
    ''' </summary>
    <ShowInGrid(InGrid.Never), DXDisplayName(GetType(tPol), "EcoSunDataRes", "NazovScan", "Identifikátor skenera"), GroupField("Kategorizácia")>
    Public Property NazovScan As String
        Get
            Return _nazovScan
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NazovScan), _nazovScan, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Never), DXDisplayName(GetType(tPol), "EcoSunDataRes", "NazovScan2", "Identifikátor skenera 2"), GroupField("Kategorizácia")>
    Public Property NazovScan2 As String
        Get
            Return _nazovScan2
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NazovScan2), _nazovScan2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPolFS), "EcoSunDataRes", "ProtiOid", "Proti Oid"), GroupField("Doplnkové polia"), Nekopirovat()>
    Public Property ProtiOid As Guid
        Get
            Return _protiOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(ProtiOid), _protiOid, value)
        End Set
    End Property

    <Nekopirovat()>
    Public Overridable ReadOnly Property VyrobneCisla() As XPCollectionSun
        Get
            ' Each access builds a new collection of tVyrobneCislo whose PolozkaOid equals this
            ' object's Oid. InTransaction lets the criteria see objects changed in the session but
            ' not yet committed.
            Return New XPCollectionSun(PersistentCriteriaEvaluationBehavior.InTransaction, Me.Session, GetType(tVyrobneCislo), CriteriaOperator.Parse($"{NameOf(tVyrobneCislo.PolozkaOid)} = ?", Oid))
        End Get
    End Property

    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "NezapocitavatDoSumaru", "Nezapočítavať do sumáru"), GroupField("Kategorizácia")>
    Public Property NezapocitavatDoSumaru As Boolean
        Get
            Return _nezapocitavatDoSumaru
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NezapocitavatDoSumaru), _nezapocitavatDoSumaru, value)
        End Set
    End Property

    ''' <summary>
    ''' SizeAttribute.Unlimited maps the column to an unlimited-length text type, not a sized
    ''' string.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tPol), "EcoSunDataRes", "Tag", "Značka")>
    Public Property Tag As String
        Get
            Return _tag
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Tag), _tag, value)
        End Set
    End Property

    ''' <summary>
    ''' Only Prijem_mj is converted here, and Vydaj_mj is ignored. Without a SpotrebnaDanMJ on the
    ''' card's catalogue, Prijem_mj is returned unchanged. Funkcia = 1 multiplies by Konstanta, and
    ''' any other value divides by it. Example: Prijem_mj 10 with Konstanta 0.5 gives 5 when
    ''' multiplied and 20 when divided.
    ''' </summary>
    <PersistentAlias("Iif(isnull(SkladKarta.Katalog.SpotrebnaDanMJ), Prijem_mj,Iif(SkladKarta.Katalog.SpotrebnaDanMJ.Funkcia=1, Prijem_mj*SkladKarta.Katalog.SpotrebnaDanMJ.Konstanta, Prijem_mj/SkladKarta.Katalog.SpotrebnaDanMJ.Konstanta))"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "MnozstvoVyrobenehoAlkoholu", "Množstvo vyrobeného alkoholu"), GroupField("BRILETOR")>
    Public ReadOnly Property MnozstvoVyrobenehoAlkoholu() As Decimal
        Get
            Return CDec(EvaluateAlias("MnozstvoVyrobenehoAlkoholu"))
        End Get
    End Property

    ''' <summary>
    ''' SpotrebnaDan is a per-unit amount. SpotrebnaDanSpolu below multiplies it by the line
    ''' quantity.
    ''' </summary>
    <GroupField("BRILETOR"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "SpotrebnaDan", "Spotrebná daň")>
    Public Property SpotrebnaDan As Decimal
        Get
            Return _spotrebnaDan
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(SpotrebnaDan), _spotrebnaDan, value)
        End Set
    End Property
    ''' <summary>
    ''' Example: SpotrebnaDan 2.5 with Prijem_mj 4 and Vydaj_mj 0 gives 10.
    ''' </summary>
    <PersistentAlias("SpotrebnaDan * (Prijem_mj+Vydaj_mj)"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "SpotrebnaDanSpolu", "Spotrebná daň spolu"), GroupField("BRILETOR")>
    Public ReadOnly Property SpotrebnaDanSpolu() As Decimal
        Get
            Return CDec(EvaluateAlias("SpotrebnaDanSpolu"))
        End Get
    End Property


    <GroupField("BRILETOR"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaPredSpotrebnouDanou", "Cena pred spotrebnou daňou")>
    Public Property CenaPredSpotrebnouDanou As Decimal
        Get
            Return _cenaPredSpotrebnouDanou
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CenaPredSpotrebnouDanou), _cenaPredSpotrebnouDanou, value)
        End Set
    End Property

    ''' <summary>
    ''' The per-unit CenaPredSpotrebnouDanou is multiplied by Prijem_mj + Vydaj_mj, the same way as
    ''' SpotrebnaDanSpolu.
    ''' </summary>
    <PersistentAlias("CenaPredSpotrebnouDanou * (Prijem_mj+Vydaj_mj)"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaPredSpotrebnouDanouSpolu", "Cena pred spotrebnou daňou spolu"), GroupField("BRILETOR")>
    Public ReadOnly Property CenaPredSpotrebnouDanouSpolu() As Decimal
        Get
            Return CDec(EvaluateAlias("CenaPredSpotrebnouDanouSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' The value is the catalogue Objem times PercentoLiehu / 100, rounded to two decimals, or 0
    ''' without Katalog. Example: Objem 0.7 at 40 gives 0.28.
    ''' </summary>
    <PersistentAlias("Iif(isnull(Katalog), 0, Round(Katalog.Objem * (Katalog.PercentoLiehu / 100), 2))"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "MnozstvoAlkoholu", "Množstvo alkoholu"), GroupField("BRILETOR")>
    Public ReadOnly Property MnozstvoAlkoholu() As Decimal
        Get
            Return CDec(EvaluateAlias("MnozstvoAlkoholu"))
        End Get
    End Property

    ''' <summary>
    ''' Rounding happens after multiplying by the quantity, so this total can differ from
    ''' MnozstvoAlkoholu times the quantity. Example: Objem 0.33 at 4.5 with quantity 10 gives
    ''' 0.1485, which rounds to 0.15. The rounded unit value 0.01 times 10 would give 0.10.
    ''' </summary>
    <PersistentAlias("Iif(isnull(Katalog), 0, Round((Prijem_mj+Vydaj_mj) * Katalog.Objem * (Katalog.PercentoLiehu / 100), 2))"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "MnozstvoAlkoholuSpolu", "Množstvo alkoholu spolu"), GroupField("BRILETOR")>
    Public ReadOnly Property MnozstvoAlkoholuSpolu() As Decimal
        Get
            Return CDec(EvaluateAlias("MnozstvoAlkoholuSpolu"))
        End Get
    End Property

End Class
