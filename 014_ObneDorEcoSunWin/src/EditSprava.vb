Imports ObneDor.Fw
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class EditSprava
    Inherits _frmEditDetail
    ''' <summary>
    ''' Opacity is set to 0 before InitializeComponent. Without a uPanelGridSprava parent,
    ''' SkonciBezZmien is set, and AktualnyObjekt and lAktualnaSprava stay Nothing, so
    ''' NastavNovuSpravu starts a new thread instead of a reply.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Tento hovor vyžaduje Návrhár Windows Formu.
        Opacity = 0 : InitializeComponent() ' Add any initialization after the InitializeComponent() call.
        If ParentPanel IsNot Nothing Then
            _uPanelGridSprava = ParentPanel
            AktualnyObjekt = _uPanelGridSprava.AktualnyObjekt
            lAktualnaSprava = _uPanelGridSprava.lAktualnaSprava
        Else
            SkonciBezZmien = True
        End If
    End Sub

    ''' <summary>
    ''' lake = 0 lists the thread (same ParentSprava). Any other value lists every message of the
    ''' same task, else of the same case, else only this message. A separate unit of work reads from
    ''' the database, so uncommitted edits here are not shown.
    ''' </summary>
    Private Sub NaplnTreeSpravay(ByVal lbTreeList1 As DevExpress.XtraTreeList.TreeList, ByVal lMainCollection As XPCollectionSun, ByVal lake As Integer)
        If EditObject Is Nothing Then Exit Sub
        Dim lEditUnitOfWork As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lCriter As DevExpress.Data.Filtering.CriteriaOperator
        If lake = 0 Then 'spravy
            lCriter = DevExpress.Data.Filtering.CriteriaOperator.Parse("[ParentSprava] = ?  ", DirectCast(EditObject, tSprava).ParentSprava)
        Else 'sprava spravy ulohy
            If DirectCast(EditObject, tSprava).Uloha IsNot Nothing Then
                lCriter = DevExpress.Data.Filtering.CriteriaOperator.Parse("[Uloha] = ?  ", DirectCast(EditObject, tSprava).Uloha.Oid)
            ElseIf DirectCast(EditObject, tSprava).Pripad IsNot Nothing Then
                lCriter = DevExpress.Data.Filtering.CriteriaOperator.Parse("[Pripad] = ? ", DirectCast(EditObject, tSprava).Pripad.Oid)
            Else
                lCriter = DevExpress.Data.Filtering.CriteriaOperator.Parse("[Oid] = ? ", DirectCast(EditObject, tSprava).Oid)
            End If
        End If
        ' lMainCollection is ByVal, so this collection reaches only the tree's DataSource, not the
        ' caller's variable.
        lMainCollection = New XPCollectionSun(lEditUnitOfWork, GetType(tSprava), lCriter)
        Dim BFieldSortings As New DevExpress.Xpo.SortingCollection
        ' Oldest first within each level of the tree.
        BFieldSortings.Add(New DevExpress.Xpo.SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lMainCollection.Sorting = BFieldSortings

        lbTreeList1.BeginUpdate()
        lbTreeList1.DataSource = lMainCollection
        lbTreeList1.KeyFieldName = "Oid"
        lbTreeList1.ParentFieldName = "VezobnaSprava"
        lbTreeList1.Columns.Clear()
        Dim c0 As DevExpress.XtraTreeList.Columns.TreeListColumn = AddColumn(1, lbTreeList1, MLString.ml_string(84, "Dátum"), "Datum", 0, False, True)
        c0.Format.FormatString = "dd.MM.yyyy HH:mm:ss"
        Dim c1 As DevExpress.XtraTreeList.Columns.TreeListColumn = AddColumn(2, lbTreeList1, MLString.ml_string(378, "Odosielateľ"), "Odosielatel.LoginMeno", 1, False, True)
        Dim c2 As DevExpress.XtraTreeList.Columns.TreeListColumn = AddColumn(3, lbTreeList1, MLString.ml_string(2232, "Adresát"), "Prijemca.LoginMeno", 2, False, True)
        lbTreeList1.ExpandAll()
        lbTreeList1.EndUpdate()
        Dim PovolCenovou As Boolean = True
        lbTreeList1.PreviewFieldName = "Popis"
        lbTreeList1.OptionsView.ShowPreview = PovolCenovou
        lbTreeList1.OptionsView.AutoCalcPreviewLineCount = PovolCenovou
        lbTreeList1.OptionsView.AutoWidth = True
    End Sub

    Private Function AddColumn(ByVal PorCislo As Integer, ByRef tl As DevExpress.XtraTreeList.TreeList, ByVal Caption As String, ByVal FieldName As String, ByVal VisibleIndex As Integer, ByVal AllowEdit As Boolean, ByVal Visible As Boolean) As DevExpress.XtraTreeList.Columns.TreeListColumn
        Dim Col1 As DevExpress.XtraTreeList.Columns.TreeListColumn
        Col1 = tl.Columns.Add()
        Col1.Visible = Visible
        Col1.Caption = Caption
        Col1.FieldName = FieldName
        Col1.VisibleIndex = VisibleIndex
        Col1.OptionsColumn.AllowEdit = AllowEdit
        Return Col1
    End Function

    Public ReadOnly Property EditObjectSprava() As tSprava
        Get
            Return EditObject
        End Get
    End Property

    Dim _uPanelGridSprava As uPanelGridSprava
    Dim MainCollection As XPCollectionSun
    Dim MainCollection1 As XPCollectionSun
    Public AktualnyObjekt As iSpravy
    Public AktualnyTypObjektu As Type
    Public lAktualnaSprava As tSprava
    Public UlozMa As Boolean = False
    Private Sub GridSpravyTree_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BarHlavny.Visible = False
        UcStyriEditTlacitka1.Visible = False
        NastavNovuSpravu()
        NaplnTreeSpravay(bTreeList1, MainCollection, 0)
        NaplnTreeSpravay(TreeListSpravykUlohe, MainCollection1, 1)
        If EditMod = Fw.Win.EditMod.citanie Then
            ' In read mode, Send is enabled only while the message has no sender, that is, before
            ' it has been sent.
            BSimpleButtonSendMessage.Enabled = If(EditObjectSprava.Odosielatel IsNot Nothing, False, True)
            BLookUpEditZodpovedny.Properties.ReadOnly = True
            chkMailom.Properties.ReadOnly = True
            ImageComboBoxEditPriorita.Properties.ReadOnly = True
            BMemoEditTextSpravy.Properties.ReadOnly = True
            BSimpleButtonOdpovedat.Enabled = True
        Else
            ' This runs after NastavNovuSpravu, so it replaces the recipient chosen there,
            ' including a reply's sender and the swap to Zadal or Vytvoril. A task takes
            ' precedence over a case. With neither, the recipient becomes Nothing.
            EditObjectSprava.Prijemca = If(EditObjectSprava.Uloha IsNot Nothing, EditObjectSprava.Uloha?.Zodpovedny, EditObjectSprava.Pripad?.Zodpovedny)
            BSimpleButtonOdpovedat.Enabled = False
        End If

        ' Focus goes to the recipient when none is set. Otherwise it goes to the text, with the
        ' caret at the start.
        If EditObjectSprava.Prijemca Is Nothing Then
            BLookUpEditZodpovedny.Select()
        Else
            BMemoEditTextSpravy.Select()
            BMemoEditTextSpravy.SelectionStart = 0
            BMemoEditTextSpravy.SelectionLength = 0
        End If

        If EditObjectSprava.Uloha IsNot Nothing Then
            LayoutControlGroup4.Text = My.Resources.Pro_EditSprava_SpravyKUlohe
            LayoutControlGroup4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        ElseIf EditObjectSprava.Pripad IsNot Nothing Then
            LayoutControlGroup4.Text = My.Resources.Pro_EditSprava_SpravyKPripadu
            LayoutControlGroup4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlGroup4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Bukna Then
            LayoutControlItem8.Text = AplikaciaData.DajTextPravnik(LayoutControlItem8.Text, EcoSun.Data.Konstanty.STR_Spis)
        End If
    End Sub

    Public Overrides Sub BarKlikUlozZavri()
        OdosliAUloz()
    End Sub

    ''' <summary>
    ''' The sender is always set to the current user, even when no e-mail goes out. A missing
    ''' recipient or address only warns; OdosliAUloz still saves the message.
    ''' </summary>
    Private Sub OdosliSpravu()
        Dim lSprava As tSprava = EditObject
        lSprava.Odosielatel = AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)
        If lSprava.Mailom Then
            If IsNothing(lSprava.Prijemca) Then
                Info.Vystraha(MLString.ml_string(2234, "Adresát nie je zadaný!"))
            ElseIf String.IsNullOrEmpty(lSprava.Prijemca.Mail) Then
                Info.Vystraha(MLString.ml_string(2235, "Adresát nemá definovanú e-mail adresu!"))
            Else 'uloha alebo pripad
                Dim BodyTextMaily As String = MailyMerge.Jeden(AplikaciaData, EditCollection, "MailyMerge_NovaSprava.rtf")
                Dim PopisKomu As String = String.Empty
                Dim subor2 As System.IO.FileInfo = Nothing
                If lSprava.Uloha IsNot Nothing Then
                    subor2 = Fw.Data.DataSpolFun.UrobSosSubor(lSprava.Uloha)
                    If lSprava.Uloha.Uloha Then
                        PopisKomu = String.Format(My.Resources.Pro_EditSprava_KUlohe0, lSprava.Uloha.Zadanie)
                    Else
                        ' Only the first 100 characters of the activity description go into the
                        ' subject.
                        PopisKomu = " k aktivite " & Strings.Left(lSprava.Uloha.PopisAktivity, 100)
                    End If
                ElseIf lSprava.Pripad IsNot Nothing Then
                    PopisKomu = String.Format(My.Resources.Pro_EditSprava_KPripadu0, lSprava.Pripad.Popis)
                    subor2 = Fw.Data.DataSpolFun.UrobSosSubor(lSprava.Pripad)
                End If
                ' The message is committed before Subor1 is built from it, so the attachment
                ' reflects the saved state. subor2 stays Nothing when the message has neither task
                ' nor case.
                EditUnitOfWork.CommitChanges()
                Dim Subor1 As System.IO.FileInfo = Fw.Data.DataSpolFun.UrobSosSubor(EditObject)
                Dim BodyPredmet As String = String.Format(My.Resources.Pro_EditSprava_NovaSpravaOd01, lSprava.Odosielatel.LoginMeno, PopisKomu)
                MailyEcoSun.Posli(lSprava.Prijemca.Mail, String.Empty, String.Empty, BodyPredmet, BodyTextMaily, eMailyFormatTela.Html, eMailySposobOdoslania.Merge, New System.IO.FileInfo() {Subor1, subor2})
            End If
        End If
    End Sub

    Private Sub BSimpleButtonSendMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonSendMessage.Click
        OdosliAUloz()
    End Sub

    ''' <summary>
    ''' Saving happens whether or not the mail was sent. Without a grid panel, the form saves
    ''' itself, marks UlozMa, and closes. Otherwise the base save-and-close is used.
    ''' </summary>
    Private Sub OdosliAUloz()
        OdosliSpravu()
        If _uPanelGridSprava Is Nothing Then
            UlozMa = True
            Me.Save(Fw.Win.SavedType.Ulozene)
            Me.Close()
        Else
            MyBase.BarKlikUlozZavri()
        End If

    End Sub

    Private Sub ImageComboBoxEditPriorita_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        EditObject.SetMemberValue("Priorita", ImageComboBoxEditPriorita.EditValue)
    End Sub

    Public Sub ZapisPrijemcuZSpravy()
        Dim BSpravaEditObject As tSprava = EditObject
        If BSpravaEditObject Is Nothing = False Then
            If lAktualnaSprava Is Nothing = False Then
                If lAktualnaSprava.Odosielatel Is Nothing = False Then
                    ' The reply goes to the sender of the answered message. The user is fetched by
                    ' key into this form's unit of work, because XPO references must stay in one
                    ' session.
                    BSpravaEditObject.Prijemca = EditUnitOfWork.GetObjectByKey(Of tUzivatel)(lAktualnaSprava.Odosielatel.Oid)
                End If
            End If
        End If
    End Sub

    Public Sub NastavNovuSpravu()
        uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(EnumPriorita), ImageComboBoxEditPriorita, New String() {"prior0", "prior1", "prior2"}, Nothing)

        Dim MyUzivatelia As XPCollectionSun = Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork)
        SpolFun.BindXpoLookup(BLookUpEditZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, MyUzivatelia, "Prijemca!", New String() {tUzivatel.Fields.LoginMeno.PropertyName}, EditCollection)

        ' The text reaches Popis on validation, while Mailom updates on every change. MaxLength
        ' follows the stored size of Popis, so typed text cannot exceed it.
        BMemoEditTextSpravy.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", EditCollection, "Popis", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation))
        DirectCast(BMemoEditTextSpravy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = CType(Me.AplikaciaData, AplikaciaDataEcosun).GetMaxPropertySize(GetType(tSprava), "Popis", False)
        chkMailom.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", EditCollection, "Mailom", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        ' Priority is read once here, not bound.
        ImageComboBoxEditPriorita.EditValue = EditObject.GetMemberValue("Priorita")

        Dim NovaSprava As tSprava = EditObject
        If EditMod = Fw.Win.EditMod.yes_new Then
            ZapisPrijemcuZSpravy()

            NovaSprava.Mailom = True
            ' ParentObject sets the task or case first. The reply branch below then overwrites
            ' both from the answered message.
            If TypeOf ParentObject Is tUloha Then
                CType(EditObject, tSprava).Uloha = EditUnitOfWork.GetObjectByKey(Of tUloha)(ParentObject.Oid)
            ElseIf TypeOf ParentObject Is tPripad Then
                CType(EditObject, tSprava).Pripad = EditUnitOfWork.GetObjectByKey(Of tPripad)(ParentObject.Oid)
            End If

            ' A reply keeps the thread id ParentSprava. VezobnaSprava holds the Oid of the
            ' answered message, which the trees use as the parent key to nest replies.
            If lAktualnaSprava IsNot Nothing Then
                NovaSprava.ParentSprava = lAktualnaSprava.ParentSprava
                If lAktualnaSprava.Uloha IsNot Nothing Then
                    NovaSprava.Uloha = EditUnitOfWork.GetObjectByKey(Of tUloha)(lAktualnaSprava.Uloha.Oid)
                End If
                If lAktualnaSprava.Pripad IsNot Nothing Then
                    NovaSprava.Pripad = EditUnitOfWork.GetObjectByKey(Of tPripad)(lAktualnaSprava.Pripad.Oid)
                End If
                NovaSprava.VezobnaSprava = lAktualnaSprava.Oid
            Else 'nova sprava
                If AktualnyObjekt IsNot Nothing Then
                    Dim KomuPosliSpravu As tUzivatel = Nothing
                    Dim nadriedenySam As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(NovaSprava.Session)
                    ' The recipient defaults to the responsible user. If that is the current user,
                    ' the message goes to whoever assigned the task (Zadal) or created the case
                    ' (Vytvoril).
                    If TypeOf AktualnyObjekt Is tUloha Then
                        NovaSprava.Uloha = EditUnitOfWork.GetObjectByKey(Of tUloha)(AktualnyObjekt.Objekt.Oid)
                        NovaSprava.Prijemca = NovaSprava.Uloha.Zodpovedny
                        If Not NovaSprava.Prijemca Is Nothing Then
                            If nadriedenySam.Equals(NovaSprava.Prijemca) Then
                                NovaSprava.Prijemca = NovaSprava.Uloha.Zadal
                            End If
                        End If
                    ElseIf TypeOf AktualnyObjekt Is tPripad Then
                        NovaSprava.Pripad = EditUnitOfWork.GetObjectByKey(Of tPripad)(AktualnyObjekt.Objekt.Oid)
                        NovaSprava.Prijemca = NovaSprava.Pripad.Zodpovedny
                        If Not NovaSprava.Prijemca Is Nothing Then
                            If nadriedenySam.Equals(NovaSprava.Prijemca) Then
                                NovaSprava.Prijemca = NovaSprava.Pripad.Vytvoril
                            End If
                        End If
                    End If
                    ' Each message that is not a reply starts its own thread with a fresh
                    ' ParentSprava.
                    NovaSprava.ParentSprava = System.Guid.NewGuid
                Else 'ak nie je aktualny objekt 
                    NovaSprava.ParentSprava = System.Guid.NewGuid
                End If
            End If
        End If


        ' For a message on a task, the case label shows the task's case. For a message on a case,
        ' it shows that case directly.
        If NovaSprava.Uloha IsNot Nothing Then
            BLinkLabelUloha.Text = NovaSprava.Uloha.LogString
            If NovaSprava.Uloha.Pripad IsNot Nothing Then
                BLinkLabelPripad.Text = NovaSprava.Uloha.Pripad.LogString
            End If
        Else
            If NovaSprava.Pripad IsNot Nothing Then
                BLinkLabelPripad.Text = NovaSprava.Pripad.LogString
            End If
        End If
    End Sub

    Private Sub BSimpleButtonOdpovedat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonOdpovedat.Click
        NovaSprava()
    End Sub

    ''' <summary>
    ''' The panel's AktualnyObjekt is pointed at this message first, because the new form's
    ''' constructor reads it from the panel. The reply form gets its own unit of work and commits
    ''' itself.
    ''' </summary>
    Private Sub NovaSprava()
        If TypeOf ParentPanel Is uPanelGridSprava Then
            DirectCast(ParentPanel, uPanelGridSprava).AktualnyObjekt = EditObjectSprava
        End If
        Dim EditUnitOfWork As New UnitOfWorkEcoSun(AplikaciaData)
        Dim BEDP As New EditDetailParametre With {.Commit = True, _
                                                  .AplikaciaWin = AplikaciaWin, _
                                                  .Uow = EditUnitOfWork, _
                                                  .UseMyUow = True, _
                                                  .EditMod = Fw.Win.EditMod.yes_new, _
                                                  .EditObjectType = GetType(tSprava), _
                                                  .PanelGrid = ParentPanel, _
                                                  .ParentObject = ParentObject}
        Dim lEditSprava As EditSprava = CType(Activator.CreateInstance(GetType(EditSprava), BEDP), EditSprava)
        lEditSprava.Show()
    End Sub

    Private Sub BLinkLabelUloha_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabelUloha.LinkClicked
        ' The task always opens read-only.
        AplikaciaWin.MainForm.SpustEditOknoEditObj(EditObject.Uloha, CType(AplikaciaWin, AplikaciaWinEcoSun).DajEditUlohaTyp, AplikaciaWin, oPomocnyObjekt, EditMod.citanie, Nothing)

    End Sub

    Private Sub BLinkLabelPripad_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabelPripad.LinkClicked
        ' EditProjekt is the default. The new-look setting picks the form by case type.
        Dim EditPripadType As Type = GetType(EditProjekt)
        Dim lPripad As tPripad = EditObject.Pripad

        If CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NovyVzhladPripadyFormulare Then
            EditPripadType = SpolFunES.DajPripadEditFormType(lPripad.Typ)
            AplikaciaWin.MainForm.SpustEditOknoEditObj(lPripad, EditPripadType, AplikaciaWin, oPomocnyObjekt, EditMod.citanie, Nothing)
        Else
            AplikaciaWin.MainForm.SpustEditOknoEditObj(lPripad, EditPripadType, AplikaciaWin, oPomocnyObjekt, EditMod.citanie, Nothing)
        End If

    End Sub
End Class
