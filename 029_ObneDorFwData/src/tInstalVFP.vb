' Persisted installation record for the WindowServices application, holding a data path, a VAT
' number, a company name and ID, a city, a street, a postcode, a name and an Ico. It is marked as
' a code-list table. All properties are plain stored values that use the same change-notifying
' setter, and LogString identifies a row by Nazov.
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("InstalVFP", "InstalVFP")>
<Aplikacia(Base.eAplikaciaTyp.WindowServices)>
Public Class tInstalVFP
    Inherits XPObjectObneDor

    Private _nazFirma As String
    Private _iDFIRMA As String
    Private _cestaVFP As String
    Private _pSC As String
    Private _ulica As String
    Private _mesto As String
    Private _iCDPH As String
    Private _Nazov As String
    Private _Ico As String

    ''' <summary>
    ''' The only constructor takes a UnitOfWorkSun, not a general Session.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Each address and identification string declared with Size(100) holds at most 100 characters.
    ''' </summary>
    <Size(100)>
    Public Property CestaVFP As String
        Get
            Return _cestaVFP
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CestaVFP), _cestaVFP, value)
        End Set
    End Property

    <Size(100)>
    Public Property ICDPH As String
        Get
            Return _iCDPH
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ICDPH), _iCDPH, value)
        End Set
    End Property

    <Size(100)>
    Public Property NazFirma As String
        Get
            Return _nazFirma
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NazFirma), _nazFirma, value)
        End Set
    End Property

    <Size(100)>
    Public Property IDFIRMA As String
        Get
            Return _iDFIRMA
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(IDFIRMA), _iDFIRMA, value)
        End Set
    End Property

    <Size(100)>
    Public Property Mesto As String
        Get
            Return _mesto
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Mesto), _mesto, value)
        End Set
    End Property

    <Size(100)>
    Public Property Ulica As String
        Get
            Return _ulica
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Ulica), _ulica, value)
        End Set
    End Property

    <Size(100)>
    Public Property PSC As String
        Get
            Return _pSC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PSC), _pSC, value)
        End Set
    End Property

    ''' <summary>
    ''' Nazov and Ico carry no Size attribute, so XPO uses its default length of 100 for them.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tFirmaVFP), "FwDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _Nazov, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tFirmaVFP), "FwDataRes", "Ico", "Ico")>
    Public Property Ico As String
        Get
            Return _Ico
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Ico), _Ico, value)
        End Set
    End Property



    <System.ComponentModel.DXDisplayName(GetType(tFirmaVFP), "FwDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Nazov directly, which is Nothing while no name has been set.
            Return Me.Nazov
        End Get
    End Property



End Class
