' Collects the settings for creating difference documents from an inventory of one warehouse and
' passes them to a RozdielovyInvDokladHelper, which generates the documents. The constructor
' builds its own unit of work and the helper, calls ZaporneStavyIgnorovat and hooks the helper's
' progress and message events. FormClosing calls ZaporneStavyObnovit and unhooks those events.
' InitValues binds every editor to a helper property and then builds the validation rules. The
' rules run only when the create button is clicked, and pending edits are committed before
' GenerujRozdieloveDoklady is called.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider

Namespace EcoSun.Win.Fenrevel
Public Class FormRozdielovyID
    Inherits bXtraForm

    ''' <summary>
    ''' Unit of work owned by this form; it feeds both the inventory lookup collection and the
    ''' document type view, and the helper gets its AplikaciaData.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun

    ''' <summary>
    ''' Warehouse key used as the parameter of the inventory lookup criteria, so only inventories of
    ''' this warehouse can be picked.
    ''' </summary>
    Private skladOid As Guid

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lSkladOid As Guid)

        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        Uow = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
        EditObject = New RozdielovyInvDokladHelper(Uow.AplikaciaData)
        ' Paired with ZaporneStavyObnovit in FormClosing, so every way of closing the form undoes
        ' this call.
        EditObject.ZaporneStavyIgnorovat()
        ' Must be assigned before InitValues runs, because the inventory lookup filter reads it.
        skladOid = lSkladOid

        If Not isDesignMode Then
            If (Uow IsNot Nothing) Then

                ' The same AddressOf delegates are removed in FormClosing; delegate equality lets
                ' RemoveHandler find them.
                AddHandler EditObject.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                AddHandler EditObject.Hlasenie, AddressOf ZobrazHlasenie
                InitValues()

            End If
        End If

    End Sub

    Private Sub FormRozdielovyID_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Not isDesignMode Then
            ' CheckedChanged ignores changes until Loaded, so the layout matching the bound
            ' RozdelitDoklad value is applied here once.
            changeLayoutByCheckEditValue(BCheckEditRozdelitDoklad.Checked)
        End If

    End Sub

    Private Sub FormRozdielovyID_FormClosing(sender As Object, e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        EditObject.ZaporneStavyObnovit()

        RemoveHandler EditObject.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        RemoveHandler EditObject.Hlasenie, AddressOf ZobrazHlasenie
    End Sub

#Region "Inicializačná časť"

    Public EditObject As RozdielovyInvDokladHelper

    Private Sub InitValues()

        BindXpoTextEdit(BDateEditInvDate, "DatumInv", EditObject)
        BDateEditInvDate.EditValue = DateTime.Now
        BindXpoCheckEdit(BCheckEditRozdelitDoklad, "RozdelitDoklad", EditObject)

        ' Lookup rows come from the XPCollectionSun filtered by Sklad.Oid; Cislo is shown and the
        ' selection is bound to the helper's DokladInventura.
        BindXpoLookup(BLookUpEditXpcCisloInv, "Cislo",
                      New XPCollectionSun(Uow, GetType(tDokladInventura), CriteriaOperator.Parse("Sklad.Oid = ?", skladOid)), "DokladInventura", New String() {"Cislo"}, EditObject)


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' nastavenie zobrazenia a výberu
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim filter As CriteriaOperator = CriteriaOperator.Parse("TypPohybu.Kod = ? and (isnull(Neplatny) or Neplatny = ?)",
                                                                250, False)
        ' With Drarolin a second movement type code is also accepted.
        If AplikaciaData.SpolocneAppData.Drarolin Then
            ' Under Drarolin, codes 250 and 253 are both accepted. In both filters a null Neplatny
            ' counts the same as False.
            filter = CriteriaOperator.Parse("(TypPohybu.Kod = ? or TypPohybu.Kod = ?) and (isnull(Neplatny) or Neplatny = ?)",
                                250, 253, False)
        End If

        ' The single view is shared by all three type lookups, so each offers the same document
        ' types.
        Dim view As XpViewSun = DataSpolFun.getView(Of tDokladTyp)(Uow, filter)

        BindXpoLookupView(BLookUpEditXpcTypDokladu, "KodNazov",
                                                    view, "TypDokladu", New String() {"Kod", "Nazov", "$KodNazov"}, EditObject)

        BindXpoLookupView(BLookUpEditXpcDokladManka, "KodNazov",
                                                     view, "TypDokladuManko", New String() {"Kod", "Nazov", "$KodNazov"}, EditObject)

        BindXpoLookupView(BLookUpEditXpcDokladPrebytky, "KodNazov",
                                                     view, "TypDokladuPrebytok", New String() {"Kod", "Nazov", "$KodNazov"}, EditObject)

        BindXpoTextEdit(BTextEditPopis, "PopisDokladu", EditObject)
        BindXpoTextEdit(BTextEditPopisManka, "PopisDokladuManko", EditObject)
        BindXpoTextEdit(BTextEditPopisPrebytky, "PopisDokladuPrebytok", EditObject)

        BindRadioGroupWithEnum(BRadioGroup1, GetType(eSposobUpravyStavovKariet), "SposobUpravyStavovKariet", EditObject)
        BindXpoCheckEdit(BCheckEditPodlaTovSkup, "VytvoritDokladyPodlaTS", EditObject)
        BindXpoCheckEdit(BCheckEditOceniť, "OcenitOkamzitouPriemCenou", EditObject)

        ' Runs last, after every bound editor exists, because the rules are attached to those
        ' controls.
        InitValidationRules()

    End Sub

    Private Sub BDateEditInvDate_Validated(sender As Object, e As EventArgs) Handles BDateEditInvDate.Validated
        ' An empty date or the editor's MinValue is replaced by the current time, so the date rule
        ' always receives a real date.
        If BDateEditInvDate.EditValue Is Nothing OrElse BDateEditInvDate.EditValue.Equals(BDateEditInvDate.Properties.MinValue) Then BDateEditInvDate.EditValue = DateTime.Now
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        dxValidationProvider1.Dispose()
        Me.Close()
    End Sub

#End Region

#Region "Vytvorenie dokaldov"

    Private Sub BCheckEditRozdelitDoklad_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditRozdelitDoklad.CheckedChanged

        ' Skips changes raised during binding before load; the Load handler applies the initial
        ' layout instead.
        If Loaded Then
            changeLayoutByCheckEditValue(BCheckEditRozdelitDoklad.Checked)
        End If

    End Sub

    Private Sub changeLayoutByCheckEditValue(checkEditChecked As Boolean)

        If checkEditChecked Then
            ' Checked shows the two-document group for shortages and surpluses. Because
            ' ValidateHiddenControls is False, only the visible group's descriptions and types are
            ' validated.
            LayoutControlGroupJedenDoklad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlGroupDvaDoklady.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlGroupJedenDoklad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlGroupDvaDoklady.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' One handler serves all three lookups. Each selection overwrites its description with the
    ''' type's Nazov, and clearing the lookup empties it. For example, a type named Sklad gives the
    ''' surplus description "Sklad - Prebytky".
    ''' </summary>
    Private Sub BLookUpEditXpcTypDokladu_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcTypDokladu.EditValueChanged, BLookUpEditXpcDokladPrebytky.EditValueChanged, BLookUpEditXpcDokladManka.EditValueChanged
        If Not Loaded Then Return

        If sender Is BLookUpEditXpcTypDokladu Then

            If BLookUpEditXpcTypDokladu.EditValue IsNot Nothing Then
                BTextEditPopis.Text = DirectCast(BLookUpEditXpcTypDokladu.EditValueObject, tDokladTyp).Nazov
            Else
                BTextEditPopis.Text = String.Empty
            End If

        ElseIf sender Is BLookUpEditXpcDokladPrebytky Then

            If BLookUpEditXpcDokladPrebytky.EditValue IsNot Nothing Then
                BTextEditPopisPrebytky.Text = DirectCast(BLookUpEditXpcDokladPrebytky.EditValueObject, tDokladTyp).Nazov & " - Prebytky"
            Else
                BTextEditPopisPrebytky.Text = String.Empty
            End If
        ElseIf sender Is BLookUpEditXpcDokladManka Then

            If BLookUpEditXpcDokladManka.EditValue IsNot Nothing Then
                BTextEditPopisManka.Text = DirectCast(BLookUpEditXpcDokladManka.EditValueObject, tDokladTyp).Nazov & " - Manká"
            Else
                BTextEditPopisManka.Text = String.Empty
            End If

        End If

    End Sub

    Private Sub BSimpleButtonVytvorDoklad_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVytvorDoklad.Click

        ' Any failing rule on a visible control stops generation here.
        If Not dxValidationProvider1.ValidateEx Then Return

        ' Pushes the value still being edited in the focused control into EditObject, so
        ' generation sees the last value typed.
        BindingContext(EditObject).EndCurrentEdit()

        EditObject.GenerujRozdieloveDoklady()
    End Sub

    ''' <summary>
    ''' Handler for the helper's Hlasenie event: a negative lTyp shows a warning, while zero or a
    ''' positive value shows a notice.
    ''' </summary>
    Private Sub ZobrazHlasenie(ByVal lTyp As Integer, ByVal lText As String)

        If lTyp < 0 Then
            Info.Vystraha(lText)
        Else
            Info.Oznam(lText)
        End If

    End Sub

