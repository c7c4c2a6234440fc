' Persists the configuration of one mobile application as an XPO record. It holds server web and
' LAN addresses, a WCF folder path, APK and settings.xml locations, feature switches, a version
' and a GCM key. Every setter writes through SetPropertyValue, so each change reaches the
' OnChanged override, which derives XmlAddress and ApkAddress from a newly set WcfAddress.
' FillWithGlobals copies addresses from a tNastaveniaGlobal record, and FillOldFields turns the
' folder paths into the four web and LAN URLs, so those URLs match the folders only after
' FillOldFields has run. Devices of the application are read through MobilneZariadenia, which
' queries tMobilneZariadenia by its oMobilnaAplikacia reference.
Imports ObneDor.Fw.Base

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
Imports System.ComponentModel
Imports System.IO

<Aplikacia(eAplikaciaTyp.Sluzobne)>
<NazovTabulky("Mobilná aplikácia", "Mobilné aplikácie")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
Public Class tMobilnaAplikacia
    Inherits XPObjectObneDor

    Private _rokWcfData As String
    Private _sledovatVtzPrehliadky As Boolean
    Private _UdrzbaZariadeni As Boolean
    Private _UdrzbaPripadov As Boolean
    Private _VytvaratVykazPrac As Boolean
    Private _dirSettings As String
    Private _relPathWCF As String
    Private _webUrlWcf As String
    Private _lanUrlWcf As String
    Private _apkConfigXML As String
    Private _webApkConfigXML As String
    Private _urlApk As String
    Private _WebUrlApk As String
    ''' <summary>
    ''' These Type slots belong to the whole class rather than to a record, and are never stored.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type

    ''' <summary>
    ''' XPO creates and loads records through this session constructor, and the object stays bound
    ''' to that session.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Private _gcmApiKey As String
    Private _zakazana As Boolean
    Private _verzia As Int32
    Private _Popis As String
    Private _serverWebAddress As String
    Private _serverLanAddress As String
    Private _wcfAddress As String
    Private _apkAddress As String
    Private _xmlAddress As String
    Private _modularita As Boolean
    Private _Nazov As String
    Private _mobilnaAplikacia As EnumMobilneAplikacie
    Private _DruhOs As EnumDruhMobilneAplikacie
    Private _apkNazov As String

    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Unlike the device class, which returns its IMEI, this class gives the base LogString
            ' an empty string.
            Return String.Empty
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis), _Popis, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(4) makes XPO create a four-character column for this value.
    ''' </summary>
    <Size(4)>
    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "RokWcfData", "Rok pre sprac.dat")>
    Public Property RokWcfData() As String
        Get
            Return _rokWcfData
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(RokWcfData), _rokWcfData, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "ServerWebAddress", "WEB adresa servera")>
    Public Property ServerWebAddress() As String
        Get
            Return _serverWebAddress
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ServerWebAddress), _serverWebAddress, value)
        End Set
    End Property
    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "ServerLanAddress", "LAN adresa servera")>
    Public Property ServerLanAddress() As String
        Get
            Return _serverLanAddress
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ServerLanAddress), _serverLanAddress, value)
        End Set
    End Property
    ''' <summary>
    ''' Setting this runs the WcfAddress branch of OnChanged, which may also fill XmlAddress and
    ''' ApkAddress. FillOldFields puts the last folder name of this path into every URL it builds.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "WcfAddress", "Adresa WCF služby")>
    Public Property WcfAddress() As String
        Get
            Return _wcfAddress
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(WcfAddress), _wcfAddress, value)
        End Set
    End Property
    ''' <summary>
    ''' FillOldFields strips WcfAddress plus a backslash from this path to get the URL segment. When
    ''' the path does not contain that prefix, nothing is stripped and the whole path, backslashes
    ''' included, goes into the URL.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "ApkAddress", "Adresa pre APK")>
    Public Property ApkAddress() As String
        Get
            Return _apkAddress
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ApkAddress), _apkAddress, value)
        End Set
    End Property
    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "XmlAddress", "Adresa pre settings.xml")>
    Public Property XmlAddress() As String
        Get
            Return _xmlAddress
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(XmlAddress), _xmlAddress, value)
        End Set
    End Property

    ''' <summary>
    ''' Written by FillOldFields from ServerWebAddress and cleared there whenever one of the three
    ''' folder paths is empty.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "WebUrlApk", "WEB URL Apk")>
    Public Property WebUrlApk() As String
        Get
            Return _WebUrlApk
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(WebUrlApk), _WebUrlApk, value)
        End Set
    End Property

    ''' <summary>
    ''' Same as WebUrlApk but built on ServerLanAddress.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "UrlApk", "LAN URL Apk")>
    Public Property UrlApk() As String
        Get
            Return _urlApk
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(UrlApk), _urlApk, value)
        End Set
    End Property

    ''' <summary>
    ''' Modularita and the four switches below carry no display-name attribute, and no logic in this
    ''' class reads them.
    ''' </summary>
    Public Property Modularita() As Boolean
        Get
            Return _modularita
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Modularita), _modularita, value)
        End Set
    End Property

    Public Property VytvaratVykazPrac() As Boolean
        Get
            Return _VytvaratVykazPrac
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VytvaratVykazPrac), _VytvaratVykazPrac, value)
        End Set
    End Property
    Public Property UdrzbaZariadeni() As Boolean
        Get
            Return _UdrzbaZariadeni
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(UdrzbaZariadeni), _UdrzbaZariadeni, value)
        End Set
    End Property

    Public Property UdrzbaPripadov() As Boolean
        Get
            Return _UdrzbaPripadov
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(UdrzbaPripadov), _UdrzbaPripadov, value)
        End Set
    End Property

    Public Property SledovatVtzPrehliadky() As Boolean
        Get
            Return _sledovatVtzPrehliadky
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(SledovatVtzPrehliadky), _sledovatVtzPrehliadky, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "DirSettings", "DirSettings.XML")>
    Public Property DirSettings() As String
        Get
            Return _dirSettings
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DirSettings), _dirSettings, value)
        End Set
    End Property
    ''' <summary>
    ''' Filled by FillOldFields from ServerLanAddress and XmlAddress. WebApkConfigXML below is the
    ''' same path built on ServerWebAddress.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "ApkConfigXML", "LAN Settings.XML")>
    Public Property ApkConfigXML() As String
        Get
            Return _apkConfigXML
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ApkConfigXML), _apkConfigXML, value)
        End Set
    End Property
    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "WebApkConfigXML", "WEB Settings.XML")>
    Public Property WebApkConfigXML() As String
        Get
            Return _webApkConfigXML
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(WebApkConfigXML), _webApkConfigXML, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "LanUrlWcf", "LanUrlWcf")>
    Public Property LanUrlWcf() As String
        Get
            Return _lanUrlWcf
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(LanUrlWcf), _lanUrlWcf, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "WebUrlWcf", "WebUrlWcf")>
    Public Property WebUrlWcf() As String
        Get
            Return _webUrlWcf
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(WebUrlWcf), _webUrlWcf, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "RelPathWCF", "RelPathWCF")>
    Public Property RelPathWCF() As String
        Get
            Return _relPathWCF
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(RelPathWCF), _relPathWCF, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _Nazov, value)
        End Set
    End Property
    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "MobilnaAplikacia", "Mobilná aplikácia ID")>
    Public Property MobilnaAplikacia() As EnumMobilneAplikacie
        Get
            Return _mobilnaAplikacia
        End Get
        Set(value As EnumMobilneAplikacie)
            SetPropertyValue(NameOf(MobilnaAplikacia), _mobilnaAplikacia, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "DruhOs", "Druh OS")>
    Public Property DruhOs() As EnumDruhMobilneAplikacie
        Get
            Return _DruhOs
        End Get
        Set(value As EnumDruhMobilneAplikacie)
            SetPropertyValue(NameOf(DruhOs), _DruhOs, value)
        End Set
    End Property
    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "Verzia", "Verzia")>
    Public Property Verzia() As Int32
        Get
            Return _verzia
        End Get
        Set(value As Int32)
            SetPropertyValue(NameOf(Verzia), _verzia, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "Zakazana", "Zakazaná")>
    Public Property Zakazana() As Boolean
        Get
            Return _zakazana
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Zakazana), _zakazana, value)
        End Set
    End Property
    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "GcmApiKey", "GcmApiKey")>
    Public Property GcmApiKey() As String
        Get
            Return _gcmApiKey
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(GcmApiKey), _gcmApiKey, value)
        End Set
    End Property

    Public Property ApkNazov() As String
        Get
            Return _apkNazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ApkNazov), _apkNazov, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilnaAplikacia), "FwDataRes", "MobilneZariadenia", "Mobilné zariadenia ")>
    Public ReadOnly Property MobilneZariadenia() As XPCollectionSun(Of tMobilneZariadenia)
        Get
            ' Builds a fresh collection on each read, filtered to devices whose oMobilnaAplikacia
            ' has this record's Oid. No association attribute links the two classes, so this
            ' criteria string must match the property name in tMobilneZariadenia.
            Dim res = New XPCollectionSun(Of tMobilneZariadenia)(Session, CriteriaOperator.Parse("oMobilnaAplikacia.Oid = ?", Oid))
            Return res
        End Get
    End Property

    ''' <summary>
    ''' SetPropertyValue calls this after each property change, passing the property name with the
    ''' old and new values.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' When the inherited AplikacnaLogikaVypnuta flag is set, the default paths below are
        ' skipped and only the base notification runs.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Return
        End If

        ' Defaults are filled only for a WcfAddress change while XmlAddress is still empty, and
        ' ApkAddress is filled only in that case too. Example: setting WcfAddress to C:\srv\Wcf
        ' with both empty gives XmlAddress C:\srv\Wcf and ApkAddress C:\srv\Wcf\Apk. Once
        ' XmlAddress has a value, later WcfAddress changes leave both paths as they are.
        If propertyName.Equals(NameOf(WcfAddress)) AndAlso String.IsNullOrEmpty(XmlAddress) Then
            If String.IsNullOrEmpty(XmlAddress) Then
                ' Assigning XmlAddress re-enters OnChanged under its own name, which does not
                ' match this branch, so the call does not recurse.
                XmlAddress = CStr(newValue)
            End If
            If String.IsNullOrEmpty(ApkAddress) Then
                ' The folder is joined with a literal backslash here, while FillWithGlobals joins
                ' the same folder with Path.Combine.
                ApkAddress = CStr(newValue) & "\Apk"
            End If
            EndEdit()
        End If

        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' Rebuilds the four download URLs from the folder paths. Nothing in this class calls it when
    ''' those paths change, so the URLs keep their old values until it is called.
    ''' </summary>
    Public Sub FillOldFields()
        ' All three paths must be non-empty; otherwise the else branch clears all four URLs rather
        ' than keeping the old ones.
        If Not String.IsNullOrEmpty(ApkAddress) AndAlso Not String.IsNullOrEmpty(WcfAddress) AndAlso Not String.IsNullOrEmpty(XmlAddress) Then
            ' Example: ApkAddress C:\srv\Wcf\Apk, WcfAddress C:\srv\Wcf and ApkNazov app.apk give
            ' part Apk/app.apk. A deeper folder such as Apk\sub keeps its inner backslash in the
            ' result.
            Dim part = If(ApkAddress.Equals(WcfAddress), "/" & ApkNazov, ApkAddress.Replace(WcfAddress & "\", String.Empty) & "/" & ApkNazov)
            ' DirectoryInfo.Name yields the last folder of WcfAddress. For C:\srv\Wcf that is Wcf,
            ' so WebUrlApk becomes ServerWebAddress followed by /Wcf/Apk/app.apk.
            WebUrlApk = ServerWebAddress & "/" & New DirectoryInfo(WcfAddress).Name & "/" & part
            UrlApk = ServerLanAddress & "/" & New DirectoryInfo(WcfAddress).Name & "/" & part
            ' Same rule for the settings file: an XmlAddress equal to WcfAddress gives just
            ' settings.xml, so ApkConfigXML becomes ServerLanAddress followed by
            ' /Wcf/settings.xml. A subfolder C:\srv\Wcf\Cfg gives Cfg/settings.xml.
            Dim part2 = If(XmlAddress.Equals(WcfAddress), "settings.xml", XmlAddress.Replace(WcfAddress & "\", String.Empty) & "/settings.xml")
            WebApkConfigXML = ServerWebAddress & "/" & New DirectoryInfo(WcfAddress).Name & "/" & part2
            ApkConfigXML = ServerLanAddress & "/" & New DirectoryInfo(WcfAddress).Name & "/" & part2
        Else
            WebUrlApk = String.Empty
            UrlApk = String.Empty
            WebApkConfigXML = String.Empty
            ApkConfigXML = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Copies the server addresses and WCF folder from global settings onto this record.
    ''' </summary>
    Public Sub FillWithGlobals(lGlobalneNastavenie As tNastaveniaGlobal, Optional lNastavitBezKontroly As Boolean = False)
        ' Copying happens only when all three address fields are still empty, or when
        ' lNastavitBezKontroly forces it. Otherwise values already entered on the record are kept.
        If (String.IsNullOrEmpty(ServerWebAddress) AndAlso String.IsNullOrEmpty(ServerLanAddress) AndAlso String.IsNullOrEmpty(WcfAddress)) OrElse lNastavitBezKontroly Then
            ServerWebAddress = lGlobalneNastavenie.ServerWebAddress
            ServerLanAddress = lGlobalneNastavenie.ServerLanAddress
            ' WcfAddress is assigned first, so OnChanged may fill an empty XmlAddress and
            ' ApkAddress; the next two lines then overwrite them with values taken from the global
            ' record.
            WcfAddress = lGlobalneNastavenie.WcfAddress
            ' ApkAddress changes only when the global WcfAddress is non-empty, whereas XmlAddress
            ' on the next line is overwritten even with an empty global value.
            If Not String.IsNullOrEmpty(lGlobalneNastavenie.WcfAddress) Then ApkAddress = Path.Combine(lGlobalneNastavenie.WcfAddress, "Apk")
            XmlAddress = lGlobalneNastavenie.WcfAddress
        End If
    End Sub
End Class
