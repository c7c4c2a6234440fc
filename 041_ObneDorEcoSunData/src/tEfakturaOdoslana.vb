' Stores one sent e-invoice as a persistent XPO record built on tEfakturaOdoslanaPrijata, holding
' the send time, the provider's document id, the delivery state and an idempotency key, and owning
' its event and attachment collections. DajTypDokladu is a shared helper that maps an accounting
' document to an e-invoice document type. The four non-persistent "postar" properties each call
' EfakturaStavSpracovania.DajPrehlad(Me) and return one field of that summary. Because they do not
' share a result, a grid row that shows all four makes four separate DajPrehlad calls.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.EcoartSun), VXOznac(VXOznacAttribute.TypOznacovaniaVX.Dok5),
NazovTabulkyAttribute("eFaktúra odoslaná", "eFaktúry odoslané")>
Public Class tEfakturaOdoslana
    Inherits tEfakturaOdoslanaPrijata

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order, so the credit-note flag wins over the movement type. A
    ''' Dobropis document with Tpoh VE yields Dobropis, not Faktura. Nothing yields Neurceny, as
    ''' does any Tpoh other than PDFV or VE.
    ''' </summary>
    Public Shared Function DajTypDokladu(doklad As tDokladFS) As eEfakturaTypDokladu
        If doklad Is Nothing Then Return eEfakturaTypDokladu.Neurceny

        If doklad.Dobropis Then Return eEfakturaTypDokladu.Dobropis

        If doklad.Tpoh = eTpoh.PDFV Then Return eEfakturaTypDokladu.Preddavok

        If doklad.Tpoh = eTpoh.VE Then Return eEfakturaTypDokladu.Faktura

        Return eEfakturaTypDokladu.Neurceny
    End Function

#Region "Vlastnosti"

    Private _datumOdoslania As Date
    <DXDisplayName(GetType(tEfakturaOdoslana), "EcoSunDataRes", "DatumOdoslania", "Dátum odoslania")>
    Public Property DatumOdoslania As Date
        Get
            Return _datumOdoslania
        End Get
        Set(value As Date)
            ' SetPropertyValue stores the value in the backing field and raises XPO's change
            ' notification, which is what marks the object as modified for the next commit.
            SetPropertyValue(NameOf(DatumOdoslania), _datumOdoslania, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(500) sets the width of the stored column, so longer ids cannot be persisted in full.
    ''' </summary>
    Private _providerDocumentId As String
    <DXDisplayName(GetType(tEfakturaOdoslana), "EcoSunDataRes", "ProviderDocumentId", "ProviderDocumentId")>
    <Size(500)>
    Public Property ProviderDocumentId As String
        Get
            Return _providerDocumentId
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ProviderDocumentId), _providerDocumentId, value)
        End Set
    End Property

    Private _stav As eFakturaStavDorucenia
    <DXDisplayName(GetType(tEfakturaOdoslana), "EcoSunDataRes", "eFakturaStavDorucenia", "Stav")>
    Public Property Stav As eFakturaStavDorucenia
        Get
            Return _stav
        End Get
        Set(value As eFakturaStavDorucenia)
            SetPropertyValue(NameOf(Stav), _stav, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(36) limits the stored key to 36 characters.
    ''' </summary>
    Private _idempotencyKey As String
    <DXDisplayName(GetType(tEfakturaOdoslana), "EcoSunDataRes", "IdempotencyKey", "IdempotencyKey")>
    <Size(36)>
    Public Property IdempotencyKey As String
        Get
            Return _idempotencyKey
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(IdempotencyKey), _idempotencyKey, value)
        End Set
    End Property

#End Region

#Region "Kolekcie"
    ''' <summary>
    ''' Aggregated makes the events part of this record, so XPO deletes them together with the sent
    ''' invoice.
    ''' </summary>
    <Association("eFaOdoslane-Udalosti", GetType(tEfakturaUdalost)), Aggregated>
    Public ReadOnly Property Udalosti() As XPCollectionSun
        Get
            Return DirectCast(GetCollection("Udalosti"), XPCollectionSun)
        End Get
    End Property

    <Association("eFaOdoslane-Prilohy", GetType(tPrilohaRocna)), Aggregated>
    Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return DirectCast(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tEfakturaOdoslana), "EcoSunDataRes", "PoslednaPriloha", "Posledná príloha")>
    Public ReadOnly Property PoslednaPriloha() As tPrilohaRocna
        Get
            ' If Prilohy were Nothing, the null-conditional comparison yields Nothing, which If
            ' treats as False, so the getter falls through to return Nothing.
            If Me.Prilohy?.Count > 0 Then
                ' Picks the attachment with the latest LogDatumVytvorenia. The Cast sorts the
                ' loaded collection in memory on every read.
                Return Me.Prilohy.Cast(Of tPrilohaRocna).OrderByDescending(Function(x) x.LogDatumVytvorenia).First
            End If
            Return Nothing
        End Get
    End Property

    <NonPersistent(), ShowInGrid(InGrid.HiddenInColumnChooser),
    DXDisplayName(GetType(tEfakturaOdoslana), "EcoSunDataRes", "StavSpracovaniaPostara", "Stav spracovania u poštára")>
    Public ReadOnly Property StavSpracovaniaPostara As String
        Get
            ' Every read builds a fresh summary. This property, SpravaPostara,
            ' PoslednaKontrolaPostara and ChybaKontrolyPostara show fields of the same DajPrehlad
            ' result but never reuse it.
            Dim prehlad = EfakturaStavSpracovania.DajPrehlad(Me)
            Return prehlad.NazovStavu
        End Get
    End Property

    <NonPersistent(), ShowInGrid(InGrid.HiddenInColumnChooser),
    DXDisplayName(GetType(tEfakturaOdoslana), "EcoSunDataRes", "SpravaPostara", "Správa poštára")>
    Public ReadOnly Property SpravaPostara As String
        Get
            Dim prehlad = EfakturaStavSpracovania.DajPrehlad(Me)
            Return prehlad.Sprava
        End Get
    End Property

    <NonPersistent(), ShowInGrid(InGrid.HiddenInColumnChooser),
    DXDisplayName(GetType(tEfakturaOdoslana), "EcoSunDataRes", "PoslednaKontrolaPostara", "Posledná kontrola poštára")>
    Public ReadOnly Property PoslednaKontrolaPostara As Date?
        Get
            Dim prehlad = EfakturaStavSpracovania.DajPrehlad(Me)
            Return prehlad.PoslednaKontrola
        End Get
    End Property

    <NonPersistent(), ShowInGrid(InGrid.HiddenInColumnChooser),
    DXDisplayName(GetType(tEfakturaOdoslana), "EcoSunDataRes", "ChybaKontrolyPostara", "Chyba poslednej kontroly poštára")>
    Public ReadOnly Property ChybaKontrolyPostara As String
        Get
            Dim prehlad = EfakturaStavSpracovania.DajPrehlad(Me)
            Return prehlad.ChybaKontroly
        End Get
    End Property
#End Region

#Region "Overrides"
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The date uses a fixed 24-hour "yyyy-MM-dd HH:mm:ss" pattern, so the log text does
            ' not depend on the current culture's date format.
            Return "CisloDokladu :  " & Me.CisloDokladu.ToString &
                   ", Stav: " & Me.Stav.ToString &
                   ", DatumOdoslania: " & Me.DatumOdoslania.ToString("yyyy-MM-dd HH:mm:ss")
        End Get
    End Property
#End Region

End Class
