' Edits an organization record: it shows or hides detail tabs based on enabled modules, licence
' and the grid that opened the form, and it switches the credit-limit editors between global
' defaults and per-organization data bindings. It also warns before an organization with open
' documents is marked invalid, and it looks up company data by tax ID in the background. The
' checkbox handlers run only once the Loaded flag is set, so changes made while the form is
' loading are ignored. Queries and bindings act on EditObjectOrganizacia through EditUnitOfWork
' and EditCollection.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars.Ribbon.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.XtraMap
Imports FinstatApi

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class EditOrganizaciaN
    Inherits ObneDor.Fw.Win._frmEditDetail


    ''' <summary>
    ''' Child components are released only on an explicit Dispose, not during finalization.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

#Region "inti tab"

    ''' <summary>
    ''' Runs top to bottom, and later assignments win: module and licence flags set a baseline, the
    ''' opening grid then overrides many tabs, and licence flags can finally force tabObjekty back
    ''' on.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles bXtraTabOrganizacia.InitVisibility
        Dim nGlobal = CType(Fw.Win.AplikaciaWin.MainForm, frmMDISelneRixMain).AplikaciaDataSelneRix.Nastavenia.Global
        Dim moduly As AppModuly = AplikaciaData.SpolocneAppData.Moduly

        tabProgramy.Visibility = AplikaciaData.SpolocneAppData.ESW
        tabSaldo.Visibility = moduly.Fenrevel And nGlobal.FenrevelModulySaldo
        tabVE.Visibility = moduly.Fenrevel And (nGlobal.FenrevelModulyFaktury Or nGlobal.FenrevelModulySklad)
        tabPE.Visibility = moduly.Fenrevel And (nGlobal.FenrevelModulyFaktury Or nGlobal.FenrevelModulySklad)
        tabOD.Visibility = moduly.Fenrevel And (nGlobal.FenrevelModulyObj Or nGlobal.FenrevelModulyPF)
        tabOV.Visibility = moduly.Fenrevel And (nGlobal.FenrevelModulyObj Or nGlobal.FenrevelModulyPF)
        tabCP.Visibility = moduly.Fenrevel And nGlobal.FenrevelModulyCPCD And Not Licencie.Mini
        tabPolozkyDokladov.Visibility = moduly.Fenrevel And (nGlobal.FenrevelModulyFaktury Or nGlobal.FenrevelModulySklad)

        BXtraTabPagePolOPF.Visibility = moduly.Fenrevel And nGlobal.FenrevelModulyObj

        ' This replaces the tabSaldo value set above, so saldo visibility depends only on whether
        ' any of the three modules is enabled.
        tabSaldo.Visibility = moduly.Fenrevel Or moduly.Pu Or moduly.Ju

        tabSchvalovatelia.Visibility = (nGlobal.CrmModulySchvalovanie Or nGlobal.ProModulySchvalovanie) And nGlobal.RozsireneSchvalovanie
        tabZmluvy.Visibility = nGlobal.ProModulyZmluvy And Not Licencie.Mini
        tabNavrhyZmluv.Visibility = nGlobal.ProModulyZmluvy And Not Licencie.Mini

        ' If EDP, PanelGrid or ParentForm is Nothing, the comparison yields Nothing, If treats it
        ' as False, and the Else branch runs. Option Compare Text makes the name match
        ' case-insensitive.
        If EDP?.PanelGrid?.ParentForm?.Name = "GridOrganizaciaVtz" Then
            tabUlohy.Visibility = False
            tabPripady.Visibility = False
            tabPosta.Visibility = False
            tabBankoveUcty.Visibility = False
            tabSaldo.Visibility = False
            tabVE.Visibility = False
            tabPE.Visibility = False
            tabOD.Visibility = False
            tabOV.Visibility = False
            tabCP.Visibility = False
            tabSchvalovatelia.Visibility = False
            tabProgramy.Visibility = False

            ' tabZariadenia and tabVykazPrace are not set in this branch, so they keep whatever
            ' visibility they had before.
            tabObjekty.Visibility = True
            tabPrehliadky.Visibility = True
            tabPoruchy.Visibility = True
            tabOpravnenia.Visibility = True
            tabSkolenia.Visibility = True
        Else
            tabUlohy.Visibility = (nGlobal.CrmModulyUlohy Or nGlobal.ProModulyUlohy) And Not Licencie.Mini
            tabPripady.Visibility = (nGlobal.CrmModulyObchodnePripady Or
                        nGlobal.CrmModulyServisnePripady Or
                        nGlobal.CrmModulyProjekty Or
                        nGlobal.CrmModulyReklamacie Or nGlobal.Zakazky Or
                        nGlobal.ProModulyObchodnePripady Or
                        nGlobal.ProModulyServisnePripady Or
                        nGlobal.ProModulyProjekty Or
                        nGlobal.ProModulyReklamacie) And Not Licencie.Mini


            tabPosta.Visibility = (nGlobal.CrmModulyListovaPosta Or nGlobal.ProModulyListovaPosta) And Not Licencie.Mini
            tabBankoveUcty.Visibility = True
            tabZariadenia.Visibility = (nGlobal.CrmModulyZariadenia Or nGlobal.ProModulyZariadenia) And Not Licencie.Mini
            tabVykazPrace.Visibility = (nGlobal.CrmModulyVykazyPrac Or nGlobal.ProModulyVykazyPrac) And Not Licencie.Mini

            tabObjekty.Visibility = False
            tabPrehliadky.Visibility = False
            tabPoruchy.Visibility = False
            tabOpravnenia.Visibility = False
            tabSkolenia.Visibility = False

        End If

        ' Runs after both branches, so tabObjekty can become visible even when the Else branch hid
        ' it.
        With ADE.Licencie
            If .AppVtz Or .AppUtz Or .AppCmms Then tabObjekty.Visibility = True
        End With

    End Sub
