' Stores FTP connection settings as an XPO record and checks them with their own rule set. The
' constructor builds a tPripojenieFTPValidator from the session's application data, registers it
' through ValidatorGlobal and passes it to InitValidator, so each record gets its rules when it is
' created. The validator's Init adds four nested rules, each tied to one property through
' PropertyName. Each rule resets its message and severity before it checks. The Port rule also
' supplies 21 as the default port.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<NazovTabulky("FTP pripojenie", "FTp pripojenia")>
<Aplikacia(eAplikaciaTyp.SunStd)>
Public Class tPripojenieFTP
    Inherits XPObjectObneDor

    ''' <summary>
    ''' Shared form types for all FTP connection records; NonPersistent keeps XPO from mapping them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

        ' The session must be a UnitOfWorkSun, otherwise CType throws InvalidCastException before
        ' any validator exists. The validator returned by PridajValidator is the one that
        ' InitValidator receives next.
        Dim Validator = ValidatorGlobal.PridajValidator(New tPripojenieFTPValidator(CType(session, UnitOfWorkSun).AplikaciaData))
        InitValidator(Validator)
    End Sub

    ''' <summary>
    ''' The WinScpKey rule reads this value and only applies when it is WinSCP.
    ''' </summary>
    Private _typ As PrenosFTP.eTypPripojenia
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tPripojenieFTP), "FwDataRes", "Typ", "Typ pripojenia")>
    Public Property Typ() As PrenosFTP.eTypPripojenia
        Get
            Return _typ
        End Get
        Set(ByVal value As PrenosFTP.eTypPripojenia)
            SetPropertyValue("Typ", _typ, value)
        End Set
    End Property

    Private _nazov As String
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tPripojenieFTP), "FwDataRes", "Nazov", "Názov pripojenia")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property

    Private _server As String
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tPripojenieFTP), "FwDataRes", "Server", "FTP adresa")>
    Public Property Server() As String
        Get
            Return _server
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Server", _server, value)
        End Set
    End Property

    Private _port As Integer
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tPripojenieFTP), "FwDataRes", "Port", "Port")>
    Public Property Port() As Integer
        Get
            Return _port
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Port", _port, value)
        End Set
    End Property

    Private _uzivatel As String
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tPripojenieFTP), "FwDataRes", "Uzivatel", "Užívateľ")>
    Public Property Uzivatel() As String
        Get
            Return _uzivatel
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Uzivatel", _uzivatel, value)
        End Set
    End Property

    Private _heslo As String
    ''' <summary>
    ''' The password is marked InGrid.Never, while the user name and the other connection options
    ''' are only Hidden.
    ''' </summary>
    <ShowInGrid(InGrid.Never)>
    <DXDisplayName(GetType(tPripojenieFTP), "FwDataRes", "Heslo", "Heslo")>
    Public Property Heslo() As String
        Get
            Return _heslo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Heslo", _heslo, value)
        End Set
    End Property

    Private _pasivne As Boolean
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tPripojenieFTP), "FwDataRes", "Pasivne", "Pasívny režim")>
    Public Property Pasivne() As Boolean
        Get
            Return _pasivne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Pasivne", _pasivne, value)
        End Set
    End Property

    Private _ssl As Boolean
    ''' <summary>
    ''' When Typ is WinSCP, turning this on makes WinScpKey mandatory for validation.
    ''' </summary>
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tPripojenieFTP), "FwDataRes", "Ssl", "SSL režim")>
    Public Property Ssl() As Boolean
        Get
            Return _ssl
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Ssl", _ssl, value)
        End Set
    End Property

    Private _adresar As String
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tPripojenieFTP), "FwDataRes", "Adresar", "FTP adresár")>
    Public Property Adresar() As String
        Get
            Return _adresar
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Adresar", _adresar, value)
        End Set
    End Property

    Private _winScpKey As String
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tPripojenieFTP), "FwDataRes", "WinScpKey", "WinSCP SSL key")>
    Public Property WinScpKey() As String
        Get
            Return _winScpKey
        End Get
        Set(ByVal value As String)
            SetPropertyValue("WinScpKey", _winScpKey, value)
        End Set
    End Property

    ''' <summary>
    ''' The connection's name serves as its log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class

''' <summary>
''' Every rule casts the object it checks to tPripojenieFTP, so this rule set only works for that
''' class; any other object makes CType throw.
''' </summary>
Public Class tPripojenieFTPValidator
    Inherits ValidatorBase

    Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New()
        ' The application data comes from the owning record's session and is kept in the inherited
        ' oAplikaciaData field.
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        ' Base initialisation runs first. The rules are then added in this order: name, server,
        ' port, WinSCP key.
        MyBase.Init()
        PridajPravidlo(New ValidaciaNazov(), Me)
        PridajPravidlo(New ValidaciaServer(), Me)
        PridajPravidlo(New ValidaciaPort(), Me)
        PridajPravidlo(New ValidaciaWinScpKey(), Me)
    End Sub

    ''' <summary>
    ''' Fails when Nazov is empty as judged by the IsEmpty extension, and reports a Critical error
    ''' against the Nazov property.
    ''' </summary>
    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Názov FTP pripojenia musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Called on every run so that the message and the Critical type are set whenever False
            ' is returned.
            NastavDefaultChybu()
            Dim oBusObj As tPripojenieFTP = CType(BussinessObjekt, tPripojenieFTP)
            If oBusObj.Nazov.IsEmpty Then
                Return False
            End If
            Return True
        End Function

    End Class

    ''' <summary>
    ''' Same pattern as ValidaciaNazov, applied to the Server property.
    ''' </summary>
    Public Class ValidaciaServer
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "Server"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Adresa FTP servera musí byť zadaná"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oBusObj As tPripojenieFTP = CType(BussinessObjekt, tPripojenieFTP)
            If oBusObj.Server.IsEmpty Then
                Return False
            End If
            Return True
        End Function

    End Class

    Public Class ValidaciaPort
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "Port"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Port musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' The base default runs first, then Port is set to 21. That value passes ValidaciaPort,
        ''' because only 0 fails it.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(ByVal Objekt As XPObjectObneDor)
            MyBase.NastavDefaultHodnotu(Objekt)
            Dim oBusObj As tPripojenieFTP = CType(Objekt, tPripojenieFTP)
            oBusObj.Port = 21
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oBusObj As tPripojenieFTP = CType(BussinessObjekt, tPripojenieFTP)
            ' Only 0 counts as missing; any other integer passes this check.
            If oBusObj.Port = 0 Then
                Return False
            End If
            Return True
        End Function

    End Class

    Public Class ValidaciaWinScpKey
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "WinScpKey"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "SSH Key musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oBusObj As tPripojenieFTP = CType(BussinessObjekt, tPripojenieFTP)
            ' The key is required in only one combination. For example, Typ = WinSCP, Ssl = True
            ' and an empty WinScpKey gives False. With Ssl = False or any other Typ the rule
            ' passes whatever the key holds, and AndAlso stops before WinScpKey is even read.
            If (oBusObj.Typ = PrenosFTP.eTypPripojenia.WinSCP) AndAlso oBusObj.Ssl AndAlso oBusObj.WinScpKey.IsEmpty Then
                Return False
            End If
            Return True
        End Function

    End Class

End Class
