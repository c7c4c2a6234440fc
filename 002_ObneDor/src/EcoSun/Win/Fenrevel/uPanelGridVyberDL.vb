' When the panel is initialised with import selection turned on, it shows an extra toolbar and
' attaches a checkbox helper that switches the grid's selection filter. The helper keeps the data
' source's fixed filter from when it was created. Checking the box clears the selection criteria,
' and unchecking it restores that kept filter.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel.Report
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelGridVyberDL
        Inherits uPanelGrid

        Public Overrides Sub PoInit()
            MyBase.PoInit()
            If VyberPreImportDL = True Then
                BarVyberDL.Visible = True
                lVyberVsetkyDL = New VyberVsetkyDL(Me, BarEditItemVsetkyDL)
            End If
        End Sub


        Public Class VyberVsetkyDL
            Inherits ToolbarCheckEditHelper
            Private OldCriteriaVyber As CriteriaOperator

            Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
                MyBase.New(lPanel, lBarEditItemVyber)
                ' This is read once, before any toggle, so unchecking always restores the filter
                ' in force at creation. The cast throws if the data source is not an
                ' XPServerCollectionSourceSun.
                OldCriteriaVyber = CType(Me.Panel.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria
            End Sub

            Public Overrides Sub NastavCriteria(check As Boolean)
                MyBase.NastavCriteria(check)
                If check = True Then
                    Me.CriteriaVyber = Nothing
                Else

                    Me.CriteriaVyber = OldCriteriaVyber
                End If
            End Sub
        End Class
    End Class
End Namespace
