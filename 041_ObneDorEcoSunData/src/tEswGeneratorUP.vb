' Stores one yearly record of a quarterly UP invoicing run: the quarter, description, issue and
' due dates, document type and net amount. Two computed collections hang off it. Programy picks
' the registered software of that quarter that is due an update, and Faktury returns the invoices
' whose GeneratorFaOid points back to this record. Both collections are built anew on every read.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Esw), TypTabulky(TypTabulkyAttribute.Ciselnik.BezEditacie), NazovTabulky("EvidovanySW", "EvidovanySW")>
Public Class tEswGeneratorUP
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Not mapped to the database. It holds the form type assigned to this class.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type


    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _kvartal As eEswKvartal
    ''' <summary>
    ''' Kvartal
    ''' </summary>
    Public Property Kvartal() As eEswKvartal
        Get
            Return _kvartal
        End Get
        Set(ByVal value As eEswKvartal)
            ' SetPropertyValue stores the new value and raises the change notification that XPO
            ' uses for tracking.
            SetPropertyValue(NameOf(Kvartal), _kvartal, value)
        End Set
    End Property

    Private _popis As String
    ''' <summary>
    ''' Popis faktúry
    ''' </summary>
    <Size(100)>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    Private _datumVystavenia As Date
    ''' <summary>
    ''' Dátum vystavenia faktúry
    ''' </summary>
    Public Property DatumVystavenia() As Date
        Get
            Return _datumVystavenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumVystavenia), _datumVystavenia, value)
        End Set
    End Property

    Private _splatnost As Date
    ''' <summary>
    ''' Dátum splatnosti faktúry
    ''' </summary>
    Public Property Splatnost() As Date
        Get
            Return _splatnost
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(Splatnost), _splatnost, value)
        End Set
    End Property

    Private _typDokladu As tDokladTyp
    Public Property TypDokladu() As tDokladTyp
        Get
            Return _typDokladu
        End Get
        Set(ByVal value As tDokladTyp)
            SetPropertyValue(NameOf(TypDokladu), _typDokladu, value)
        End Set
    End Property

    Private _sumaBezDph As Decimal
    ''' <summary>
    ''' Suma bez DPH
    ''' </summary>
    Public Property SumaBezDph() As Decimal
        Get
            Return _sumaBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(SumaBezDph), _sumaBezDph, value)
        End Set
    End Property

    ''' <summary>
    ''' The result depends on Kvartal and on the year of the current application data, read at the
    ''' moment of access.
    ''' </summary>
    Public ReadOnly Property Programy() As XPCollectionSun(Of tEvidovanySW)
        Get
            Dim datumObd As Date
            Dim Rok As Integer = Uow.AplikaciaData.Rok

            ' For year R, Q1 cuts off at 1 October of R-1, while Q2 and Q3 use 1 January of R. Any
            ' other quarter leaves datumObd at the Date default, so no acquisition date can fall
            ' before it.
            If Kvartal = eEswKvartal.Q1 Then
                datumObd = New Date(Rok - 1, 10, 1)
            ElseIf Kvartal = eEswKvartal.Q2 Then
                datumObd = New Date(Rok, 1, 1)
            ElseIf Kvartal = eEswKvartal.Q3 Then
                datumObd = New Date(Rok, 1, 1)
            End If

            ' Selects records of the same quarter that are not retired, have support on, are not
            ' excluded from UP generation and were acquired before the cutoff.
            Return New XPCollectionSun(Of tEvidovanySW)(Uow, CriteriaOperator.Parse("Kvartal=? and Vyradeny=? and Podpora=? and NegenerovatUP=? and DatumNadobudnutia<?", Kvartal, False, True, False, datumObd), New SortProperty() {})
        End Get
    End Property

    Public ReadOnly Property Faktury() As XPCollectionSun(Of tDokladVE)
        Get
            ' Invoices are linked to this run only through GeneratorFaOid, compared with this
            ' object's Oid.
            Return New XPCollectionSun(Of tDokladVE)(Uow, CriteriaOperator.Parse("GeneratorFaOid=?", Oid), New SortProperty() {})
        End Get
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return ""
        End Get
    End Property

End Class
