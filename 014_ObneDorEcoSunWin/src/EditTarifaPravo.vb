' Edits one tariff entry (tTarifaPravo) that belongs to a parent calculation record, inside a
' detail window. InitProperties fills defaults from that parent and binds every control, then the
' Load handler runs the Nastav routines, which set visibility, enabled state and the tariff value
' from the current object. Later edits to the checkbox, the value-expression lookup, the act
' lookup and the child grid call the same routines again, so the layout keeps following the
' Vypocitavany flag, the expression code and the chosen act. EditObject, exposed as editPravo, and
' the pomOdkaz parent reference hold the state the methods share; Option Compare Text makes the
' "HN01" code checks case-insensitive.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports System.Windows.Forms
Imports ObneDor.Fw.Win

Public Class EditTarifaPravo
    Inherits _frmEditDetail

    ''' <summary>
    ''' Holds the Pripad of the owning calculation record; InitProperties sets it after Vycislenie
    ''' has been resolved.
    ''' </summary>
    Private ParentPripad As Object
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The base constructor receives the edit parameters first, and InitProperties runs only after
    ''' InitializeComponent, because it binds controls that must already exist.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        Me.InitProperties()
    End Sub

    ''' <summary>
    ''' Resolves the parent record into pomOdkaz, copies Stupen, DphSadzba and VycislVeciVyjadrenie
    ''' from it where needed, and binds each control to its property on the edited object.
    ''' </summary>
    Private Sub InitProperties()

        If EditMod = Fw.Win.EditMod.emNew Then editPravo.Datum = Now
        ' An existing entry keeps its own parent; a new one takes ParentObject and is linked to
        ' it, so pomOdkaz is set before the defaults below read from it.
        If Not editPravo.Vycislenie Is Nothing Then
            pomOdkaz = editPravo.Vycislenie
        Else
            pomOdkaz = ParentObject
            editPravo.Vycislenie = pomOdkaz
        End If

        If Not editPravo.UlohaVezba Is Nothing Then
            BLinkLabelUloha.Text = editPravo.UlohaVezba.LogString
        End If
        If editPravo.Stupen Is Nothing Then
            editPravo.Stupen = pomOdkaz.Stupen
        End If
        Me.BindXpoDateEdit(Me.BDateEditDatum, "Datum")
        Me.BindXpoTextEdit(BCalcEditTarifHodVec, "TarifHodnota")
        Me.BindXpoTextEdit(BCalcEditPocUcast, "PocOsob")
        Me.BindXpoTextEdit(BCalcEditCasovyUsek, "CasovyUsek")
        Me.BindXpoTextEdit(BCalcEditOdmena, "Odmena")
        Me.BindXpoTextEdit(BCalcEditOdmenaBez, "OdmenaSDph")
        Me.BindXpoTextEdit(BCalcEditRezijPausal, "RezijPausal")
        Me.BindXpoTextEdit(BCalcEditRezijPausalBez, "RezijPausalSDph")
        Me.BindXpoTextEdit(BTextEditPopis, "Popis")
        Me.BindXpoGridLookup(BGridLookUpEditXnoUkon, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tUkonSluzbyPravo)), "Ukon!", New String() {"Nazov", "PocitatCasovyUsek"}, 0)
        Me.BindXpoCheckEdit(BCheckEditNepocitat, "Nepocitat")
        ' Offers only VAT rates whose validity range contains the current moment.
        Dim DphSadzbaCol As New XPCollection(EditUnitOfWork, GetType(tDphSadzba), CriteriaOperator.Parse("PlatnostOd <= ? and PlatnostDo >= ? ", Now, Now))
        If editPravo.DphSadzba Is Nothing Then editPravo.DphSadzba = pomOdkaz.DphSadzba
        Me.BindXpoLookup(BLookUpEditSadzbaDPH, "Percento", DphSadzbaCol, "DPHSadzba!", {"Percento"})

        ' Attaches the child grid to the SubTarify collection of the edited object; its row count
        ' later decides which fields stay editable.
        Me.UPanelGridTarifaPravo1.InitAsChildEdit(Me.EditObject, "SubTarify", Nothing, Me.AplikaciaWin, True, Nothing, True)
        ' Unlike Stupen and DphSadzba, this is copied from the parent every time, overwriting any
        ' value already on the entry.
        editPravo.VycislVeciVyjadrenie = pomOdkaz.VycislVeciVyjadrenie
        Me.BindXpoLookup(BLookUpEditXpcVycVeci, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tHodnotuVeciVyjadreniePravo)), "VycislVeciVyjadrenie!", {"Kod", "Nazov", "Podiel"})

        Me.BindXpoLookup(BLookUpVypracoval, "LoginMeno", New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), "Vypracoval!", New String() {"LoginMeno"})
        ParentPripad = editPravo.Vycislenie.Pripad
        BindXpoLookup(BLookUpEditXpcStupen, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStupenPravo)), "Stupen!", {"Nazov"})

    End Sub

    ''' <summary>
    ''' The order matters: the checkbox state is loaded from Vypocitavany before the layout routines
    ''' read it.
    ''' </summary>
    Private Sub EditTarifaPravo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadInitControls()
        CheckBoxVycViacVeci.Checked = editPravo.Vypocitavany
        NastavVycislovacku()
        NastavTarifHodnotu()
        NastavUkonEnabled()
        NastavPocitatCasovyUsek()
    End Sub

    Public Sub LoadInitControls()
        BDateEditDatum.Select()

    End Sub
    ''' <summary>
    ''' Once the child grid has any rows, the act, description and time-span fields are locked; with
    ''' no grid panel or an empty grid they stay editable.
    ''' </summary>
    Private Sub NastavUkonEnabled()

        If Not IsNothing(Me.GridPanel) AndAlso CType(Me.GridPanel.GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount > 0 Then
            BGridLookUpEditXnoUkon.Enabled = False
            BTextEditPopis.Enabled = False
            BCalcEditCasovyUsek.Enabled = False
        Else
            BGridLookUpEditXnoUkon.Enabled = True
            BTextEditPopis.Enabled = True
            BCalcEditCasovyUsek.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Right click opens a view-only list of all value records; left click opens the record linked
    ''' to this entry, but only when one is set.
    ''' </summary>
    Private Sub BSimpleButtonOdmena_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BSimpleButtonOdmena.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            AplikaciaWin.ZobrazGridZaTypTabuly(AplikaciaWin, GetType(tHodnotaVeciPravo), EditMod.emView, Nothing)
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            If Not IsNothing(Me.editPravo.HodnotaVeciPravo) Then AplikaciaWin.MainForm.SpustEditOknoEditObj(Me.editPravo.HodnotaVeciPravo, Nothing, Me.AplikaciaWin, Me.oPomocnyObjekt, EditMod.emView, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)
        End If

    End Sub

    Private Sub BSimpleButtonRezPa_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BSimpleButtonRezPa.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            AplikaciaWin.ZobrazGridZaTypTabuly(AplikaciaWin, GetType(tRezijnyPausalPravo), EditMod.emView, Nothing)
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            If Not IsNothing(Me.editPravo.RezijnyPausalPravo) Then AplikaciaWin.MainForm.SpustEditOknoEditObj(Me.editPravo.RezijnyPausalPravo, Nothing, Me.AplikaciaWin, Me.oPomocnyObjekt, EditMod.emView, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)
        End If
    End Sub

    ''' <summary>
    ''' Typed view of EditObject that the rest of the form reads and writes.
    ''' </summary>
    Public ReadOnly Property editPravo() As tTarifaPravo
        Get
            Return CType(Me.EditObject, tTarifaPravo)
        End Get
    End Property

    Private Sub BLinkLabelUloha_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabelUloha.LinkClicked
        AplikaciaWin.MainForm.SpustEditOknoEditObj(editPravo.UlohaVezba, GetType(EditUloha), AplikaciaWin, Me.oPomocnyObjekt, EditMod.emView, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)
    End Sub

    ''' <summary>
    ''' When the entry is not computed from several items, the child grid is disabled and items 13
    ''' and 15 are shown, and item 3 is shown only for expression code HN01. When it is computed,
    ''' all three items are hidden and the grid is enabled.
    ''' </summary>
    Private Sub NastavVycislovacku()
        If Not editPravo.Vypocitavany Then
            If Not IsNothing(editPravo.VycislVeciVyjadrenie) Then
                If editPravo.VycislVeciVyjadrenie.Kod = "HN01" Then Me.LayoutControlItem3.Visibility = LayoutVisibility.Always
            End If
            Me.UPanelGridTarifaPravo1.Enabled = False
            Me.LayoutControlItem13.Visibility = LayoutVisibility.Always
            Me.LayoutControlItem15.Visibility = LayoutVisibility.Always
        Else
            Me.LayoutControlItem3.Visibility = LayoutVisibility.Never
            Me.UPanelGridTarifaPravo1.Enabled = True
            Me.LayoutControlItem13.Visibility = LayoutVisibility.Never
            Me.LayoutControlItem15.Visibility = LayoutVisibility.Never
        End If
    End Sub

    Private Sub CheckBoxVycViacVeci_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxVycViacVeci.CheckedChanged

        ' Unchecking recalculates the reward from the entry itself before the layout is refreshed.
        editPravo.Vypocitavany = Me.CheckBoxVycViacVeci.Checked
        If Not Me.CheckBoxVycViacVeci.Checked Then
            editPravo.VyratajOdmenu(editPravo, False)
        End If
        NastavVycislovacku()
    End Sub

    Private Sub BCalcEditPocUcast_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCalcEditPocUcast.EditValueChanged
        ' Clamps the participant count to at least 1: an empty value or 0 becomes 1. The
        ' assignment raises this event again, but the value is then 1 and nothing more changes.
        If CType(sender, bCalcEdit).EditValue Is DBNull.Value Or (CType(sender, bCalcEdit).EditValue IsNot DBNull.Value AndAlso CInt(CType(sender, bCalcEdit).EditValue) < 1) Then
            CType(sender, bCalcEdit).EditValue = 1
        End If
    End Sub

    Private Sub NastavTarifHodnotu()
        ' Any expression code other than HN01 forces the tariff value to 0 and locks its field;
        ' with no expression or with HN01 the field stays editable.
        If Not IsNothing(editPravo.VycislVeciVyjadrenie) AndAlso editPravo.VycislVeciVyjadrenie.Kod <> "HN01" Then
            editPravo.TarifHodnota = 0
            BCalcEditTarifHodVec.Enabled = False
        Else
            BCalcEditTarifHodVec.Enabled = True
            If EditMod = EditMod.emNew Then
                ' For a new entry, takes the tariff value from the sibling with the latest Datum
                ' that has a positive value and is not computed. For example, if siblings dated
                ' earlier and later have values 100 and 250, the new entry gets 250.
                Dim pomCol As XPCollection = New XPCollection(CType(ParentCollection, XPCollection), CriteriaOperator.Parse("TarifHodnota>? And Vypocitavany=?", 0, False))
                pomCol.Sorting.Add(New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Descending))
                If pomCol.Count > 0 Then
                    Dim pomHodnota As Decimal = pomCol.Object(0).TarifHodnota
                    If Not IsNothing(pomHodnota) Then
                        editPravo.TarifHodnota = pomHodnota
                    End If
                End If
                pomCol.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty selection is ignored; otherwise the tariff rule and the reward are re-evaluated for
    ''' the new expression.
    ''' </summary>
    Private Sub BLookUpEditXpcVycVeci_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLookUpEditXpcVycVeci.EditValueChanged
        If sender.EditValue Is DBNull.Value Then
            Exit Sub
        End If
        editPravo.VycislVeciVyjadrenie = sender.EditValue
        NastavTarifHodnotu()
        editPravo.VyratajOdmenu(editPravo, False)

    End Sub

    ''' <summary>
    ''' Parent calculation record resolved in InitProperties; it supplies the default Stupen,
    ''' DphSadzba and VycislVeciVyjadrenie.
    ''' </summary>
    Dim pomOdkaz As tVycisleniePravo = Nothing
    Private Sub CheckBoxVycViacVeci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxVycViacVeci.Click
        ' Whenever the box reads unchecked here, the reward is zeroed.
        If Not Me.CheckBoxVycViacVeci.Checked Then
            editPravo.Odmena = 0
        End If
        ' If the box reads checked while child rows exist, the user is asked to confirm. On Yes,
        ' rows are removed from index 0 until the grid is empty, and the box is then unchecked,
        ' which runs CheckedChanged.
        If Me.CheckBoxVycViacVeci.Checked And Me.UPanelGridTarifaPravo1.GridView.RowCount > 0 Then
            Dim odpoved As DialogResult = System.Windows.Forms.MessageBox.Show(My.Resources.Pro_EditTarifaPravo_ZrusenimVycisleniaViacVeciVymazeteZaznamyOVsetkychUkonochKtore, "Upozornenie", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If odpoved = Windows.Forms.DialogResult.Yes Then
                While Me.UPanelGridTarifaPravo1.GridView.RowCount > 0
                    Me.UPanelGridTarifaPravo1.GridView.DeleteRow(0)
                End While
                Me.CheckBoxVycViacVeci.Checked = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs after the child grid's data refreshes, so row additions or deletions re-lock or unlock
    ''' the act fields.
    ''' </summary>
    Private Sub UPanelGridTarifaPravo1_RefreshChildData() Handles UPanelGridTarifaPravo1.RefreshChildData
        NastavUkonEnabled()
    End Sub

    ''' <summary>
    ''' Shows the time-span field only when the chosen act counts time spans, and then raises a
    ''' value below 1 to 1, so 0 becomes 1.
    ''' </summary>
    Private Sub NastavPocitatCasovyUsek()
        If editPravo.Ukon.PocitatCasovyUsek Then
            Me.LayoutControlItem2.Visibility = LayoutVisibility.Always

            If editPravo.CasovyUsek < 1 Then editPravo.CasovyUsek = 1
        Else
            Me.LayoutControlItem2.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Re-evaluated on every text change of the act lookup, so the time-span field follows the
    ''' selected act.
    ''' </summary>
    Private Sub BGridLookUpEditXnoUkon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGridLookUpEditXnoUkon.TextChanged
        NastavPocitatCasovyUsek()
    End Sub

End Class
