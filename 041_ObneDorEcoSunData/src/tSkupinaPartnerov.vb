' Defines the partner-group code list, with a group code of up to 10 characters and a description.
' It exposes the customer discounts tied to the group through the "SK-TOZlava" association with
' tTovarOdberatelZlava. Like tOrganizacnaJednotka, each instance registers and initializes a
' tSkupinaPartnerovValidator when it is constructed.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), Aplikacia(eAplikaciaTyp.EcoSunAdmin), NazovTabulky("Skupina partnerov", "Skupiny partnerov")>
Public Class tSkupinaPartnerov
    Inherits XpoEcoSun

    <NonPersistent()>
    Public Shared EditForm As System.Type
    <NonPersistent()>
    Public Shared GridForm As System.Type

    <Size(10), ShowInGrid()>
    <DXDisplayName(GetType(tSkupinaPartnerov), "EcoSunDataRes", "SkupOd", "Skupina obch. partnerov")>
    Public Property SkupOd As String

    <Size(30), ShowInGrid()>
    <DXDisplayName(GetType(tSkupinaPartnerov), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String

    ''' <summary>
    ''' This association is not aggregated, so XPO does not delete the discounts along with the
    ''' group.
    ''' </summary>
    <Association("SK-TOZlava", GetType(tTovarOdberatelZlava))>
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", "OdberatelskeZlavy", "Odberateľské zľavy")>
    Public ReadOnly Property OdberatelskeZlavy As XPCollectionSun
        Get
            Return CType(GetCollection("OdberatelskeZlavy"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tSkupinaPartnerov), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Logs the group code rather than the description.
            Return Me.SkupOd
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Dim validator As ValidatorBase
        ' InitValidator receives the validator that PridajValidator returns after registering the
        ' new instance.
        validator = ValidatorGlobal.PridajValidator(New tSkupinaPartnerovValidator)
        InitValidator(validator)
    End Sub

End Class
