' Maps one row of the tDruhKablaRozvadzaca code list through XPO: a code, a description and two
' enum values, PrierezKabla and DruhIzolacie. Each setter hands its backing field to
' SetPropertyValue under the property's own name. The only constructor binds the object to a
' UnitOfWorkEcoSun, so rows are created and saved inside that unit of work.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Druh kábla rozvádzača
''' </summary>
<Aplikacia(eAplikaciaTyp.ppASR_Reviznaspr), NazovTabulky("Druh kábla rozvádzača", "Druhy kábla rozvádzača"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhKablaRozvadzaca
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared, so one form type serves every row of the table; NonPersistent keeps these holders
    ''' out of the mapped columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _Kod As String
    Private _Popis As String
    Private _PrierezKabla As EnumPrierezKabla
    Private _DruhIzolacie As EnumDruhIzolacie

    ''' <summary>
    ''' Kod 
    ''' </summary>
    <Size(10), ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhKablaRozvadzaca), "EcoSunDataRes", "Kod", "Názov")>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(value As String)
            ' The string passed must equal the property name, because XPO reports the change under
            ' that name. Size(10) above caps the stored code at 10 characters.
            SetPropertyValue(Of String)("Kod", _Kod, value)
        End Set
    End Property

    ''' <summary>
    ''' Názov druhu kábla
    ''' </summary>
    <ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhKablaRozvadzaca), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Popis", _Popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Prierez kábla
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.Vzdy), DXDisplayName(GetType(tDruhKablaRozvadzaca), "EcoSunDataRes", "PrierezKabla", "Prierez kábla")>
    Public Property PrierezKabla As EnumPrierezKabla
        Get
            Return _PrierezKabla
        End Get
        Set(value As EnumPrierezKabla)
            ' A new row holds the enum's zero value until this is set.
            SetPropertyValue(Of EnumPrierezKabla)("PrierezKabla", _PrierezKabla, value)
        End Set
    End Property

    ''' <summary>
    ''' Druh izolácie
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.Vzdy), DXDisplayName(GetType(tDruhKablaRozvadzaca), "EcoSunDataRes", "DruhIzolacie", "Druh izolácie")>
    Public Property DruhIzolacie As EnumDruhIzolacie
        Get
            Return _DruhIzolacie
        End Get
        Set(value As EnumDruhIzolacie)
            SetPropertyValue(Of EnumDruhIzolacie)("DruhIzolacie", _DruhIzolacie, value)
        End Set
    End Property

    Sub New(session As UnitOfWorkEcoSun)
        ' Passes the session to the base unchanged.
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string whatever the field values are.
            Return String.Empty
        End Get
    End Property

End Class
