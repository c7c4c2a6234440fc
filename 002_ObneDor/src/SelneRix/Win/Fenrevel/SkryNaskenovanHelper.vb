' Provides a toolbar check item for a grid panel: checking it limits rows to those where Vydaj
' differs from MnozstvoScan, and unchecking clears that filter.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win


Namespace SelneRix.Win.Fenrevel
Public Class SkryNaskenovanHelper
    Inherits ToolbarCheckEditHelper

    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub


    Public Overrides Sub NastavCriteria(ByVal check As Boolean)

        MyBase.NastavCriteria(check)

        If check Then
            ' Compares the two columns with each other rather than with a constant value.
            CriteriaVyber = CriteriaOperator.Parse(String.Format("[{0}] <> [{1}]", "Vydaj", "MnozstvoScan"))
        Else
            Me.CriteriaVyber = Nothing
        End If

    End Sub


End Class
End Namespace
