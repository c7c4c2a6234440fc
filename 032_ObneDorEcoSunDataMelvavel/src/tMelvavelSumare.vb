' A persisted summary record carrying a year (Rok) and a tCirkevnyZbor, with counts of members and
' of several kinds of events, an age limit and an update date. It also stores money totals that
' come in pairs, each total with a paid counterpart. Every property only stores and returns its
' value through SetPropertyValue, with no computation here, so whatever fills the record must keep
' the figures consistent with each other. Per-person detail lives in the aggregated SumareOsob
' collection, which this record owns.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.EcoSun)> _
Public Class tMelvavelSumare

    Inherits XPObjectObneDor
    ''' <summary>
    ''' Shared, so one Type value serves every instance; NonPersistent keeps XPO from mapping it to
    ''' a column.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    #Region "Data Struct"

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Always returns an empty string, so this type adds no text wherever LogString is
            ' read.
            Dim r As String = ""
            Return r
        End Get
    End Property

    ''' <summary>
    ''' The only constructor takes a UnitOfWorkEcoSun, which becomes the object's session in the
    ''' base.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Plain integer year with no range check; a new record holds 0 until it is assigned.
    ''' </summary>
    Private _Rok As Integer
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok As Integer
        Get
            Return _Rok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Rok", _Rok, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to the congregation record; a new summary has none (Nothing) until one is set.
    ''' </summary>
    Private _CirkZbor As tCirkevnyZbor
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "CirkZbor", "Cirk. zbor")>
    Public Property CirkZbor As tCirkevnyZbor
        Get
            Return _CirkZbor
        End Get
        Set(value As tCirkevnyZbor)
            SetPropertyValue(Of tCirkevnyZbor)("CirkZbor", _CirkZbor, value)
        End Set
    End Property

    Private _Poznamka As String
    ''' <summary>
    ''' Size -1 makes XPO map the note to an unlimited-length text column.
    ''' </summary>
    <Size(-1)> _
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Poznamka", _Poznamka, value)
        End Set
    End Property


    ''' <summary>
    ''' The counts are plain Integer values with no bound enforced; each starts at 0 on a new
    ''' record.
    ''' </summary>
    Private _pocetClenov As Integer
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "PocetClenov", "Počet členov")>
    Public Property PocetClenov As Integer
        Get
            Return _pocetClenov
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetClenov", _pocetClenov, value)
        End Set
    End Property

    Private _pocetKrstov As Integer
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "PocetKrstov", "Počet krstov")>
    Public Property PocetKrstov As Integer
        Get
            Return _pocetKrstov
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetKrstov", _pocetKrstov, value)
        End Set
    End Property

    Private _pocetKonfirmacii As Integer
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "PocetKonfirmacii", "Počet konfirmácií")>
    Public Property PocetKonfirmacii As Integer
        Get
            Return _pocetKonfirmacii
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetKonfirmacii", _pocetKonfirmacii, value)
        End Set
    End Property

    Private _pocetSobasov As Integer
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "PocetSobasov", "Počet sobášov")>
    Public Property PocetSobasov As Integer
        Get
            Return _pocetSobasov
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetSobasov", _pocetSobasov, value)
        End Set
    End Property

    Private _pocetPohrebov As Integer
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "PocetPohrebov", "Počet pohrebov")>
    Public Property PocetPohrebov As Integer
        Get
            Return _pocetPohrebov
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetPohrebov", _pocetPohrebov, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored like the counts; nothing in this record applies it to any other field.
    ''' </summary>
    Private _vekovaHranica As Integer
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "VekovaHranica", "Veková hranica")>
    Public Property VekovaHranica As Integer
        Get
            Return _vekovaHranica
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("VekovaHranica", _vekovaHranica, value)
        End Set
    End Property

    ''' <summary>
    ''' Stays at the default Date until assigned; nothing here updates it when other fields change.
    ''' </summary>
    Private _datumAktualizacie As Date
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "DatumAktualizacie", "Dátum aktualizácie")>
    Public Property DatumAktualizacie As Date
        Get
            Return _datumAktualizacie
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumAktualizacie", _datumAktualizacie, value)
        End Set
    End Property

    ''' <summary>
    ''' Each money amount comes in a pair: the ...Zaplate property holds the paid part, as its
    ''' display text says, and the plain one holds the total. The two are not linked in code, so
    ''' neither value limits the other.
    ''' </summary>
    Private _SumCirkevnyPoplatokZaplate As Decimal
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "SumCirkevnyPoplatokZaplate", "Suma zaplatených cirkevných poplatkov")>
    Public Property SumCirkevnyPoplatokZaplate As Decimal
        Get
            Return _SumCirkevnyPoplatokZaplate
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumCirkevnyPoplatokZaplate", _SumCirkevnyPoplatokZaplate, value)
        End Set
    End Property

    Private _SumCirkevnyPoplatok As Decimal
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "SumCirkevnyPoplatok", "Suma cirkevných poplatkov")>
    Public Property SumCirkevnyPoplatok As Decimal
        Get
            Return _SumCirkevnyPoplatok
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumCirkevnyPoplatok", _SumCirkevnyPoplatok, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other sums, the two collection sums are Integer, so they hold whole amounts only.
    ''' </summary>
    Private _SumZbierkaZaplate As Integer
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "SumZbierkaZaplate", "Suma zaplatených zbierok")>
    Public Property SumZbierkaZaplate As Integer
        Get
            Return _SumZbierkaZaplate
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("SumZbierkaZaplate", _SumZbierkaZaplate, value)
        End Set
    End Property

    Private _SumZbierka As Integer
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "SumZbierka", "Suma zbierok")>
    Public Property SumZbierka As Integer
        Get
            Return _SumZbierka
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("SumZbierka", _SumZbierka, value)
        End Set
    End Property

    Private _SumMilodarZaplate As Decimal
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "SumMilodarZaplate", "Suma zaplatených milodarov")>
    Public Property SumMilodarZaplate As Decimal
        Get
            Return _SumMilodarZaplate
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumMilodarZaplate", _SumMilodarZaplate, value)
        End Set
    End Property

    Private _SumMilodar As Decimal
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "SumMilodar", "Suma milodarov")>
    Public Property SumMilodar As Decimal
        Get
            Return _SumMilodar
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumMilodar", _SumMilodar, value)
        End Set
    End Property

    Private _SumIneZaplate As Decimal
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "SumIneZaplate", "Suma zaplatených iných poplatkov")>
    Public Property SumIneZaplate As Decimal
        Get
            Return _SumIneZaplate
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumIneZaplate", _SumIneZaplate, value)
        End Set
    End Property

    Private _SumIne As Decimal
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "SumIne", "Suma iných poplatkov")>
    Public Property SumIne As Decimal
        Get
            Return _SumIne
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumIne", _SumIne, value)
        End Set
    End Property

    ''' <summary>
    ''' The overall totals are stored separately from the itemised sums; no code here adds the
    ''' others up into them.
    ''' </summary>
    Private _SumCelkomZaplate As Decimal
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "SumCelkomZaplate", "Suma zaplatených celkových poplatkov")>
    Public Property SumCelkomZaplate As Decimal
        Get
            Return _SumCelkomZaplate
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumCelkomZaplate", _SumCelkomZaplate, value)
        End Set
    End Property

    Private _SumCelkom As Decimal
    <ShowInGrid(InGrid.B)> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "SumCelkom", "Suma celkových poplatkov")>
    Public Property SumCelkom As Decimal
        Get
            Return _SumCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumCelkom", _SumCelkom, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated ties the tMelvavelSumareOsob records to this summary, so XPO deletes them with
    ''' it. The name Sumare-SumareOsob must match the association declared on tMelvavelSumareOsob.
    ''' </summary>
    <Association("Sumare-SumareOsob", GetType(tMelvavelSumareOsob)), Aggregated> _
    <DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "SumareOsob", "Sumáre osôb")>
    Public ReadOnly Property SumareOsob As XPCollectionSun
        Get
            Return CType(GetCollection("SumareOsob"), XPCollectionSun)
        End Get
    End Property

#End Region

End Class
