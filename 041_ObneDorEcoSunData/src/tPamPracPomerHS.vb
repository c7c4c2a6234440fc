' Stores one row that links an employment relationship (tPamPracovnyPomer) to a tHS entry,
' together with an hours figure and a percentage. Persistence comes from XPO through
' XpoEcoSunPlatnyOdDo. Every setter goes through SetPropertyValue, so XPO records the change and
' raises a property-changed notification before the object is saved.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<NazovTabulkyAttribute("Základná mzdová položka", "Základné mzdové položky")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Nie)>
<Aplikacia(eAplikaciaTyp.Pracovnik)>
Public Class tPamPracPomerHS
    Inherits XpoEcoSunPlatnyOdDo

    ''' <summary>
    ''' Shared and not stored: every instance sees the same form type, and XPO maps no column for
    ''' it.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _hsUvazok As tHS
    Private _pocetHodinNaHS As Decimal
    Private _percentoUvazkuNaHS As Decimal
    Private _pamPracovnyPomer As tPamPracovnyPomer

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Property HsUvazok As tHS
        Get
            Return _hsUvazok
        End Get
        Set(value As tHS)
            SetPropertyValue(Of tHS)("HsUvazok", _hsUvazok, value)
        End Set
    End Property

    Public Property PocetHodinNaHS As Decimal
        Get
            Return _pocetHodinNaHS
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PocetHodinNaHS", _pocetHodinNaHS, value)
        End Set
    End Property

    Public Property PercentoUvazkuNaHS As Decimal
        Get
            Return _percentoUvazkuNaHS
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PercentoUvazkuNaHS", _percentoUvazkuNaHS, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so this record adds no text wherever LogString is read.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Many-to-one end of the named association. The collection on tPamPracovnyPomer must use the
    ''' same association name, or XPO cannot pair the two ends.
    ''' </summary>
    <Association("PracPomer-HsPrerozdelenieUvazku", GetType(tPamPracovnyPomer))>
    <DXDisplayName(GetType(tPamPracPomerHS), "EcoSunDataRes", "PamPracovnyPomer", "PAM pracovný pomer")>
    Public Property PamPracovnyPomer As tPamPracovnyPomer
        Get
            Return _pamPracovnyPomer
        End Get
        Set(value As tPamPracovnyPomer)
            SetPropertyValue(Of tPamPracovnyPomer)("PamPracovnyPomer", _pamPracovnyPomer, value)
        End Set
    End Property

End Class
