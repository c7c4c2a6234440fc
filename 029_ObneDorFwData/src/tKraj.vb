' Stores regions as XPO persistent records in a code list for the Core application type. Each
' region has a name, a short code, a start and an end date and a short note. Every setter goes
' through SetPropertyValue so that XPO records the change, and the region's name doubles as its
' log text.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.Core)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("Kraj", "Kraje")>
Public Class tKraj
    Inherits XPObjectObneDor

    ''' <summary>
    ''' Shared, so one form type serves all region records; NonPersistent keeps XPO from treating it
    ''' as a column.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _kraj As String
    ''' <summary>
    ''' The column holds at most 30 characters. The caption is looked up in the FwDataRes resources
    ''' under the key "Kraj", and the last argument is the fallback text.
    ''' </summary>
    <Size(30)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tKraj), "FwDataRes", "Kraj", "Kraj")>
    Public Property Kraj() As String
        Get
            Return _kraj
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Kraj", _kraj, value)
        End Set
    End Property

    Private _krajKod As String
    ''' <summary>
    ''' The code column is limited to 3 characters, so longer codes do not fit.
    ''' </summary>
    <Size(3)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tKraj), "FwDataRes", "KrajKod", "Kód kraja")>
    Public Property KrajKod() As String
        Get
            Return _krajKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue("KrajKod", _krajKod, value)
        End Set
    End Property

    ''' <summary>
    ''' Neither date property carries a Size or ShowInGrid attribute, unlike the three text columns.
    ''' </summary>
    Private _krajPlatiOD As Date
    <DXDisplayName(GetType(tKraj), "FwDataRes", "KrajPlatiOD", "KrajPlatiOD")>
    Public Property KrajPlatiOD() As Date
        Get
            Return _krajPlatiOD
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("KrajPlatiOD", _krajPlatiOD, value)
        End Set
    End Property

    Private _krajPlatiDO As Date
    <DXDisplayName(GetType(tKraj), "FwDataRes", "KrajPlatiDO", "KrajPlatiDO")>
    Public Property KrajPlatiDO() As Date
        Get
            Return _krajPlatiDO
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("KrajPlatiDO", _krajPlatiDO, value)
        End Set
    End Property

    Private _krajPoznamka As String
    ''' <summary>
    ''' Limited to 10 characters and visible in grids; its fallback caption differs from the
    ''' property name.
    ''' </summary>
    <Size(10)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tKraj), "FwDataRes", "KrajPoznamka", "Skratka")>
    Public Property KrajPoznamka() As String
        Get
            Return _krajPoznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("KrajPoznamka", _krajPoznamka, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKraj), "FwDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the region's name, so a region whose Kraj is Nothing logs Nothing.
            Return Kraj
        End Get
    End Property

End Class
