' Holds the summary amounts of a document in domestic and foreign currency, acquisition cost
' values, accounting links and posting flags, marker fields and the note text. Stored properties
' read a backing field and write through SetPropertyValue, while the per-rate VAT amounts are
' computed on each read by filtering DphPolozkyPreTlac on PercentoDph and summing one column.
' Podpisane and the note line properties are PersistentAlias expressions evaluated through
' EvaluateAlias. BolUctovany and UzavretaDPHpreZmenuPoli both return False unless the user setting
' PovolitZmenuZauctDphDokladov is on, and SetManualneUpravenaDPH scans the VAT rows once and
' caches the result that ManualneUpravenaDPH reads.
#Region " tDoklad "

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports System.Data.Linq.SqlClient
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraRichEdit
Imports DevExpress.Office
Imports DevExpress.Map.Kml.Model
Imports DevExpress.XtraCharts.Native
Imports ObneDor.EcoSun.Words

Partial Public MustInherit Class tDoklad
    Inherits tDokladFenrevelShop
    Implements iSchvalovanie

#Region " Deklaracia "

#Region " Properties "

#Region "Hodnoty"

    <GroupField("Sumár|Tuzemská mena")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DphZnizena2", "DPH znížená 19%")>
    Public ReadOnly Property DphZnizena2 As Decimal
        Get
            ' Computed on every read and never stored. It sums the Dph column of only the print
            ' rows whose rate is exactly 19. A null row list gives 0, and so does a list with no
            ' 19% rows, because Sum over nothing is 0. For example, rows at 19% with Dph 10.00 and
            ' 5.50 plus a 5% row with 2.00 give 15.50.
            Return If(DphPolozkyPreTlac Is Nothing, 0, DphPolozkyPreTlac.Where(Function(x) x.PercentoDph = 19).Sum(Function(x) x.Dph))
        End Get
    End Property

    <GroupField("Sumár|Cudzia mena")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmDphZnizena1", "CM DPH znížená 5%")>
    Public ReadOnly Property CmDphZnizena1 As Decimal
        Get
            ' Works like the domestic per-rate totals but sums CmDph over the 5% rows, so its
            ' value is in the foreign currency.
            Return If(DphPolozkyPreTlac Is Nothing, 0, DphPolozkyPreTlac.Where(Function(x) x.PercentoDph = 5).Sum(Function(x) x.CmDph))
        End Get
    End Property

    <GroupField("Sumár|Cudzia mena")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmDphZnizena2", "CM DPH znížená 19%")>
    Public ReadOnly Property CmDphZnizena2 As Decimal
        Get
            ' Sums CmDph over the 19% rows only. Rows at any other rate, such as 5% or 0%, are
            ' left out of every per-rate property here.
            Return If(DphPolozkyPreTlac Is Nothing, 0, DphPolozkyPreTlac.Where(Function(x) x.PercentoDph = 19).Sum(Function(x) x.CmDph))
        End Get
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DphZakladna", "DPH základná")>
    <GroupField("Sumár|Tuzemská mena")>
    Public Property DphZakladna As Decimal
        Get
            Return _DphZakladna
        End Get
        Set(ByVal value As Decimal)
            ' The string passed to SetPropertyValue must match the property name, because XPO uses
            ' it for change notification and tracking. Renaming a property without changing this
            ' string breaks change tracking for it, and every stored property below follows the
            ' same rule.
            SetPropertyValue(Of Decimal)("DphZakladna", _DphZakladna, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DPH", "DPH")>
    <GroupField("Sumár|Tuzemská mena")>
    Public Property Dph As Decimal
        Get
            Return _dph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Dph", _dph, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CelkomZnizena", "Celkom znížená")>
    <GroupField("Sumár|Tuzemská mena")>
    Public Property CelkomZnizena As Decimal
        Get
            Return _celkomZnizena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CelkomZnizena", _celkomZnizena, value)
        End Set
    End Property

    <GroupField("Sumár|Tuzemská mena")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CelkomZnizena1", "Celkom znížená 5%")>
    Public ReadOnly Property CelkomZnizena1 As Decimal
        Get
            ' Sums the Celkom column of the 5% print rows. With rows of 5% Celkom 105.00 and 52.50
            ' and a 19% row of 119.00, the result is 157.50.
            Return If(DphPolozkyPreTlac Is Nothing, 0, DphPolozkyPreTlac.Where(Function(x) x.PercentoDph = 5).Sum(Function(x) x.Celkom))
        End Get
    End Property

    <GroupField("Sumár|Tuzemská mena")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CelkomZnizena2", "Celkom znížená 19%")>
    Public ReadOnly Property CelkomZnizena2 As Decimal
        Get
            ' Same filter as the other 19% totals, applied to Celkom. The result is not written to
            ' the stored CelkomZnizena or CelkomZakladna fields.
            Return If(DphPolozkyPreTlac Is Nothing, 0, DphPolozkyPreTlac.Where(Function(x) x.PercentoDph = 19).Sum(Function(x) x.Celkom))
        End Get
    End Property

    <GroupField("Sumár|Cudzia mena")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmCelkomZnizena1", "CM celkom znížená 5%")>
    Public ReadOnly Property CmCelkomZnizena1 As Decimal
        Get
            ' Foreign-currency counterpart of CelkomZnizena1, summing CmCelkom over the 5% rows.
            Return If(DphPolozkyPreTlac Is Nothing, 0, DphPolozkyPreTlac.Where(Function(x) x.PercentoDph = 5).Sum(Function(x) x.CmCelkom))
        End Get
    End Property

    <GroupField("Sumár|Cudzia mena")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmCelkomZnizena2", "CM celkom znížená 19%")>
    Public ReadOnly Property CmCelkomZnizena2 As Decimal
        Get
            ' Sums CmCelkom over the 19% rows. It returns 0 when DphPolozkyPreTlac is Nothing.
            Return If(DphPolozkyPreTlac Is Nothing, 0, DphPolozkyPreTlac.Where(Function(x) x.PercentoDph = 19).Sum(Function(x) x.CmCelkom))
        End Get
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CelkomZakladna", "Celkom základná")>
    <GroupField("Sumár|Tuzemská mena")>
    Public Property CelkomZakladna As Decimal
        Get
            Return _CelkomZakladna
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CelkomZakladna", _CelkomZakladna, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Zaokruhlenie", "Zaokrúhlenie")>
    <GroupField("Sumár|Tuzemská mena")>
    Public Property Zaokruhlenie As Decimal
        Get
            Return _zaokruhlenie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Zaokruhlenie", _zaokruhlenie, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Celkom", "Celkom")>
    <GroupField("Sumár|Tuzemská mena")>
    Public Property Celkom As Decimal
        Get
            Return _Celkom
        End Get
        Set(ByVal value As Decimal)
            ' Celkom is a plain stored value. Nothing in this class recomputes it from the base,
            ' VAT and rounding properties when those change.
            SetPropertyValue(Of Decimal)("Celkom", _Celkom, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmZakladNulova", "CM základ nulová")>
    <GroupField("Sumár|Cudzia mena")>
    Public Property CmZakladNulova As Decimal
        Get
            Return _CmZakladNulova
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CmZakladNulova", _CmZakladNulova, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmZakladZnizena", "CM základ znížená")>
    <GroupField("Sumár|Cudzia mena")>
    Public Property CmZakladZnizena As Decimal
        Get
            Return _CmZakladZnizena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CmZakladZnizena", _CmZakladZnizena, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmZakladZakladna", "CM základ základná")>
    <GroupField("Sumár|Cudzia mena")>
    Public Property CmZakladZakladna As Decimal
        Get
            Return _CmZakladZakladna
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CmZakladZakladna", _CmZakladZakladna, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmZaklad", "CM základ")>
    <GroupField("Sumár|Cudzia mena")>
    Public Property CmZaklad As Decimal
        Get
            Return _CmZaklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CmZaklad", _CmZaklad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmDphZnizena", "CM DPH znížená")>
    <GroupField("Sumár|Cudzia mena")>
    Public Property CmDphZnizena As Decimal
        Get
            Return _CmDphZnizena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CmDphZnizena", _CmDphZnizena, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmDphZakladna", "CM DPH základná")>
    <GroupField("Sumár|Cudzia mena")>
    Public Property CmDphZakladna As Decimal
        Get
            Return _CmDphZakladna
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CmDphZakladna", _CmDphZakladna, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmDph", "CM DPH")>
    <GroupField("Sumár|Cudzia mena")>
    Public Property CmDph As Decimal
        Get
            Return _CmDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CmDph", _CmDph, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmCelkomZnizena", "CM celkom znížená")>
    <GroupField("Sumár|Cudzia mena")>
    Public Property CmCelkomZnizena As Decimal
        Get
            Return _CmCelkomZnizena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CmCelkomZnizena", _CmCelkomZnizena, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmCelkomZakladna", "CM celkom základná")>
    <GroupField("Sumár|Cudzia mena")>
    Public Property CmCelkomZakladna As Decimal
        Get
            Return _CmCelkomZakladna
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CmCelkomZakladna", _CmCelkomZakladna, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmCelkom", "CM celkom")>
    <GroupField("Sumár|Cudzia mena")>
    Public Property CmCelkom As Decimal
        Get
            Return _CmCelkom
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CmCelkom", _CmCelkom, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmZaokruhlenie", "CM zaokrúhlenie")>
    <GroupField("Sumár|Cudzia mena")>
    Public Property CmZaokruhlenie As Decimal
        Get
            Return _cmZaokruhlenie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CmZaokruhlenie", _cmZaokruhlenie, value)
        End Set
    End Property

