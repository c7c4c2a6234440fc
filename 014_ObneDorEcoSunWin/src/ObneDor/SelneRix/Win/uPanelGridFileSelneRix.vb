' Attachment grid panel that extends uPanelGridFile. It passes opening, mailing and mail-merge
' actions to the OtvorPrilohuEcoSun helper held in ope, and restricts the server data source with
' CriteriaPamPrilohy. It also toggles the grid between a parent's own and all related attachments,
' derives the next attachment number and a length-limited file name from the parent, and recolours
' group rows for Zaldera. Two e-invoice buttons, shown only when PovolFunkciuNahladEfaktury is set
' before Load, act on the focused annual attachment. Option Compare Text makes every string "=" in
' this file case-insensitive, including the DetailMember and FieldName checks.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.EFakturaNahlad
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Base
Imports ObneDor.Fw

Namespace Global.ObneDor.SelneRix.Win
Partial Public Class uPanelGridFileSelneRix
    Inherits uPanelGridFile

    ''' <summary>
    ''' Casts the shared application data to the SelneRix type, so an instance of any other type
    ''' throws InvalidCastException; the Welnedor and Zaldera flags and both e-invoice calls go
    ''' through it.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataSelnerix
        Get
            Return DirectCast(oAplikaciaData, AplikaciaDataSelnerix)
        End Get
    End Property

    ''' <summary>
    ''' Throws with a resource message whenever the focused row is not a tPrilohaRocna, including
    ''' when nothing is focused, instead of returning Nothing.
    ''' </summary>
    Private ReadOnly Property EditObjektPrilohaRocna As tPrilohaRocna
        Get
            If TypeOf FocusedObject Is tPrilohaRocna Then
                Return DirectCast(FocusedObject, tPrilohaRocna)
            Else
                Throw New Exception(Global.ObneDor.EcoSun.Win.My.Resources.Pro_uPanelGridFileEcoSun_NespravnyTypPrilohy)
            End If
        End Get
    End Property


    ''' <summary>
    ''' When the panel sits on an edit-detail form, that form's pending rows are validated first so
    ''' the base class creates the attachment against current data; on any other host it goes
    ''' straight to the base.
    ''' </summary>
    Public Overrides Function VytvorPrilohu() As tPrilohaNpBase
        Dim lfrmParent As _frmEditDetail = TryCast(ParentForm1, _frmEditDetail)
        If lfrmParent IsNot Nothing Then
            lfrmParent.OvalidujRozpisaneVeci()
        End If

        Return MyBase.VytvorPrilohu()
    End Function

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' objekt pre otvaranie, posielanie mailom, tlac, ...prilohy
    ''' </summary>
    Public ope As New OtvorPrilohuEcoSun(Me)
    ''' <summary>
    ''' vyraz do FiltraPrilohyCrm po uPanelGridFile.NastavCriteriaPanelu, volne dokumenty len pre prihlaseneho uzivatela
    ''' </summary>
    Public CriteriaPamPrilohy As CriteriaOperator = Nothing

    ''' <summary>
    ''' The helper opens the attachment with its flag set to True before the base merge-and-open
    ''' logic runs.
    ''' </summary>
    Public Overrides Sub PrilohuZlucitOtvorit()
        ope.OtvorPrilohu(True)
        MyBase.PrilohuZlucitOtvorit()
    End Sub

    ''' <summary>
    ''' Mailing is handled entirely by the helper; the base implementation is not called.
    ''' </summary>
    Public Overrides Sub PosliPrilohuAkoMail(SkrytaKopia As Boolean, CrmOknom As Boolean)
        ope.PosliPrilohuMailom(SkrytaKopia, CrmOknom)
    End Sub

    Public Overrides Sub PrilohuZlucitPoslat(CrmOknom As Boolean)
        ope.PosliMailMergeMailom(CrmOknom)
    End Sub

    ''' <summary>
    ''' Uvolnime objekt pre pracu s prilohami
    ''' </summary>
    Private Sub uPanelGridFileSelneRix_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' After disposal any override that uses ope would hit a null reference.
        ope = Nothing
    End Sub

    Public PovolFunkciuNahladEfaktury As Boolean = False

    Private Sub uPanelGridFileSelneRix_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Read once per Load, so changing PovolFunkciuNahladEfaktury later does not show or hide
        ' the buttons.
        Dim viditelnost = If(PovolFunkciuNahladEfaktury, BarItemVisibility.Always, BarItemVisibility.Never)

        BarButtonItemNahladEfaktury.Visibility = viditelnost
        btnEFakturaXmlPrilohy.Visibility = viditelnost
    End Sub

    ''' <summary>
    ''' Only for organisation, establishment, case or task parents: each click switches between the
    ''' "Prilohy" and "PrilohyAll" members and rebinds the grid to the parent's value of that
    ''' member; for other parents the check item does nothing.
    ''' </summary>
    Private Sub BarCheckItemZobrazitSuvisiace_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemZobrazitSuvisiace.CheckedChanged
        If TypeOf ParentObject Is tOrganizacia Or
           TypeOf ParentObject Is tPrevadzka Or
           TypeOf ParentObject Is tPripad Or
           TypeOf ParentObject Is tUloha Then
            If DetailMember = "Prilohy" Then
                DetailMember = "PrilohyAll"
            Else
                DetailMember = "Prilohy"
            End If

            GridControl.DataSource = ParentObject.GetMemberValue(DetailMember)
            RefreshGrid()
        End If
    End Sub

    ''' <summary>
    ''' Matching on the parent panel's ObjectType as well lets the extra items be added when
    ''' ParentObject is not yet set; with no parent panel, ?. yields Nothing and those tests are
    ''' False.
    ''' </summary>
    Private Sub uPanelGridFileSelneRix_PoInitPanelu(PanelGrid As uPanelGrid) Handles MyBase.PoInitPanelu

        If TypeOf ParentObject Is tOrganizacia Or
            TypeOf ParentObject Is tPrevadzka Or
            TypeOf ParentObject Is tPripad Or
            TypeOf ParentObject Is tUloha Or
            Me.ParentPanel?.ObjectType Is GetType(tOrganizacia) Or
            Me.ParentPanel?.ObjectType Is GetType(tPrevadzka) Or
            Me.ParentPanel?.ObjectType Is GetType(tPripad) Or
            Me.ParentPanel?.ObjectType Is GetType(tUloha) Then
            If Not Systemove.IsDesignMode Then
                PridajPolozkyNaHlavnyBar(BarDoplnkove, 11)
            End If
        End If

        ' For Welnedor the templates submenu is hidden.
        If ADE.SpolocneAppData.Welnedor Then
            If Not Systemove.IsDesignMode Then BarSubItemSablony.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()

    End Sub


    ''' <summary>
    ''' Runs after the base criteria are set. The first range item replaces the fixed filter with
    ''' free documents combined with CriteriaPamPrilohy. Otherwise, outside the Crm application,
    ''' only users with no PristupAgendaPAM access are limited to CriteriaPamPrilohy, and everyone
    ''' else keeps the base filter.
    ''' </summary>
    Protected Overrides Sub NastavCriteriaPanelu()
        MyBase.NastavCriteriaPanelu()

        If oAplikaciaData IsNot Nothing Then
            Dim lDataSource As XPServerCollectionSourceSun = DirectCast(DataSource, XPServerCollectionSourceSun)
            If BarEditItemRozsah.EditValue = RepositoryItemComboBoxVyber.Items(0) Then
                lDataSource.FixedFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(
                    $"{NameOf(tPriloha.VolnyDokument)}=?", True) And CriteriaPamPrilohy
            Else
                'defaultne neobmedzujeme na aktualneho uzivatela
                If oAplikaciaData.ROT.Aplikacia <> eAplikaciaTyp.Crm Then
                    If oAplikaciaData.AktualnyUzivatel.Pristup("PristupAgendaPAM") = ePristup.Ziadny Then
                        lDataSource.FixedFilterCriteria = CriteriaPamPrilohy
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' After the base copy, a document picker opens preset to the second range item. On OK the
    ''' chosen document is saved to a temporary file, attached from that path through pp, and the
    ''' file is deleted. On either result the selection is cleared and the form disposed.
    ''' </summary>
    Protected Overrides Sub PridajAkoKopiu()
        MyBase.PridajAkoKopiu()

        Dim lDocument As tPriloha = Nothing
        Dim lForm As GridDokument = Nothing
        Dim lParam As GridFormParametre = Nothing

        lParam = New GridFormParametre
        lParam.RezimFormu = eFormRezim.ZobrazenieVyberu

        lForm = New GridDokument(oAplikaciaWin, lParam)

        lForm.uPanelGridFileDokumenty.BarEditItemRozsah.EditValue = RepositoryItemComboBoxVyber.Items(1)

        Select Case lForm.ShowDialog()
            Case DialogResult.OK
                lDocument = lForm.GridPanel.VybranyObject

                If lDocument IsNot Nothing Then
                    Dim lFile As FileInfo = lDocument.UlozSuborDoTemp()
                    pp.UrobPrilohuZoSuboru(lFile.FullName, "", DateTime.MinValue, False, False, True)
                    lFile.Delete()
                End If

            Case DialogResult.Cancel
                'nebudeme robit nic
        End Select
        lForm.GridPanel.VybranyObject = Nothing
        lForm.Dispose()
    End Sub

    ''' <summary>
    ''' vrati maximalne cislo prilohy a to + 10 po 5 miestny retazec s nulami zlava
    ''' </summary>
    Public Overrides Function GetMaxCisloPrilohy(oPriloha As tPrilohaNpBase) As String
        ' With no parent panel and no parent object the attachment keeps its own number.
        If ParentPanel Is Nothing And ParentObject Is Nothing Then
            Return oPriloha.Cislo
        End If

        Dim zdroj As Object = ParentObject

        ' zdroj is typed Object, so Prilohy is resolved late-bound and fails at run time if the
        ' parent has no such member.
        Dim l As DevExpress.Xpo.XPCollection = New DevExpress.Xpo.XPCollection(CType(zdroj.Prilohy, DevExpress.Xpo.XPCollection))

        If l.Count = 0 Then
            Return Global.ObneDor.EcoSun.Win.My.Resources.Pro_uPanelGridFileEcoSun_Mindesaticisiel
        Else
            ' After a descending sort on Cislo, item 0 holds the top number. Example: "00040"
            ' gives 40 + 10 = 50, padded to "00003" & "50" = "00050" and cut to five characters. A
            ' Cislo that CInt cannot convert drops to the catch and returns the resource default.
            l.Sorting.Add(New DevExpress.Xpo.SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Descending))
            Dim rtn As String = String.Empty
            Try
                rtn = Strings.Right($"000{(CInt(CType(l(0), tPriloha).Cislo) + 10).ToString()}", 5)

            Catch ex As Exception
                rtn = Global.ObneDor.EcoSun.Win.My.Resources.Pro_uPanelGridFileEcoSun_Mindesaticisiel
            End Try
            Return rtn

        End If
    End Function

    ''' <summary>
    ''' kod na FiltraPrilohyCrm sa prebral do fw, tu zostal stary text pred uPanelGridFile.Prilohy
    ''' </summary>
    Public Overrides Function GetNazovSuboru(oPriloha As tPrilohaNpBase) As String
        ' Only case parents with a non-empty Popis2 change the name. The result is "{Cislo}
        ' {stem}, {Popis2}{ext}", capped at the NazovSuboru property size. Example: "00010",
        ' "report.pdf" and "Case A" give 24 characters; with a 20-character limit the excess is 4,
        ' the stem becomes "re", and the result is "00010 re, Case A.pdf".
        If ParentPanel Is Nothing And ParentObject Is Nothing Then
            Return oPriloha.NazovSuboru
        End If

        If TypeOf ParentObject Is tPripad Then
            Dim lNazovSuboru As String = oPriloha.NazovSuboru

            If String.IsNullOrEmpty(DirectCast(ParentObject, tPripad).Popis2) Then
                Return lNazovSuboru
            End If

            Dim lPopis2 As String = DirectCast(ParentObject, tPripad).Popis2
            ' The extension keeps its leading dot, so it is appended straight after Popis2.
            Dim lExt As String = Global.ObneDor.EcoSun.Win.My.Computer.FileSystem.GetFileInfo(oPriloha.NazovSuboru).Extension
            Dim lNazovSuborBezExt As String = Path.GetFileNameWithoutExtension(oPriloha.NazovSuboru)
            Dim lMaxLen As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tPriloha), NameOf(tPriloha.NazovSuboru), False)

            lNazovSuboru = GetNazovPopis2(oPriloha, lPopis2, lExt, lNazovSuborBezExt)

            If lNazovSuboru.Length > lMaxLen Then
                Dim PrebytocnoSKratenieZNazvuSuboru = lNazovSuboru.Length - lMaxLen
                ' The stem is shortened first. Only when the excess exceeds the whole stem is the
                ' stem dropped and the remainder cut from Popis2; Cislo, separators and extension
                ' are never shortened.
                If PrebytocnoSKratenieZNazvuSuboru > lNazovSuborBezExt.Length Then
                    PrebytocnoSKratenieZNazvuSuboru -= lNazovSuborBezExt.Length
                    lNazovSuborBezExt = String.Empty
                    lPopis2 = Strings.Left(lPopis2, lPopis2.Length - PrebytocnoSKratenieZNazvuSuboru)
                Else
                    lNazovSuborBezExt = Strings.Left(lNazovSuborBezExt, lNazovSuborBezExt.Length - PrebytocnoSKratenieZNazvuSuboru)
                End If

                lNazovSuboru = GetNazovPopis2(oPriloha, lPopis2, lExt, lNazovSuborBezExt)
            End If

            Return lNazovSuboru
        Else
            Return oPriloha.NazovSuboru
        End If
    End Function

    Private Shared Function GetNazovPopis2(oPriloha As tPrilohaNpBase, lPopis2 As String, ext As String, lNazovSuboru As String) As String
        Return $"{oPriloha.Cislo} {lNazovSuboru}, {lPopis2}{ext}"
    End Function

    ''' <summary>
    ''' For Zaldera only, HTML group drawing is enabled and category and subcategory group rows get
    ''' a coloured value followed by the group summary. An empty group value uses a resource text,
    ''' and other columns keep their default text.
    ''' </summary>
    Private Sub GridView_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        If ADE.SpolocneAppData.Zaldera Then
            Dim lInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
            GridView.OptionsView.AllowHtmlDrawGroups = True
            If lInfo.Column.FieldName = "Kategoria.Nazov" Then
                If lInfo.GroupValueText = String.Empty Then lInfo.GroupText = Global.ObneDor.EcoSun.Win.My.Resources.Pro_uPanelGridFileEcoSun_ColorOrangeRedKategoriaColor Else lInfo.GroupText = "<color=OrangeRed>" & lInfo.GroupValueText & "</color> "
                lInfo.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
            ElseIf lInfo.Column.FieldName = "PodKategoria.Nazov" Then
                If lInfo.GroupValueText = String.Empty Then lInfo.GroupText = Global.ObneDor.EcoSun.Win.My.Resources.Pro_uPanelGridFileEcoSun_ColorLightGreenPodkategoriaColor Else lInfo.GroupText = "<color=LightGreen>" & lInfo.GroupValueText & "</color> "
                lInfo.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives the group panel and Office2003 group drawing that the custom group-row rendering is
    ''' shown in.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        If ADE.SpolocneAppData.Zaldera Then
            GridView.OptionsView.ShowGroupPanel = True
            GridView.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
            GridView.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office2003
        End If
    End Sub


    ''' <summary>
    ''' The Try also catches the exception thrown by EditObjektPrilohaRocna for a wrong row type,
    ''' logs it and shows a generic warning. A non-empty second tuple item is a message the user is
    ''' shown as a prohibition.
    ''' </summary>
    Private Sub BarButtonItemNahladEfaktury_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNahladEfaktury.ItemClick
        Try

            If EditObjektPrilohaRocna Is Nothing Then
                Exit Sub
            End If

            Dim lArgs As ValueTuple(Of Boolean, String) = EFakturaNahlad.ZobrazNahladXML(ADE, EditObjektPrilohaRocna)

            If ExtensionsString.IsNotEmpty(lArgs.Item2) Then
                Info.Zakaz(lArgs.Item2)
            End If

        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, oAplikaciaData)
            Info.Vystraha(Global.ObneDor.EcoSun.Win.My.Resources.Pro_uPanelGridFileEcoSun_ChybaPriZobrazovaniNahladuEFakturyZXMLSuboru)
        End Try
    End Sub


    ''' <summary>
    ''' Same tuple contract as the preview button, but with no Try, so a wrong focused type or a
    ''' failure inside the call reaches the caller.
    ''' </summary>
    Private Sub btnEFakturaXmlPrilohy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEFakturaXmlPrilohy.ItemClick
        Dim lArgs As ValueTuple(Of Boolean, String) = EFakturaNahladWin.OtvorPrilohyEFakturoveXml(ADE, EditObjektPrilohaRocna)

        If ExtensionsString.IsNotEmpty(lArgs.Item2) Then
            Info.Zakaz(lArgs.Item2)
        End If
    End Sub
End Class
End Namespace
