Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
''' Sablona pre email
''' </summary>
<Aplikacia(eAplikaciaTyp.Mail)>
<NazovTabulky("Email", "Emaily")>
Public Class tEmail
    Inherits XpoEcoSun

    ''' <summary>
    ''' The XPDelayedProperty holders load the note columns only on first read, so listing e-mails
    ''' does not fetch the large text.
    ''' </summary>
    Dim PoznamkaData As New DevExpress.Xpo.XPDelayedProperty
    Dim PoznamkaDataText As New DevExpress.Xpo.XPDelayedProperty
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' listek, Prilohy and zoznampriloh are NonPersistent. They are never stored and are Nothing
    ''' when the record is loaded again.
    ''' </summary>
    Private _lListek As List(Of String)
    ''' <summary>
    ''' zoznam Komu pre viacere mailove adresy
    ''' </summary>
    ''' <remarks></remarks>
    <NonPersistent()>
    Public Property listek As List(Of String)
        Get
            Return Me._lListek
        End Get
        Set(ByVal value As List(Of String))
            Me._lListek = value
        End Set
    End Property

	''' <summary>
	''' O aký formát mailu ide
	''' </summary>
	''' <remarks></remarks>
	Public Property formatMailu As eMailyFormatTela

	''' <summary>
	''' Zoznam priloh
	''' </summary>
	''' <remarks></remarks>
	<NonPersistent()>
	Public Property Prilohy() As List(Of IO.FileInfo)

	''' <summary>
	''' Privatna premmena pre ulozenie Predmetuu
	''' </summary>
	''' <remarks></remarks>
	Private _Predmet As String
    ''' <summary>
    ''' Mail Predmet
    ''' </summary>
    ''' <remarks></remarks>
    <Size(200)>
    <DXDisplayName(GetType(tEmail), "EcoSunDataRes", "Predmet", "Predmet")>
    Public Property Predmet() As String
        Get
            Return Me._Predmet
        End Get
        Set(ByVal value As String)
            ' The subject column holds at most 200 characters. The subject is also the log label.
            SetPropertyValue(Of String)("Predmet", Me._Predmet, value)
        End Set
    End Property

	''' <summary>
	''' Privatna premmena pre ulozenie Komu
	''' </summary>
	''' <remarks></remarks>
	Private _Komu As String
    ''' <summary>
    ''' Mail Komu
    ''' </summary>
    ''' <remarks></remarks>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tEmail), "EcoSunDataRes", "Komu", "Komu")>
    Public Property Komu() As String
        Get
            Return Me._Komu
        End Get
        Set(ByVal value As String)
            ' Komu, KopiaEmail and Skryte are unlimited-size columns, so one string can carry
            ' several addresses.
            SetPropertyValue(Of String)("Komu", Me._Komu, value)
        End Set
    End Property

	''' <summary>
	''' zoznam priloh v poli
	''' </summary>
	''' <remarks></remarks>
	<NonPersistent()>
	Public Property zoznampriloh() As IO.FileInfo()

	''' <summary>
	''' Privatna premmena pre ulozenie kopiaEmail
	''' </summary>
	''' <remarks></remarks>
	Private _KopiaEmail As String
    ''' <summary>
    ''' Mail KopiaEmail
    ''' </summary>
    ''' <remarks></remarks>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tEmail), "EcoSunDataRes", "KopiaEmail", "Kopia")>
    Public Property KopiaEmail() As String
        Get
            Return Me._KopiaEmail
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KopiaEmail", Me._KopiaEmail, value)
        End Set
    End Property

	''' <summary>
	''' Privatna premmena pre ulozenie Skryte
	''' </summary>
	''' <remarks></remarks>
	Private _Skryte As String
    ''' <summary>
    ''' Mail Skryte
    ''' </summary>
    ''' <remarks></remarks>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tEmail), "EcoSunDataRes", "Skryte", "Skryte")>
    Public Property Skryte() As String
        Get
            Return Me._Skryte
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Skryte", Me._Skryte, value)
        End Set
    End Property


    <DXDisplayName(GetType(tEmail), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Predmet
        End Get
    End Property

    ''' <summary>
    ''' Delayed names the XPDelayedProperty field that backs this property, so the attribute text
    ''' and the field name must change together.
    ''' </summary>
    <Delayed("PoznamkaData")>
    <Size(SizeAttribute.Unlimited)>
    <RtfObsah()>
    <DXDisplayName(GetType(tEmail), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka() As String
        Get
            Return CStr(PoznamkaData.Value)
        End Get
        Set(ByVal value As String)
            PoznamkaData.Value = value
            ' The value is also handed to SetRtfText under the PoznamkaText name, so the text
            ' column follows every change. Setting PoznamkaText directly leaves Poznamka
            ' untouched.
            SetRtfText("PoznamkaText", value)
        End Set
    End Property

    <Delayed("PoznamkaDataText")>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tEmail), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText() As String
        Get
            Return CStr(PoznamkaDataText.Value)
        End Get
        Set(ByVal value As String)
            PoznamkaDataText.Value = value
        End Set
    End Property

End Class
