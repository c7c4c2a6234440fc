''' <summary>
''' A grid panel for tDruhUctDokladu records. Export and import go through SpolFunES, with the
''' record type passed in. Rows whose Neplatny flag is true are drawn struck through. A nested
''' toolbar check helper swaps the selection criterion on that flag.
''' </summary>
Public Class uPanelGridDruhUctDokladu
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public Overrides Property ExportImport As Boolean = True

    Public VyberNeplatni As VyberNeplatniHelper

    Public Overrides Sub PoInit()
        ' The helper is built before the base PoInit runs, so it is in place by the time the base
        ' initialization finishes.
        VyberNeplatni = New VyberNeplatniHelper(Me, BarEditItemNeplatne)
        MyBase.PoInit()
    End Sub

    Public Overrides Sub ExportDoSuboru()

        SpolFunES.ExportDoSuboru(GetType(Data.tDruhUctDokladu), Me)

    End Sub

    Public Overrides Sub ImportZoSuboru()

        SpolFunES.ImportZoSuboru(GetType(Data.tDruhUctDokladu), Me)

    End Sub

    Public Overrides Sub SetRowStyle()

        ZvyraznitNeplatneTypy()

        MyBase.SetRowStyle()

    End Sub

    Public Sub ZvyraznitNeplatneTypy()

        Dim Criteria As String = String.Format("[{0}]=True", NameOf(EcoSun.Data.tDruhUctDokladu.Neplatny))

        ' SetRowStyle can run more than once, so this check stops the same strikeout condition
        ' from piling up in the view.
        If UzJeConditionExpresion(Criteria) Then
            Exit Sub
        End If

        Dim sfc As New DevExpress.XtraGrid.StyleFormatCondition()
        sfc.Expression = Criteria
        sfc.ApplyToRow = True
        sfc.Appearance.FontStyleDelta = Drawing.FontStyle.Strikeout
        sfc.Appearance.Options.UseFont = True
        sfc.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        GridView.FormatConditions.Add(sfc)

    End Sub

    Public Class VyberNeplatniHelper
        Inherits ObneDor.Fw.Win.ToolbarCheckEditHelper
        Public Sub New(lPanel As ObneDor.Fw.Win.uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)

        End Sub
        Public Overrides Sub NastavCriteria(check As Boolean)
            MyBase.NastavCriteria(check)
            ' When the box is checked, the criterion is cleared, so invalid types stay visible;
            ' when unchecked, a parameterized Neplatny criterion is used.
            If check Then
                Me.CriteriaVyber = Nothing
            Else
                Me.CriteriaVyber =
                                 DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                 String.Format("{0}=?", NameOf(EcoSun.Data.tDruhUctDokladu.Neplatny)), False)
            End If
        End Sub

    End Class

End Class
