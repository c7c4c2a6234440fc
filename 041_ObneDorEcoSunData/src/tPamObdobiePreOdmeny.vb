' Defines the persistent XPO record for a reward period, marked by attributes as a Ciselnik-type
' table tied to the ZP_Vyplatna_listina application type. Each scalar property returns its private
' backing field and writes through SetPropertyValue, which in XPO stores the new value and raises
' change notification so the session treats the object as modified. The constructor binds a
' tPamObdobiePreOdmenyValidator obtained through ValidatorGlobal.PridajValidator, so validation of
' this type goes through that validator. Reward item rows belong to the record through an
' aggregated one-to-many association exposed as PolozkyOdmeny.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NazovTabulky("Obdobie pre odmeny", "Obdobie pre odmeny")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<AplikaciaAttribute(Fw.Base.eAplikaciaTyp.ZP_Vyplatna_listina)>
Public Class tPamObdobiePreOdmeny
        Inherits XpoEcoSun

        ''' <summary>
        ''' NonPersistent keeps XPO from mapping these to columns, and being Shared they hold one
        ''' value per type rather than per record.
        ''' </summary>
        <NonPersistent> Public Shared EditForm As System.Type
        <NonPersistent> Public Shared GridForm As System.Type
        <NonPersistent> Public Shared Platnost As Object

        Private _rok As Integer
        Private _mesiac As Integer
        Private _popis As String
        Private _mesiacOd As Integer
        Private _rokOd As Integer
        Private _mesiacDo As Integer
        Private _rokDo As Integer
        Private _odchylka As tDefiniciaMzdovaPolozka
        Private _hodnota2 As Decimal
        Private _plneniePlanu As Decimal
        Private _zapocitatNadcas As Boolean
        Private _zapocitatPremie As Boolean
        Private _premieDruh As String
        Private _percentoOdmeny As Decimal
        Private _akoZaokruhlit As AkoZaokruhlitOdmeny
        Private _typGenerovanejOdmeny As enumTypGenerovanejOdmeny


        ''' <summary>
        ''' The session must be a UnitOfWorkEcoSun. A new validator is constructed for each object,
        ''' but InitValidator receives whatever PridajValidator returns for it, not necessarily that
        ''' new instance.
        ''' </summary>
        Public Sub New(session As UnitOfWorkEcoSun)
            MyBase.New(session)
            Me.InitValidator(ObneDor.Fw.Data.ValidatorGlobal.PridajValidator(New tPamObdobiePreOdmenyValidator))
        End Sub

        <ShowInGrid(InGrid.Standard)>
        <DXDisplayName(GetType(tPamObdobiePreOdmeny), "EcoSunDataRes", "Rok", "Rok")>
        Public Property Rok As Integer
            Get
                Return _rok
            End Get
            Set(value As Integer)
                ' The name string must match the property exactly, because XPO reports the change
                ' under it; a mismatch would notify listeners about the wrong property.
                SetPropertyValue(Of Integer)("Rok", _rok, value)
            End Set
        End Property

        <ShowInGrid(InGrid.Standard)>
        <DXDisplayName(GetType(tPamObdobiePreOdmeny), "EcoSunDataRes", "Mesiac", "Mesiac")>
        Public Property Mesiac As Integer
            Get
                Return _mesiac
            End Get
            Set(value As Integer)
                SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
            End Set
        End Property

        ''' <summary>
        ''' Size(-1) maps the column to unlimited-length text instead of XPO's default string
        ''' length.
        ''' </summary>
        <Size(-1)>
        <ShowInGrid(InGrid.Standard)>
        <DXDisplayName(GetType(tPamObdobiePreOdmeny), "EcoSunDataRes", "Popis", "Popis")>
        Public Property Popis As String
            Get
                Return _popis
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("Popis", _popis, value)
            End Set
        End Property

        ''' <summary>
        ''' The OD/DO bounds are stored as four separate integers. Nothing here checks that months
        ''' fall in 1 to 12 or that the start precedes the end.
        ''' </summary>
        <ShowInGrid(InGrid.Standard)>
        <DXDisplayName(GetType(tPamObdobiePreOdmeny), "EcoSunDataRes", "MesiacOd", "Mesiac OD")>
        Public Property MesiacOd As Integer
            Get
                Return _mesiacOd
            End Get
            Set(value As Integer)
                SetPropertyValue(Of Integer)("MesiacOd", _mesiacOd, value)
            End Set
        End Property

        <ShowInGrid(InGrid.Standard)>
        <DXDisplayName(GetType(tPamObdobiePreOdmeny), "EcoSunDataRes", "RokOd", "Rok OD")>
        Public Property RokOd As Integer
            Get
                Return _rokOd
            End Get
            Set(value As Integer)
                SetPropertyValue(Of Integer)("RokOd", _rokOd, value)
            End Set
        End Property

        <ShowInGrid(InGrid.Standard)>
        <DXDisplayName(GetType(tPamObdobiePreOdmeny), "EcoSunDataRes", "MesiacDo", "Mesiac DO")>
        Public Property MesiacDo As Integer
            Get
                Return _mesiacDo
            End Get
            Set(value As Integer)
                SetPropertyValue(Of Integer)("MesiacDo", _mesiacDo, value)
            End Set
        End Property

        <ShowInGrid(InGrid.Standard)>
        <DXDisplayName(GetType(tPamObdobiePreOdmeny), "EcoSunDataRes", "RokDo", "Rok DO")>
        Public Property RokDo As Integer
            Get
                Return _rokDo
            End Get
            Set(value As Integer)
                SetPropertyValue(Of Integer)("RokDo", _rokDo, value)
            End Set
        End Property


        ''' <summary>
        ''' A reference to another persistent object. XPO stores it as a key column and loads the
        ''' referenced tDefiniciaMzdovaPolozka through this object's session.
        ''' </summary>
        <ShowInGrid(InGrid.Standard)>
        <DXDisplayName(GetType(tPamObdobiePreOdmeny), "EcoSunDataRes", "Odchylka", "Odchýlka")>
        Public Property Odchylka As tDefiniciaMzdovaPolozka
            Get
                Return _odchylka
            End Get
            Set(value As tDefiniciaMzdovaPolozka)
                SetPropertyValue(Of tDefiniciaMzdovaPolozka)("Odchylka", _odchylka, value)
            End Set
        End Property

        <ShowInGrid(InGrid.Standard)>
        <DXDisplayName(GetType(tPamObdobiePreOdmeny), "EcoSunDataRes", "Hodnota2", "Hodnota 2")>
        Public Property Hodnota2 As Decimal
            Get
                Return _hodnota2
            End Get
            Set(value As Decimal)
                SetPropertyValue(Of Decimal)("Hodnota2", _hodnota2, value)
            End Set
        End Property


        <ShowInGrid(InGrid.Standard)>
        <DXDisplayName(GetType(tPamObdobiePreOdmeny), "EcoSunDataRes", "PlneniePlanu", "Plnenie plánu")>
        Public Property PlneniePlanu As Decimal
            Get
                Return _plneniePlanu
            End Get
            Set(value As Decimal)
                SetPropertyValue(Of Decimal)("PlneniePlanu", _plneniePlanu, value)
            End Set
        End Property


        ''' <summary>
        ''' From here on the properties carry no ShowInGrid or DXDisplayName attribute; they are
        ''' persisted like the rest but not marked for the standard grid.
        ''' </summary>
        Public Property ZapocitatNadcas As Boolean
            Get
                Return _zapocitatNadcas
            End Get
            Set(value As Boolean)
                SetPropertyValue(Of Boolean)("ZapocitatNadcas", _zapocitatNadcas, value)
            End Set
        End Property

        Public Property ZapocitatPremie As Boolean
            Get
                Return _zapocitatPremie
            End Get
            Set(value As Boolean)
                SetPropertyValue(Of Boolean)("ZapocitatPremie", _zapocitatPremie, value)
            End Set
        End Property

        ''' <summary>
        ''' Unlimited length, like Popis.
        ''' </summary>
        <Size(-1)> Public Property PremieDruh As String
            Get
                Return _premieDruh
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("PremieDruh", _premieDruh, value)
            End Set
        End Property

        Public Property PercentoOdmeny As Decimal
            Get
                Return _percentoOdmeny
            End Get
            Set(value As Decimal)
                SetPropertyValue(Of Decimal)("PercentoOdmeny", _percentoOdmeny, value)
            End Set
        End Property

        ''' <summary>
        ''' XPO stores enum properties by their underlying integer, so reordering members of
        ''' AkoZaokruhlitOdmeny or enumTypGenerovanejOdmeny would change the meaning of saved rows.
        ''' </summary>
        Public Property AkoZaokruhlit As AkoZaokruhlitOdmeny
            Get
                Return _akoZaokruhlit
            End Get
            Set(value As AkoZaokruhlitOdmeny)
                SetPropertyValue(Of AkoZaokruhlitOdmeny)("AkoZaokruhlit", _akoZaokruhlit, value)
            End Set
        End Property

        Public Property TypGenerovanejOdmeny As enumTypGenerovanejOdmeny
            Get
                Return _typGenerovanejOdmeny
            End Get
            Set(value As enumTypGenerovanejOdmeny)
                SetPropertyValue(Of enumTypGenerovanejOdmeny)("TypGenerovanejOdmeny", _typGenerovanejOdmeny, value)
            End Set
        End Property


        ''' <summary>
        ''' Returns an empty string, so this type contributes no text to whatever reads LogString.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes the reward items part of this record, so XPO deletes them when the period
    ''' is deleted. The association name must match the one declared on tPamOdmenyPolozky, and the
    ''' GetCollection argument must match this property's name.
    ''' </summary>
    <Association("ObdobiePreOdmeny-OdmenyPolozky", GetType(tPamOdmenyPolozky)), Aggregated,
        DXDisplayName(GetType(tPamObdobiePreOdmeny), "EcoSunDataRes", "PolozkyOdmeny", "Položky odmeny")>
    Public ReadOnly Property PolozkyOdmeny As XPCollectionSun
        Get
        Return GetCollection("PolozkyOdmeny")
        End Get
    End Property

End Class
