Imports ObneDor.Fw.base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Late-payment penalty on a receivable, calculated from how long ZdrojoveSaldo was overdue as of
''' KDatumu.
''' </summary>
Public Class tSaldoPenale
    Inherits XpoEcoSun

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub ' New

    <DevExpress.Xpo.Association("SaldoPenale-Saldo")> Public Property Saldo As tSaldo
    <DevExpress.Xpo.Association("SaldoPenale-ZdrojoveSaldo")> Public Property ZdrojoveSaldo As tSaldo

    Public Property DatumVytvorenia As Date
    Public Property KDatumu As Date
    <Browsable(False)> Public Property PocetDniVypoctu As Integer?

    ''' <summary>
    ''' A stored PocetDniVypoctu always wins. Without it, ZdrojoveSaldo must be set. When
    ''' ObrarelCentrala is set, 14 days are subtracted and the result is floored at 0. For example, 30
    ''' days overdue gives 16 and 10 days gives 0. Otherwise the raw days are used, which can be
    ''' negative.
    ''' </summary>
    Public ReadOnly Property DniOmeskania As Integer
        Get
            Return If(Me.PocetDniVypoctu.HasValue,
                      Me.PocetDniVypoctu.Value,
                      If(Me.AplikaciaDataEcoSun.SpolocneAppData.ObrarelCentrala,
                         If((KDatumu - Me.ZdrojoveSaldo.DatumSplatnosti).Days - 14 < 0, 0, (KDatumu - Me.ZdrojoveSaldo.DatumSplatnosti).Days - 14),
                         (KDatumu - Me.ZdrojoveSaldo.DatumSplatnosti).Days))
        End Get
    End Property

    Public Property SposobPenalizacie As eSposobPenalizacieSaldo
    Public Property ZCiastky As Decimal
    Public Property Penale As Decimal
    Public Property PercentoPenale As Decimal

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
