' Defines a persisted card-group category with a name of at most 50 characters, which also serves
' as its log label. The Shared EditForm and GridForm fields hold form types at class level, one
' value for all records.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<Aplikacia(eAplikaciaTyp.SolitaryGreens)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Dalsie)>
<NazovTabulkyAttribute("Kategória skupiny karty", "Kategórie skupiny karty")>
Public Class tKartaSkupinaKategoria
    Inherits XpoEcoSun


    ''' <summary>
    ''' NonPersistent keeps this class-level form type out of the mapped table.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type

    <NonPersistent>
    Public Shared GridForm As System.Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _nazov As String
    ''' <summary>
    ''' SizeAttribute(50) sets the length of the Nazov database column.
    ''' </summary>
    <SizeAttribute(50)>
    <DXDisplayName(GetType(tKartaSkupinaKategoria), "EcoSunDataRes", "Nazov", "Názov")>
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
            Return Nazov
        End Get
    End Property
End Class
