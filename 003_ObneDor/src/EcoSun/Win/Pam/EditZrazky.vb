' Edit form for one tPamZrazky record that belongs to a parent tPamKmen. It binds the record's
' fields to editors and keeps the layout in step with the chosen TypZrazky and DruhZrazky. The
' runtime constructor runs InitProperties, which binds the editors, builds the bank-account list
' filtered by creditor and then calls InitPanels. Changing TypZrazky swaps the DruhZrazky enum
' list and resets its value, which fires the DruhZrazky handler, which in turn calls
' SetUpMesacnaZrazka. Load sets the starting layout and numbers Poradie, and the history and
' attachment tabs are built only when each page is first initialised.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils


Namespace EcoSun.Win.Pam
Public Class EditZrazky

    ''' <summary>
    ''' Account list for the UcetZrazky lookup. It stays Nothing until InitProperties runs, so the
    ''' creditor and Enter handlers test it before use.
    ''' </summary>
    Public lUcetZrazkaCollection As XPCollectionSun = Nothing
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    ''' <summary>
    ''' InitProperties reads EditObject and EditUnitOfWork, so it is skipped in design mode.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()
        If Not Systemove.IsDesignMode Then Me.InitProperties()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub InitProperties()
        'Binding singleDetail
        BindXpoTextEdit(Me.BTextEditPopis, tPamZrazky.FieldsName.Popis)
        BindXpoTextEdit(Me.BTextEditVariabilnySymbol, tPamZrazky.FieldsName.VariabilnySymbol)
        BindXpoTextEdit(Me.BTextEditKonstantnySymbol, tPamZrazky.FieldsName.KonstantnySymbol)
        BindXpoTextEdit(Me.BTextEditSpecifickySymbol, tPamZrazky.FieldsName.SpecifickySymbol)
        BindXpoTextEdit(Me.BTextEditSprava, tPamZrazky.FieldsName.SpravaPrePrijimatela)
        BindXpoTextEdit(Me.BCalcEditDlznaSuma, tPamZrazky.FieldsName.DlznaSuma)
        BindXpoTextEdit(Me.BCalcEditDohodaMesacne, tPamZrazky.FieldsName.Mesacne)
        BindXpoTextEdit(Me.BCalcEditZrazka, tPamZrazky.FieldsName.Zrazka)
        BindXpoTextEdit(Me.BCalcEditZrazene, tPamZrazky.FieldsName.Zrazene)
        BindXpoTextEdit(Me.BCalcEditZostatok, tPamZrazky.FieldsName.Zostatok)
        BindXpoTextEdit(Me.BTextEditPoradie, tPamZrazky.FieldsName.Poradie)
        BindXpoTextEdit(Me.BTextEditPoradieRiadku, tPamZrazky.FieldsName.PoradieRiadku)


        BindXpoCheckEdit(Me.CheckEditMesacnaZrazka, tPamZrazky.FieldsName.MesacnaZrazka)
        ' Dotted paths bind to members of the record's Parametre sub-object rather than to the
        ' record itself.
        BindXpoCheckEdit(Me.CheckEditDocasnePozastavene, tPamZrazky.FieldsName.Parametre & "." & tPamZrazky.FieldsName.Parametre_DocasnePozastavene)
        BindXpoTextEdit(Me.BCalcEditZrazkaAktualnyMesiac, tPamZrazky.FieldsName.Parametre & "." & tPamZrazky.FieldsName.Parametre_ZrazkaAktualnyMesiac)

        BindXpoDateEdit(Me.BDateEditZrazatDo, tPamZrazky.FieldsName.ZrazatDo)
        BindXpoTextEdit(Me.BCalcEditSumaPovysCistyPrijem, tPamZrazky.FieldsName.SumaPovysCistyPrijem)
        BindXpoCheckEdit(Me.BCheckEditSumaDBpovysCistyPrijem, tPamZrazky.FieldsName.SumaDBpovysCistyPrijem)
        ' The integer value of this editor later chooses which DruhZrazky enum BindDruhZrazky
        ' loads.
        Me.BEnumGridLookUpEditTypZrazky.SetParams(Me, tPamZrazky.FieldsName.TypZrazky, GetType(enumTypZrazky))
        BindXpoDateEdit(Me.BDateEditDatumDorucenia, tPamZrazky.FieldsName.DatumDorucenia)

        BindSearchLookUpEdit(CType(Me.BSearchLookUpEditVeritel, bSearchLookUpEditXno), tPamZrazky.FieldsName.Veritel, New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tOrganizacia)), tOrganizacia.FieldsName.Veritel, New String() {tOrganizacia.FieldsName.ICO, tOrganizacia.FieldsName.Nazov}, 0, True)

        ' Starts with the accounts whose Organizacia equals the record's current Veritel.
        ' BSearchLookUpEditVeritel_EditValueChanged later replaces this criteria when another
        ' creditor is picked.
        Me.lUcetZrazkaCollection = New XPCollectionSun(Me.EditUnitOfWork, GetType(tBankovyUcet), CriteriaOperator.Parse(tPamZrazky.FieldsName.Organizacia & " = ?", DirectCast(Me.EditObject, tPamZrazky).Veritel))
        ' The editor displays the account's IBANformat and writes the chosen object to UcetZrazky.
        ' Three columns are listed: the IBAN, the account and its bank's name.
        BindXpoLookup(Me.BLookUpEditXnoUcet, tPamZrazky.FieldsName.UcetZrazky & "." & tBankovyUcet.FieldsName.IBANformat, Me.lUcetZrazkaCollection, tPamZrazky.FieldsName.UcetZrazky, New String() {tBankovyUcet.FieldsName.IBANformat, tPamZrazky.FieldsName.UcetZrazky, tPamZrazky.FieldsName.UcetZrazky & "." & tBankovyUcet.FieldsName.BankUstav & "." & tBankUstav.FieldsName.Nazov})

        Me.BLookUpEditXnoUcet.VypniTriBodkyTlacitka = True
        Me.BLookUpEditXnoUcet.VypniEditTlacitka = True
        Me.InitPanels()
    End Sub

    ''' <summary>
    ''' Shows the parent's CeleMenoBezFunkcie in the first control of UPanelEditLabel1. DirectCast
    ''' throws if the parent is not a tPamKmen.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
        If Not Me.ParentObject Is Nothing Then
            Me.UPanelEditLabel1.Controls.Item(0).Text = DirectCast(Me.ParentObject, tPamKmen).CeleMenoBezFunkcie
        End If
    End Sub
    ''' <summary>
    ''' A text of "-" means no type is chosen, so nothing is rebound. Type 0 loads
    ''' enumDruhZrazkyPovinne, and any other value loads enumDruhZrazkyNepovinne. The value is reset
    ''' to -1 so that a member of the previous enum is not kept.
    ''' </summary>
    Public Sub BindDruhZrazky()

        If (Me.BEnumGridLookUpEditTypZrazky.Text = "-") Then Exit Sub

        If CType(Me.BEnumGridLookUpEditTypZrazky.EditValue, Integer) = 0 Then
            BEnumGridLookUpEditDruhZrazky.SetParams(Me, tPamZrazky.Fields.DruhZrazky.PropertyName, GetType(enumDruhZrazkyPovinne))
        Else
            BEnumGridLookUpEditDruhZrazky.SetParams(Me, tPamZrazky.Fields.DruhZrazky.PropertyName, GetType(enumDruhZrazkyNepovinne))
        End If

        BEnumGridLookUpEditDruhZrazky.EditValue = -1

    End Sub

    ''' <summary>
    ''' Type 0 clears the monthly checkbox, hides LayoutControlItem2 and shows
    ''' lciZrazkaAktualnyMesiac. Any other type, or "-", does the reverse. The DruhZrazky reset
    ''' inside BindDruhZrazky then reruns the DruhZrazky handler, which can hide
    ''' lciZrazkaAktualnyMesiac again.
    ''' </summary>
    Private Sub bEnumGridLookUpEditTypZrazky_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BEnumGridLookUpEditTypZrazky.EditValueChanged
        If (Me.BEnumGridLookUpEditTypZrazky.Text <> "-") AndAlso (CType(Me.BEnumGridLookUpEditTypZrazky.EditValue, Integer) = 0) Then
            Me.CheckEditMesacnaZrazka.Checked = False
            LayoutControlItem2.Visibility = LayoutVisibility.Never
            lciZrazkaAktualnyMesiac.Visibility = LayoutVisibility.Always
        Else
            LayoutControlItem2.Visibility = LayoutVisibility.Always
            lciZrazkaAktualnyMesiac.Visibility = LayoutVisibility.Never
        End If
        BindDruhZrazky()
    End Sub

    ''' <summary>
    ''' Narrows the account list to the newly selected creditor.
    ''' </summary>
    Private Sub BSearchLookUpEditVeritel_EditValueChanged(sender As Object, e As System.EventArgs) Handles BSearchLookUpEditVeritel.EditValueChanged
        If Not IsNothing(Me.lUcetZrazkaCollection) Then
            Me.lUcetZrazkaCollection.Criteria = CriteriaOperator.Parse("Organizacia = ?", CType(sender, bSearchLookUpEditXno).EditValue)
        End If
    End Sub

    ''' <summary>
    ''' Re-fetches the accounts each time the editor gets focus, so the current criteria takes
    ''' effect.
    ''' </summary>
    Private Sub BLookUpEditXnoUcet_Enter(sender As Object, e As System.EventArgs) Handles BLookUpEditXnoUcet.Enter
        If Not IsNothing(Me.lUcetZrazkaCollection) Then
            Me.lUcetZrazkaCollection.Reload()
        End If
    End Sub

    ''' <summary>
    ''' The monthly layout is used when the record's MesacnaZrazka flag is set or the DruhZrazky
    ''' text contains "Bežné". Poradie is set to the number of tPamZrazky rows whose Zamestnanec.Oid
    ''' equals the parent's Oid, plus one. For example, 3 such rows give 4. If Evaluate returns
    ''' Nothing, CType yields 0 and Poradie becomes 1.
    ''' </summary>
    Private Sub EditZrazky_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Not Systemove.IsDesignMode Then
            Me.SetUpMesacnaZrazka(DirectCast(Me.EditObject, tPamZrazky).MesacnaZrazka Or Me.BEnumGridLookUpEditDruhZrazky.Text.Contains("Bežné"))
            Me.LayoutControlItemZrazka.Text = "Zrážka za " & DirectCast(Me.EditObject, tPamZrazky).PoslednaZrazka
            DirectCast(Me.EditObject, tPamZrazky).Poradie = CType(DirectCast(DirectCast(Me.EditObject, XPObjectObneDor).Session, UnitOfWorkEcoSun).Evaluate(GetType(tPamZrazky), CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse("Zamestnanec.Oid=? ", DirectCast(Me.ParentObject, XPObjectBase).Oid)), Integer) + 1
        End If
    End Sub

    Private Sub CheckEditMesacnaZrazka_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEditMesacnaZrazka.CheckedChanged
        SetUpMesacnaZrazka(CheckEditMesacnaZrazka.Checked)
    End Sub

    ''' <summary>
    ''' True hides Zostatok and relabels the amount field "Mesačná zrážka". False shows Zostatok
    ''' with "Dlžná suma" and then picks between LayoutControlItem2 and LayoutControlItem7 by
    ''' DruhZrazky value 8.
    ''' </summary>
    Private Sub SetUpMesacnaZrazka(in_MesacnaZrazka As Boolean)
        If in_MesacnaZrazka Then
            Me.LayoutControlItemZostatok.Visibility = LayoutVisibility.Never
            Me.LayoutControlItemDlznaSuma.Text = "Mesačná zrážka"

        Else
            Me.LayoutControlItemZostatok.Visibility = LayoutVisibility.Always
            Me.LayoutControlItemDlznaSuma.Text = "Dlžná suma"

            If (Me.BEnumGridLookUpEditDruhZrazky.Text <> "-") AndAlso (CType(Me.BEnumGridLookUpEditDruhZrazky.EditValue, Integer) = 8) Then
                ' If the box was checked, unchecking it raises CheckedChanged, which calls this
                ' method again with False. On that second pass Checked is already False, so no
                ' further event fires and the recursion stops.
                Me.CheckEditMesacnaZrazka.Checked = False
                Me.LayoutControlItem2.Visibility = LayoutVisibility.Never
                Me.LayoutControlItem7.Visibility = LayoutVisibility.Always
            Else
                Me.LayoutControlItem2.Visibility = LayoutVisibility.Always
                Me.LayoutControlItem7.Visibility = LayoutVisibility.Never
            End If
        End If
    End Sub

    ''' <summary>
    ''' The "Bežné" text check decides between the monthly and the debt layout every time the kind
    ''' changes.
    ''' </summary>
    Private Sub BEnumGridLookUpEditDruhZrazky_EditValueChanged(sender As Object, e As System.EventArgs) Handles BEnumGridLookUpEditDruhZrazky.EditValueChanged

        If Me.BEnumGridLookUpEditDruhZrazky.Text.Contains("Bežné") Then
            SetUpMesacnaZrazka(True)
        Else
            SetUpMesacnaZrazka(False)
        End If


        ' lciZrazkaAktualnyMesiac is shown only when both editors hold a value, the type is 0 and
        ' the kind is 2, 3, 4 or 5. For example, type 0 with kind 3 shows it, and type 0 with kind
        ' 1 hides it. After BindDruhZrazky resets the kind to -1, it is hidden.
        If (Me.BEnumGridLookUpEditDruhZrazky.Text <> "-") AndAlso (Me.BEnumGridLookUpEditTypZrazky.Text <> "-") AndAlso CType(Me.BEnumGridLookUpEditTypZrazky.EditValue, Integer) = 0 _
                AndAlso (CType(Me.BEnumGridLookUpEditDruhZrazky.EditValue, Integer) = 2 Or CType(Me.BEnumGridLookUpEditDruhZrazky.EditValue, Integer) = 3 Or _
                CType(Me.BEnumGridLookUpEditDruhZrazky.EditValue, Integer) = 5 Or CType(Me.BEnumGridLookUpEditDruhZrazky.EditValue, Integer) = 4) Then
            Me.lciZrazkaAktualnyMesiac.Visibility = LayoutVisibility.Always
        Else
            Me.lciZrazkaAktualnyMesiac.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' The passed permission name is ignored, and every check is made against "PristupAgendaPAM".
    ''' </summary>
    Public Overrides Function KontrolujOpravnenie(ByVal lAkeOpravnenie As String) As Boolean
        Return MyBase.KontrolujOpravnenie("PristupAgendaPAM")
    End Function

    ''' <summary>
    ''' Layout upgrades are handed to the shared LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub
    ''' <summary>
    ''' Each tab's child grid is created on PageInit and bound to EditObject: "Archiv" on the
    ''' history tab and "Prilohy" on the attachments tab. Other pages are left as designed.
    ''' </summary>
    Private Sub TabControlZrazky_PageInit(page As bXtraTabPage) Handles TabControlZrazky.PageInit
        Select Case CType(page, bXtraTabPage).Name
            Case Me.tabHistoria.Name
                Dim lpan As New uPanelGridZrazkyHistoria
                lpan.InitAsChildEdit(Me.EditObject, "Archiv", Nothing, Me.AplikaciaWin, True, Nothing, True)
                page.AddPanel(lpan, Me.LayNew)
            Case Me.tabPrilohy.Name
                Dim lUiPanelPrilohy As New uPanelGridFileEcoSun
                lUiPanelPrilohy.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, Me.AplikaciaWin, True, Nothing, True)
                page.AddPanel(lUiPanelPrilohy, Me.LayNew)
        End Select
    End Sub
End Class
End Namespace