#End Region

    Private Sub LayoutControlItemFakturacnaAdresa_Click(sender As Object, e As EventArgs) Handles LayoutControlItemFakturacnaAdresa.Click

        '-- určenie typu mapy
        Dim OsmMap As Boolean = False

        ' Nothing happens without a loaded organization and a billing address.
        If EditObject is Nothing orelse EditObjectOrganizacia?.FakturacnaAdresa is Nothing Then
            Exit Sub
        End If

        Dim m As New MapaAzure(AplikaciaWin, FindForm)
        m.AdresaZobrazit(EditObjectOrganizacia.FakturacnaAdresa)
    End Sub

    Private Sub BCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditIndKredit.CheckedChanged
        ' While the form is loading, bindings set this checkbox without reconfiguring the credit
        ' editors.
        If Loaded Then PrepniIndividualneKredity()
    End Sub
    Private Sub BCheckEditZakazPredajFA_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZakazPredajFA.CheckedChanged
        If Loaded Then
            PrepniIndividualneKredity()

            ' Banning invoice sales disables the related invoice option, and clearing the ban
            ' enables it again.
            If BCheckEditZakazPredajFA.Checked Then
                BCheckEditVystavitFaLenAkPFA.Enabled = False
            Else
                BCheckEditVystavitFaLenAkPFA.Enabled = True
            End If
        End If
    End Sub


    Private Sub BCheckEditNeplatny_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNeplatny.CheckedChanged
        ' The check runs only when the box becomes checked; unchecking never queries.
        If Loaded AndAlso BCheckEditNeplatny.Checked Then
            Dim q = New XPQuery(Of tDokladOPF)(EditUnitOfWork)
            ' Looks in the edit unit of work for any document of this organization flagged OBJ or
            ' PF whose Vybavena is empty or anything other than "V".
            Dim o As Boolean = q.Any(Function(doklad) doklad.Organizacia Is EditObjectOrganizacia AndAlso (doklad.OBJ OrElse doklad.PF) AndAlso (doklad.Vybavena Is Nothing OrElse doklad.Vybavena <> "V"))
            If o Then
                ' The warning only informs; the organization stays marked as invalid.
                Fw.Win.Info.Vystraha(My.Resources.Pro_EditOrganizaciaN_OrganizaciaMaNevybaveneOBJPF, My.Resources.Pro_EditOrganizaciaN_PoZneplatneniOrganizacieNebudeMozneTietoDokladyVybavit)
            End If
        End If
    End Sub

