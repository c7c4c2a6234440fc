' Defines a persistent OD state record with a description of up to 100 characters, an IdNaBase
' value and a Meno value. Each is written through SetPropertyValue, so XPO change tracking
' applies. LogString returns the description. Captions come from the EcoSunDataRes resources,
' falling back to the default text given in each attribute.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.True), Aplikacia(eAplikaciaTyp.GlobalnyModul), NazovTabulky("Stav OD", "Stavy OD")>
<ZachovatPriCisteni(eZachovat.Vzdy)>
Public Class tStavOD
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared across all tStavOD instances and, being NonPersistent, never stored with a record.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type

    Private _popis As String
    Private _idNaBase As String
    Private _meno As String

    <Size(100), DXDisplayName(GetType(tStavOD), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike Popis, this has no Size attribute, so its column gets XPO's default string size.
    ''' </summary>
    <DXDisplayName(GetType(tStavOD), "EcoSunDataRes", "IdNaBase", "Id Na Base")>
    Public Property IdNaBase As String
        Get
            Return _idNaBase
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(IdNaBase), _idNaBase, value)
        End Set
    End Property

    <DXDisplayName(GetType(tStavOD), "EcoSunDataRes", "Meno", "Meno")>
    Public Property Meno As String
        Get
            Return _meno
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Meno), _meno, value)
        End Set
    End Property

    Public Overrides Sub BeginEdit()
        MyBase.BeginEdit()

        If NovyZaznam Then
        End If
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Popis
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
End Class
