' Defines the fourth card category, a record with a row-order value and a name. It implements
' iPoradie through iPoradieRiadku. The constructor wires in the shared tKategoriaKartyValidator,
' which rejects names that are blank or already used by another tKategoriaKarty4.
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Dalsie)>
<Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.SolitaryGreens)>
<NazovTabulkyAttribute("Kategória karty 4", "Kategórie karty 4")>
Public Class tKategoriaKarty4
    Inherits XpoEcoSunRocna
    Implements iPoradie

    ''' <summary>
    ''' Holds one form type for the whole class, shared by every instance.
    ''' </summary>
    Public Shared EditForm As System.Type


    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The same validator class serves tKategoriaKarty1 through 5. It picks the right table
        ' from the runtime type of the record.
        Dim lValid As ValidatorBase = ValidatorGlobal.PridajValidator(New tKategoriaKartyValidator())
        Me.InitValidator(lValid)
    End Sub

    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' Indexed asks XPO to create a database index on the order column, which is used to sort the
    ''' rows.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tKategoriaKarty4), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(value As Decimal)
            ' The change is recorded under the name "PoradieRiadku", not under the interface
            ' property name iPoradieRiadku.
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Private _nazov As String
    ''' <summary>
    ''' Size(100) sets the length of the name column to 100 characters.
    ''' </summary>
    <Size(100)>
    <ShowInGridAttribute(InGrid.buClickEditItem)>
    <DXDisplayName(GetType(tKategoriaKarty4), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


End Class
