' Maps a tOkres code-list record with a name, a three-character code, two validity dates and a
' short note, each stored through SetPropertyValue. tObce references these records and appends the
' Okres text inside its NazovObceID alias. LogString here returns that same text for log entries.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports System.ComponentModel
<Aplikacia(eAplikaciaTyp.CommonDataBase)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("Okres", "Okresy")>
Public Class tOkres
    Inherits XPObjectObneDor

    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _okres As String
    ''' <summary>
    ''' Okres is capped at 30 characters, and it is the text tObce appends after ' - ' in
    ''' NazovObceID.
    ''' </summary>
    <Size(30)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tOkres), "FwDataRes", NameOf(Okres), "Okres")>
    Public Property Okres() As String
        Get
            Return _okres
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Okres), _okres, value)
        End Set
    End Property

    Private _okresKod As String
    <Size(3)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tOkres), "FwDataRes", NameOf(OkresKod), "Kód okresu")>
    Public Property OkresKod() As String
        Get
            Return _okresKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(OkresKod), _okresKod, value)
        End Set
    End Property

    ''' <summary>
    ''' Both validity bounds are non-nullable Date values, so an unset bound reads as Date.MinValue
    ''' rather than Nothing. The class does not check the order of OkresPlatiOD against
    ''' OkresPlatiDO.
    ''' </summary>
    Private _okresPlatiOD As Date
    <DXDisplayName(GetType(tOkres), "FwDataRes", NameOf(OkresPlatiOD), "OkresPlatiOD")>
    Public Property OkresPlatiOD() As Date
        Get
            Return _okresPlatiOD
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(OkresPlatiOD), _okresPlatiOD, value)
        End Set
    End Property

    Private _okresPlatiDO As Date
    <DXDisplayName(GetType(tOkres), "FwDataRes", NameOf(OkresPlatiDO), "OkresPlatiDO")>
    Public Property OkresPlatiDO() As Date
        Get
            Return _okresPlatiDO
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(OkresPlatiDO), _okresPlatiDO, value)
        End Set
    End Property

    Private _okresPoznamka As String
    ''' <summary>
    ''' Stored as OkresPoznamka and limited to 10 characters, but the UI caption defaults to
    ''' "Skratka".
    ''' </summary>
    <Size(10)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tOkres), "FwDataRes", NameOf(OkresPoznamka), "Skratka")>
    Public Property OkresPoznamka() As String
        Get
            Return _okresPoznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(OkresPoznamka), _okresPoznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns the Okres text, which is Nothing while that property is unset.
    ''' </summary>
    <DXDisplayName(GetType(tOkres), "FwDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Okres
        End Get
    End Property

End Class