#End Region
#Region "Obstaravacie naklady"

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ON1", "ON1")>
    <GroupField("Obstarávacie náklady")>
    Public Property ON1 As Decimal
        Get
            Return _ON1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ON1", _ON1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ON2", "ON2")>
    <GroupField("Obstarávacie náklady")>
    Public Property ON2 As Decimal
        Get
            Return _ON2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ON2", _ON2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VypocetON", "Výpočet ON")>
    <GroupField("Obstarávacie náklady")>
    Public Property VypocetON As eVypocetON
        Get
            Return _vypocetON
        End Get
        Set(ByVal value As eVypocetON)
            ' The chosen eVypocetON value is only stored here. This class does not use it to
            ' compute ON1 or ON2.
            SetPropertyValue(Of eVypocetON)("VypocetON", _vypocetON, value)
        End Set
    End Property

#End Region

#End Region
#Region "Podpisane pre StlpecZoznamu"

    ''' <summary>
    ''' The alias is true when at least one item in the Prilohy collection has Podpisana set.
    ''' Because it is a criteria expression, XPO can also evaluate it in queries, for example to
    ''' filter or sort a list column.
    ''' </summary>
    <PersistentAlias("[Prilohy][Podpisana].Count > 0")>
    Public ReadOnly Property Podpisane As Boolean
        Get
            ' EvaluateAlias computes the PersistentAlias expression above for this object in
            ' memory. Its result is returned as Boolean.
            Return EvaluateAlias("Podpisane")
        End Get
    End Property

#End Region
#Region "Ucet"

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Ucet", "Účet")>
    <GroupField("Účtovanie")>
    Public Property Ucet As tUcetAnalytika
        Get
            Return _ucet
        End Get
        Set
            SetPropertyValue(Of tUcetAnalytika)("Ucet", _ucet, Value)
        End Set
    End Property

#End Region
#Region "Kontroly"

    <HromadnaZmenaPovolena("Cislo", True, Nothing, Nothing, False, "Oid")>
    Property HS As tHS
        Get
            Return _hS
        End Get
        Set
            SetPropertyValue(Of tHS)("HS", _hS, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Zakazka", "Zákazka")>
    Public Property Zakazka As tPripad
        Get
            Return _zakazka
        End Get
        Set
            SetPropertyValue(Of tPripad)("Zakazka", _zakazka, Value)
        End Set
    End Property

#End Region

#Region "Uctovanie"

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DruhUctDokladu", "Druh účt.dokladu")>
    <GroupField("Účtovanie")>
    Public Property DruhUctDokladu As tDruhUctDokladu
        Get
            Return _druhUctDokladu
        End Get
        Set
            SetPropertyValue(Of tDruhUctDokladu)("DruhUctDokladu", _druhUctDokladu, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DennikDokladFa", "Denník doklad FA")>
    <GroupField("Účtovanie")>
    <Nekopirovat>
    Public Property DennikDokladFa As tDennikDoklad
        Get
            Return _DennikDokladFa
        End Get
        Set
            ' The generic type is inferred from the tDennikDoklad field. As with the other
            ' setters, the name string must match the property.
            SetPropertyValue(("DennikDokladFa"), _DennikDokladFa, Value)
        End Set
    End Property


    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DennikDokladSkl", "Denník doklad skl.")>
    <GroupField("Účtovanie")>
    <Nekopirovat>
    Public Property DennikDokladSkl As tDennikDoklad
        Get
            Return _DennikDokladSkl
        End Get
        Set
            SetPropertyValue(("DennikDokladSkl"), _DennikDokladSkl, Value)
        End Set
    End Property


    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "ZauctFa", "Zaúčt.FA")>
    <GroupField("Účtovanie")>
    <Nekopirovat>
    Public Property ZauctFa As Boolean
        Get
            Return _ZauctFa
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("ZauctFa", _ZauctFa, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "ZauctSkl", "Zaúčt.sklad")>
    <GroupField("Účtovanie")>
    <Nekopirovat>
    Public Property ZauctSkl As Boolean
        Get
            Return _ZauctSkl
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("ZauctSkl", _ZauctSkl, value)
        End Set
    End Property

    Public Function BolUctovany() As Boolean
        'Ak zaškrtol v nastavení možnosť opraviť zaúčtovanie dokladov tak vrátim zaúčtovanie, inak vždy vraciam false. Lebo bez toho sa to nevie opraviť.
        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis.PovolitZmenuZauctDphDokladov Then
            ' GetOldValue is asked for the earlier values of both posting flags. CBool of Nothing
            ' is False, so a missing old value counts as not posted, and the non-short-circuit Or
            ' evaluates both calls. For example, ZauctFa old True and ZauctSkl old Nothing gives
            ' True.
            Return CBool(GetOldValue("ZauctFa", Nothing)) Or CBool(GetOldValue("ZauctSkl", Nothing))
        Else
            Return False
        End If
    End Function

#End Region

#Region "UzavretaDPHpreZmenuPoli"
    ''' <summary>
    ''' Ak mám niektorú položku DPH ktorá je v uzavretom reporte
    ''' </summary>
    Public ReadOnly Property UzavretaDPHpreZmenuPoli As Boolean
        Get
            ' Only tDokladFS instances can report locked VAT. Every other subclass of tDoklad gets
            ' False, whatever its VAT rows contain.
            If Not TypeOf Me Is tDokladFS Then Return False
            ' With no VAT rows there is nothing that could be closed, so the fields stay editable.
            If DphPolozkyBase Is Nothing Then Return False
            ' When the user setting is off, this property is False even if rows belong to a closed
            ' report.
            If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis.PovolitZmenuZauctDphDokladov Then
                ' Cast(Of tDph) throws if any row is not a tDph. The null-conditional chain turns
                ' a null row or a missing Vykaz into Nothing, and OrElse treats Nothing as False.
                ' A row in a closed report or a manually edited row is enough to make the result
                ' True.
                Return DphPolozkyBase.Cast(Of tDph)().Where(Function(d) d?.Vykaz?.Uzavrety = True OrElse d?.ManualneUpravene = True).Count > 0
            Else
                Return False
            End If
        End Get
    End Property

