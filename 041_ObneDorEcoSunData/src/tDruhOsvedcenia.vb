' Maps one row of the tDruhOsvedcenia code list through XPO: a name and a Boolean flag,
' ObsahujeOsobneUdaje. Setters go through SetPropertyValue, and LogString returns the name.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Druh osvedčenia
''' </summary>
<Aplikacia(eAplikaciaTyp.ppASR_Reviznaspr), NazovTabulky("Druh osvedčenia", "Druhy osvedčení"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhOsvedcenia
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _nazov As String
    ''' <summary>
    ''' A new row starts False until the flag is set.
    ''' </summary>
    Private _obsahujeOsobneUdaje As Boolean

    ''' <summary>
    ''' Názov druhu osvedčenia 
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhOsvedcenia), "EcoSunDataRes", "Nazov", "Názov druhu osvedčenia")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            ' No Size attribute, so the name takes XPO's default string column size.
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Obsahuje osobné údaje
    ''' </summary>
    <ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhOsvedcenia), "EcoSunDataRes", "ObsahujeOsobneUdaje", "Obsahuje osobné údaje")>
    Public Property ObsahujeOsobneUdaje As Boolean
        Get
            Return _obsahujeOsobneUdaje
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ObsahujeOsobneUdaje", _obsahujeOsobneUdaje, value)
        End Set
    End Property

    Sub New(session As UnitOfWorkEcoSun)
        ' Passes the session to the base unchanged.
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Nazov as it is, so a row without a name yields Nothing.
            Return Nazov
        End Get
    End Property

End Class
