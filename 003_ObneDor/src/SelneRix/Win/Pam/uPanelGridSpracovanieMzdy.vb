' Grid panel over tPamKmen rows that raises Refresuj on each focus change and runs or cancels
' monthly closing for the focused row's employment relations through VypocetMzdy. After either
' action it refreshes its own grid and the sibling uPanelGridPracovnyPomerVypocet panel on the
' parent GridSpracovanieMzdy form. A toolbar check item stores the FiltrovatSkoncenePP setting
' through a separate unit of work and tells the child relations panel to refilter. PoInit and
' Enter read that setting back into the check item. Rows are colored by AktivnyPP and Vypocitane.
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.GridView
Imports DevExpress.XtraGrid.GridFindPanel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Filtering
Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing
Imports File = System.IO.File

Namespace EcoSun.Win.Pam
Public Class uPanelGridSpracovanieMzdy
    Inherits uPanelGrid

    ''' <summary>
    ''' Raised for every focused-row change, so listeners can reload whatever depends on the
    ''' selected row.
    ''' </summary>
    Public Event Refresuj()

    Private Sub GridView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        RaiseEvent Refresuj()
    End Sub

    Public Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            ' Set only at run time, so the designer never applies it.
            DropIdentityMap = True
        End If

    End Sub

    Public Overrides Sub PredInit()
        MyBase.PredInit()
        WordWrapStlpce = True
    End Sub

    ''' <summary>
    ''' Both toolbar items share this handler and are told apart only by caption. Just the item
    ''' captioned exactly "Vykonať mesačnú uzávierku" passes True, and any other caption passes
    ''' False, so renaming that caption changes the action.
    ''' </summary>
    Private Sub MesacnaUzavierka_ItemClick(sender As Object, e As ItemClickEventArgs) Handles MesacnaUzavierka.ItemClick, ZrusitMesacnuUzavierku.ItemClick

        Dim kmen As tPamKmen
        Dim objpracp As XPCollectionSun
        Dim vypocetMzdy As VypocetMzdy
        Dim jeUzavierka As Boolean = False

        kmen = GridView.GetRow(GridView.FocusedRowHandle)

        ' Collects, in the panel's own unit of work, every tPamPracovnyPomer whose Zamestnanec Oid
        ' equals the focused row's Oid.
        objpracp = New XPCollectionSun(Uow, GetType(tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("{0}.{1}=?", NameOf(tPamPracovnyPomer.Zamestnanec), NameOf(tPamKmen.Oid)), kmen.Oid))
        vypocetMzdy = New VypocetMzdy(oAplikaciaData)

        If e.Item.Caption = "Vykonať mesačnú uzávierku" Then
            jeUzavierka = True
        End If

        For Each pracPomer As tPamPracovnyPomer In objpracp
            ' Runs once per matching relation, each time with the focused employee's Oid rather
            ' than the relation itself.
            vypocetMzdy.MesacnaUzavierka(jeUzavierka, pracPomer.Zamestnanec.Oid)
        Next
        vypocetMzdy.Dispose()

        ' Both refreshes cast ParentForm to GridSpracovanieMzdy, so this panel must be hosted on
        ' that form.
        CType(CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridSpracovanieMzdy1.GridView, DevExpress.XtraGrid.Views.Grid.GridView).RefreshData()
        CType(Me.ParentForm, GridSpracovanieMzdy).UPanelGridPracovnyPomerVypocet1.RefreshGrid()

    End Sub

    Private Sub NastavFilterPracPomerov() Handles Me.OnNastavFilterPracPomerov

        ' The type test uses Is on exact types, so a subclass panel is not matched; only the first
        ' match is refiltered.
        For Each panel As bPanelData In Me.ChildPanels
            If panel.GetType() Is GetType(uPanelGridPracovnyPomerVypocet) Then
                CType(panel, uPanelGridPracovnyPomerVypocet).FiltrujPP()
                Exit For
            End If
        Next

    End Sub

    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        SetRowColors()
    End Sub

    Private Sub SetRowColors()

        ' Two row-level rules: dark gray for rows with AktivnyPP false, and salmon for rows with
        ' AktivnyPP true that are not Vypocitane. Because the AktivnyPP tests exclude each other,
        ' no row matches both rules.
        Dim formatCondition As New bStyleFormatConditionStatic()

        formatCondition.ApplyToRow = True

        formatCondition.Appearance.ForeColor = Color.DarkGray
        formatCondition.Appearance.Options.UseForeColor = True
        formatCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        formatCondition.Expression = "[AktivnyPP] = false"

        Me.AddFormatCondition(formatCondition)

        Dim formatCondition2 As New bStyleFormatConditionStatic()

        formatCondition2.ApplyToRow = True
        formatCondition2.Appearance.ForeColor = Color.Salmon
        formatCondition2.Appearance.Options.UseForeColor = True
        formatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression

        formatCondition2.Expression = "[AktivnyPP] = true and [Vypocitane] = false"

        Me.AddFormatCondition(formatCondition2)

    End Sub

    Private Sub uPanelGridSpracovanieMzdy_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Deleting and copying are turned off for this panel.
        Me.VymazDisabled = True
        BarButtonItemVymaz.Enabled = False
        ZakazKopia = True
    End Sub

    Private Sub BarCheckItemFilterAktivny_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemFilterAktivny.CheckedChanged

        ' The setting is written through its own unit of work, which is committed before the Using
        ' block disposes it.
        Using uowNastavenia As New UnitOfWorkSelneRix(Uow.AplikaciaData)
            If BarCheckItemFilterAktivny.Checked Then
                CType(uowNastavenia.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam.FiltrovatSkoncenePP = True
            Else
                CType(uowNastavenia.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam.FiltrovatSkoncenePP = False
            End If

            For Each panel As bPanelData In Me.ChildPanels
                If panel.GetType() Is GetType(uPanelGridPracovnyPomerVypocet) Then
                    CType(panel, uPanelGridPracovnyPomerVypocet).FiltrujPP()
                    Exit For
                End If
            Next

            uowNastavenia.CommitChanges()
        End Using
        ' Copies the stored flag into the panel's property, read through the panel's Uow.
        Me.FiltrovatSkoncenePP = CType(Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam.FiltrovatSkoncenePP

    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        Call NastavTlacitkoFilter()
    End Sub

    ''' <summary>
    ''' Changes nothing unless a uPanelGridPracovnyPomerVypocet child exists and AplikaciaData is
    ''' set, and the check item then mirrors the stored flag.
    ''' </summary>
    Private Sub NastavTlacitkoFilter()
        For Each panel As bPanelData In Me.ChildPanels
            If panel.GetType() Is GetType(uPanelGridPracovnyPomerVypocet) Then

                If Uow.AplikaciaData IsNot Nothing Then

                    Me.FiltrovatSkoncenePP = CType(Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam.FiltrovatSkoncenePP

                    If FiltrovatSkoncenePP Then
                        Me.BarCheckItemFilterAktivny.Checked = True
                    Else
                        Me.BarCheckItemFilterAktivny.Checked = False
                    End If
                End If
                Exit For
            End If
        Next

    End Sub

    Private Sub uPanelGridSpracovanieMzdy_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        NastavTlacitkoFilter()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Clones every employee record repeatedly to build a set of about 4000 copies.
        Dim xpcoll As New XPCollectionSun(Of tPamKmen)(Uow)

        Dim pocet As Integer = xpcoll.Count

        ' The number of passes is 4000 divided by the record count, rounded. For example, 30
        ' records give 133.33, rounded to 133 passes, which produce 3990 copies.
        Dim nasobok As Integer = Math.Round((4000 / pocet), 0)
        Dim c As Integer = 1

        For i As Integer = 1 To nasobok
            For Each tlmoc As tPamKmen In xpcoll
                Dim pam As tPamKmen = tlmoc
                Dim h As New ObneDor.Fw.Data.CopyXPOHelper(pam.Uow, pam.Uow)
                Dim nZamestnanec As tPamKmen = h.Copy(Of tPamKmen)(pam)
                ' The running counter is zero-padded to four digits, so c = 7 becomes "0007".
                ' Counts above 9999 produce five digits.
                nZamestnanec.Meno = "MenoZam" & c.ToString.PadLeft(4, "0")
                nZamestnanec.Priezvisko = "PriezviskoZam" & c.ToString.PadLeft(4, "0")
                ' Keeps the first six characters of the source's RodneCislo and appends the padded
                ' counter.
                nZamestnanec.RodneCislo = CType(tlmoc, tOsoba).RodneCislo.Substring(0, 6) + c.ToString.PadLeft(4, "0")
                For Each pp As tPamPracovnyPomer In nZamestnanec.PracovnePomery
                    ' Adds 10000 to each copied relation's Cislo.
                    pp.Cislo += 10000
                Next
                c += 1
                ' Commits after every single copy, not once per pass.
                Uow.CommitChanges()
            Next
        Next

    End Sub

End Class
End Namespace
