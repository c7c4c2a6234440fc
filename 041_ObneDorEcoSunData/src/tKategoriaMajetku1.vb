' Defines a persisted code-list entry for an asset category that holds only a name. Its setter
' reports the change through SetPropertyValue so the XPO session tracks it, and LogString returns
' that same name, so a category without a name logs as Nothing.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Kategória majetku
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun_FS)>
<Aplikacia(eAplikaciaTyp.WebEcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.POM)>
<ZachovatPriCisteni(eZachovat.Vsetky)>
<NazovTabulky("Kategória majetku", "Kategórie majetku")>
Public Class tKategoriaMajetku1
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared by all instances and marked NonPersistent, so it is never stored in the table.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _nazov As String
    <DXDisplayName(GetType(tKategoriaMajetku1), "EcoSunDataRes", "Nazov", "Názov")>
    Property Nazov() As String
        Get
            Return Me._nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), Me._nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKategoriaMajetku1), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Nazov
        End Get
    End Property

End Class