#End Region
#Region " ManualneUpravenaDPH "

    ''' <summary>
    ''' Runs its scan at most once per instance, guarded by _SetManualneUpravenaDPH. Callers must
    ''' run it before ManualneUpravenaDPH can be True.
    ''' </summary>
    Public Sub SetManualneUpravenaDPH()
        ' Exits before the guard flag is set. A call made while the rows are still Nothing
        ' therefore leaves a later call free to scan.
        If DphPolozkyBase Is Nothing Then Exit Sub
        If _SetManualneUpravenaDPH Then Exit Sub
        ' Casts to tDphBase, which is broader than the tDph cast in UzavretaDPHpreZmenuPoli. A
        ' null row never counts as manually edited.
        _ManualneUpravenaDPH = DphPolozkyBase.Cast(Of tDphBase)().Where(Function(d) d?.ManualneUpravene = True).Count > 0
        ' The object is marked modified only when a manually edited row exists. A document without
        ' such rows keeps its unmodified state.
        If _ManualneUpravenaDPH Then SetModified()
        ' Once set, the flag makes later calls return immediately. Rows edited afterwards are not
        ' rescanned.
        _SetManualneUpravenaDPH = True
    End Sub

    Public ReadOnly Property ManualneUpravenaDPH As Boolean
        Get
            ' Returns the cached result of SetManualneUpravenaDPH. It stays False until that
            ' method has run with a non-null row list.
            Return _ManualneUpravenaDPH
        End Get
    End Property
