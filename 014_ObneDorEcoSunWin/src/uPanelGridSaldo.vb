' Turns a saldo grid panel on or off for splitting amounts. When Rozdel is true, InitRozdel sets
' collection-modify mode, selects rows by checkbox and adds one editable, bold, manually entered
' amount column with a custom footer summary. When it is false, it resets row selection and hides
' that column. Rozdel depends on SaldoHelper, so SaldoHelper must be set before InitRozdel is
' called. Option Compare Text makes every string comparison here ignore case, including the
' FieldName checks.
Option Compare Text
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelGridSaldo
    Inherits uPanelGrid
    Implements iFiscalEcoSunForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public WithEvents RepositoryCalcEditCiastocnaUhrada As New RepositoryItemCalcEdit

    Public WithEvents PForm As Form = ParentForm 'form na ktorom je tento panel

    Public ReadOnly Property Rozdel As Boolean
        Get
            ' If no SaldoHelper is assigned, this gives False, so InitRozdel takes the reset
            ' branch.
            Return Not SaldoHelper Is Nothing AndAlso SaldoHelper.Rozdel
        End Get
    End Property

    Public ReadOnly Property NekontrolovatSumu As Boolean
        Get
            ' CBool turns an unset (Nothing) EditValue into False, so the sum is checked until the
            ' bar check box is ticked.
            Return CBool(BarEditItemNekontrolovatSumu.EditValue)
        End Get
    End Property

    ''' <summary>
    ''' Stays Nothing until InitRozdel first runs with Rozdel true. After that the same column is
    ''' reused and is only hidden or shown.
    ''' </summary>
    Private StlpecRucneZadanaCiastka As GridColumn

    Private BolRepositoryEnter As DateTime = DateTime.MinValue

    Public Sub InitRozdel()
        If Not Rozdel Then
            NerobSelectedRow = False
            CheckBoxRowSelect = False
            SetSelectionStyle()

            ' The column may never have been created if splitting was never turned on.
            If Not StlpecRucneZadanaCiastka Is Nothing Then
                StlpecRucneZadanaCiastka.Visible = False
            End If
        Else
            ' The column is created only once, so repeated calls do not add duplicate columns.
            If StlpecRucneZadanaCiastka Is Nothing Then
                StlpecRucneZadanaCiastka = CType(GridView, bGridView).PreverVyrobStlpec("RucneZadanaCiastka")

                StlpecRucneZadanaCiastka.Caption = "Ručne zadaná čiastka"

                StlpecRucneZadanaCiastka.VisibleIndex = 50
            End If
            ' Brackets all layout changes up to the EndUpdate call below, so the grid redraws only
            ' once.
            GridControl.BeginUpdate()
            Rezim = ePanelRezim.Modifikacia_kolekcia
            BarButtonItemVyber1.Caption = "Výber kolekcie"

            GridView.OptionsBehavior.Editable = True
            NerobSelectedRow = True
            CheckBoxRowSelect = True
            ' Applies the selection style only when the checkbox selector column is not already
            ' the first visible column.
            If GridView.VisibleColumns(0).FieldName <> "DX$CheckboxSelectorColumn" Then
                SetSelectionStyle() 'inak to nastavíme
            End If
            GridView.ClearSelection()
            Dim Fmt As String = SpolFun.NastavFormatCisla(2)
            ' The editor name comes from the field name with dots replaced, e.g.
            ' "RucneZadanaCiastka" becomes "RICE_RucneZadanaCiastka".
            RepositoryCalcEditCiastocnaUhrada.Name = "RICE_" & StlpecRucneZadanaCiastka.FieldName.Replace(".", "_")

            RepositoryCalcEditCiastocnaUhrada.Appearance.BackColor = Skin.GetFarbaFocusedControl()
            RepositoryCalcEditCiastocnaUhrada.Mask.EditMask = Fmt
            RepositoryCalcEditCiastocnaUhrada.Mask.UseMaskAsDisplayFormat = True
            ' Removes the editor's first button, if it has any, so the cell acts as a plain masked
            ' numeric field.
            If RepositoryCalcEditCiastocnaUhrada.Buttons.Count > 0 Then RepositoryCalcEditCiastocnaUhrada.Buttons.RemoveAt(0)
            GridControl.RepositoryItems.Add(RepositoryCalcEditCiastocnaUhrada)
            StlpecRucneZadanaCiastka.Visible = True
            StlpecRucneZadanaCiastka.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            StlpecRucneZadanaCiastka.DisplayFormat.FormatString = Fmt
            StlpecRucneZadanaCiastka.ColumnEdit = RepositoryCalcEditCiastocnaUhrada
            StlpecRucneZadanaCiastka.OptionsColumn.AllowEdit = True
            StlpecRucneZadanaCiastka.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
            StlpecRucneZadanaCiastka.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold
            StlpecRucneZadanaCiastka.AppearanceCell.BackColor = Color.BlanchedAlmond
            StlpecRucneZadanaCiastka.ToolTip = "Zadanie čiastky - ľavý klik, alebo F2"
            StlpecRucneZadanaCiastka.SummaryItem.FieldName = "RucneZadanaCiastka"
            ' With a Custom summary type the grid does not total the column itself, so the footer
            ' value must come from custom summary handling.
            StlpecRucneZadanaCiastka.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
            StlpecRucneZadanaCiastka.SummaryItem.DisplayFormat = "{0:" & Fmt & "}"
            GridView.OptionsView.ShowFooter = True

            ' By default the column goes after every visible column. A visible "Uhrada" column
            ' overrides this: at VisibleIndex 3 it moves the new column to 4. With 8 visible
            ' columns and no "Uhrada", the index is 9.
            Dim IndexVsedku As Integer = GridView.VisibleColumns.Count + 1

            For Each Stlpec As GridColumn In GridView.VisibleColumns
                If Stlpec.FieldName = "Uhrada" Then
                    IndexVsedku = Stlpec.VisibleIndex + 1
                End If
            Next
            StlpecRucneZadanaCiastka.VisibleIndex = IndexVsedku
            GridControl.EndUpdate()

            ' Focuses the amount column so entry with a click or F2 starts there after the mode
            ' switch.
            GridView.FocusedColumn = StlpecRucneZadanaCiastka
            AktualizujSumarRozdelenia()
        End If
    End Sub

    Public VyberTypNorritec As VyberTypNorritecHelper
    Public VyberUhradene As VyberUhradeneHelper
    Public VyberMena As VyberMenaHelper
    Public VyberZodpovedny As VyberZodpovednyHelper
    Public VyberPV As VyberPVHelper
    Public VyberAjvSplat As VyberAjVSplatnosti
    Public VyberNekontrolovatSumu As VyberNekontrolovatSumuHelper
    Public VyberCiastka As VyberCiastkaHelper
    Public VyberVS As VyberVSHelper
    Public VyberOrg As VyberOrgHelper
    Public RezimUltraModerne As Boolean = False
    Public InyPanelEdit As Boolean
    ''' <summary>
    ''' Supplies the Rozdel flag; it is read on every InitRozdel call.
    ''' </summary>
    Public SaldoHelper As ZapisSaldoHelper

    Private components As System.ComponentModel.IContainer
    Friend WithEvents BarButtonItem1 As BarButtonItem
    Friend WithEvents BarButtonItem2 As BarButtonItem
    Friend WithEvents BarButtonItem3 As BarButtonItem
    Friend WithEvents BarButtonItem4 As BarButtonItem
    Friend WithEvents BarButtonItemAktualizovatPoslaneNaZapocet As BarButtonItem
    ''' <summary>
    ''' Its EditValue is the source of NekontrolovatSumu.
    ''' </summary>
    Friend WithEvents BarEditItemNekontrolovatSumu As BarEditItem
    Friend WithEvents RepositoryItemCheckEditNekontrolovatSumu As RepositoryItemCheckEdit
    Friend WithEvents BarButtonItemHromUhrada As BarButtonItem
End Class
