' Shows records in a grid panel, colours each row from its Vyradeny, Podpora, KartaUpOid and
' CenaUP values, filters rows by a state chosen in a toolbar combo, and opens a bulk-change
' dialog. PoInit creates the combo helper held in VyberStavu before the base initialisation runs.
' ConnectPanelDataSource connects the base data source first and then applies the toolbar
' selection criteria. The nested helper fills the combo with keys 0 to 4, and NastavCriteria turns
' the chosen key into CriteriaVyber.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Win
Imports ObneDor.Utility.RawInput
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class uPanelGridEswModuly
    Inherits ObneDor.Fw.Win.uPanelGrid
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The helper is built only at run time, and before MyBase.PoInit, so VyberStavu is already set
    ''' when the base initialisation runs. The bulk-change button is shown in every mode except
    ''' Vyhladavanie.
    ''' </summary>
    Public Overrides Sub PoInit()

        If Not Systemove.IsDesignMode Then

            VyberStavu = New VyberEswStavHelper(Me, BarEditItemVyradeny)

            If Me.Rezim <> ePanelRezim.Vyhladavanie Then
                Me.BarButtonItemHromadnaZmena.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If

        End If

        MyBase.PoInit()

    End Sub
    Public Overrides Sub NastavKriteriaPreDataSource(ByVal lSource As DevExpress.Xpo.XPBaseCollection)
        MyBase.NastavKriteriaPreDataSource(lSource)
    End Sub
    Private Sub uPanelGridVyberRok_PoInitPanelu(PanelGrid As uPanelGrid) Handles Me.PoInitPanelu

    End Sub

    ''' <summary>
    ''' The base connection comes first so that the toolbar criteria are applied to the newly
    ''' connected panel.
    ''' </summary>
    Public Overrides Sub ConnectPanelDataSource(ByVal PanelGrid As uPanelGrid)

        MyBase.ConnectPanelDataSource(PanelGrid)
        Me.NastavCriteriaToolbarVyber()

    End Sub
    ''' <summary>
    ''' Adds three row-level rules after the base styles. Each rule is marked HighPriority, and they
    ''' are added in this order.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()

        Dim FormatConditionRule = New bStyleFormatConditionStatic

        FormatConditionRule = New bStyleFormatConditionStatic
        FormatConditionRule.Appearance.Options.HighPriority = True
        ' The parameters fill the placeholders, so a row whose KartaUpOid is Guid.Empty or whose
        ' CenaUP is 0 gets a yellow background. This matches the test used by the "Chybné" filter.
        FormatConditionRule.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? or {1} = ?", "KartaUpOid", "CenaUP"), Guid.Empty, 0).ToString
        FormatConditionRule.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        FormatConditionRule.Appearance.BackColor = Color.Yellow
        FormatConditionRule.Appearance.Options.UseBackColor = True
        FormatConditionRule.ApplyToRow = True
        MyBase.AddFormatCondition(FormatConditionRule)

        FormatConditionRule = New bStyleFormatConditionStatic
        FormatConditionRule.Appearance.Options.HighPriority = True
        ' Rows with Podpora = False and Vyradeny = False get red text.
        FormatConditionRule.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" {0} = ? and {1} = ?", "Podpora", "Vyradeny"), False, False).ToString
        FormatConditionRule.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        FormatConditionRule.Appearance.ForeColor = Color.Red
        FormatConditionRule.Appearance.Options.UseForeColor = True
        FormatConditionRule.ApplyToRow = True
        MyBase.AddFormatCondition(FormatConditionRule)

        FormatConditionRule = New bStyleFormatConditionStatic
        FormatConditionRule.Appearance.Options.HighPriority = True
        ' Rows with Vyradeny = True get slate-gray text. Because UseBackColor is False, this rule
        ' sets no background of its own.
        FormatConditionRule.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" {0} = ? ", "Vyradeny"), True).ToString
        FormatConditionRule.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        FormatConditionRule.Appearance.ForeColor = Color.SlateGray
        FormatConditionRule.Appearance.Options.UseForeColor = True
        FormatConditionRule.Appearance.Options.UseBackColor = False
        FormatConditionRule.ApplyToRow = True
        MyBase.AddFormatCondition(FormatConditionRule)

    End Sub

    Public Overrides Sub HromadnaZmena()


        ' The dialog is given this panel typed as the base grid panel. ShowDialog is modal and
        ' returns only after the dialog closes.
        Dim lPanel = CType(Me, ObneDor.Fw.Win.uPanelGrid)
        Dim f = New HromadnaZmenaData(lPanel)
        f.ShowDialog()

    End Sub

    Public VyberStavu As VyberEswStavHelper

    ''' <summary>
    ''' Reloads the grid rows by calling RefreshGrid.
    ''' </summary>
    Friend Sub obnovpanel()

        RefreshGrid()


    End Sub

    Public Class VyberEswStavHelper
        Inherits ObneDor.Fw.Win.ToolbarComboHelper

        Sub New(lPanel As uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)

        End Sub
        ''' <summary>
        ''' A combo entry whose ToString returns Nazov as its text. Kluc is the number that
        ''' NastavCriteria branches on.
        ''' </summary>
        Private Class UhradeneItem
            Inherits ObneDor.Fw.Win.ToolbarComboItem

            Public Nazov As String = String.Empty

            Public Overrides Function ToString() As String

                Return Nazov

            End Function

        End Class

        ''' <summary>
        ''' The item must be an UhradeneItem, or the cast fails. Key 0 clears the filter. Key 1
        ''' keeps rows that are not discarded. Key 2 keeps rows that are not discarded, have Podpora
        ''' True and have NegenerovatUP False. Key 3 keeps only discarded rows. Key 4 takes the key
        ''' 2 rows and keeps those with an empty KartaUpOid or a zero CenaUP. Any other key leaves
        ''' CriteriaVyber as the base call set it.
        ''' </summary>
        Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)

            If CInt(CType(lToolbarComboItem, UhradeneItem).Kluc) = 0 Then
                CriteriaVyber = Nothing
            ElseIf CInt(CType(lToolbarComboItem, UhradeneItem).Kluc) = 1 Then
                CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("Vyradeny=?", False)   '' neni vyradeny

            ElseIf CInt(CType(lToolbarComboItem, UhradeneItem).Kluc) = 2 Then
                CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("Vyradeny=? and Podpora=? and NegenerovatUP=?", False, True, False)  '' UP
            ElseIf CInt(CType(lToolbarComboItem, UhradeneItem).Kluc) = 3 Then
                CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("Vyradeny=?", True)  '' Vyradeny
            ElseIf CInt(CType(lToolbarComboItem, UhradeneItem).Kluc) = 4 Then
                CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("Vyradeny=? and Podpora=? and NegenerovatUP=? and (KartaUpOid = ? or CenaUP = ?)", False, True, False, Guid.Empty, 0)  '' chyba
            End If
        End Sub
        ''' <summary>
        ''' Adds the five entries after the base list is filled. Each Kluc here must match a branch
        ''' in NastavCriteria.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()


            Dim drPolozky As UhradeneItem

            '' vsetky
            Dim ldrPolozky = New UhradeneItem
            ldrPolozky.Nazov = "Všetky"
            ldrPolozky.Kluc = 0
            drPolozky = ldrPolozky
            Me.Zoznam.Add(drPolozky.Kluc, drPolozky)

            '' aktivne
            ldrPolozky = New UhradeneItem
            ldrPolozky.Nazov = "Aktívne"
            ldrPolozky.Kluc = 1
            drPolozky = ldrPolozky
            Me.Zoznam.Add(drPolozky.Kluc, drPolozky)

            '' UP
            ldrPolozky = New UhradeneItem
            ldrPolozky.Nazov = "UP"
            ldrPolozky.Kluc = 2
            drPolozky = ldrPolozky
            Me.Zoznam.Add(drPolozky.Kluc, drPolozky)

            '' Vyradene
            ldrPolozky = New UhradeneItem
            ldrPolozky.Nazov = "Vyradené"
            ldrPolozky.Kluc = 3
            drPolozky = ldrPolozky
            Me.Zoznam.Add(drPolozky.Kluc, drPolozky)

            '' chybne
            ldrPolozky = New UhradeneItem
            ' Key 4 matches the yellow-row condition, so this entry lists exactly the rows
            ' highlighted as faulty among the key 2 rows.
            ldrPolozky.Nazov = "Chybné"
            ldrPolozky.Kluc = 4
            drPolozky = ldrPolozky
            Me.Zoznam.Add(drPolozky.Kluc, drPolozky)

        End Sub

    End Class

End Class
