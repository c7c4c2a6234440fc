' Defines an in-memory row for printing a list of discounts, holding a label, a percentage, an
' amount and a flag that marks a summary row. TextPercento combines the trimmed Text with the
' percentage into one display label, and LogString gives nothing to log.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

''' <summary>
''' Marking the whole class NonPersistent keeps XPO from mapping it to a table, so rows exist only
''' for the session that builds them.
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.ObchodnyDom), AplikaciaAttribute(eAplikaciaTyp.EcoSUN), NonPersistent>
Public Class tZlavyPreTlac
    Inherits XPObjectObneDor

    Private _text As String
    Private _percento As Decimal
    Private _suma As Decimal
    Private _sumarnyRiadok As Boolean

    Public Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Public Property Text As String
        Get
            Return _text
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Text", _text, value)
        End Set
    End Property

    Public Property Percento As Decimal
        Get
            Return _percento
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Percento", _percento, value)
        End Set
    End Property

    Public Property Suma As Decimal
        Get
            Return _suma
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Suma", _suma, value)
        End Set
    End Property

    Public ReadOnly Property TextPercento As String
        Get
            Dim vysledok As String
            ' A zero percentage leaves only the trimmed text, for example " Zľava " becomes
            ' "Zľava", while 12.5 gives "Zľava 12.50%". The n2 format uses the current culture's
            ' decimal separator.
            If Percento = 0D Then
                vysledok = String.Format("{0}", Text.Trim())
            Else
                vysledok = String.Format("{0} {1:n2}%", Text.Trim(), Percento)
            End If
            Return vysledok
        End Get
    End Property

    Public Property SumarnyRiadok As Boolean
        Get
            Return _sumarnyRiadok
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SumarnyRiadok", _sumarnyRiadok, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returning an empty string gives these print rows no log text.
            Return String.Empty
        End Get
    End Property

End Class
