' Persistent line of a split (tDelenie) that ties a tKarta product, a tOrganizacia and a tPolOPF
' order item to planned and actual counts and quantities, a tSkladovaPozicia storage position, a
' note and a number. The constructor gets a validator from ValidatorGlobal.PridajValidator and
' hands it to InitValidator, so validation is bound as soon as the object exists. The row order is
' exposed through the iPoradie interface. NastavCisloBalika fills Cislo from a prefix built from
' the split's date, but only when the setting it checks is on.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Sklad)>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.SkratkaSS)>
<NazovTabulkyAttribute("Delenie položka", "Delenie položky")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tDeleniePol
    Inherits XpoEcoSunRocna
    Implements iPoradie

    ''' <summary>
    ''' Shared, so one value serves every instance; NonPersistent keeps XPO from treating it as a
    ''' column.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' The validator returned here is the one passed to InitValidator on the next line, so both
        ' calls must stay together in the constructor for the object to be validated.
        Dim lValid As ValidatorBase = ValidatorGlobal.PridajValidator(New tDeleniePolValidator)
        InitValidator(lValid)
    End Sub

    Private _delenie As tDelenie

    ''' <summary>
    ''' The association name must match the one on the collection side in tDelenie, otherwise XPO
    ''' cannot pair the two ends.
    ''' </summary>
    <AssociationAttribute("Delenie-Polozky")>
    Public Property Delenie As tDelenie
        Get
            Return _delenie
        End Get
        Set(value As tDelenie)
            SetPropertyValue(Of tDelenie)(NameOf(Delenie), _delenie, value)
        End Set
    End Property

    Private _vyrobok As tKarta

    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", "Vyrobok", "Výrobok")>
    Public Property Vyrobok As tKarta
        Get
            Return _vyrobok
        End Get
        Set(value As tKarta)
            SetPropertyValue(Of tKarta)(NameOf(Vyrobok), _vyrobok, value)
        End Set
    End Property

    Private _organizacia As tOrganizacia

    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)(NameOf(Organizacia), _organizacia, value)
        End Set
    End Property

    Private _objednavkaPol As tPolOPF

    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", "ObjednavkaPol", "Položka objednávky")>
    Public Property ObjednavkaPol As tPolOPF
        Get
            Return _objednavkaPol
        End Get
        Set(value As tPolOPF)
            SetPropertyValue(Of tPolOPF)(NameOf(ObjednavkaPol), _objednavkaPol, value)
        End Set
    End Property

    Private _PoradieRiadku As Decimal

    ''' <summary>
    ''' Indexed adds a database index on this column, which serves queries that sort or filter lines
    ''' by their order.
    ''' </summary>
    <Indexed()>
    <DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(value As Decimal)
            ' The change is reported under the name PoradieRiadku rather than the property name
            ' iPoradieRiadku, so anything reacting to changes by name must listen for
            ' PoradieRiadku.
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Private _cislo As String

    ''' <summary>
    ''' Size(100) sets the stored column length to 100 characters.
    ''' </summary>
    <Size(100)>
    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", "Cislo", "Číslo")>
    Public Property Cislo As String
        Get
            Return _cislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Cislo), _cislo, value)
        End Set
    End Property

    Private _planovanyPocet As Decimal

    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", "PlanovanyPocet", "Plánovaný počet")>
    Public Property PlanovanyPocet As Decimal
        Get
            Return _planovanyPocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PlanovanyPocet), _planovanyPocet, value)
        End Set
    End Property

    Private _planovaneMnozstvo As Decimal

    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", "PlanovaneMnozstvo", "Plánované množstvo")>
    Public Property PlanovaneMnozstvo As Decimal
        Get
            Return _planovaneMnozstvo
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PlanovaneMnozstvo), _planovaneMnozstvo, value)
        End Set
    End Property

    Private _skutocnyPocet As Decimal

    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", "SkutocnyPocet", "Skutočný počet")>
    Public Property SkutocnyPocet As Decimal
        Get
            Return _skutocnyPocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SkutocnyPocet), _skutocnyPocet, value)
        End Set
    End Property

    Private _skutocneMnozstvo As Decimal

    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", "SkutocneMnozstvo", "Skutočné množstvo")>
    Public Property SkutocneMnozstvo As Decimal
        Get
            Return _skutocneMnozstvo
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SkutocneMnozstvo), _skutocneMnozstvo, value)
        End Set
    End Property

    Private _skladovaPozicia As tSkladovaPozicia

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "SkladovaPozicia", "Pozícia v sklade")>
    Public Property SkladovaPozicia As tSkladovaPozicia
        Get
            Return _skladovaPozicia
        End Get
        Set(value As tSkladovaPozicia)
            SetPropertyValue(Of tSkladovaPozicia)(NameOf(SkladovaPozicia), _skladovaPozicia, value)
        End Set
    End Property

    Private _poznamka As String

    ''' <summary>
    ''' The note column is sized at 250 characters, larger than the one for Cislo.
    ''' </summary>
    <Size(250)>
    <DXDisplayName(GetType(tDeleniePol), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(Value As String)
            SetPropertyValue(Of String)(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the number alone, so it stays Nothing until Cislo has been assigned.
            Return Me.Cislo
        End Get
    End Property

    ''' <summary>
    ''' Assigns the next package number only when the LorreRex setting is on and the row belongs
    ''' to a split. Otherwise Cislo is left unchanged.
    ''' </summary>
    Public Sub NastavCisloBalika()
        ' Reads the shared application settings of the unit of work this object belongs to.
        With Uow.AplikaciaData.SpolocneAppData
            If .LorreRex = True Then
                If Delenie Is Nothing = False Then
                    ' The prefix passed holds only the split's date formatted as yyMMdd, six
                    ' digits for two-digit year, month and day, and not the split itself; the call
                    ' is given the tDeleniePol type and its Cislo field. Any number already in
                    ' Cislo is overwritten.
                    Me.Cislo = GetMaxFieldValueByPrefix(GetType(tDeleniePol), NameOf(tDeleniePol.Cislo), $"{Delenie.Datum.ToString("yyMMdd")}", oAplikaciaData, 2, 0, Nothing, "")
                End If
            End If
        End With
    End Sub

End Class
