' Persists a UserRocny code-list row with only an order key and a name of up to 100 characters,
' with every setter routed through XPO's SetPropertyValue for change tracking. It uses the same
' validator type as tKategoriaKarty1, but it has no account links and no Fields helper for
' criteria.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


<TypTabulky(TypTabulkyAttribute.Ciselnik.UserRocny),
 Aplikacia(eAplikaciaTyp.FW),
 NazovTabulky("Kategória karty 2", "Kategórie karty 2")>
Public Class tKategoriaKarty2 : Inherits XpoEcoSunRocna : Implements iPoradie

   Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator instance is created anew for every object and passed through
        ' ValidatorGlobal.PridajValidator before InitValidator gets the result.
        InitValidator(ValidatorGlobal.PridajValidator(New tKategoriaKartyValidator))
    End Sub

    <Indexed()>
    <GroupField("Systémové polia")>
    <System.ComponentModel.DXDisplayName(GetType(tKategoriaKarty2), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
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
    <System.ComponentModel.DXDisplayName(GetType(tKategoriaKarty2), "EcoSunDataRes", "Nazov", "Názov")>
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
