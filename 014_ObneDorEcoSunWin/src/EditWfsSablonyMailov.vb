' Lets a user edit a single mail template record and preview the chosen template's subject and
' body. The constructor binds every editor to the record through InitProperties and keeps the
' helper object when it is a tWfsTyp. The Load handler then copies that type's agenda onto the
' record and locks the agenda editor. Changing the agenda or the template type picks a default
' template name and data type and passes them to the file lookup. Any change in that lookup
' redraws both preview editors. With Option Compare Text, string comparisons such as the
' "Fakturant" check ignore case.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo

Public Class EditWfsSablonyMailov
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Typed view of EditObject. CType throws InvalidCastException if the edited object is of
    ''' another class.
    ''' </summary>
    Public ReadOnly Property EditObjectSablonyMailov() As tWfsSablonyMailov
        Get
            Return CType(Me.EditObject, tWfsSablonyMailov)
        End Get
    End Property

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stays Nothing unless the helper object is a tWfsTyp, in which case the Load handler leaves
    ''' the agenda editable.
    ''' </summary>
    Dim lPomocnyObjektTyp As tWfsTyp
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' At design time no bindings are made and no helper object is read.
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
            If EDP.PomocnyObjekt IsNot Nothing Then
                If TypeOf (EDP.PomocnyObjekt) Is tWfsTyp Then lPomocnyObjektTyp = DirectCast(EDP.PomocnyObjekt, tWfsTyp)
            End If
        End If
    End Sub

    Private Sub InitProperties()
        BindImageComboBoxEditEnum(BImageComboBoxEditAgenda, GetType(eWfsAgenda), NameOf(tWfsSablonyMailov.Agenda), False)
        ' Without the RALRAREX flag, these three agendas cannot be chosen.
        If Not AplikaciaData.SpolocneAppData.RALRAREX Then
            BImageComboBoxEditAgenda.OdstranItem(eWfsAgenda.Dodávateľ_potvrdená_faktúra, eWfsAgenda.Dodávateľ_zamietnutá_faktúra, eWfsAgenda.TabulaTyp)
        End If
        BindImageComboBoxEditEnum(BImageComboBoxEditTypSablony, GetType(eWfsTypSablony), NameOf(tWfsSablonyMailov.TypSablony), False)
        BindXpoLookupView(BLookUpEditXnoTypSchvalovania,
                                             NameOf(tWfsTyp.Nazov),
                                             GetView(Of tWfsTyp)(Nothing, Nothing),
                                             NameOf(tWfsSablonyMailov.TypSchvalovania) & "!", {NameOf(tWfsTyp.Nazov)}, 0)

        BindImageComboBoxEditEnum(BImageComboBoxEditStav, GetType(eWfsStav), NameOf(tWfsSablonyMailov.Stav), False)
        ' Assigns the four named images to the eWfsStav items shown in BImageComboBoxEditStav.
        uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(eWfsStav), BImageComboBoxEditStav, {"prior0", "Action_Grant", "Action_Deny", "pause"}, Nothing)

        ' Items show Nazov and carry Oid as their value. The agenda handler later parses that
        ' value with Guid.Parse.
        BindCheckedComboBox(BCheckedComboBoxEditPosty, DajPosty(), NameOf(tWfsPost.Nazov), NameOf(tWfsPost.Oid), NameOf(tWfsSablonyMailov.AdresatiPosty))
        BindXpoLookupSablona(BLookupEditCestaNazovSuboru, NameOf(tWfsSablonyMailov.CestaNazovSuboru))
        BRichEditControlNahladSablonyTelo.ActiveViewType = RichEditViewType.Simple
    End Sub

    ''' <summary>
    ''' Runs after the constructor, so the helper type's agenda overrides whatever agenda the record
    ''' had.
    ''' </summary>
    Private Sub EditWfsSablonyMailov_Load(sender As Object, e As EventArgs) Handles Me.Load
        If lPomocnyObjektTyp IsNot Nothing Then
            EditObjectSablonyMailov.Agenda = lPomocnyObjektTyp.Agenda
            BImageComboBoxEditAgenda.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the distinct posts referenced by person/organization records, matching duplicates by
    ''' Oid. Records pointing to posts A, A, B and one with no post give [A, B]. Each record scans
    ''' the list so far, so the cost grows with records times posts.
    ''' </summary>
    Private Function DajPosty() As XPCollectionSun(Of tWfsPost)
        Dim posty As XPCollectionSun(Of tWfsPost) = New XPCollectionSun(Of tWfsPost)(EditUnitOfWork, False)
        Dim osobyOrganizacie As New XPCollectionSun(Of tWfsOsobaOrganizacia)(EditUnitOfWork, True)
        For Each arr As tWfsOsobaOrganizacia In osobyOrganizacie
            If arr.Post IsNot Nothing Then
                If posty.FirstOrDefault(Function(x) x.Oid = arr.Post.Oid) Is Nothing Then
                    posty.Add(arr.Post)
                End If
            End If
        Next
        Return posty
    End Function

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Ignores empty values and Nevybrate. BonusGrid returns before the record is updated, so its
    ''' agenda value is never written by this handler. An agenda missing from the Select still
    ''' reaches SetParams with an empty name and a Nothing type.
    ''' </summary>
    Private Sub BImageComboBoxEditAgenda_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditAgenda.EditValueChanged
        If DataSpolFun.MaHodnotu(BImageComboBoxEditAgenda.EditValue) Then
            If CType(BImageComboBoxEditAgenda.EditValue, eWfsAgenda) <> eWfsAgenda.Nevybrate Then
                If CInt(BImageComboBoxEditAgenda.EditValue) = eWfsAgenda.BonusGrid Then Return
                EditObjectSablonyMailov.Agenda = CInt(BImageComboBoxEditAgenda.EditValue)
                Dim nazov As String = String.Empty
                Dim typ As Type = Nothing
                Select Case EditObjectSablonyMailov.Agenda
                    Case eWfsAgenda.Dodávateľ_potvrdená_faktúra
                        nazov = "MailyMerge_DodavatelPotvrdenaFaktura"
                        typ = GetType(tWfs)
                    Case eWfsAgenda.Dodávateľ_zamietnutá_faktúra
                        nazov = "MailyMerge_DodavatelZamietnutaFaktura"
                        typ = GetType(tWfs)
                    Case eWfsAgenda.TabulaTyp
                        Dim post As tWfsPost = Nothing
                        ' Only the first checked post decides the template name. If more than one
                        ' is checked, the rest are ignored.
                        If BCheckedComboBoxEditPosty.Properties.GetItems.GetCheckedValues.Count > 0 Then
                            ' Guid.Parse throws FormatException if the checked value is not a Guid
                            ' string.
                            post = EditUnitOfWork.GetObjectByKey(Of tWfsPost)(Guid.Parse(BCheckedComboBoxEditPosty.Properties.GetItems.GetCheckedValues.Item(0).ToString.Trim))
                        End If
                        ' Compared without regard to case because of Option Compare Text. With no
                        ' post checked, the else branch is taken.
                        If post IsNot Nothing AndAlso post.Nazov = "Fakturant" Then
                            nazov = "MailyMerge_StvrtrocnyPrehladVyjazdov"
                        Else
                            nazov = "MailyMerge_ReportZVyjazdu"
                        End If
                        typ = GetType(tPraca)
                End Select
                ' The same folder, flag and tag are used for every agenda. Only the name and data
                ' type vary.
                BLookupEditCestaNazovSuboru.SetParams(nazov, "Schvaľovanie", True, typ, Nothing, "Sablona")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the agenda handler, there is no check for an unselected value. A type missing from
    ''' the Select sends an empty name and a Nothing type to SetParams.
    ''' </summary>
    Private Sub BImageComboBoxEditTypSablony_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTypSablony.EditValueChanged
        If DataSpolFun.MaHodnotu(BImageComboBoxEditTypSablony.EditValue) Then
            EditObjectSablonyMailov.TypSablony = CInt(BImageComboBoxEditTypSablony.EditValue)
            Dim nazov As String = String.Empty
            Dim typ As Type = Nothing
            Select Case EditObjectSablonyMailov.TypSablony
                Case eWfsTypSablony.SablonaVyzva
                    nazov = "MailyMerge_VyzvaNaSchvalenie"
                    typ = GetType(tWfsUkon)
                Case eWfsTypSablony.SablonaOpakovanaVyzva
                    nazov = "MailyMerge_OpakovanaVyzvaNaSchvalenie"
                    typ = GetType(tWfsUkon)
                Case eWfsTypSablony.SablonaAutomatickeSchvalenie
                    nazov = "MailyMerge_AutomatickeSchvalenie"
                    typ = GetType(tWfsUkon)
                Case eWfsTypSablony.SablonaUkoncenieKroku
                    nazov = "MailyMerge_UkoncenieKrokuSchvalovania"
                    typ = GetType(tWfsKrok)
                Case eWfsTypSablony.SablonaSchvalenieDodavatela
                    nazov = "MailyMerge_VyzvaNaSchvalenieDodavatela"
                    typ = GetType(tWfsUkon)
            End Select
            BLookupEditCestaNazovSuboru.SetParams(nazov, "Schvaľovanie", True, typ, Nothing, "Sablona")
        End If
    End Sub

    ''' <summary>
    ''' Editing a template's content refreshes the preview just as selecting a different template
    ''' does.
    ''' </summary>
    Private Sub BLookupEditCestaNazovSuboru_EditSablony(sender As bLookUpEditBase) Handles BLookupEditCestaNazovSuboru.EditSablony
        ObnovNahlad()
    End Sub

    Private Sub BLookupEditCestaNazovSuboru_EditValueChanged(sender As bLookUpEditBase, value As String) Handles BLookupEditCestaNazovSuboru.EditValueStringChanged
        ObnovNahlad()
    End Sub

    ''' <summary>
    ''' Shows the subject and body of the selected template as RTF in the two preview editors. telo
    ''' and predmet start empty, so the editors show empty text unless the call fills them. With
    ''' nothing selected, both editors are cleared.
    ''' </summary>
    Private Sub ObnovNahlad()
        Dim telo As String = String.Empty
        Dim predmet As String = String.Empty
        If DataSpolFun.MaHodnotu(BLookupEditCestaNazovSuboru.EditValue) Then
            ' Assumes a non-empty EditValue is a SablonaItem. Any other type makes CType throw.
            Dim sablona As SablonaItem = CType(BLookupEditCestaNazovSuboru.EditValue, SablonaItem)
            MailyMerge.DajTeloAPredmetSablony(AplikaciaData, Nothing, telo, predmet, sablona.FullNazov, BLookupEditCestaNazovSuboru.EditValueString, True, "Schvaľovanie", True)
            BRichEditControlNahladSablonyTelo.RtfText = telo
            BRichEditControlPredmet.RtfText = predmet
        Else
            BRichEditControlNahladSablonyTelo.RtfText = String.Empty
            BRichEditControlPredmet.RtfText = String.Empty
        End If
    End Sub
End Class
