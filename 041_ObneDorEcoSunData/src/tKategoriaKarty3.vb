' Persists a UserRocny code-list row with the same shape as tKategoriaKarty2: an indexed Decimal
' order key for iPoradie and a name limited to 100 characters. Setters go through SetPropertyValue
' so the session tracks changes, and LogString always returns an empty string.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


<TypTabulky(TypTabulkyAttribute.Ciselnik.UserRocny),
 Aplikacia(eAplikaciaTyp.FW),
 NazovTabulky("Kategória karty 3", "Kategórie karty 3")>
Public Class tKategoriaKarty3 : Inherits XpoEcoSunRocna : Implements iPoradie

   Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Shares the tKategoriaKartyValidator type with the other two category classes, so a
        ' change to that validator affects all three.
        InitValidator(ValidatorGlobal.PridajValidator(New tKategoriaKartyValidator))
    End Sub

    <Indexed()>
    <GroupField("Systémové polia")>
    <System.ComponentModel.DXDisplayName(GetType(tKategoriaKarty3), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property
    Dim _PoradieRiadku As Decimal

    <Size(100), DisplayName("Názov"), ShowInGrid(InGrid.Wrap)>
    <System.ComponentModel.DXDisplayName(GetType(tKategoriaKarty3), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property
    Dim _nazov As String

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
