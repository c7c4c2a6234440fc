' Part of the saldo grid panel that holds toolbar check-box helpers and an edit delegate.
' VyberAjVSplatnosti turns its check state into a grid filter on Omeskanie, while
' VyberNekontrolovatSumuHelper only forwards to the base helper.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win

Partial Public Class uPanelGridSaldo
    Inherits ObneDor.Fw.Win.uPanelGrid
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

    Public Class VyberAjVSplatnosti
        Inherits Fw.Win.ToolbarCheckEditHelper

        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub

        ''' <summary>
        ''' Without a SaldoHelper, unchecked yields Omeskanie &lt;&gt; 0, which hides rows whose
        ''' Omeskanie is zero, and checked clears the filter. With a SaldoHelper, the filter is
        ''' always cleared. Panel must be a uPanelGridSaldo, or the cast throws.
        ''' </summary>
        Public Overrides Sub NastavCriteria(ByVal check As Boolean)
            MyBase.NastavCriteria(check)
            If CType(Panel, uPanelGridSaldo).SaldoHelper Is Nothing Then
                If check Then
                    CriteriaVyber = Nothing
                Else
                    CriteriaVyber = CriteriaOperator.Parse(String.Format("{0}<>?", "Omeskanie"), 0)
                End If
            Else
                CriteriaVyber = Nothing
            End If
        End Sub
    End Class

    Public Class VyberNekontrolovatSumuHelper
        Inherits Fw.Win.ToolbarCheckEditHelper

        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub
    End Class

    Public Delegate Sub InvokeEdit(ByVal key As Integer)

End Class
