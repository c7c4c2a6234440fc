' Grid panel whose rows and edit forms are bound to a chosen year: a VyberRokHelper on a bar edit
' item holds the choice, and VybranyRok decides which unit of work the grid and its editors use.
' In the Prirucka, SlovenskoPoloha and CisloDokladuX modes the server-mode source is rebuilt on a
' year-specific unit of work. In the other modes the year is written to the parent object and the
' base connection runs. Edit hooks pick units of work per year, prefill new documents from the
' parent, and commit separately held documents before refreshing the grid. Option Compare Text
' makes string = comparisons here ignore case.
Option Compare Text
Imports ObneDor.Fw.Base

Public Class uPanelGridRok
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Created in PoInit; PoInitPanelu dereferences it, so it is Nothing until PoInit has run.
    ''' </summary>
    Public HlprVyberRoka As VyberRokHelper
    ''' <summary>
    ''' When IsEmpty holds, ConnectPanelDataSource leaves a server-mode source as it is, and edit
    ''' forms fall back to default units of work.
    ''' </summary>
    Public VybranyRok As String
    ''' <summary>
    ''' Member name on the parent object that receives VybranyRok through SetMemberValue in
    ''' non-server modes.
    ''' </summary>
    Public RokProperty As String
    Sub New()
        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()
    End Sub
    Public Overrides Sub PoInit()
        '### VyberRok
        HlprVyberRoka = New VyberRokHelper(Me, BarEditItemVyberRok)
        ' Set before MyBase.PoInit runs, so base initialization already sees deletion disabled.
        VymazDisabled = True
        MyBase.PoInit()
    End Sub

    Public Overrides Sub ConnectPanelDataSource(PanelGrid As ObneDor.Fw.Win.uPanelGrid)
        ' In these three modes, a DataSource that is not an XPServerCollectionSourceSun leads to
        ' no action at all, and the base method is not called.
        If Rezim = ObneDor.Fw.Win.ePanelRezim.Prirucka Or Rezim = ObneDor.Fw.Win.ePanelRezim.SlovenskoPoloha Or Rezim = ObneDor.Fw.Win.ePanelRezim.CisloDokladuX Then
            If TypeOf (DataSource) Is ObneDor.Fw.Data.XPServerCollectionSourceSun Then
                If VybranyRok.IsEmpty Then Exit Sub
                ' The whole swap is bracketed so the view redraws once after the new source is
                ' attached.
                GridView.BeginUpdate()
                GridView.BeginDataUpdate()
                Dim xPServerCollectionSourceSunSource As ObneDor.Fw.Data.XPServerCollectionSourceSun = DataSource
                ' The panel's Uow is replaced here; AplikaciaData is read from the old one before
                ' the assignment overwrites it.
                Uow = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, VybranyRok, ObneDor.Fw.Base.eAplikaciaTyp.sEcoSun1, "1")
                ' Copying ObjectType and FixedFilterCriteria keeps the same rows and filter,
                ' served from the year-specific session.
                Dim xPServerCollectionSourceSun As New ObneDor.Fw.Data.XPServerCollectionSourceSun(Uow, xPServerCollectionSourceSunSource.ObjectType, xPServerCollectionSourceSunSource.FixedFilterCriteria, False)
                ' Keeps oAplikaciaData in step with the new Uow; PoInitPanelu reads it.
                oAplikaciaData = Uow.AplikaciaData
                DataSource = xPServerCollectionSourceSun
                GridControl.DataSource = DataSource
                GridView.EndUpdate()
                GridView.EndDataUpdate()
            End If
        Else
            ' The year is stored on the parent before MyBase.ConnectPanelDataSource runs.
            If ParentPanel IsNot Nothing Then
                If ParentPanel.FocusedObject IsNot Nothing Then ParentPanel.FocusedObject.SetMemberValue(RokProperty, VybranyRok)
            Else
                If ParentObject IsNot Nothing Then ParentObject.SetMemberValue(RokProperty, VybranyRok)
            End If
            MyBase.ConnectPanelDataSource(PanelGrid)
            ' A Nothing DataSource sets Uow to Nothing; if reading Session throws, the exception
            ' is swallowed and Uow keeps its previous value.
            Try
                Uow = DataSource?.Session
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub uPanelGridVyberRok_PoInitPanelu(PanelGrid As ObneDor.Fw.Win.uPanelGrid) Handles MyBase.PoInitPanelu
        ' The first criteria use the application's current year, not VybranyRok.
        HlprVyberRoka.UplatniCriteria(oAplikaciaData.ROT.AppRok.Rok)
    End Sub

    Private Sub uPanelGridProjekt_PredEditFormCreate(EDP As ObneDor.Fw.Win.EditDetailParametre) Handles MyBase.PredEditFormCreate
        ' The edit branch below can set Commit back to True when a year is chosen or the type
        ' derives from tDoklad.
        If MyBase.jePrezeraciMod Then EDP.Commit = False
        ' New records: with a year, a year-specific Uow is used; without one, only strict
        ' subclasses of tDoklad get a fresh UnitOfWorkEcoSun, and other types keep the EDP.Uow
        ' passed in.
        If EDP.EditMod = ObneDor.Fw.Win.EditMod.Novy Then
            If VybranyRok.IsEmpty Then
                If EDP.EditObjectType.IsSubclassOf(GetType(ObneDor.EcoSun.Data.tDoklad)) Then
                    EDP.UseMyUow = True
                    EDP.Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Uow.AplikaciaData)
                End If

            Else
                EDP.UseMyUow = True
                EDP.Uow = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, VybranyRok, ObneDor.Fw.Base.eAplikaciaTyp.sEcoSun1, "1")
            End If
            ' Taken from whichever Uow EDP ends up with after the branches above.
            EDP.AplikaciaWin = DirectCast(EDP.Uow.AplikaciaData.odkazAplikaciaWin, AplikaciaWinEcoSun)
        Else
            ' Existing records use Commit = True instead of UseMyUow, with the same year rules.
            EditForm = ObneDor.Fw.Win.SpolFun.GetEditForm(MyBase.Uow, EDP.EditObject.GetType())
            If VybranyRok.IsEmpty Then
                If EDP.EditObject.GetType().IsSubclassOf(GetType(ObneDor.EcoSun.Data.tDoklad)) Then
                    EDP.Commit = True
                    EDP.Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Uow.AplikaciaData)
                End If

            Else
                EDP.Commit = True
                EDP.Uow = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, VybranyRok, ObneDor.Fw.Base.eAplikaciaTyp.sEcoSun1, "1")
            End If
            ' Taken from the edited object's own application data, not from EDP.Uow.
            EDP.AplikaciaWin = DirectCast(EDP.EditObject.oAplikaciaData.odkazAplikaciaWin, AplikaciaWinEcoSun)
        End If
    End Sub

    Public Overrides Sub EditDetailObjectCreating(EditFormular As Fw.Win._frmEditDetail)
        Dim EditObject As Fw.Data.XPObjectObneDor = EditFormular.EditObject
        If TypeOf (EditObject) Is Data.tDoklad Then
            If ParentObject IsNot Nothing Then
                With DirectCast(EditObject, Data.tDoklad)
                    ' GetObjectByOid loads the parent into the edit form's unit of work, so the
                    ' document references an object from its own session.
                    If TypeOf (ParentObject) Is Data.tOrganizacia Then .Organizacia = EditFormular.EditUnitOfWork.GetObjectByOid(Of Data.tOrganizacia)(ParentObject)
                    If TypeOf (ParentObject) Is Data.tPripad Then
                        .Zakazka = EditFormular.EditUnitOfWork.GetObjectByOid(Of Data.tPripad)(ParentObject)
                        .Organizacia = EditFormular.EditUnitOfWork.GetObjectByOid(Of Data.tOrganizacia)(DirectCast(ParentObject, Data.tPripad).Organizacia)
                    End If
                    If .NovyZaznam Then
                        If .AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus Then
                            Dim oo = Uow.GetClassInfo(ParentObject.GetType())
                            Dim p = Uow.GetProperties(oo).Cast(Of DevExpress.Xpo.Helpers.XPPropertyDescriptor)()
                            ' Matches the exact type tHS; properties typed as a subclass are not
                            ' found.
                            Dim p2 = p.Where(Function(p3) p3.MemberInfo IsNot Nothing AndAlso p3.MemberInfo.MemberType Is GetType(Data.tHS))
                            If p2 IsNot Nothing AndAlso p2.Count > 0 Then
                                ' Prefers a property named HS in any casing. For example, a parent
                                ' with Dodavatel and Hs, both tHS, yields Hs; otherwise the first
                                ' match is used.
                                Dim p3 = p2.Where(Function(p4) p4.MemberInfo.Name.ToUpper = "HS").FirstOrDefault
                                If p3 Is Nothing Then p3 = p2.FirstOrDefault
                                Dim pv = ParentObject.GetMemberValue(p3.Name)
                                ' Resolved by Oid in the document's own Uow.
                                If pv IsNot Nothing Then .HS = CType(.Uow, Fw.Data.UnitOfWorkSun).FindObjectByOid(Of Data.tHS)(CType(pv, Data.tHS).Oid, False)
                            End If
                        End If
                    End If
                    ' The billing address and ICDPH are always overwritten from the organization;
                    ' the delivery address is filled only when empty.
                    If .Organizacia IsNot Nothing Then
                        .FakturacnaAdresa = .Organizacia.FakturacnaAdresa
                        If .AdresaDorucenia Is Nothing Then .AdresaDorucenia = .Organizacia.FakturacnaAdresa
                        .ICDPH = .Organizacia.ICDPH
                    End If
                End With
            End If
        End If
        ' The base method runs after the prefill, so it sees the assigned parent values.
        MyBase.EditDetailObjectCreating(EditFormular)
    End Sub

    Private Sub uPanelGridRokVE_ZmenaGriduZEditFormu(EditForm As Fw.Win._frmEditDetail, PanelGrid As Fw.Win.uPanelGrid, EditObject As Fw.Data.XPObjectObneDor, EditObjektCommited As Boolean, SaveStatus As Fw.Win.eSaveStatus) Handles MyBase.ZmenaGriduZEditFormu
        If TypeOf (EditObject) Is Data.tDoklad Then
            If SaveStatus = Fw.Win.eSaveStatus.Update Then
                If Rezim = ObneDor.Fw.Win.ePanelRezim.Detail Then
                    ' Runs only when the document lives in a separate Uow: that Uow is committed,
                    ' then the source is rebuilt so the grid shows the saved data.
                    If Not Me.Uow Is EditObject.Uow Then
                        ' TypeOf returns False for Nothing, so this acts as a null check;
                        ' CommitPriSave is True only around the commit.
                        If TypeOf (EditForm) Is Fw.Win._frmEditDetail Then EditForm.CommitPriSave = True
                        EditObject.Uow.CommitChanges()
                        If TypeOf (EditForm) Is Fw.Win._frmEditDetail Then EditForm.CommitPriSave = False
                        Call ConnectPanelDataSource(Me)
                    End If

                End If

            End If
        End If
    End Sub

    Private Sub uPanelGridRok_PredEditForm(EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles MyBase.PredEditForm
        If ParentObject IsNot Nothing Then
            ' Editing under a parent that has not been saved is blocked, and setting nespusti to
            ' True cancels opening the form.
            If ParentObject.NovyZaznam Then
                Call ObneDor.Fw.Win.Info.Zakaz(My.Resources.Pro_uPanelGridRok_NajskorJePotrebneUlozitUdajeNaFormulari)
                nespusti = True
            Else

            End If
        Else

        End If
    End Sub

End Class