#End Region


    Private WithEvents dxValidationProvider1 As bDXValidationProvider

    Private Sub InitValidationRules()

        ' In manual mode the rules run only through ValidateEx in the create button handler, not
        ' as the user moves between fields.
        dxValidationProvider1 = New bDXValidationProvider(Me.AplikaciaData) With {
            .ValidationMode = ValidationMode.Manual,
            .ValidateHiddenControls = False
        }

        ' A single rule instance is shared by the three description editors.
        Dim validationRule1 As New ConditionValidationRule With {
            .ConditionOperator = ConditionOperator.IsNotBlank,
            .ErrorType = ErrorType.Critical,
            .ErrorText = "Popis dokladu nesmie byť prázdny"}

        Dim invDateRule As ValidationRuleInvDate
        ' For a calendar accounting year, only the year number parsed from AplikaciaData.Rok is
        ' compared. Otherwise the full AppRok decides whether the date falls within the accounting
        ' period.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            invDateRule = New ValidationRuleInvDate(Integer.Parse(AplikaciaData.Rok))
        Else
            invDateRule = New ValidationRuleInvDate(AplikaciaData.ROT.AppRok)
        End If

        dxValidationProvider1.SetValidationRule(BDateEditInvDate, invDateRule)

        dxValidationProvider1.SetValidationRule(BTextEditPopis, validationRule1)
        dxValidationProvider1.SetValidationRule(BTextEditPopisPrebytky, validationRule1)
        dxValidationProvider1.SetValidationRule(BTextEditPopisManka, validationRule1)

        ''''

        Dim validationRule2 As ConditionValidationRule = GetValidationNotEquals(Nothing, "Typ dokladu musí byť vybraný")
        ' NotEquals Nothing fails while a lookup has no selection.
        dxValidationProvider1.SetValidationRule(BLookUpEditXpcTypDokladu, validationRule2)
        dxValidationProvider1.SetValidationRule(BLookUpEditXpcDokladPrebytky, validationRule2)
        dxValidationProvider1.SetValidationRule(BLookUpEditXpcDokladManka, validationRule2)

        Dim validationRule3 As ConditionValidationRule = GetValidationNotEquals(Nothing, "Číslo inventúry musí byť vybrané")
        dxValidationProvider1.SetValidationRule(BLookUpEditXpcCisloInv, validationRule3)

    End Sub

    ''' <summary>
    ''' Builds a critical NotEquals rule against lValue with the given message.
    ''' </summary>
    Private Function GetValidationNotEquals(lValue As Object, lErrorMesage As String) As ConditionValidationRule

        Dim lValidationRule As New ConditionValidationRule
        lValidationRule.ConditionOperator = ConditionOperator.NotEquals

        lValidationRule.Value1 = lValue
        lValidationRule.ErrorType = ErrorType.Critical
        lValidationRule.ErrorText = lErrorMesage
        Return lValidationRule

    End Function


    ''' <summary>
    ''' Each constructor sets only one field. A Nothing appRok selects the plain year comparison;
    ''' otherwise the accounting year's ObsahujeDatum decides.
    ''' </summary>
    Private Class ValidationRuleInvDate
        Inherits ValidationRule

        Private ReadOnly rok As Integer
        Private ReadOnly appRok As AppRok

        Public Sub New(ByVal rok As Integer)
            Me.rok = rok
        End Sub

        Public Sub New(ByVal appRok As AppRok)
            Me.appRok = appRok
        End Sub

        Public Overrides Function Validate(ByVal control As Control,
                                        ByVal value As Object) As Boolean

            ' Reads the date straight from the DateEdit's EditValue rather than from the value
            ' argument, so the rule only works on DateEdit controls.
            Dim invDate As Date = CDate(CType(control, DateEdit).EditValue)

            Dim lValid As Boolean

            If appRok Is Nothing Then
                lValid = invDate.Year = rok
                ' ErrorText is rebuilt on each failure, so the message names the required year or
                ' accounting year.
                If Not lValid Then ErrorText = $"Rok inventúry musí byť {rok}"
            Else
                lValid = appRok.ObsahujeDatum(invDate)
                If Not lValid Then ErrorText = $"Dátum inventúry musí patriť do účtovného roka {appRok.Rok}"
            End If

            Return lValid

        End Function
    End Class


End Class
End Namespace