#End Region

#Region " OznacVx "
    <ShowInGrid()>
    <Size(100)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "OznacVx", "Označ V")>
    <Indexed()>
    <GroupField("Príznaky")>
    Public Property OznacVx As String
        Get
            Return _OznacVx
        End Get
        Set(ByVal value As String)
            ' The Size attribute allows up to 100 characters here, while OznacX is limited to 1.
            ' Both fields carry Indexed, so they are meant for list filtering.
            SetPropertyValue(Of String)("OznacVx", _OznacVx, value)
        End Set
    End Property
#End Region
#Region " OznacX "

    <ShowInGrid()>
    <Size(1)>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "OznacX", "Označ X")>
    <Indexed()>
    <GroupField("Príznaky")>
    Public Property OznacX As String
        Get
            Return _oznacX
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OznacX", _oznacX, value)
        End Set
    End Property

#End Region

#Region " P "

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "P", "P")>
    Public Property P As Boolean
        Get
            Return _p
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("P", _p, value)
        End Set
    End Property

#End Region
#Region "Poznamka"

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <Delayed("PoznamkaData")>
    <Size(-1)>
    <RtfObsah()>
    Public Property Poznamka As String
        Get
            ' Because of the Delayed attribute, the note is loaded from the PoznamkaData holder on
            ' first access rather than with the document.
            Return PoznamkaData.Value
        End Get
        Set(ByVal value As String)
            PoznamkaData.Value = value
            ' The same value is also passed to SetRtfText, along with the name of PoznamkaText, so
            ' both note properties are updated together. Setting PoznamkaText directly does not
            ' change Poznamka.
            SetRtfText("PoznamkaText", value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    <Delayed("PoznamkaDataText")>
    <Size(-1)>
    <GroupField("Texty")>
    Public Property PoznamkaText As String
        Get
            Return PoznamkaDataText.Value
        End Get
        Set(ByVal value As String)
            ' This is the text that the PoznamkaRiadok1 and PoznamkaOd2Riadku aliases split.
            PoznamkaDataText.Value = value
        End Set
    End Property

    Public ReadOnly Property KoniecRiadku As String
        Get
            ' Returns a single line feed, the same Char(10) on which the note aliases split the
            ' text.
            Return vbLf
        End Get
    End Property

    ''' <summary>
    ''' Returns the text before the first line feed. If the note is empty or has no line feed, the
    ''' result is NULL rather than the whole text. For "Abc" LF "Def" LF "Ghi", CharIndex gives 3
    ''' and Substring(0,3) gives "Abc". If the line break is CR LF, the trailing CR stays in the
    ''' first line.
    ''' </summary>
    <PersistentAlias("Iif(IsNullOrEmpty(PoznamkaText),NULL,Iif(Contains([PoznamkaText],Char(10)),Substring([PoznamkaText],0,CharIndex(Char(10),[PoznamkaText])),NULL))")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PoznamkaRiadok1", "1. riadok poznámky")>
    Public ReadOnly Property PoznamkaRiadok1 As String
        Get
            Return EvaluateAlias("PoznamkaRiadok1")
        End Get
    End Property

    ''' <summary>
    ''' Returns everything after the first line feed, starting at CharIndex+1. For "Abc" LF "Def" LF
    ''' "Ghi" that is "Def" LF "Ghi". A note with no line feed gives NULL here too.
    ''' </summary>
    <PersistentAlias("Iif(IsNullOrEmpty(PoznamkaText),NULL,Iif(Contains([PoznamkaText],Char(10)),Substring([PoznamkaText],CharIndex(Char(10),[PoznamkaText])+1),NULL))")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PoznamkaOd2Riadku", "Poznámka od 2. riadku")>
    Public ReadOnly Property PoznamkaOd2Riadku As String
        Get
            Return EvaluateAlias("PoznamkaOd2Riadku")
        End Get
    End Property
#End Region

#End Region

End Class

#End Region
