' Edit form for a CRM document that works in one of two modes, invoice or order, chosen from the
' runtime type of the edited object. The parameterised constructor runs InitProperties. That
' method picks the mode, links the document to a case taken from the helper object or the parent,
' and binds only the editors that mode uses. The Load handler then shows the matching layout
' items. It swaps the case picker for a read-only text when the case came from the parent, which
' zakazZmeny carries between the two steps. Changing the type combo relabels the partner caption.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Win
Public Class EditDokladCrm

#Region "PRIVATE MEMBERS"
    ''' <summary>
    ''' Set in InitProperties only when EditObject is tDokladyCrmExt or tDokladyCrmObj, and read
    ''' again in Load to choose visible fields.
    ''' </summary>
    Private DruhDokladuCrm As DruhDokladuCrm

    ''' <summary>
    ''' True only when the case came from ParentObject and no helper object was given, which locks
    ''' the case for this document.
    ''' </summary>
    Private zakazZmeny As Boolean = False
#End Region

#Region "BASE"
    ''' <summary>
    ''' Does not run InitProperties, so no mode, case link or bindings are set up.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub
#End Region


    Private Sub InitProperties()

        If Me.DesignMode Then Exit Sub
        If TypeOf EditObject Is tDokladyCrmExt Then
            DruhDokladuCrm = Data.DruhDokladuCrm.FA
            Me.Text = "Fakturačný doklad"
        ElseIf TypeOf EditObject Is tDokladyCrmObj Then
            Me.Text = "Objednávkový doklad"
            DruhDokladuCrm = Data.DruhDokladuCrm.obj
        End If

        ' The helper object wins over the parent. The case is looked up by oid inside
        ' EditUnitOfWork, so the assigned reference belongs to the same session as the edited
        ' document, and the picker stays editable.
        If EDP.PomocnyObjekt IsNot Nothing Then
            CType(EditObject, tDokladyCrm).Pripad = CType(EditUnitOfWork.FindObject(GetType(tPripad), CriteriaOperator.Parse("Oid = ? ", EDP.PomocnyObjekt.oid)), tPripad)
            zakazZmeny = False
        Else
            ' With neither source, Pripad is left as it is and the case stays selectable.
            If ParentObject IsNot Nothing Then
                CType(EditObject, tDokladyCrm).Pripad = CType(ParentObject, tPripad)
                zakazZmeny = True
            End If
        End If

        TypLayout = DruhDokladuCrm

        ' The combo must be bound first so that each branch below can remove the two type items
        ' that belong to the other mode.
        BindImageComboBoxEditEnum(BImageComboBoxEdit1, GetType(TypDokladuCrm), "Tpoh", False)
        If DruhDokladuCrm = Data.DruhDokladuCrm.FA Then
            BImageComboBoxEdit1.OdstranItem(TypDokladuCrm.Ov, TypDokladuCrm.Od)
            BindXpoTextEdit(BTextEditCisloFa, NameOf(tDokladyCrm.CisloFa))
            BindXpoTextEdit(BDateEditDatVystavenia, NameOf(tDokladyCrm.DatumVyst))
            BindXpoTextEdit(BDateEditDatSpl, NameOf(tDokladyCrm.DatumSplatnosti))
            BindXpoTextEdit(BDateEditDatUhrady, NameOf(tDokladyCrm.DatumUhr))
        ElseIf DruhDokladuCrm = Data.DruhDokladuCrm.obj Then
            BImageComboBoxEdit1.OdstranItem(TypDokladuCrm.Ve, TypDokladuCrm.Pe)
            BindXpoTextEdit(BDateEditDatObjed, NameOf(tDokladyCrm.DatumObj))
            BindXpoTextEdit(BDateEditDatDodania, NameOf(tDokladyCrm.DatumDodania))
        End If

        BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, "Nazov", GetQuery(Of tOrganizacia)(), "Organizacia!", {tOrganizacia.Fields.IdOrganizacie.PropertyName, tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.ICO.PropertyName, tOrganizacia.Fields.PostovaAdresa.Mesto.PropertyName}, 750, 0)
        ' A locked case is shown only as its description text, and the picker is never bound. Load
        ' disables it and hides its layout item.
        If zakazZmeny Then
            BTextEdit1.EditValue = CType(EditObject, tDokladyCrm).Pripad.Popis
        Else
            BindSearchLookUpEditLinq(BSearchLookUpEditLinqPripad, "Popis", GetQuery(Of tPripad)(), "Pripad!", {"Popis", "Cislo", "Datum"}, 750, 0)
        End If

        BindXpoTextEdit(BTextEditCisloObj, NameOf(tDokladyCrm.CisloOBJ))
        BindXpoTextEdit(BCalcEdit1, NameOf(tDokladyCrm.Celkom))

        BindXpoLookupView(BLookUpEditXpcTypUhr, "Id", GetView(Of tTypUhradyCrm)(Nothing, Nothing),
                          "TypUhrady!", {"Id", "Nazov"}, 0)

        InitPanels()
    End Sub

    ''' <summary>
    ''' Tab contents are created on page init. Attachments become a child grid over the document's
    ''' Prilohy collection, and the note tab gets an RTF panel bound to TextPolozky.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        If page Is BXtraTabPrilohy Then
            Dim P1 As New uPanelGridFileSelneRix
            page.AddPanel(P1, LayNew)
            P1.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPoznamka Then
            Dim ProbemPanel As New RTFpanel
            page.AddUserControl(ProbemPanel, Nothing)
            BindXpoRtfPanel(ProbemPanel, "TextPolozky")
        End If
    End Sub

    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Exit Sub

        ' These visibility flags mirror the per-mode bindings in InitProperties, so only bound
        ' date and number fields are shown.
        If DruhDokladuCrm = Data.DruhDokladuCrm.FA Then
            LayoutControlItemCisFA.ContentVisible = True
            LayoutControlItemDatObj.ContentVisible = False
            LayoutControlItemDatVyst.ContentVisible = True
            LayoutControlItemDatDod.ContentVisible = False
            LayoutControlItemDatSplat.ContentVisible = True
            LayoutControlItemDatUhr.ContentVisible = True
        ElseIf DruhDokladuCrm = Data.DruhDokladuCrm.obj Then
            LayoutControlItemDatUhr.ContentVisible = False
            LayoutControlItemDatSplat.ContentVisible = False
            LayoutControlItemDatDod.ContentVisible = True
            LayoutControlItemDatVyst.ContentVisible = False
            LayoutControlItemCisFA.ContentVisible = False
            LayoutControlItemDatObj.ContentVisible = True
        End If

        ' Exactly one of the two layout items is shown, matching whether the case is locked.
        If zakazZmeny Then
            BSearchLookUpEditLinqPripad.Enabled = False
            LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BSearchLookUpEditLinqPripad.Enabled = True
            LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    Private Sub BImageComboBoxEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEdit1.EditValueChanged
        Dim typ As TypDokladuCrm = BImageComboBoxEdit1.EditValue
        ' Types Ve and Od get the first caption, and every other type, including a value outside
        ' the enum, gets "Dodávateľ".
        If typ = TypDokladuCrm.Ve Or typ = TypDokladuCrm.Od Then
            LayoutControlItem11.Text = "Obderateľ"
        Else : LayoutControlItem11.Text = "Dodávateľ"
        End If
    End Sub
End Class
End Namespace
