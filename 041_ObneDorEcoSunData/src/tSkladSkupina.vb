' Defines a warehouse group that holds only a name, persisted through XpoEcoSun. The name serves
' as its log text and is the property given to KeyPropertyForImport.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun),
 TypTabulky(TypTabulkyAttribute.Ciselnik.VadzaTriedit),
 ZachovatPriCisteni(eZachovat.Vsetko),
 NazovTabulky("Skupina skladov", "Skupiny skladov"),
 KeyPropertyForImport("Nazov")>
Public Class tSkladSkupina
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' No Size attribute is set, so the name column gets XPO's default string length.
    ''' </summary>
    <DXDisplayName(GetType(tHS), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property
    Private _nazov As String

    <DXDisplayName(GetType(tHS), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class
