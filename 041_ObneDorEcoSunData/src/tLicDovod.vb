' Persistent XPO record holding a free-text description and an indexed decimal row-order value,
' which fulfils the iPoradie contract. The constructor only passes its session to the base class,
' and LogString returns an empty string whatever the property values are.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.BezCiselnika), NazovTabulky("LicDovod", "LicDovod"), Aplikacia(eAplikaciaTyp.BezCiselnika)>
Public Class tLicDovod
    Inherits XpoEcoSun
    Implements iPoradie


#Region "Public Properties"

    <Indexed, GroupField("Systémové polia"), DXDisplayName(GetType(tLicDovod), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    <DXDisplayName(GetType(tLicDovod), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
    <ShowInGrid(InGrid.Pevna), DXDisplayName(GetType(tLicDovod), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
#End Region
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class