#Region "obmedzenia faktur"
    ''' <summary>
    ''' Called from both checkbox handlers after loading. It decides whether the credit editors show
    ''' the global defaults read-only or are bound to the organization's own values.
    ''' </summary>
    Private Sub PrepniIndividualneKredity()
        ' With RALRAREX the credit editors are left exactly as they are.
        If ADE.SpolocneAppData.RALRAREX Then Return
        Dim individualnyKredit As Boolean = EditObjectOrganizacia.IndividualnyKredit

        If EditObjectOrganizacia.ZakazanyPredajFA Then
            BCheckEditIndKredit.Enabled = False
            ' If the box was checked, this raises CheckedChanged, and the handler calls this
            ' method again once Loaded is set.
            BCheckEditIndKredit.Checked = False
            individualnyKredit = False
        Else
            BCheckEditIndKredit.Enabled = True
        End If

        ' Bindings are cleared first for two reasons. Writing global defaults into the editors
        ' must not flow back into the organization. And adding a second binding for EditValue on
        ' the same control would throw.
        BSpinEditKredit.DataBindings.Clear()
        BSpinEditPrekrocenyODni.DataBindings.Clear()
        BSpinEditPrekrocenyKredit.DataBindings.Clear()
        BImageComboBoxEditKredObmFA.DataBindings.Clear()
        BImageComboBoxEditKredObmOBJ.DataBindings.Clear()
        BCheckEditPripocitajNevybaveneObj.DataBindings.Clear()
        BImageComboBoxEditKreditNevysporiadaneUhrady.DataBindings.Clear()

        BSpinEditKredit.Enabled = individualnyKredit
        BSpinEditPrekrocenyODni.Enabled = individualnyKredit
        BSpinEditPrekrocenyKredit.Enabled = individualnyKredit
        BImageComboBoxEditKredObmFA.Enabled = individualnyKredit
        BImageComboBoxEditKredObmOBJ.Enabled = individualnyKredit
        BCheckEditPripocitajNevybaveneObj.Enabled = individualnyKredit
        BImageComboBoxEditKreditNevysporiadaneUhrady.Enabled = individualnyKredit

        ' Without an individual credit, the editors show the global settings but stay unbound and
        ' disabled, so the organization's own values are left untouched.
        If Not individualnyKredit Then
            With ADE.Nastavenia.GlobalOasis
                BSpinEditKredit.EditValue = .Kredit
                BSpinEditPrekrocenyODni.EditValue = .PrekrocenyODni
                BSpinEditPrekrocenyKredit.EditValue = .PrekrocenyKredit
                BImageComboBoxEditKredObmFA.EditValue = .KreditObmedzenieFA
                BImageComboBoxEditKredObmOBJ.EditValue = .KreditObmedzenieOBJ
                BCheckEditPripocitajNevybaveneObj.EditValue = .PripocitatNevybaveneObj
                BImageComboBoxEditKreditNevysporiadaneUhrady.EditValue = .KreditNevysporiadaneZalohy
            End With
        Else
            ' With an individual credit, the editors edit the organization's own properties.
            BindXpoTextEdit(BSpinEditKredit, "Kredit")
            BindXpoTextEdit(BSpinEditPrekrocenyODni, "PrekrocenyODni")
            BindXpoTextEdit(BSpinEditPrekrocenyKredit, "PrekrocenyKredit")


            BindXpoCheckEdit(BCheckEditPripocitajNevybaveneObj, "PripocitatNevybaveneObj")

            ' The combo boxes are bound directly with formatting on and OnPropertyChanged, so each
            ' selection is written to the object at once.
            BImageComboBoxEditKredObmOBJ.DataBindings.Add("EditValue", EditCollection, "KreditObmedzenieOBJ", True, DataSourceUpdateMode.OnPropertyChanged)
            BImageComboBoxEditKredObmFA.DataBindings.Add("EditValue", EditCollection, "KreditObmedzenieFA", True, DataSourceUpdateMode.OnPropertyChanged)
            BImageComboBoxEditKreditNevysporiadaneUhrady.DataBindings.Add("EditValue", EditCollection, "KreditNevysporiadaneZalohy", True, DataSourceUpdateMode.OnPropertyChanged)
        End If
    End Sub


#End Region

    Private Sub BCheckEditWebObchod_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditWebObchod.EditValueChanged
        ' The web-shop list can be edited only while the web-shop checkbox is ticked.
        BLayoutControlItemWebObchody.Enabled = BCheckEditWebObchod.Checked
    End Sub

    Public Delegate Sub InvokeDelegate()
    Private Sub BarButtonItemFinstat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFinstat.ItemClick
        ' SpolFunES.UkazFinstat receives the edited object.
        SpolFunES.UkazFinstat(EditObject)

    End Sub

    Private Async Sub BTextEditDIC_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BTextEditDIC.ButtonClick
        ' Validating first commits the typed text to EditValue before it is read. Convert.ToString
        ' turns Nothing into an empty string.
        BTextEditDIC.DoValidate()
        Dim tDic = Convert.ToString(BTextEditDIC.EditValue).Trim()


        ' The button stays disabled during the await, so repeated clicks cannot start parallel
        ' lookups.
        e.Button.Enabled = False
        UseWaitCursor = True
        Try
            Dim registre = New RegisterUctovnychZavierok()

            ' Item1 carries the lookup result for the dialog, and Item2 an error message that is
            ' empty on success.
            Dim vysledok = Await registre.GetIcoPodlaDicAsync(tDic)

            ' The form may have closed while awaiting, and controls must not be touched after
            ' that. The Finally block still runs and repeats this check.
            If IsDisposed OrElse Disposing Then Return

            If vysledok.Item2.IsNotEmpty() Then
                Info.Vystraha(vysledok.Item2)
            Else
                Using dlg = New SlovenskoDigitalForm()
                    dlg.Init(EditObjectOrganizacia, vysledok.Item1)
                    ' The wait cursor is cleared before the modal dialog opens, so the user can
                    ' interact with it normally.
                    UseWaitCursor = False
                    dlg.ShowDialogSun(Me)
                End Using
            End If
        Catch ex As Exception
            ' Errors are always logged; the message box is shown only if the form still exists.
            GlobalDataError.WriteErrorLog(ex, ADE)
            If Not IsDisposed AndAlso Not Disposing Then
                Info.Vystraha(My.Resources.Pro_EditOrganizaciaN_NepodariloSaNacitatUdajeOrganizaciePodlaDICSkontrolujteInternetovePripojenie)
            End If
        Finally
            ' Restores the cursor and the button on every path, including errors and an early
            ' Return, unless the form is gone.
            If Not IsDisposed AndAlso Not Disposing Then
                UseWaitCursor = False
                e.Button.Enabled = True
            End If
        End Try
    End Sub


End Class
End Namespace
