' Shows the lines of an existing XPCollectionSun that belong to cards of type Výrobok, fills each
' line's MnozstvoOPF, and lets the user edit those quantities and pick a document type before
' confirming. Load computes the starting quantities and sets the grid up as read-only. Shown then
' reopens the MnozstvoOPF column alone for editing. Generovat stores the chosen type in VybranyTyp
' and closes with OK. The caller reads VybranyTyp and the edited items, because the form changes
' the passed collection and its items in place.
Option Strict On
Option Explicit On

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid

Namespace EcoSun.Win.Fenrevel
Public Class GridVyrobaGenerovatVPzOBJ
    Inherits bXtraForm

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' typDokladu may be Nothing. In that case no type is preselected and the user must pick one
    ''' before Generovat passes validation.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pPolozky As XPCollectionSun, typDokladu As tDokladTyp)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Icon = pParentForm.Icon


        Polozky = pPolozky

        If typDokladu IsNot Nothing Then
            TypVP = typDokladu
        End If

        ' The filter is set on the caller's collection object itself, so it stays in effect after
        ' the form closes.
        Polozky.Filter = CriteriaOperator.Parse("SkladKarta.Typ = ?", eTypKarty.Výrobok)

        PanelGridPolozky.DC_Postfix = "GenVP"


        ' The lookup offers only document types whose movement type code is 700, 701 or 702,
        ' sorted by Kod.
        ColSklady = New XPCollectionSun(Polozky.iSession, GetType(tDokladTyp)) With {
            .Criteria = CriteriaOperator.Parse("TypPohybu.Kod = 702 or TypPohybu.Kod = 701 or TypPohybu.Kod = 700")
        }

        Dim sortColl As New SortingCollection
        sortColl.Add(New SortProperty("Kod", DevExpress.Xpo.DB.SortingDirection.Ascending))
        ColSklady.Sorting = sortColl

        SpolFun.BindXpoLookup(BLookUpEditTyp, "KodNazov", ColSklady, Nothing, New String() {"Kod", "Nazov"}, Nothing, 0)
    End Sub

    Public ReadOnly Polozky As XPCollectionSun

    Private WithEvents RepositoryCalcEdit As New bRepositoryItemCalcEdit

    ''' <summary>
    ''' This is the session of the passed collection. DajMnozstvo runs its query through it, so the
    ''' query sees the same unit of work as the displayed items.
    ''' </summary>
    Private ReadOnly Property uow As UnitOfWorkSun
        Get
            Return CType(Polozky.iSession, UnitOfWorkSun)
        End Get
    End Property

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Private VyrobnyPrikaz As tVyrobnyPrikaz

    Private ColSklady As XPCollectionSun

    Private ReadOnly TypVP As tDokladTyp = Nothing
    Public VybranyTyp As tDokladTyp

    ''' <summary>
    ''' This holds the time the quantity editor was last entered. The KeyPress handler compares each
    ''' key press against it.
    ''' </summary>
    Private BolRepositoryEnter As Date = Date.MinValue

    Private Sub VyrobaGenerovatVydajMaterialu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then
            Exit Sub
        End If


        ' Quantities are filled before InitAsParent binds the grid, so the first display already
        ' shows them.
        For Each pol As tPolOPF In Polozky

            ' Zalsania starts every line at 0, so the user enters all quantities by hand.
            If AplikaciaData.SpolocneAppData.Zalsania Then
                pol.MnozstvoOPF = 0
            Else
                pol.MnozstvoOPF = DajMnozstvo(pol)
            End If


        Next pol

        ' The grid starts fully locked: no new, delete, edit or double-click actions.
        ' InitColumnMnozstvo later reopens only the MnozstvoOPF column.
        PanelGridPolozky.NechcemOznacX = True
        PanelGridPolozky.NovyDisabled = True
        PanelGridPolozky.VymazDisabled = True
        PanelGridPolozky.VypniEdit = True
        PanelGridPolozky.NechcemNovyDvojklik = True
        PanelGridPolozky.NieBaseGridDvojklik = True

        PanelGridPolozky.ZobrazitBarNadpis = False

        PanelGridPolozky.InitAsParent(Polozky, Nothing, AplikaciaWin, False, False, Nothing)

        InicializaciaDesign()


        If TypVP IsNot Nothing Then

            ' If no entry matches TypVP's Oid, row stays 0 and the first type in the sorted list
            ' is selected.
            Dim row As Integer
            For i As Integer = 0 To ColSklady.Count - 1
                If DirectCast(ColSklady(i), tDokladTyp).Oid = TypVP.Oid Then
                    row = i
                    Exit For
                End If
            Next i
            BLookUpEditTyp.EditValue = ColSklady(row)
        End If
    End Sub


    ''' <summary>
    ''' When either the Rallevik or the Renvinia flag is set, the stored PonukatNaVPzOBJ is used as
    ''' is. Otherwise the amount still to deliver is reduced by what the linked record has already
    ''' received.
    ''' </summary>
    Private Function DajMnozstvo(pol As tPolOPF) As Decimal

        If ADE.SpolocneAppDataEcoSun.Rallevik OrElse ADE.SpolocneAppDataEcoSun.Renvinia Then
            Return pol.PonukatNaVPzOBJ
        End If

        With pol

            Dim mnozstvoPreVP As Decimal = .PotrebneDodat

            ' Only the first row linked to this order line whose VyrobnyPrikaz has no NadradenyVP
            ' is taken, so at most one Prijem_mj is subtracted.
            Dim polVp = (From v In uow.Query(Of tVyrobnyPrikazPol) Where v.ObjednavkaPol.Oid = .Oid And v.VyrobnyPrikaz.NadradenyVP Is Nothing).FirstOrDefault

            If polVp IsNot Nothing Then
                mnozstvoPreVP -= polVp.Prijem_mj

                ' The result is clamped at zero. For example, PotrebneDodat 10 with Prijem_mj 4
                ' gives 6. With Prijem_mj 12 it gives -2, which becomes 0.
                If mnozstvoPreVP < 0 Then
                    mnozstvoPreVP = 0
                End If
            End If

            Return mnozstvoPreVP

        End With

    End Function
    Private Sub InicializaciaDesign()
        BSimpleButtonGenerovat.Text = "Generovať VP"
        NastavCervenyFormatGridu()
        layZaraditObj.ContentVisible = False
    End Sub

    ''' <summary>
    ''' Rows turn red when Mnozstvo exceeds the card's stock. Setting 1 compares against Stav,
    ''' setting 2 against DisponibilnyStav, and any other value leaves the grid with no conditions.
    ''' </summary>
    Private Sub NastavCervenyFormatGridu()

        PanelGridPolozky.GridView.FormatConditions.Clear()

        If Not ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav.IsInList(1, 2) Then
            Exit Sub
        End If

        Dim fc3 As New DevExpress.XtraGrid.StyleFormatCondition With {
            .ApplyToRow = True
        }
        fc3.Appearance.ForeColor = Color.Red
        fc3.Appearance.Options.UseForeColor = True

        fc3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        fc3.Expression = $"[Mnozstvo] > [SkladKarta.{If(ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav = 1, "Stav", "DisponibilnyStav")}]"
        PanelGridPolozky.GridView.FormatConditions.Add(fc3)

    End Sub

    ''' <summary>
    ''' Only the document type is checked. Errors are collected in Info and shown together in a
    ''' single dialog.
    ''' </summary>
    Private Function Validacia() As Boolean
        Dim retVal As Boolean = True

        If VybranyTyp Is Nothing Then
            Info.ListRiadokPridat(ErrorType.Critical, "Typ dokladu musí byť zadaný", String.Empty)
            retVal = False
        End If


        If retVal = False Then
            Info.ListShowDialog(False)
        End If
        Return retVal
    End Function

    Private Sub BSimpleButtonGenerovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovat.Click

        VybranyTyp = CType(BLookUpEditTyp.EditValue, tDokladTyp)

        If Validacia() = False Then
            Exit Sub
        End If

        DialogResult = DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' DialogResult is not set to OK here, so the caller does not treat this close as a
    ''' confirmation.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    ''' <summary>
    ''' The plain Mnozstvo column is removed and MnozstvoOPF is shown in its place at position 3.
    ''' The code creates that column if the grid does not have it yet.
    ''' </summary>
    Private Sub InitColumnMnozstvo(init As Boolean)
        If Not DesignMode Then

            Dim col = PanelGridPolozky.GridView.Columns("Mnozstvo")

            PanelGridPolozky.GridView.Columns.Remove(col)

            Dim column = PanelGridPolozky.GridView.Columns("MnozstvoOPF")

            If column Is Nothing Then
                If column Is Nothing Then
                    column = DirectCast(PanelGridPolozky.GridView, bGridView).PreverVyrobStlpec("MnozstvoOPF")
                    column.Caption = "Množstvo pre VP"
                    column.VisibleIndex = 3
                End If
            End If


            ' With init True, the whole view becomes editable, but only this column allows
            ' editing. It gets the calc editor and bold text. With init False, both revert to
            ' read-only and regular font.
            If init Then
                PanelGridPolozky.GridView.OptionsBehavior.Editable = True
                column.DisplayFormat.FormatType = FormatType.Numeric
                RepositoryCalcEdit.Buttons.Clear()
                ' The repository item's name is built from the field name with dots replaced,
                ' which gives RICE_MnozstvoOPF here.
                RepositoryCalcEdit.Name = "RICE_" & column.FieldName.Replace(".", "_")
                RepositoryCalcEdit.Appearance.BackColor = Skin.GetFarbaFocusedControl
                PanelGridPolozky.GridControl.RepositoryItems.Add(RepositoryCalcEdit)
                column.ColumnEdit = RepositoryCalcEdit

                column.OptionsColumn.AllowEdit = True
                column.OptionsColumn.AllowShowHide = False

                column.AppearanceHeader.FontStyleDelta = FontStyle.Bold
                column.AppearanceCell.FontStyleDelta = FontStyle.Bold
                column.AppearanceHeader.Options.UseFont = True
                column.AppearanceCell.Options.UseFont = True
            Else
                PanelGridPolozky.GridView.OptionsBehavior.Editable = False
                column.OptionsColumn.AllowEdit = False
                column.AppearanceHeader.FontStyleDelta = FontStyle.Regular
                column.AppearanceCell.FontStyleDelta = FontStyle.Regular
            End If


        End If

    End Sub

    Private Sub RepositoryCalcEditCiastocnaUhrada_Enter(sender As Object, e As EventArgs) Handles RepositoryCalcEdit.Enter
        BolRepositoryEnter = Now
    End Sub

    Private Sub RepositoryCalcEditCiastocnaUhrada_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RepositoryCalcEdit.KeyPress
        Dim ms = (Now - BolRepositoryEnter).TotalMilliseconds

        ' A key arriving within 50 ms of entering the editor is discarded. For example, a key at
        ' 30 ms is dropped. Resetting the field to its minimum date makes every later key pass the
        ' check.
        If ms < 50 Then
            e.Handled = True
            BolRepositoryEnter = Nothing
        End If


    End Sub


    ''' <summary>
    ''' This runs on Shown rather than Load, because the columns exist only after Load has called
    ''' InitAsParent.
    ''' </summary>
    Private Sub VyrobaGenerovatVydajMaterialu_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        InitColumnMnozstvo(True)
    End Sub

    Private Sub BSimpleButtonVybavitAll_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVybavitAll.Click

        ' Unlike DajMnozstvo, this copies the full PotrebneDodat into every line. It subtracts
        ' nothing already received and ignores the Zalsania setting.
        For Each Pol As tPolOPF In Polozky
            Pol.MnozstvoOPF = Pol.PotrebneDodat
        Next

    End Sub
End Class

End Namespace
