' Option Compare Text makes this file's VB string comparisons case-insensitive. The code narrows
' tDokladVE queries to the grid choice and turns the form's editors into plain values or Guid
' lists for the statistics queries. The date and text helpers read their editors directly. The Oid
' list helpers query tSklad or tDokladTyp through lUow. They return only the checked Oids when the
' matching check passes, otherwise every Oid.
Option Compare Text

Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Export
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Utils
Imports DevExpress.XtraPivotGrid.Summary
Imports DevExpress.XtraCharts
Imports System.Windows.Forms.DataVisualization
Imports DevExpress.Map
Imports DevExpress.XtraMap
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports Elcomm

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakStatistika
    Inherits TlacakEcoSun

    Private Function DajKartyFiltrovanePodlaVlastnehoVyberuZGridu(ByVal zaznamy As IQueryable(Of tDokladVE)) As IQueryable(Of tDokladVE)
        ' Any grid choice other than these three cases returns the query unchanged.
        Select Case DajZvolenyVyberZGridu()
            Case eAkeZaznamyGridu.aZoznamVybrate
                ' The focused or selected rows are cast to tDoklad, so rows of another type make
                ' the cast throw. Their Oids become a Contains filter.
                zaznamy = zaznamy.Where(Function(f) DajFocusedOrSelectedRows.Cast(Of tDoklad)().Select(Function(k) k.Oid).Contains(f.Oid))
            Case eAkeZaznamyGridu.aIdeOznaceneX
                zaznamy = zaznamy.Where(Function(f) f.OznacX = "X")
            Case eAkeZaznamyGridu.aIdeOznaceneOsobneUserom
                ' OznacVx is tested for Nothing before Contains, so records with no personal marks
                ' are excluded rather than failing.
                zaznamy = zaznamy.Where(Function(f) f.OznacVx IsNot Nothing AndAlso f.OznacVx.Contains(Uow.AplikaciaDataEcoSun.AktualnyUzivatel.Id))
        End Select
        Return zaznamy
    End Function

    Private Function DajZvolenyDatum() As Date
        ' CDate throws if EditValue is Nothing or not convertible. Taking .Date drops the time, so
        ' 14:30 on a day becomes midnight of that day.
        Return CDate(BDateEditDatum.EditValue).Date
    End Function

    Private Function DajZvolenyRozvoz() As String
        ' Nothing maps to an empty string, so callers always get a non-null String.
        If BTextEditRozvoz.EditValue Is Nothing Then
            Return String.Empty
        End If
        Return BTextEditRozvoz.EditValue.ToString
    End Function

    Private Function DajZvolenuLinku() As String
        If BTextEditLinka.EditValue Is Nothing Then
            Return String.Empty
        End If
        Return BTextEditLinka.EditValue.ToString
    End Function

    Private Function DajSuNejakeSkladyZvolene() As Boolean
        Dim checkedTypyName As List(Of Object) = CType(BCheckedComboBoxSklady.GetCheckedValues(True, False, False), List(Of Object))
        ' Only Nothing counts as no selection. An empty but non-null list counts as selected and
        ' leads DajZvoleneSkladyOid to return no Oids.
        Return checkedTypyName IsNot Nothing
    End Function
    Private Function DajSuNejakeSkladyZvolene1() As Boolean
        ' Always False, so DajZvoleneSkladyOid1 always takes the branch that returns every
        ' warehouse.
        Return False
    End Function

    Private Function DajSuNejakeTypyZvolene() As Boolean
        Dim checkedTypyName As List(Of Object) = CType(BCheckedComboBoxTypy.GetCheckedValues(True, False, False), List(Of Object))
        Return checkedTypyName IsNot Nothing
    End Function

    Private Function DajSuNejakeTypyZvolene1() As Boolean
        Return False
    End Function

    Private Function DajZvoleneSkladyOid() As List(Of Guid)
        If DajSuNejakeSkladyZvolene() Then
            ' Checked values are cast to Guid and matched against existing tSklad Oids, so checked
            ' values absent from the table are dropped.
            Return (From s As tSklad In New XPQuery(Of tSklad)(lUow)
                    Where CType(BCheckedComboBoxSklady.GetCheckedValues(True, False, False), List(Of Object)).Cast(Of Guid).Contains(s.Oid)
                    Select s.Oid).ToList
        End If
        ' With no selection, every warehouse Oid is returned.
        Return (From s As tSklad In New XPQuery(Of tSklad)(lUow)
                Select s.Oid).ToList
    End Function

    Private Function DajZvoleneSkladyOid1() As List(Of Guid)
        If DajSuNejakeSkladyZvolene1() Then
            Return (From s As tSklad In New XPQuery(Of tSklad)(lUow)
                    Where CType(BCheckedComboBoxSklady.GetCheckedValues(True, False, False), List(Of Object)).Cast(Of Guid).Contains(s.Oid)
                    Select s.Oid).ToList
        End If
        Return (From s As tSklad In New XPQuery(Of tSklad)(lUow)
                Select s.Oid).ToList
    End Function

    Private Function DajZvoleneTypyOid() As List(Of Guid)
        If DajSuNejakeTypyZvolene() Then
            ' Same pattern as the warehouses, applied to document types from BCheckedComboBoxTypy.
            Return (From s As tDokladTyp In New XPQuery(Of tDokladTyp)(lUow)
                    Where CType(BCheckedComboBoxTypy.GetCheckedValues(True, False, False), List(Of Object)).Cast(Of Guid).Contains(s.Oid)
                    Select s.Oid).ToList
        End If
        Return (From s As tDokladTyp In New XPQuery(Of tDokladTyp)(lUow)
                Select s.Oid).ToList
    End Function

End Class
End Namespace
