' Lookup row naming an inspection type for a UTZ kind. tUtzCisDefiniciaPrehliadky.DruhPrehliadky
' references it. It holds only the kind enum and a name limited to 100 characters. Both are
' written through SetPropertyValue, so XPO tracks their changes.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.Nastavenie
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' trieda pre nastav ciselnikov - druh prehliadky UTZ
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Druh prehliadky UTZ", "Druhy prehliadok UTZ")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
Public Class tUtzDruhPrehliadky
    Inherits XpoEcoSun

    <Persistent, ShowInGrid(InGrid.ViewAll), DXDisplayName(GetType(tUtzDruhPrehliadky), "EcoSunDataRes", "DruhUtz", "Druh UTZ")>
    Public Property DruhUtz As EnumDruhUTZ
        Get
            Return _druhUtz
        End Get
        Set(ByVal Value As EnumDruhUTZ)
            SetPropertyValue(Of EnumDruhUTZ)("DruhUtz", _druhUtz, Value)
        End Set
    End Property

    ''' <summary>
    ''' Size(100) caps the stored name at 100 characters.
    ''' </summary>
    <Size(100), ShowInGrid(), DXDisplayName(GetType(tUtzDruhPrehliadky), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, Value)
        End Set
    End Property
    Private _druhUtz As EnumDruhUTZ
    Private _nazov As String

    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' No descriptive log text for this lookup row.
            Return String.Empty
        End Get
    End Property


End Class
