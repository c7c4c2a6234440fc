' Describes a communication port as a persistent record. Speed, data bits, parity and stop bits
' are held as enums, and an IP address and an IP port are kept as strings of up to 100 characters.
' Each setting is written through SetPropertyValue for XPO change tracking. ToString condenses the
' name and the four enum settings into one line, using GetParityShortcut for the parity letter.
' LogString identifies the record by its Name.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.GlobalnyModul), NazovTabulky("Port", "Porty")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.True), ZachovatPriCisteni(eZachovat.Vzdy)>
Public Class tPort
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared by all tPort instances and, being NonPersistent, not mapped to any column.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type

    Private _Name As String
    Private _Speed As eSpeed
    Private _DataBits As eDataBits
    Private _Parity As eParity
    Private _StopBits As eStopBits
    Private _ipAdresa As String
    Private _ipPort As String

    <DXDisplayName(GetType(tPort), "EcoSunDataRes", "Name", "Názov portu")>
    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Name), _Name, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPort), "EcoSunDataRes", "Speed", "Rýchlosť")>
    Public Property Speed As eSpeed
        Get
            Return _Speed
        End Get
        Set(value As eSpeed)
            SetPropertyValue(NameOf(Speed), _Speed, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPort), "EcoSunDataRes", "DataBits", "Údajové bity")>
    Public Property DataBits As eDataBits
        Get
            Return _DataBits
        End Get
        Set(value As eDataBits)
            SetPropertyValue(NameOf(DataBits), _DataBits, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPort), "EcoSunDataRes", "Parity", "Parita")>
    Public Property Parity As eParity
        Get
            Return _Parity
        End Get
        Set(value As eParity)
            SetPropertyValue(NameOf(Parity), _Parity, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPort), "EcoSunDataRes", "StopBits", "Stop bity")>
    Public Property StopBits As eStopBits
        Get
            Return _StopBits
        End Get
        Set(value As eStopBits)
            SetPropertyValue(NameOf(StopBits), _StopBits, value)
        End Set
    End Property

    <Size(100)>
    Public Property IpAdresa As String
        Get
            Return _ipAdresa
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(IpAdresa), _ipAdresa, value)
        End Set
    End Property

    <Size(100)>
    Public Property IpPort As String
        Get
            Return _ipPort
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(IpPort), _ipPort, value)
        End Set
    End Property

    ''' <summary>
    ''' Builds Name:speed,parity,databits,stopbits. Speed and data bits appear as the numeric values
    ''' of their enums, and stop bits as the text EnumHelper.GetDescription returns. For example, a
    ''' port named COM1 whose Speed converts to 9600, with Parna parity and DataBits converting to
    ''' 8, gives COM1:9600,e,8, followed by the stop-bit description.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim sVrat As String = String.Empty
        Dim stopb As String = EnumHelper.GetDescription(eParity.Medzera)

        sVrat = String.Format("{0}:{1},{2},{3},{4}", Me.Name, CInt(Me.Speed), GetParityShortcut(Me.Parity), CInt(Me.DataBits), EnumHelper.GetDescription(Me.StopBits, False))

        Return sVrat
    End Function

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Name
        End Get
    End Property

    ''' <summary>
    ''' Maps each eParity member to a one-letter code: Medzera gives s, Neparna o, Parna e, Ziadna n
    ''' and Znacka m. Any other value yields an empty string, which leaves an empty field between
    ''' the commas in ToString.
    ''' </summary>
    Private Function GetParityShortcut(parita As eParity) As String
        Dim sVrat As String = String.Empty

        Select Case parita
            Case eParity.Medzera
                sVrat = "s"
            Case eParity.Neparna
                sVrat = "o"
            Case eParity.Parna
                sVrat = "e"
            Case eParity.Ziadna
                sVrat = "n"
            Case eParity.Znacka
                sVrat = "m"
        End Select

        Return sVrat
    End Function

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
End Class
