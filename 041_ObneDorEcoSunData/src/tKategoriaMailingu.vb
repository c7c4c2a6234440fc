' Defines a persistent XPO record for mailing categories, marked as a code list for the EcoSun
' application. Each record holds a name and a row order value, and uses the name as its log text.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("Kategória mailingu", "Kategórie mailingu")>
Public Class tKategoriaMailingu
    Inherits XPObjectObneDor
    Implements iPoradie

    Public Sub New(session As Session)
        ' CType throws InvalidCastException if the session passed in is not a UnitOfWorkEcoSun, so
        ' records can only be created in that unit of work.
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' Row order is indexed in the database and implements iPoradie.iPoradieRiadku.
    ''' </summary>
    <DXDisplayName(GetType(tKategoriaMailingu), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <IndexedAttribute()>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(value As Decimal)
            ' XPO's SetPropertyValue updates the field and raises the change notification so the
            ' session can track and save the edit.
            SetPropertyValue(NameOf(iPoradieRiadku), _PoradieRiadku, value)
        End Set
    End Property

    Private _Nazov As String
    ''' <summary>
    ''' The Size attribute caps the stored name at 30 characters.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tKategoriaMailingu), "EcoSunDataRes", "Nazov", "Názov")>
    <Size(30)>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _Nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKategoriaMailingu), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Log text is the name alone, so an unnamed record logs Nothing.
            Return Nazov
        End Get
    End Property

End Class
