' Prints a report for the rows selected in a grid panel that comes from the print parameters. Tlac
' needs the base print step and PripravMainKolekciu to succeed, then builds a filter on the first
' selected row's Oid and passes it to PripravReport. ChcemPridatVlastne registers the same report
' name only for electronic items.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class TlacakOznamenieOOdbere
    Inherits TlacakEcoSun

    Dim panel As uPanelGridOVPFD

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' Tlac reads the selected rows from this panel.
        panel = lParamParEcoSun.Panel

        InitializeComponent()
    End Sub

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            If Me.PripravMainKolekciu(odkial) = True Then
                Dim zoznamoid As New List(Of Guid)

                ' Every selected row must be an XPObjectObneDor, or the cast fails.
                zoznamoid = panel.GridView.GetSelectedRows.Select(Function(r) DirectCast(panel.GridView.GetRow(r), XPObjectObneDor).Oid).ToList

                Dim reportpar As New ReportParObjEcoSun
                ' Only the first collected Oid reaches the filter, and First throws when no row is
                ' selected.
                reportpar.Pomcriteria = CriteriaOperator.Parse("Oid = ?", zoznamoid.First)

                Me.PripravReport("RPT_FENREVEL_OznamenieOOdbere", oTlacakTree.NodeNazov, Nothing, Nothing, reportpar, Nothing, False)

            End If
        End If

        ' True is returned even when the base call or the collection check fails.
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        If Me.oTlacakTree.TypStav = eTypStav.Electronic Then
            MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_OznamenieOOdbere")

        End If
    End Sub

    Public Overrides Function PripravMainKolekciu(odkial As Int32) As Boolean
        Dim i As Integer
        i = Me.oTlacakTree.ParentIndex

        ' The outcome depends on the parent index alone, and odkial is never read.
        Select Case i
            Case TlacakFormFENREVEL.eTlacakZoznam.OOdbere
                Return True

            Case Else
                Return False

        End Select
    End Function
End Class
End Namespace
