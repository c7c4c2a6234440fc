' Defines a persistent distribution-list record with a short description, a type value and an
' aggregated collection of tDistribucnyZoznamMail entries linked through the "DMailing-DZoznam"
' association. Its log text is the description.
Imports DevExpress.Xpo

Imports DevExpress.Printing

Imports ObneDor.Fw.Data
Imports System.ComponentModel

Imports ObneDor.Fw.Base
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.CistTooPodCist), NazovTabulky("Distribučný zoznam", "Distribučné zoznamy")> _
Public Class tDistribucnyZoznam
    Inherits XpoEcoSun


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub

#Region "Form"

    ''' <summary>
    ''' Shared across all instances and marked NonPersistent, so the form types are set once per
    ''' process and never stored.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type
#End Region

#Region "Datové zložky"

    Dim _Popis As String
    ''' <summary>
    ''' The description is limited to 50 characters in storage and shown in every grid.
    ''' </summary>
    <Size(50), ShowInGrid(InGrid.Vsade), DXDisplayName(GetType(tDistribucnyZoznam), "EcoSunDataRes", "tDistribucnyZoznamPopis", "Distribučný zoznam")>
    Public Property Popis() As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Popis", _Popis, value)
        End Set
    End Property

    Dim _TypDz As eTypDZ
    <ShowInGrid(InGrid.Nikde), DXDisplayName(GetType(tDistribucnyZoznam), "EcoSunDataRes", "TypDistrToz", "Typ")>
    Public Property TypDz() As eTypDZ
        Get
            Return _TypDz
        End Get
        Set(value As eTypDZ)
            SetPropertyValue("TypDz", _TypDz, value)
        End Set
    End Property


    ''' <summary>
    ''' The association name must match the one declared on tDistribucnyZoznamMail. Aggregated makes
    ''' the mail entries parts of this list, so they are handled together with it, including when it
    ''' is deleted.
    ''' </summary>
    <Association("DMailing-DZoznam", GetType(tDistribucnyZoznamMail)),
    Aggregated(),
    DXDisplayName(GetType(tDistribucnyZoznam), "EcoSunDataRes", "ZoznamMailov", "ZoznamMailov")>
    Public ReadOnly Property ZoznamMailov() As XPCollectionSun
        Get
            ' The collection is looked up by its property name and cast to XPCollectionSun.
            Return CType(GetCollection("ZoznamMailov"), XPCollectionSun)
        End Get
    End Property


    <DXDisplayName(GetType(tDistribucnyZoznam), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Popis unchanged, so the log text is empty or Nothing when no description has
            ' been entered.
            Return Popis
        End Get
    End Property
#End Region

#Region "Metody"

#End Region
End Class
