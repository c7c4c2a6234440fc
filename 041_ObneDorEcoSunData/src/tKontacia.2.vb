' Defines a journal posting row for the double-entry and single-entry accounting applications. The
' row extends the shared journal base and links back to the document and line it came from: an
' invoice, a stock document, an invoice line, a cash-document line or a VAT record. The
' constructor registers the validator before any property is set. DajDPH returns the VAT amount of
' whichever source line is attached. A trailing group of auto-properties holds VAT-reduction and
' coefficient working values on the object, without change notification.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NonPersistent>
<Aplikacia(eAplikaciaTyp.PodvojneUctovnictvo)>
<Aplikacia(eAplikaciaTyp.JednoducheUctovnictvo)>
Partial Public Class tKontacia
    Inherits tDennikBase

#Region "Konstruktor"

    ''' <summary>
    ''' Builds the row in the given unit of work, then attaches a tKontaciaValidator registered
    ''' through ValidatorGlobal.PridajValidator, so validation is in place before callers fill the
    ''' row.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tKontaciaValidator))
    End Sub

#End Region

#Region "Properties"
    Private _druhDokladu As tDruhUctDokladu
    Private _cisloDokladu As Long
    Private _dokladFA As tDokladFS
    Private _dokladSkl As tDokladFS
    Private _polFS As tPolFS
    Private _PokladnicnyDokladPol As tPokladnicnyDokladPol
    Private _polDPH As tDph
    Private _PredkontaciaKod As String
    Private _Sklad As String

    ''' <summary>
    ''' Shadows the base member, so code typed as tDennikBase does not see this value directly; it
    ''' reaches it through IDruhDokladu below.
    ''' </summary>
    Public Shadows Property DruhDokladu As tDruhUctDokladu
        Get
            Return _druhDokladu
        End Get
        Set(ByVal Value As tDruhUctDokladu)
            SetPropertyValue("DruhDokladu", _druhDokladu, Value)
        End Set
    End Property

    ''' <summary>
    ''' Shadowed like DruhDokladu and exposed to base-typed callers through ICisloDokladu; the
    ''' attribute offers it as a lookup in DevExpress filter UIs.
    ''' </summary>
    <DevExpress.Utils.Filtering.FilterLookupAttribute()>
    Public Shadows Property CisloDokladu As Long
        Get
            Return _cisloDokladu
        End Get
        Set(ByVal Value As Long)
            SetPropertyValue("CisloDokladu", _cisloDokladu, Value)
        End Set
    End Property

    ''' <summary>
    ''' Overrides let base-class logic read the shadowing document number and type, not the hidden
    ''' base members.
    ''' </summary>
    Public Overrides ReadOnly Property ICisloDokladu As Long
        Get
            Return CisloDokladu
        End Get
    End Property

    Public Overrides ReadOnly Property IDruhDokladu As tDruhUctDokladu
        Get
            Return DruhDokladu
        End Get
    End Property

    ''' <summary>
    ''' True when either debit amount is nonzero; for example, MaDat 0 and MaDatCM 5 gives True, and
    ''' both 0 gives False.
    ''' </summary>
    Public ReadOnly Property StranaMD As Boolean
        Get
            Return MaDat <> 0 Or MaDatCM <> 0
        End Get
    End Property

    Public Property DokladFA As tDokladFS
        Get
            Return _dokladFA
        End Get
        Set(ByVal value As tDokladFS)
            SetPropertyValue("DokladFA", _dokladFA, value)
        End Set
    End Property

    Public Property DokladSkl As tDokladFS
        Get
            Return _dokladSkl
        End Get
        Set(ByVal value As tDokladFS)
            SetPropertyValue("DokladSkl", _dokladSkl, value)
        End Set
    End Property

    Public Property PolFS As tPolFS
        Get
            Return _polFS
        End Get
        Set(ByVal value As tPolFS)
            SetPropertyValue("PolFS", _polFS, value)
        End Set
    End Property

    Public Property PokladnicnyDokladPol As tPokladnicnyDokladPol
        Get
            Return _PokladnicnyDokladPol
        End Get
        Set(ByVal value As tPokladnicnyDokladPol)
            SetPropertyValue("PokladnicnyDokladPol", _PokladnicnyDokladPol, value)
        End Set
    End Property

    Public Property PolDPH As tDph
        Get
            Return _polDPH
        End Get
        Set(ByVal value As tDph)
            SetPropertyValue("PolDPH", _polDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' Carries an XPO size limit of 8 characters.
    ''' </summary>
    <Size(8)>
    Public Property PredkontaciaKod As String
        Get
            Return _PredkontaciaKod
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("PredkontaciaKod", _PredkontaciaKod, Value)
        End Set
    End Property

    ''' <summary>
    ''' Carries an XPO size limit of 20 characters.
    ''' </summary>
    <Size(20)>
    Public Property Sklad As String
        Get
            Return _Sklad
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Sklad", _Sklad, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Uses the invoice line first, passing its document's VAT calculation mode. Otherwise it uses
    ''' the cash-document line with its cash document's mode. If neither is set, the function ends
    ''' without Return, so it yields 0.
    ''' </summary>
    Public Function DajDPH() As Decimal
        If PolFS IsNot Nothing Then
            Return PolFS.DajDPH(PolFS.DokladFS.DphVypocet)
        Else
            If PokladnicnyDokladPol IsNot Nothing Then
                Return PokladnicnyDokladPol.DajDPH(PokladnicnyDokladPol.PokladnaDoklad.DphVypocet())
            End If
        End If
    End Function

    ''' <summary>
    ''' These auto-properties are plain fields without SetPropertyValue, so changes raise no
    ''' property notifications.
    ''' </summary>
    <NonPersistent>
    Public Property ManualnaKontaciaPol As tManualnaKontaciaPol
    <NonPersistent>
    Public Property ManualnyRiadokId As Guid
    <NonPersistent>
    Public Property PomernyOdpocet As Decimal

    <NonPersistent>
    Public Property PomernyOdpocetZaklad As Decimal

    <NonPersistent>
    Public Property DphKratenie As Decimal
    <NonPersistent>
    Public Property BezKrateniaZakladu As Boolean
    <NonPersistent>
    Public Property DphKoeficient As Decimal
    <NonPersistent>
    Public Property Koeficient As Boolean
    <NonPersistent>
    Public Property DphPlnenie As tDphPlnenie

    ''' <summary>
    ''' The VAT-base reduction values likewise exist only on the object in memory.
    ''' </summary>
    <NonPersistent>
    Public Property ZakladKratenie As Decimal
    <NonPersistent>
    Public Property KratenieAleboKoeficientDph As Boolean
    <NonPersistent>
    Public Property KratenieZakladuDPH As Boolean

End Class
