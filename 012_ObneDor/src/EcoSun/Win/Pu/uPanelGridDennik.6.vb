' Compares signed amounts for a match and supplies a toolbar filter that narrows journal rows to
' the chosen document kinds.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.ExtensionsWin
Imports ObneDor.Fw.Win.bGrid

Namespace EcoSun.Win.Pu


Partial Public Class uPanelGridDennik
    Inherits uPanelGrid


    ''' <summary>
    ''' Zero amounts never match; under eSrObma zdroj must equal ciel or the negated ciel2,
    ''' otherwise ciel2 or the negated ciel, e.g. eSrObma with zdroj 100, ciel2 -100 gives True.
    ''' </summary>
    Private Function Zhoda(ByVal zdroj As Decimal, ByVal ciel As Decimal, ByVal ciel2 As Decimal, ByVal lAgenda As eSaldoAgenda) As Boolean
        If lAgenda = eSaldoAgenda.eSrObma Then
            Return (zdroj = ciel And zdroj <> 0 And ciel <> 0) Or
                   (zdroj = ciel2 * -1 And zdroj <> 0 And ciel2 <> 0)
        Else
            Return (zdroj = ciel2 And zdroj <> 0 And ciel2 <> 0) Or
                   (zdroj = ciel * -1 And zdroj <> 0 And ciel <> 0)
        End If
    End Function



    Partial Public Class VyberDruhDokladuHelper : Inherits ToolbarCheckedComboHelper
        Protected Overrides Property PrazdnyText As String = "Všetky druhy dokladov"

        Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub


        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            ' Restricts rows to those whose document's kind Oid is among the checked keys.
            CriteriaVyber = New DevExpress.Data.Filtering.InOperator("DennikDoklad.DruhDokladu.Oid", VybraneKluce)
        End Sub


    End Class

End Class


End Namespace
