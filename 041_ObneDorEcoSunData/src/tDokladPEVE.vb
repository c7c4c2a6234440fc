' Defines a non-persistent document class on top of tDokladFS that holds payment symbols, DPH
' dates, PDF-item totals, goods-transfer details and payment terms, and reacts to edits of its key
' properties. OnChanged links the FA and DL flags, the document type and the dates: a type change
' renumbers the document, switching FA sets or clears CisloFa and DatumDanPln, and a DatumDanPln
' change drives DatumVykaz and DatumKV through NastavDatumyDPH. AktualizujSumarPDF totals the PDF
' items by rate type and may then add paired correction lines through DoplnKorekciuPrePreddavky,
' which recalculates the document behind a re-entry guard. On saving, the class flags a switch to
' FA, can write or update a post record, and aligns the dates of pending advance settlements.
' NastavSplatnostDni and NastavDatumSplatnosti call each other once, guarded by optional flags, to
' pick the payment days and the due date.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq.SqlClient
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NonPersistent()>
Public Class tDokladPEVE
    Inherits tDokladFS
    ''' <summary>
    ''' Used as the GroupField name for all the goods-transfer properties further down, so they
    ''' appear together under one group.
    ''' </summary>
    Public Const STR_PrevzatieTovaru = "Prevzatie tovaru"

    ''' <summary>
    ''' Builds the list by putting "VS" in front of whatever the base class already excludes. A
    ''' change to the base list therefore carries through here automatically.
    ''' </summary>
    Public Overrides ReadOnly Property ZakazanePoliaZauctFa As String()
        Get
            Dim PoleKtoreSaNezauctovava As String() = {"VS"}
            PoleKtoreSaNezauctovava = PoleKtoreSaNezauctovava.Concat(MyBase.ZakazanePoliaZauctFa).ToArray
            Return PoleKtoreSaNezauctovava
        End Get
    End Property

    Public Overrides ReadOnly Property ZakazanePoliaDPH As String()
        Get
            ' Unlike ZakazanePoliaZauctFa, this list replaces the base list entirely and does not
            ' merge it. Any name the base class excludes must be repeated here to stay excluded.
            Dim PoleKtoreSaNekopirujuZAktuDPH As String() = {"Typ", "FA", "DL", "CisloFa", "Organizacia", "ICDPH", "Datum", "DatumDanPln", "DatumVykaz", "DatumKV", "DatumP", "Kurz", "Mena", "Dobropis", _
                                                                "CudziaMena", "DruhUctDokladu", "Suma", "Celkom", "Dph", "CmCelkom", "ON1", "ON2", "Dph68d", "CisloKV", "CisloKV", "CelkomPDF", "DphPDF"}
            Return PoleKtoreSaNekopirujuZAktuDPH
        End Get
    End Property


    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Plain stored flags set through SetPropertyValue, so XPO change tracking and OnChanged see
    ''' every real change.
    ''' </summary>
    Private _kumulovanaZberFa As Boolean
    Public Property KumulovanaZberFa() As Boolean
        Get
            Return _kumulovanaZberFa
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("KumulovanaZberFa", _kumulovanaZberFa, value)
        End Set
    End Property


    ''' <summary>
    ''' Stored independently of SplatnostDni. The due-date logic in NastavDatumSplatnosti reads
    ''' SplatnostDni, not this value.
    ''' </summary>
    Private _dniPoSplatnosti As Integer
    Public Property DniPoSplatnosti() As Integer
        Get
            Return _dniPoSplatnosti
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("DniPoSplatnosti", _dniPoSplatnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' Only delegates to the base class. It is kept as an override point for load-time work.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
    End Sub
    ''' <summary>
    ''' DatumVykaz and DatumKV are not stored. NastavDatumyDPH recomputes them from DatumDanPln, and
    ''' UpravDatumyPredZapisomDoDPH passes them on when DPH records are written.
    ''' </summary>
    Private _datumVykaz As Date
    <NonPersistent()>
    Public Property DatumVykaz() As Date
        Get
            Return _datumVykaz
        End Get
        Set(ByVal value As Date)
            ' Only user or code edits outside loading and saving bump ZmenyPoShown. Values
            ' restored while loading, or set during save, do not count as changes.
            If Not IsLoading And Not IsSaving Then
                ZmenyPoShown += 1
            End If

            SetPropertyValue(Of Date)("DatumVykaz", _datumVykaz, value)
        End Set
    End Property

    Private _datumKV As Date
    <NonPersistent()>
    Public Property DatumKV() As Date
        Get
            Return _datumKV
        End Get
        Set(ByVal value As Date)
            If Not IsLoading And Not IsSaving Then
                ZmenyPoShown += 1
            End If

            SetPropertyValue(Of Date)("DatumKV", _datumKV, value)
        End Set
    End Property
    ''' <summary>
    ''' Adjusts the two dates by reference before DPH records are written. A set DatumVykaz or
    ''' DatumKV overrides the incoming value, and an unset one leaves the caller's value untouched.
    ''' For a document that is not FA, lDatumKV is cleared in every case, even after being
    ''' overridden just above.
    ''' </summary>
    Protected Overrides Sub UpravDatumyPredZapisomDoDPH(ByRef lDatumDPH As Date, ByRef lDatumKV As Date)
        If DatumVykaz <> Nothing Then
            lDatumDPH = DatumVykaz
        End If
        If DatumKV <> Nothing Then
            lDatumKV = DatumKV
        End If
        If Not JeFA() Then
            lDatumKV = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Reports FA status straight from the FA flag. Code that goes through JeFA, such as
    ''' UpravDatumyPredZapisomDoDPH, follows that flag.
    ''' </summary>
    Public Overrides Function JeFA() As Boolean
        Return FA
    End Function


    Private _vS As String
    <SizeAttribute(50), Fw.Data.GroupField("Čísla")>
    Public Property VS() As String
        Get
            Return _vS
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("VS", _vS, value)
        End Set
    End Property

    Private _specifickySymbol As String
    <SizeAttribute(50), Fw.Data.GroupField("Čísla")>
    Public Property SpecifickySymbol() As String
        Get
            Return _specifickySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SpecifickySymbol", _specifickySymbol, value)
        End Set
    End Property

    Private _konstantnySymbol As String
    <SizeAttribute(50), Fw.Data.GroupField("Čísla")>
    Public Property KonstantnySymbol() As String
        Get
            Return _konstantnySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KonstantnySymbol", _konstantnySymbol, value)
        End Set
    End Property

    Private _typZbernehoDokladu As eTypZbernyDoklad
    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "TypZbernehoDokladu", "Typ zberného dokladu")>
    <GroupField("Zberné doklady")>
    <Nekopirovat>
    Public Property TypZbernehoDokladu() As eTypZbernyDoklad
        Get
            Return _typZbernehoDokladu
        End Get
        Set(ByVal value As eTypZbernyDoklad)
            SetPropertyValue(Of eTypZbernyDoklad)("TypZbernehoDokladu", _typZbernehoDokladu, value)
        End Set
    End Property


    ''' <summary>
    ''' All ten PDF totals are derived values. NulujPDF resets them and AktualizujSumarPDF rebuilds
    ''' them, so a direct assignment lasts only until the next recalculation.
    ''' </summary>
    Private _zakladNulovaPDF As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladNulovaPDF", "Základ nulová PDF")>
    <GroupField("Sumár|Vyčíslenie preddadkov")>
    <Nekopirovat>
    Public Property ZakladNulovaPDF() As Decimal
        Get
            Return _zakladNulovaPDF
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZakladNulovaPDF", _zakladNulovaPDF, value)
        End Set
    End Property

    Private _zakladZnizenaPDF As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladZnizenaPDF", "Základ znížená PDF")>
    <GroupField("Sumár|Vyčíslenie preddadkov")>
    <Nekopirovat>
    Public Property ZakladZnizenaPDF() As Decimal
        Get
            Return _zakladZnizenaPDF
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZakladZnizenaPDF", _zakladZnizenaPDF, value)
        End Set
    End Property

    Private _zakladZakladnaPDF As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladZakladnaPDF", "Základ základná PDF")>
    <GroupField("Sumár|Vyčíslenie preddadkov")>
    <Nekopirovat>
    Public Property ZakladZakladnaPDF() As Decimal
        Get
            Return _zakladZakladnaPDF
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZakladZakladnaPDF", _zakladZakladnaPDF, value)
        End Set
    End Property

    Private _zakladPDF As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladPDF", "Základ PDF")>
    <GroupField("Sumár|Vyčíslenie preddadkov")>
    <Nekopirovat>
    Public Property ZakladPDF() As Decimal
        Get
            Return _zakladPDF
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZakladPDF", _zakladPDF, value)
        End Set
    End Property

    Private _dphZnizenaPDF As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DphZnizenaPDF", "DPH znížená PDF")>
    <GroupField("Sumár|Vyčíslenie preddadkov")>
    <Nekopirovat>
    Public Property DphZnizenaPDF() As Decimal
        Get
            Return _dphZnizenaPDF
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DphZnizenaPDF", _dphZnizenaPDF, value)
        End Set
    End Property

    Private _dphZakladnaPDF As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DphZakladnaPDF", "DPH základná PDF")>
    <GroupField("Sumár|Vyčíslenie preddadkov")>
    <Nekopirovat>
    Public Property DphZakladnaPDF() As Decimal
        Get
            Return _dphZakladnaPDF
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DphZakladnaPDF", _dphZakladnaPDF, value)
        End Set
    End Property

    Private _dphPDF As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DPHPDF", "DPH PDF")>
    <GroupField("Sumár|Vyčíslenie preddadkov")>
    <Nekopirovat>
    Public Property DphPDF() As Decimal
        Get
            Return _dphPDF
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DphPDF", _dphPDF, value)
        End Set
    End Property

    Private _celkomZnizenaPDF As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CelkomZnizenaPDF", "Celkom znížená PDF")>
    <GroupField("Sumár|Vyčíslenie preddadkov")>
    <Nekopirovat>
    Public Property CelkomZnizenaPDF() As Decimal
        Get
            Return _celkomZnizenaPDF
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CelkomZnizenaPDF", _celkomZnizenaPDF, value)
        End Set
    End Property

    Private _celkomZakladnaPDF As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CelkomZakladnaPDF", "Celkom základná PDF")>
    <GroupField("Sumár|Vyčíslenie preddadkov")>
    <Nekopirovat>
    Public Property CelkomZakladnaPDF() As Decimal
        Get
            Return _celkomZakladnaPDF
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CelkomZakladnaPDF", _celkomZakladnaPDF, value)
        End Set
    End Property

    Private _celkomPDF As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CelkomPDF", "Celkom PDF")>
    <GroupField("Sumár|Vyčíslenie preddadkov")>
    <Nekopirovat>
    Public Property CelkomPDF() As Decimal
        Get
            Return _celkomPDF
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CelkomPDF", _celkomPDF, value)
        End Set
    End Property

    ''' <summary>
    ''' Date of receipt. DajDatumVykaz returns it instead of DatumDanPln for a credit note
    ''' (Dobropis) whose movement is in eTpohPrijataDPH.
    ''' </summary>
    Private _DatumP As Date
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DatumP", "Dátum prijatia")>
    <GroupField("Dátumy")>
    Public Property DatumP() As Date
        Get
            Return _DatumP
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("DatumP", _DatumP, value)
        End Set
    End Property

    Private _DatumUhrady As Date
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "DatumUhrady", "Úhrada")>
    <GroupField("Dátumy")>
    <Nekopirovat>
    Public Property DatumUhrady() As Date
        Get
            Return _DatumUhrady
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("DatumUhrady", _DatumUhrady, value)
        End Set
    End Property

    Private _kS As String

    <SizeAttribute(40)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "KS", "KS")>
    <GroupField("Čísla")>
    Public Property KS() As String
        Get
            Return _kS
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KS", _kS, value)
        End Set
    End Property

    Private _cisloKV As String
    <SizeAttribute(40)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "CisloKV", "Číslo KV")>
    <GroupField("Čísla")>
    Public Property CisloKV() As String
        Get
            Return _cisloKV
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CisloKV", _cisloKV, value)
        End Set

    End Property

    Private _vfpDphRiadok As String
    <SizeAttribute(40)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "VfpDphRiadok", "VfpDphRiadok")>
    <GroupField("VFP")>
    Public Property VfpDphRiadok() As String
        Get
            Return _vfpDphRiadok
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("VfpDphRiadok", _vfpDphRiadok, Value)
        End Set
    End Property

    ''' <summary>
    ''' Read-only to callers. It is written only through the backing field, by AfterConstruction
    ''' (global default) and by NastavSplatnostDni (priority choice).
    ''' </summary>
    Private _splatnostDni As Int32
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "SplatnostDni", "Dni, splatnosť")>
    <GroupField("Dátumy")>
    Public ReadOnly Property SplatnostDni As Int32
        Get
            Return _splatnostDni
        End Get
    End Property
    Private _prevzatieTovaru As EnumPrevzatieTovaru
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "PrevzatieTovaru", "Prevzatie tovaru")>
    <GroupField(STR_PrevzatieTovaru)>
    Public Property PrevzatieTovaru() As EnumPrevzatieTovaru
        Get
            Return _prevzatieTovaru
        End Get
        Set(ByVal value As EnumPrevzatieTovaru)
            SetPropertyValue(Of EnumPrevzatieTovaru)("PrevzatieTovaru", _prevzatieTovaru, value)
        End Set
    End Property

    Private _miestoDopravy As String
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "MiestoDopravy", "Miesto dopravy")>
    <GroupField(STR_PrevzatieTovaru)>
    <Size(100)>
    Public Property MiestoDopravy() As String
        Get
            Return _miestoDopravy
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("MiestoDopravy", _miestoDopravy, value)
        End Set
    End Property

    Private _datumDopravy As Date
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "DatumDopravy", "Dátum dopravy")>
    <GroupField(STR_PrevzatieTovaru)>
    Public Property DatumDopravy() As Date
        Get
            Return _datumDopravy
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("DatumDopravy", _datumDopravy, value)
        End Set
    End Property

    Private _sPZVozidla As String
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "SPZVozidla", "ŠPZ vozidla")>
    <GroupField(STR_PrevzatieTovaru)>
    <Size(10)>
    Public Property SPZVozidla() As String
        Get
            Return _sPZVozidla
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SPZVozidla", _sPZVozidla, value)
        End Set
    End Property

    Private _menoVodica As String
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "MenoVodica", "Meno vodiča")>
    <GroupField(STR_PrevzatieTovaru)>
    <Size(100)>
    Public Property MenoVodica() As String
        Get
            Return _menoVodica
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("MenoVodica", _menoVodica, value)
        End Set
    End Property

    Private _prepravuObjednal As EnumPrevzatieTovaru
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "PrepravuObjednal", "Prepravu objednal")>
    <GroupField(STR_PrevzatieTovaru)>
    Public Property PrepravuObjednal() As EnumPrevzatieTovaru
        Get
            Return _prepravuObjednal
        End Get
        Set(ByVal value As EnumPrevzatieTovaru)
            SetPropertyValue(Of EnumPrevzatieTovaru)("PrepravuObjednal", _prepravuObjednal, value)
        End Set
    End Property

    Private _odkialKam As String
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "OdkialKam", "Odkiaľ - kam")>
    <GroupField(STR_PrevzatieTovaru)>
    <Size(100)>
    Public Property OdkialKam() As String
        Get
            Return _odkialKam
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OdkialKam", _odkialKam, value)
        End Set
    End Property

    Private _nazovPrepravcu As String
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "NazovPrepravcu", "Názov prepravcu")>
    <GroupField(STR_PrevzatieTovaru)>
    <Size(100)>
    Public Property NazovPrepravcu() As String
        Get
            Return _nazovPrepravcu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("NazovPrepravcu", _nazovPrepravcu, value)
        End Set
    End Property

    Private _cisloDokladuOpreprave As String
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CisloDokladuOpreprave", "Číslo dokladu o preprave")>
    <GroupField(STR_PrevzatieTovaru)>
    <Size(100)>
    Public Property CisloDokladuOpreprave() As String
        Get
            Return _cisloDokladuOpreprave
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CisloDokladuOpreprave", _cisloDokladuOpreprave, value)
        End Set
    End Property

    Private _cisloCMR As String
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CisloCMR", "Číslo CMR")>
    <GroupField(STR_PrevzatieTovaru)>
    <Size(100)>
    Public Property CisloCMR() As String
        Get
            Return _cisloCMR
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CisloCMR", _cisloCMR, value)
        End Set
    End Property
    ''' <summary>
    ''' When true, OnSaving creates or updates a matching post record through ZapisFVDoPosty.
    ''' </summary>
    Private _zapisDoPosty As Boolean = False

    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "ZapisDoPosty", "Zapísať do pošty")>
    Public Property ZapisDoPosty() As Boolean
        Get
            Return _zapisDoPosty
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("ZapisDoPosty", _zapisDoPosty, value)
        End Set
    End Property
    ''' <summary>
    ''' Opt-in switch. DoplnKorekciuPrePreddavky exits at once when it is false, so no correction
    ''' lines are generated.
    ''' </summary>
    Private _generovatKorekcnePolozkyPreDPH As Boolean

    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "GenerovatKorekcnePolozkyPreDPH", "Generovať korekčné položky pre DPH")>
    Public Property GenerovatKorekcnePolozkyPreDPH As Boolean
        Get
            Return _generovatKorekcnePolozkyPreDPH
        End Get
        Set(value As Boolean)
            SetPropertyValue("GenerovatKorekcnePolozkyPreDPH", _generovatKorekcnePolozkyPreDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' Set in OnSaving when FA was off before (FAPred) and is on now. It is never reset in this
    ''' class.
    ''' </summary>
    <NonPersistent>
    Public ZmenaNaFA As Boolean = False
    ''' <summary>
    ''' The base handler runs first. Then every branch below ends with EndEdit after adjusting the
    ''' dependent properties. Setting a property here can raise OnChanged again for that property:
    ''' DatumDanPln set in the Datum or FA branch leads into the DatumDanPln branch, which in turn
    ''' reaches the DatumVykaz branch.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Return
        ' Ignores notifications where the value did not really change, so no branch renumbers or
        ' resets anything needlessly.
        If CheckIfSameValues(oldValue, newValue) Then Return
        If propertyName = "Datum" Then
            ' The date of the taxable supply follows the document date each time that date
            ' changes, which then recomputes DatumVykaz and DatumKV.
            DatumDanPln = Datum
            EndEdit()
        End If
        If propertyName = "Doprava" Then
            If Doprava IsNot Nothing Then
                ' Copies the transport's Intrastat value only when a transport is set. Clearing
                ' Doprava leaves DopravaIntrastat as it was.
                DopravaIntrastat = Doprava.DopravaIntrastat
                EndEdit()
            End If
        End If
        If propertyName = "Typ" Then
            Dim TypDokladu As tDokladTyp = CType(newValue, tDokladTyp)
            If TypDokladu IsNot Nothing Then
                ' Movement type code 202 forces the delivery-note flag on unless the document is a
                ' collective FA (ZbernaFA).
                If TypDokladu.TypPohybu.Kod = 202 Then
                    ' With the Jaldebex setting, FA is left as it was. Otherwise movement type 202
                    ' always turns FA on.
                    If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex AndAlso Not FA Then
                        FA = False
                    Else
                        FA = True
                    End If

                    If TypZbernehoDokladu <> eTypZbernyDoklad.ZbernaFA Then
                        DL = True
                    End If
                End If
                ' Keeps the previous FA number when the new type shares the same second number
                ' series and a previous number exists. Otherwise SetCislo draws a fresh number.
                ' The DL number below follows the same rule with the first series.
                If TypDokladu.CiselnyRad2 Is TypPred?.CiselnyRad2 And CisloFaPred <> Nothing Then
                    CisloFa = CisloFaPred
                Else
                    SetCislo(TypDokladu, eNastav.CisloFA)
                End If
                If TypDokladu.CiselnyRad Is TypPred?.CiselnyRad And CisloPred <> Nothing Then
                    Cislo = CisloPred
                Else
                    SetCislo(TypDokladu, eNastav.CisloDL)
                End If
                ' After numbering, the type-dependent setup (NastavVlastnyBU) is reapplied for the
                ' current organisation, and the optional callback is told about the type change.
                NastavVlastnyBU(Organizacia, TypDokladu)
                If VypisInfoZmenaTypu IsNot Nothing Then
                    VypisInfoZmenaTypu(False)
                End If
            End If
            EndEdit()
        End If
        If propertyName = "DL" Then
            ' Switching DL back to its previous state restores the previous number. Switching it
            ' off clears the number, and switching it on takes the next number in the first series
            ' only if there was no previous number. Documents already removed from stock
            ' (VyradenyZoSkladu) keep their number in both restore and clear.
            If newValue = DLPred Then
                If Not VyradenyZoSkladu Then Cislo = CisloPred
            Else
                If newValue = False Then
                    If Not VyradenyZoSkladu Then Cislo = Nothing
                Else
                    If CisloPred = Nothing Then
                        Cislo = NajdiMaxCisloDokladu("Cislo", "Datum", tDoklad.eAkyCiselnyRad.CiselnyRad)
                    End If
                End If
            End If
            EndEdit()
        End If
        If propertyName = "FA" Then
            ' Turning FA off clears the invoice number and DatumDanPln. Turning it on fills
            ' DatumDanPln from Datum only when it is unset (Date.MinValue).
            If newValue = False Then
                CisloFa = Nothing
                DatumDanPln = Nothing
            Else
                If DatumDanPln = Date.MinValue Then DatumDanPln = Datum
            End If
            ' Returning to the previous FA state restores CisloFaPred. A new switch to on takes
            ' the next number from the second series, and a new switch to off leaves CisloFa
            ' cleared from above.
            If newValue = FAPred Then
                CisloFa = CisloFaPred
            Else
                If newValue = True Then
                    CisloFa = NajdiMaxCisloDokladu("CisloFa", "Datum", tDoklad.eAkyCiselnyRad.CiselnyRad2)
                End If
            End If
            EndEdit()
        End If
        If propertyName = "DatumDanPln" Then
            ' Recomputes DatumVykaz and DatumKV first. Only new records are renumbered, because
            ' the numbering in NajdiMaxCisloDokladu depends on dates and an existing record keeps
            ' its numbers.
            NastavDatumyDPH()
            If NovyZaznam Then
                SetCislo(Typ, eNastav.CisloFA)
                SetCislo(Typ, eNastav.CisloDL)
            End If
            EndEdit()
        End If
        If propertyName = "DatumVykaz" Then
            ' Keeps DatumKV equal to DatumVykaz whenever DatumVykaz changes. A separate DatumKV
            ' value set afterwards survives until the next DatumVykaz change.
            DatumKV = DatumVykaz
            EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Runs after the base save logic. The FA switch flag is set before the post record is written.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        If Not FAPred And FA Then
            ZmenaNaFA = True
        End If
        ZapisFVDoPosty()
        ' Advance-payment settlements (ZauctPreddavku) that come from a proforma (zPredfaktury)
        ' and are not yet posted (ZauctUhr) take the current document date, so they move with it
        ' on every save.
        For Each Uhrada In Uhrady.Where(Function(p) p.FormaUhrady = eFormaUhrady.ZauctPreddavku And Not p.ZauctUhr And p.zPredfaktury)
            Uhrada.Datum = Datum
        Next
    End Sub
    ''' <summary>
    ''' Finds an existing letter post record by invoice number text, organisation and the category
    ''' named "Listová". Only when none exists is a new one created and given the next evidence
    ''' number. The fields below are then overwritten on every save, so re-saving updates the same
    ''' record instead of adding another.
    ''' </summary>
    Private Sub ZapisFVDoPosty()
        If ZapisDoPosty Then
            Dim posta As tPosta = Uow.FindObject(Of tPosta)(CriteriaOperator.Parse("Predmet=? and OdKohoKomu =?  and KategoriaPosty.Nazov=?", CisloFa.ToString, Organizacia, "Listová"))
            If posta Is Nothing Then
                posta = New tPosta(Uow)
                If TypeOf Me Is tDokladVE Then
                    posta.TypPosty = eTypPosty.Odoslaná
                End If
                posta.EvidencneCislo = tPostaValidator.DajMaxEvidencneCislo(posta)
            End If
            ' Outgoing documents (tDokladVE) are marked as sent both on creation and on later
            ' updates.
            If TypeOf Me Is tDokladVE Then
                posta.TypPosty = eTypPosty.Odoslaná
            End If
            posta.OdKohoKomu = Organizacia
            posta.PostovaAdresa = FakturacnaAdresa
            posta.Pripad = Zakazka
            posta.Predmet = CisloFa.ToString
            posta.Datum = DatumV
            posta.KategoriaPosty = Uow.FindObject(Of tKategoriaPosty)(CriteriaOperator.Parse("Nazov=?", "Listová"))
            ' With the Tortatix setting, the sub-category and carrier are found by name or created.
            ' The state is set only when a state named "Odoslaná" exists.
            If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Tortatix Then
                ' Looks up the sub-category "Obyčajne" within the chosen category and a carrier by
                ' a fixed name, creating either one in the same unit of work when the lookup
                ' returns nothing.
                Dim podkategoria = Uow.FindObject(Of tPodKategoriaPosty)(CriteriaOperator.Parse("Nazov=? and KategoriaPosty=?", "Obyčajne", posta.KategoriaPosty))
                Dim dorucovatel As tPostaDorucovatel = Uow.FindObject(Of tPostaDorucovatel)(CriteriaOperator.Parse("Nazov=?", "Slovenská pošta"))
                If dorucovatel Is Nothing Then
                    dorucovatel = New tPostaDorucovatel(Uow)
                    dorucovatel.Nazov = "Slovenská pošta"
                End If
                If podkategoria Is Nothing Then
                    podkategoria = New tPodKategoriaPosty(Uow)
                    podkategoria.Nazov = "Obyčajne"
                    podkategoria.KategoriaPosty = posta.KategoriaPosty
                End If
                If podkategoria IsNot Nothing Then
                    posta.PodKategoriaPosty = podkategoria
                End If
                If dorucovatel IsNot Nothing Then
                    posta.TypDorucovatel = dorucovatel
                End If
                posta.Organizacia = Organizacia
                posta.Vytvoril = AktualnyUzivatel
                ' The same lookup runs twice. The state is assigned only when a state with that
                ' name exists; otherwise the previous state stays.
                If Uow.FindObject(Of tStavPosty)(CriteriaOperator.Parse("Nazov=?", "Odoslaná")) IsNot Nothing Then posta.Stav = Uow.FindObject(Of tStavPosty)(CriteriaOperator.Parse("Nazov=?", "Odoslaná"))

            End If
        End If

    End Sub


    ''' <summary>
    ''' Called from the DatumDanPln branch of OnChanged. Setting DatumVykaz raises its own change,
    ''' which also copies it into DatumKV, so DatumKV ends up equal to DatumVykaz.
    ''' </summary>
    Protected Sub NastavDatumyDPH()
        DatumVykaz = DajDatumVykaz()
        DatumKV = DatumVykaz
    End Sub

    ''' <summary>
    ''' Starts from DatumDanPln. For movements in eTpohPrijataDPH that are credit notes (Dobropis),
    ''' the result is DatumP instead. Every other path returns DatumDanPln unchanged.
    ''' </summary>
    Public Function DajDatumVykaz() As Date
        Dim Datum As Date
        Datum = DatumDanPln
        If InList(Tpoh, eTpohPrijataDPH) Then
            Dim DatumTerminuDPH25, DatumTerminuDPH As Date
            ' Deadline is the 25th of the month after DatumDanPln, moved forward to the following
            ' Monday when it falls on Friday (+3), Saturday (+2) or Sunday (+1). For example, a
            ' 25th on a Friday becomes the 28th.
            DatumTerminuDPH25 = New Date(DatumDanPln.AddMonths(1).Year, DatumDanPln.AddMonths(1).Month, 25)
            DatumTerminuDPH = DatumTerminuDPH25
            If DatumTerminuDPH25.DayOfWeek = DayOfWeek.Friday Then
                DatumTerminuDPH = DatumTerminuDPH25.AddDays(3)
            ElseIf DatumTerminuDPH25.DayOfWeek = DayOfWeek.Saturday Then
                DatumTerminuDPH = DatumTerminuDPH25.AddDays(2)
            ElseIf DatumTerminuDPH25.DayOfWeek = DayOfWeek.Sunday Then
                DatumTerminuDPH = DatumTerminuDPH25.AddDays(1)
            End If
            If Dobropis Then
                Datum = DatumP
            Else
                If DatumP.Date > DatumTerminuDPH Then
                End If
            End If
        End If
        Return Datum
    End Function

    ''' <summary>
    ''' Overridable hook for the KV number. Here it just returns CisloKV.
    ''' </summary>
    Public Overridable ReadOnly Property DajCisloKV() As String
        Get
            Return CisloKV
        End Get
    End Property

    ''' <summary>
    ''' Numbers only the parts that are active and not set by hand: CisloFa needs FA and the FA or
    ''' Vsetky request, and Cislo needs DL and the DL or Vsetky request. The lTyp argument is not
    ''' used here; the series comes from NajdiMaxCisloDokladu.
    ''' </summary>
    Public Overrides Sub SetCislo(lTyp As tDokladTyp, lNastavit As eNastav)
        If FA And Not ManualneCisloFa And (lNastavit = eNastav.CisloFA Or lNastavit = eNastav.Vsetky) Then
            CisloFa = NajdiMaxCisloDokladu("CisloFa", "Datum", tDoklad.eAkyCiselnyRad.CiselnyRad2)
        End If
        If DL And Not ManualneCislo And (lNastavit = eNastav.CisloDL Or lNastavit = eNastav.Vsetky) Then
            Cislo = NajdiMaxCisloDokladu("Cislo", "Datum", tDoklad.eAkyCiselnyRad.CiselnyRad)
        End If
    End Sub

    ''' <summary>
    ''' Resets all ten PDF totals so that AktualizujSumarPDF can sum from zero.
    ''' </summary>
    Protected Overrides Sub NulujPDF()
        ZakladNulovaPDF = 0
        ZakladZnizenaPDF = 0
        ZakladZakladnaPDF = 0
        ZakladPDF = 0
        DphZnizenaPDF = 0
        DphZakladnaPDF = 0
        DphPDF = 0
        CelkomZnizenaPDF = 0
        CelkomZakladnaPDF = 0
        CelkomPDF = 0
    End Sub
    ''' <summary>
    ''' Sums only items whose character is PDF, grouped by the rate type. Zero-rate items add only a
    ''' base. Reduced and standard items add base, DPH and total, and any other type is counted as
    ''' standard. Example: standard 100 + 20 = 120, reduced 50 + 5 = 55, zero 30 gives ZakladPDF
    ''' 180, DphPDF 25, CelkomPDF 205.
    ''' </summary>
    Protected Overrides Sub AktualizujSumarPDF(ltemtDph As XPCollectionSun)
        NulujPDF()
        For Each tmpDPH As tDphBase In ltemtDph
            If tmpDPH.CharakterPolozky <> eCharakterPolozkyDph.PDF Then Continue For
            Select Case tmpDPH.DphSadzba.TypDph
                Case eDphTyp.Nulová
                    ZakladNulovaPDF += tmpDPH.ZakladPredOdpoctom
                Case eDphTyp.Znížená
                    ZakladZnizenaPDF += tmpDPH.ZakladPredOdpoctom
                    DphZnizenaPDF += tmpDPH.DphPredOdpoctom
                    CelkomZnizenaPDF += tmpDPH.CelkomPredOdpoctom
                Case eDphTyp.Základná
                    ZakladZakladnaPDF += tmpDPH.ZakladPredOdpoctom
                    DphZakladnaPDF += tmpDPH.DphPredOdpoctom
                    CelkomZakladnaPDF += tmpDPH.CelkomPredOdpoctom
                Case Else
                    ZakladZakladnaPDF += tmpDPH.ZakladPredOdpoctom
                    DphZakladnaPDF += tmpDPH.DphPredOdpoctom
                    CelkomZakladnaPDF += tmpDPH.CelkomPredOdpoctom
            End Select


        Next
        ZakladPDF = ZakladNulovaPDF + ZakladZakladnaPDF + ZakladZnizenaPDF
        DphPDF = DphZnizenaPDF + DphZakladnaPDF
        ' CelkomPDF is rebuilt from base plus DPH rather than from the summed per-rate totals.
        CelkomPDF = ZakladPDF + DphPDF
        ' Runs the correction step only after the totals are final, because its zero-total check
        ' reads ZakladPDF and CelkomPDF.
        DoplnKorekciuPrePreddavky(ltemtDph)
    End Sub
    ''' <summary>
    ''' Re-entry guard. The recalculation at the end of DoplnKorekciuPrePreddavky can reach this
    ''' method again, and the flag stops a nested run from deleting or adding lines a second time.
    ''' </summary>
    Private BeziKorekciaDPH2025 As Boolean
    ''' <summary>
    ''' Marker written into TagNum1 of every generated correction line. It is the only way existing
    ''' corrections are found and deleted before they are rebuilt.
    ''' </summary>
    Private Const KorekciaDPH2025 As Integer = 999
    ''' <summary>
    ''' Guards in order: the switch is on, the document is not itself an advance, no run is in
    ''' progress, the year is not before 2025, the combined base and total are not zero, and a PDF
    ''' item at rate 20 or 10 exists. Only then are old corrections dropped and new ones made.
    ''' </summary>
    Private Sub DoplnKorekciuPrePreddavky(kolekciaDPH As XPCollectionSun)
        If Not GenerovatKorekcnePolozkyPreDPH Then Exit Sub
        If Typ.TypPohybu.Kod = 119 Or Typ.TypPohybu.Kod = 219 Then Exit Sub 'Preddavok prijatý = 219, preddavok vydaný = 119
        If BeziKorekciaDPH2025 Then Exit Sub
        ' With a calendar fiscal year, the application's year decides. Otherwise the document's
        ' own date year decides.
        If Uow.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
            If Uow.AplikaciaDataEcoSun.RokAkoInt < 2025 Then Exit Sub
        Else
            If Datum.Year < 2025 Then Exit Sub
        End If
        ' Adds PDF and regular amounts. When an advance fully offsets the document (for example a
        ' PDF base of -100 with a base of 100), the sum is zero and no correction is made.
        If ZakladPDF + Zaklad = 0 Or CelkomPDF + Celkom = 0 Then Exit Sub
        Dim ListDPH As List(Of tDph) = (From x As tDph In kolekciaDPH Where x.CharakterPolozky = eCharakterPolozkyDph.PDF).ToList
        Dim existujuDPH As Boolean = ListDPH.Any(Function(p) p.DphSadzba.Percento = 20 Or p.DphSadzba.Percento = 10)
        If Not existujuDPH Then Exit Sub
        ' The corrections need a non-stock card to carry them. Without one, the method stops
        ' before the guard is set.
        Dim bodkova = DajBodkovu()
        If bodkova Is Nothing Then Exit Sub 'nenašla sa, aj napriek tomu, že vytvoril po prečítaní.
        BeziKorekciaDPH2025 = True
        Dim SpustaKorekciu As Boolean = False
        Dim Korekcie As List(Of tPolFS) = (From p As tPolFS In Polozky Where p.TagNum1 = KorekciaDPH2025).ToList
        ' Deletes earlier corrections first so that repeated runs do not stack pairs. The PDF
        ' totals and the PDF item list are refreshed because the deleted lines may have changed
        ' them.
        If Korekcie.Count > 0 Then
            Uow.Delete(Korekcie)
            AktualizujPDF()
            ListDPH = (From x As tDph In kolekciaDPH Where x.CharakterPolozky = eCharakterPolozkyDph.PDF).ToList
            SpustaKorekciu = True
        End If
        For Each DPHPDF As tDph In ListDPH
            If DPHPDF.DphSadzba?.Percento = 20 Or DPHPDF.DphSadzba?.Percento = 10 Then
                Dim lsaldo = DPHPDF.SaldoPol
                ' Each qualifying PDF item gets its own correction pair. The flag takes the result
                ' of the last item processed.
                SpustaKorekciu = UrobKorekcnePolozkyPreDPH(DPHPDF, bodkova, DPHPDF.DphSadzba, kolekciaDPH)
            End If
        Next
        ' Recalculates the document with stock updates turned off and NepustajSumcen temporarily
        ' false. NepustajSumcen is restored afterwards, and AktualizovatSklad is set back to True.
        If SpustaKorekciu Then
            Dim p1 As Boolean = NepustajSumcen
            AktualizovatSklad = False
            NepustajSumcen = False
            Prepocet()
            NepustajSumcen = p1
            AktualizujPDF()
            AktualizovatSklad = True
        End If
        BeziKorekciaDPH2025 = False
    End Sub
    ''' <summary>
    ''' Returns False without adding lines when the advance's source is an order (tDokladOPF)
    ''' settled by advances from an earlier year, or when no matching regular item exists. Otherwise
    ''' it adds the pair and returns True.
    ''' </summary>
    Private Function UrobKorekcnePolozkyPreDPH(PreddavkovaDPH As tDph, bodkova As tKartaNeskladova, DphSadzba As tDphSadzba, kolekciaDPH As XPCollectionSun) As Boolean
        If TypeOf PreddavkovaDPH.SaldoPol?.DokladPDF?.Zdroj Is tDokladOPF Then
            Dim OpfSTarymiPredfakturami = DataSpolfunEcoSun.ObjednavkaJeVysporiadanaPreddavkamiVStaromRoku(PreddavkovaDPH.SaldoPol?.DokladPDF?.Zdroj)
            If OpfSTarymiPredfakturami Then Return False '2024 a OPF sú vyúčtované preddavkami z 2025 tak v tomto FA nechcem generovať korekcie.
        End If

        ' Looks for a non-PDF DPH item that matches the advance in every attribute except its
        ' rate. The rate must be a different one of the same rate type, so the correction moves
        ' the advance amount between the two rates.
        Dim DB_PoloziDPHZdrojova As tDph = kolekciaDPH.NajdiObjekt(CriteriaOperator.Parse("DphPlnenie=? and DphSadzba<>? and DphSadzba.TypDph=? and Koeficient=? and CharakterPolozky<>? and CisloPovodnejFA=? and ColnySadzobnik=? and MJ=? and PomernyOdpocet=? and SpotrebnaDan=? and BezKrateniaZakladu=?", PreddavkovaDPH.DphPlnenie, DphSadzba, PreddavkovaDPH.DphSadzba.TypDph, PreddavkovaDPH.Koeficient, PreddavkovaDPH.CharakterPolozky, PreddavkovaDPH.CisloPovodnejFA, PreddavkovaDPH.ColnySadzobnik, PreddavkovaDPH.MJ, PreddavkovaDPH.PomernyOdpocet, PreddavkovaDPH.SpotrebnaDan, PreddavkovaDPH.BezKrateniaZakladu))
        If DB_PoloziDPHZdrojova Is Nothing Then Return False
        ' The pair cancels out in quantity: -1 at the matching item's rate, +1 at the advance's
        ' rate. For example, an advance gross of 120 at rate 20 produces a -120 line at the other
        ' rate and a +120 line at rate 20.
        PridajKorekcnuPolozkuPreDPH(PreddavkovaDPH, bodkova, DB_PoloziDPHZdrojova.DphSadzba, -1)
        PridajKorekcnuPolozkuPreDPH(PreddavkovaDPH, bodkova, DphSadzba, +1)
        Return True
    End Function

    ''' <summary>
    ''' The sign comes from the quantity, on the receipt side for TpohPrijem and the issue side
    ''' otherwise, because the prices are set from absolute values. The new line is attached to this
    ''' document by setting DokladFS, and it is tagged with the marker so the next run can find and
    ''' delete it.
    ''' </summary>
    Private Sub PridajKorekcnuPolozkuPreDPH(PreddavkovaDPH As tDphBase, bodkova As tKartaNeskladova, DphSadzba As tDphSadzba, PlusMinus As Integer)
        Dim Polozka As New tPolFS(Uow)
        Polozka.DokladFS = Me
        Polozka.SkladKarta = bodkova
        Polozka.DphSadzba = DphSadzba
        If TpohPrijem Then
            Polozka.Prijem = 1 * PlusMinus
            Polozka.Prijem_mj = 1 * PlusMinus
        Else
            Polozka.Vydaj = 1 * PlusMinus
            Polozka.Vydaj_mj = 1 * PlusMinus
        End If
        Polozka.DphPlnenie = PreddavkovaDPH.DphPlnenie
        Polozka.Koeficient = PreddavkovaDPH.Koeficient
        Polozka.BezKrateniaZakladu = PreddavkovaDPH.BezKrateniaZakladu
        Polozka.PomernyOdpocet = PreddavkovaDPH.PomernyOdpocet
        Polozka.Nazov = "Korekcia DPH z preddavku"
        ' For top-down pricing, the gross price is the advance's absolute CelkomVykaz and the net
        ' price is derived. Otherwise the net price is the absolute ZakladVykaz and the gross
        ' price is derived.
        If DphVypocet = eDphVypocet.Zhora Then
            Polozka.CenaDph = Math.Abs(PreddavkovaDPH.CelkomVykaz)
            PrepoctyOasis.VypocitajCenyZhora(Polozka.CenaBezDph, Polozka.CenaDph, DphSadzba, eCharakterCeny.Maloobchodná, Polozka.ZaokruhlenieCien)
        Else
            Polozka.CenaBezDph = Math.Abs(PreddavkovaDPH.ZakladVykaz)
            PrepoctyOasis.VypocitajCenyZdola(Polozka.CenaBezDph, Polozka.CenaDph, DphSadzba, eCharakterCeny.Veľkoobchodná, Polozka.ZaokruhlenieCien)
        End If
        Polozka.TagNum1 = KorekciaDPH2025

    End Sub
    ''' <summary>
    ''' Collects the distinct warehouses of the document's lines and returns the first non-stock
    ''' card that tKarta.VratKartuBodkovu finds.
    ''' </summary>
    Private Function DajBodkovu() As tKartaNeskladova
        Dim Sklady As List(Of tSklad) = (From p As tPolFS In Polozky Where p.SkladKarta IsNot Nothing AndAlso p.SkladKarta.Sklad IsNot Nothing Select p.SkladKarta.Sklad).Distinct.ToList
        Dim BodkovaKarta As tKartaNeskladova = Nothing
        For Each Sklad As tSklad In Sklady
            BodkovaKarta = tKarta.VratKartuBodkovu(Uow, Sklad)
            If BodkovaKarta IsNot Nothing Then Exit For
        Next
        ' When no card is found, ZavedBodkovuKartu is called for the first warehouse, but this run
        ' still returns Nothing. DoplnKorekciuPrePreddavky then exits without corrections.
        If BodkovaKarta Is Nothing Then
            Dim seznam As tKatalog = Nothing
            If Sklady.Count > 0 Then
                tSklad.ZavedBodkovuKartu(Uow, seznam, Sklady(0))
            End If
        End If
        Return BodkovaKarta
    End Function

    ''' <summary>
    ''' Refreshes the KV numbers on the DPH items before the base recalculation, but only when the
    ''' recalculation comes from saving the edit form and PrepocetNorritecOnSaving is set.
    ''' </summary>
    Public Overrides Sub Prepocet()
        If BolPrepocetZEditFormSave Then
            If PrepocetNorritecOnSaving Then AktualizujCisloKV()
        End If
        MyBase.Prepocet()
    End Sub

    ''' <summary>
    ''' Outgoing documents (tDokladVE) copy the invoice number text into each DPH item, but only
    ''' when CisloFa is set. Incoming documents (tDokladPE) copy CisloKV as it is, including an
    ''' empty value.
    ''' </summary>
    Private Sub AktualizujCisloKV()
        For Each dph As tDph In DphPolozky
            If TypeOf Me Is tDokladVE Then
                If CisloFa <> Nothing Then
                    dph.CisloKV = CisloFa.ToString
                End If
            End If
            If TypeOf Me Is tDokladPE Then
                dph.CisloKV = CisloKV
            End If

        Next
    End Sub

    ''' <summary>
    ''' Skipped entirely when application logic is off. Otherwise payment days start from the global
    ''' setting, and new records get a fixed KS default when a shared application setting is on.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        If AplikacnaLogikaVypnuta Then Exit Sub
        _splatnostDni = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Splatnost
        If NovyZaznam Then
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Lanrebex Then
                _kS = "0008"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Priority for payment days: the case (lPripad), then the organisation, then the document
    ''' type, then the global setting. Only values above zero count. Example: organisation 14 and
    ''' type 30 gives 14. It then sets the due date unless it was called from NastavDatumSplatnosti,
    ''' which stops the two methods from calling each other endlessly.
    ''' </summary>
    Public Sub NastavSplatnostDni(lOrg As tOrganizacia, lTyp As tDokladTyp, Optional volaneZNastaveniaDatumuSplatnosti As Boolean = False, Optional lPripad As tPripad = Nothing)
        If lPripad IsNot Nothing AndAlso lPripad.DobaSplatnosti > 0 Then
            _splatnostDni = lPripad.DobaSplatnosti
        ElseIf lOrg IsNot Nothing AndAlso lOrg.DobaSplatnosti > 0 Then
            _splatnostDni = lOrg.DobaSplatnosti
        ElseIf lTyp IsNot Nothing AndAlso lTyp.Splatnost > 0 Then
            _splatnostDni = lTyp.Splatnost
        Else
            _splatnostDni = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Splatnost
        End If
        If Not volaneZNastaveniaDatumuSplatnosti Then
            NastavDatumSplatnosti(lTyp, True)
        End If
    End Sub

    ''' <summary>
    ''' When called directly, it first refreshes the payment days from this document's own
    ''' organisation, type and case. Movement type 202 sets the due date to the current moment.
    ''' Otherwise the due date is DatumV plus SplatnostDni, for example DatumV on the 1st plus 14
    ''' days gives the 15th, or it is cleared when DatumV is unset.
    ''' </summary>
    Public Sub NastavDatumSplatnosti(lTyp As tDokladTyp, Optional volaneZNastaveniaDniSplatnosti As Boolean = False)
        If Not volaneZNastaveniaDniSplatnosti Then
            NastavSplatnostDni(Organizacia, Typ, True, Zakazka)
        End If

        If lTyp IsNot Nothing AndAlso lTyp.TypPohybu IsNot Nothing AndAlso lTyp.TypPohybu.Kod = 202 Then
            DatumSplatnosti = Now
        Else
            If DatumV = Nothing Then
                DatumSplatnosti = Nothing
            Else
                DatumSplatnosti = DatumV.AddDays(SplatnostDni)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the account from the type only when both the type and its account exist, so an
    ''' existing account is not cleared.
    ''' </summary>
    Public Sub NastavUcetAnalytika()
        If Typ IsNot Nothing AndAlso Typ.Ucet IsNot Nothing Then Ucet = Typ.Ucet
    End Sub

    ''' <summary>
    ''' Identification text combining both numbers and the organisation name. The null-conditional
    ''' keeps a missing organisation from failing the string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return "DL: " & Cislo.ToString & " FA: " & CisloFa.ToString & " " & Organizacia?.Nazov
        End Get
    End Property

    ''' <summary>
    ''' Copies the own organisation's paragraph-68d flag only when the base method reports that the
    ''' setting should be applied. The base result is passed through unchanged.
    ''' </summary>
    Public Overrides Function NastavDph68d(Optional pZmenaOrganizacie As Boolean = False) As Boolean
        If MyBase.NastavDph68d(pZmenaOrganizacie) Then
            Dph68d = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VlastnaOrganizacia.PlatnyParagraf68d
            Return True
        End If
        Return False
    End Function
#Region "Doklady generované z objednavky poskytovateľa)"
    ''' <summary>
    ''' After deletion, the counter-document's generator link is cleared to an empty Guid so it no
    ''' longer points at this document.
    ''' </summary>
    Protected Overrides Sub OnDeleted()
        MyBase.OnDeleted()
        If ProtiDokladFA IsNot Nothing Then
            ProtiDokladFA.GeneratorFaOid = Guid.Empty
        End If
    End Sub
#End Region
End Class
