Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Pu
Imports DevExpress.XtraGrid.Columns

Namespace EcoSun.Win.Pu
Public Class uPanelGridInventarizaciaPoklade

    Public WithEvents repositoryCalcEditPocetKusov As New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Private stlpecPocetKusov As GridColumn


    Private Sub uPanelGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
            jePrezeraciMod = True
            BarHlavny.Visible = False
            ZakazEdit = True
            NechcemEditEnter = True
        End If
    End Sub

    ''' <summary>
    ''' Call only after the grid columns are created; the PocetKusov column must exist or the lookup
    ''' below returns nothing.
    ''' </summary>
    Public Sub InitColumns()
        If Not Systemove.IsDesignMode Then
            ' Editing must be on at view level, otherwise AllowEdit on PocetKusov has no effect.
            GridView.OptionsBehavior.Editable = True       'zase to skusim takto, ze to stiahne z wrapperu, ak to ako tak funguje, treba to nejak parametrizovat
            GridView.OptionsBehavior.ReadOnly = False      'zase to skusim takto, ze to stiahne z wrapperu, ak to ako tak funguje, treba to nejak parametrizovat
            ' Removing the buttons leaves a plain numeric field without the calculator dropdown.
            repositoryCalcEditPocetKusov.Buttons.Clear()
            GridControl.RepositoryItems.Add(repositoryCalcEditPocetKusov)

            '*************** Pouzijeme pre zreteľné odlíšenie poľa na zadávanie od ostatných polí ********************
            stlpecPocetKusov = GridView.Columns("PocetKusov")
            stlpecPocetKusov.ColumnEdit = repositoryCalcEditPocetKusov
            stlpecPocetKusov.OptionsColumn.AllowEdit = True
            stlpecPocetKusov.OptionsColumn.AllowMove = False
            stlpecPocetKusov.OptionsColumn.AllowShowHide = False
            stlpecPocetKusov.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
            stlpecPocetKusov.AppearanceCell.FontStyleDelta = FontStyle.Bold
            ' FontStyleDelta applies only when UseFont is set.
            stlpecPocetKusov.AppearanceHeader.Options.UseFont = True
            stlpecPocetKusov.AppearanceCell.Options.UseFont = True

            GridControl.Refresh()
        End If
    End Sub
End Class
End Namespace
