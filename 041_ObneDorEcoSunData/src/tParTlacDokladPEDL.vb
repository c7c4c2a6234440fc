' Stores one persistent set of PEDL print options on the tParTlacDoklad base, with every option
' written through SetPropertyValue so that XPO change tracking covers it. The only logic is in
' TlacCenovaHladina. Its getter never returns eCenoveHladiny.Žiadna_cena and substitutes Cena_1,
' so callers always get Cena_1 or another concrete level, even when the stored value is
' Žiadna_cena.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.GlobalnyModul)> <NazovTabulky("ParTlacDokladPEDL", "ParTlacDokladPEDL")>
<ZachovatPriCisteni(eZachovat.Supermanager)> <TypTabulky(TypTabulkyAttribute.Ciselnik.True)>
Public Class tParTlacDokladPEDL
    Inherits tParTlacDoklad

    Private _tlacSumarMnozstva As Boolean
    Private _TlacNakupCeny As Boolean
    Private _TlacPredajCeny As Boolean
    Private _TlacCenovaHladina As eCenoveHladiny
    Private _TlacBezDphSDph As eBezDphSDPH
    Private _zapocitatAjNeskladovePolozky As Boolean

    Public Property TlacSumarMnozstva As Boolean
        Get
            Return _tlacSumarMnozstva
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TlacSumarMnozstva), _tlacSumarMnozstva, value)
        End Set
    End Property

    Public Property TlacNakupCeny As Boolean
        Get
            Return _TlacNakupCeny
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TlacNakupCeny), _TlacNakupCeny, value)
        End Set
    End Property

    Public Property TlacPredajCeny As Boolean
        Get
            Return _TlacPredajCeny
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TlacPredajCeny), _TlacPredajCeny, value)
        End Set
    End Property

    ''' <summary>
    ''' The read value and the stored value can differ. Setting Žiadna_cena stores it unchanged, but
    ''' reading it back yields Cena_1. SetPropertyValue compares against the raw field, not the
    ''' getter. So setting Cena_1 over a stored Žiadna_cena still counts as a change, even though
    ''' the getter showed Cena_1 both before and after.
    ''' </summary>
    Public Property TlacCenovaHladina As eCenoveHladiny
        Get
            If _TlacCenovaHladina = eCenoveHladiny.Žiadna_cena Then
                Return eCenoveHladiny.Cena_1
            Else
                Return _TlacCenovaHladina
            End If
        End Get
        Set(value As eCenoveHladiny)
            SetPropertyValue(NameOf(TlacCenovaHladina), _TlacCenovaHladina, value)
        End Set
    End Property

    Public Property TlacBezDphSDph As eBezDphSDPH
        Get
            Return _TlacBezDphSDph
        End Get
        Set(value As eBezDphSDPH)
            SetPropertyValue(NameOf(TlacBezDphSDph), _TlacBezDphSDph, value)
        End Set
    End Property

    Public Property ZapocitatAjNeskladovePolozky As Boolean
        Get
            Return _zapocitatAjNeskladovePolozky
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZapocitatAjNeskladovePolozky), _zapocitatAjNeskladovePolozky, value)
        End Set
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
