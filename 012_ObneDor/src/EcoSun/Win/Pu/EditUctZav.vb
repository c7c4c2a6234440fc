' Edits one tUctZavVykaz record. InitProperties binds every control once, picks the report type
' and definition filter from the parent panel's DC_Postfix, and fills the period lookups according
' to whether the application year is calendar. SetEnableDisable holds the enabling rules and is
' queued through BeginInvoke after a type, lock or definition change. BeforeEditObjectSave only
' sets the napocet flag, and FormClosed reads it later to run the recount and refresh the parent
' grid.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class EditUctZav
    Inherits _frmEditDetail
    ''' <summary>
    ''' Passed to every SpolFun.NastavObdobia call; starts as Nothing and is not assigned anywhere
    ''' else in this class.
    ''' </summary>
    Private dtObdobia As DataTable
    ''' <summary>
    ''' Set in BeforeEditObjectSave and read in FormClosed, so a recount waits until the form
    ''' closes; once True it stays True for the form's lifetime.
    ''' </summary>
    Private napocet As Boolean

    Public Sub New()
        Me.dtObdobia = Nothing
        napocet = False
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' InitProperties must follow InitializeComponent because it binds the designer-created
    ''' controls; the parameterless constructor skips binding entirely.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        Me.dtObdobia = Nothing
        napocet = False
        InitializeComponent()
        InitProperties()
    End Sub

    Public ReadOnly Property EditObjectVykaz As tUctZavVykaz
        Get
            Return CType(EditObject, tUctZavVykaz)
        End Get
    End Property

    Private Sub InitProperties()
        ' The default filter shows definitions whose DruhVykazu is UctZav or null; the VV and CF
        ' branches replace it with an exact match, so null-kind definitions appear only for the
        ' default panel.
        Dim FP As CriteriaOperator = CriteriaOperator.Parse($"{tUctZavDefinicia.PropNames.DruhVykazu}=? or isnull({tUctZavDefinicia.PropNames.DruhVykazu})", eDruhVykazu.UctZav)

        ' With no ParentPanel the null-conditional yields Nothing, which does not equal "VV" or
        ' "CF", so the default type and filter are kept.
        If ParentPanel?.DC_Postfix = "VV" Then
            EditObjectVykaz.TypVykazu = eUctZavTyp.Vlastný
            Text = "Vlastný výkaz"
            FP = CriteriaOperator.Parse($"{tUctZavDefinicia.PropNames.DruhVykazu}=?", eDruhVykazu.Vlastny)
        ElseIf ParentPanel?.DC_Postfix = "CF" Then
            EditObjectVykaz.TypVykazu = eUctZavTyp.CashFlow
            Text = "Cash Flow"
            FP = CriteriaOperator.Parse($"{tUctZavDefinicia.PropNames.DruhVykazu}=?", eDruhVykazu.CashFlow)
        End If

        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoLookupView(BLookUpEditDefinicia, "Popis", GetView(Of tUctZavDefinicia)(FP, Nothing), "Definicia!", New String() {"Popis"}, 0)

        ' In a non-calendar year the current AppRok is also passed, and the ObdDo lookup gets the
        ' year's PocetObdobi in place of 1.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            SpolFun.NastavObdobia(Me.dtObdobia, Me.BLookUpEditObdOd, 1, False)
        Else
            SpolFun.NastavObdobia(Me.dtObdobia, Me.BLookUpEditObdOd, 1, False, AplikaciaData.ROT.AppRok)
        End If
        BLookUpEditObdOd.DataBindings.Add("EditValue", EditObject, tUctZavVykaz.PropNames.ObdobieOd, True, DataSourceUpdateMode.OnPropertyChanged)

        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            SpolFun.NastavObdobia(Me.dtObdobia, Me.BLookUpEditObdDo, 1, False)
        Else
            SpolFun.NastavObdobia(Me.dtObdobia, Me.BLookUpEditObdDo, AplikaciaData.ROT.AppRok.PocetObdobi, False, AplikaciaData.ROT.AppRok)
        End If
        BLookUpEditObdDo.DataBindings.Add("EditValue", EditObject, tUctZavVykaz.PropNames.ObdobieDo, True, DataSourceUpdateMode.OnPropertyChanged)

        BindImageComboBoxEditEnum(Me.BImageComboBoxTyp, GetType(eUctZavTyp), tUctZavVykaz.PropNames.TypVykazu, False)
        BindImageComboBoxEditEnum(Me.BImageComboBoxStav, GetType(eUctZavStav), tUctZavVykaz.PropNames.Stav, False)
        BindImageComboBoxEditEnum(Me.BImageComboBoxUctJednotka, GetType(eUctZavJednotka), tUctZavVykaz.PropNames.UctovnaJednotka, False)

        BindXpoCheckEdit(BCheckEditZamknuty, tUctZavVykaz.PropNames.Zamknuty)
        BindXpoCheckEdit(BCheckEditDorovnatRozdiely, tUctZavVykaz.PropNames.DorovnatRozdielZaok)
        BindXpoCheckEdit(BCheckEditRiadkyPoHS, tUctZavVykaz.PropNames.GenRiadkyPoHS)

        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            SpolFun.NastavObdobia(Me.dtObdobia, Me.BLookUpEditObdOdMin, 1, False)
        Else
            ' The previous-period lookups use the preceding year from ROTDict; when PredoslyRok
            ' returns Nothing, If() falls back to the current year.
            Dim predoslyRok As AppRok = AplikaciaData.ROTDict.PredoslyRok(AplikaciaData.ROT.AppRok)
            SpolFun.NastavObdobia(Me.dtObdobia, Me.BLookUpEditObdOdMin, 1, False, If(predoslyRok, AplikaciaData.ROT.AppRok))
        End If
        BLookUpEditObdOdMin.DataBindings.Add("EditValue", EditObject, tUctZavVykaz.PropNames.PredObdobieOd, True, DataSourceUpdateMode.OnPropertyChanged)

        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            SpolFun.NastavObdobia(Me.dtObdobia, Me.BLookUpEditObdDoMin, 1, False)
        Else
            Dim predoslyRok As AppRok = AplikaciaData.ROTDict.PredoslyRok(AplikaciaData.ROT.AppRok)
            Dim rokObdobi As AppRok = If(predoslyRok, AplikaciaData.ROT.AppRok)
            SpolFun.NastavObdobia(Me.dtObdobia, Me.BLookUpEditObdDoMin, rokObdobi.PocetObdobi, False, rokObdobi)
        End If
        BLookUpEditObdDoMin.DataBindings.Add("EditValue", EditObject, tUctZavVykaz.PropNames.PredObdobieDo, True, DataSourceUpdateMode.OnPropertyChanged)

        ' All tHS rows are loaded into a fresh unit of work, and an unsaved tHS with an empty
        ' Cislo and the name "Bez HS" is appended. This lets the checked combo offer a no-HS
        ' choice alongside the real ones.
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim l As List(Of tHS) = (From h In uow.Query(Of tHS) Select h).ToList
        Dim dummyHS As New tHS(uow) With {.Cislo = "", .Nazov = "Bez HS"}
        l.Add(dummyHS)
        Dim XPC As New XPCollectionSun(Of tHS)(uow, False)
        XPC.AddRange(l)

        BindCheckedComboBox(BCheckedComboBoxEditHS, XPC, tHS.PropNames.CisloNazov, tHS.PropNames.Oid, tUctZavVykaz.PropNames.ZoznamHS)

        BindXpoTextEdit(Me.ButtonEditCestaNaUlozenieXML, tUctZavVykaz.PropNames.CestaNaUlozenieUctZav)
        BindXpoDateEdit(BDateEditZostavenaDna, tUctZavVykaz.PropNames.ZostavenaDna)
        BindXpoDateEdit(BDateEditSchvalenaDna, tUctZavVykaz.PropNames.SchvalenaDna)

        InitPanels()
    End Sub

    Private Sub SetEnableDisable()
        ' Pushes pending control edits into EditObject, so Zamknuty, Definicia and TypVykazu read
        ' below reflect what the user just chose.
        BindingContext.Item(EditCollection).EndCurrentEdit()

        ' Most fields need an unlocked report with a definition. The definition lookup itself
        ' stays enabled only while unlocked and while no Riadky exist, so the definition cannot
        ' change after rows are generated.
        Dim CanEdit As Boolean = Not EditObjectVykaz.Zamknuty And EditObjectVykaz.Definicia IsNot Nothing
        BLookUpEditDefinicia.Enabled = (Not EditObjectVykaz.Zamknuty) And EditObjectVykaz.Riadky.Count = 0
        BLookUpEditObdOd.Enabled = CanEdit
        BLookUpEditObdDo.Enabled = CanEdit
        BImageComboBoxTyp.Enabled = CanEdit
        BImageComboBoxStav.Enabled = CanEdit
        BImageComboBoxUctJednotka.Enabled = CanEdit
        BCheckEditDorovnatRozdiely.Enabled = CanEdit
        BCheckedComboBoxEditHS.Enabled = CanEdit

        ' Visibility is reset on every run because the Vlastný and CashFlow cases hide these
        ' items; without the reset, switching back to another type would leave them hidden.
        Me.LayoutControlItem2.ContentVisible = True
        Me.LayoutControlItem3.ContentVisible = True
        Me.LayCestanaUlozenieDanPrehladov.ContentVisible = True

        Select Case EditObjectVykaz.TypVykazu
            Case eUctZavTyp.Súvaha
                ' Súvaha always starts at period 1, so ObdobieOd is forced and its lookup locked.
                ' Výsledovka re-enables it even if CanEdit was False; ÚčtovnáZávierka keeps the
                ' CanEdit state.
                EditObjectVykaz.ObdobieOd = 1
                BLookUpEditObdOd.Enabled = False
            Case eUctZavTyp.Výsledovka
                BLookUpEditObdOd.Enabled = True

            Case eUctZavTyp.Vlastný
                BImageComboBoxTyp.Enabled = False
                BLookUpEditObdOd.Enabled = True
                LayoutControlItem2.ContentVisible = False
                LayoutControlItem3.ContentVisible = False
                LayCestanaUlozenieDanPrehladov.ContentVisible = False
            Case eUctZavTyp.CashFlow
                BImageComboBoxTyp.Enabled = False
                BLookUpEditObdOd.Enabled = True
                LayoutControlItem2.ContentVisible = False
                LayoutControlItem3.ContentVisible = False
        End Select
    End Sub

    Private Sub EditDphVykaz_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SetEnableDisable()
        ' SetEnableDisable runs first. Only a new record then gets ObdobieDo defaulted to the
        ' application's current period, which raises EditValueChanged and builds the description.
        If Me.EditMod = EditMod.Novy Then
            EditObjectVykaz.ObdobieDo = AplikaciaData.ROT.Obdobie
        End If
    End Sub

    Private Sub BImageComboBoxTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxTyp.EditValueChanged
        ' BeginInvoke defers SetEnableDisable until the current event has finished, so the bound
        ' property already holds the new type.
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub BLookUpEditObdDo_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditObdOd.EditValueChanged, BLookUpEditObdDo.EditValueChanged
        NastavPopis()
    End Sub

    ''' <summary>
    ''' Rebuilds Popis from the current type, period lookups and AppRok.Rok, and does nothing while
    ''' ObdDo is empty. For example, Výsledovka with Od 1 and Do 6 gives "Výsledovka za 1-6/"
    ''' followed by the year.
    ''' </summary>
    Private Sub NastavPopis()
        If MaHodnotu(Me.BLookUpEditObdDo.EditValue) Then
            ' A ÚčtovnáZávierka without a definition leaves Popis unchanged, because the text
            ' depends on the definition's TypVykazu.
            If EditObjectVykaz.TypVykazu = eUctZavTyp.ÚčtovnáZávierka Then
                If EditObjectVykaz.Definicia IsNot Nothing Then
                    If EditObjectVykaz.Definicia.TypVykazu = eUctZavTypDefinicie.UctZavierka2014 Or EditObjectVykaz.Definicia.TypVykazu = eUctZavTypDefinicie.UctZavierkaVFPp Then
                        BTextEditPopis.EditValue =
                        String.Format(
                            "Účtovná závierka za {0}/{1}", BLookUpEditObdDo.EditValue, AplikaciaData.ROT.AppRok.Rok)
                    ElseIf EditObjectVykaz.Definicia.TypVykazu = eUctZavTypDefinicie.UctZavierka2021NUJ Then
                        BTextEditPopis.EditValue =
                        String.Format(
                            "Účtovná závierka za {0}/{1} neziskovej účtovnej jednotky", BLookUpEditObdDo.EditValue, AplikaciaData.ROT.AppRok.Rok)
                    ElseIf EditObjectVykaz.Definicia.TypVykazu = eUctZavTypDefinicie.UctZavierka2021CashFlow Then
                        BTextEditPopis.EditValue = String.Format("Cash Flow za {0}/{1}", BLookUpEditObdDo.EditValue, AplikaciaData.ROT.AppRok.Rok)
                    Else
                        BTextEditPopis.EditValue =
                              String.Format(
                                  "Účtovná závierka za {0}/{1} mikroúčtovnej jednotky", BLookUpEditObdDo.EditValue, AplikaciaData.ROT.AppRok.Rok)
                    End If
                End If
            ElseIf EditObjectVykaz.TypVykazu = eUctZavTyp.Súvaha Then
                BTextEditPopis.EditValue = String.Format("Súvaha za {0}/{1}", BLookUpEditObdDo.EditValue, AplikaciaData.ROT.AppRok.Rok)
            ElseIf EditObjectVykaz.TypVykazu = eUctZavTyp.Výsledovka Then
                BTextEditPopis.EditValue = String.Format("Výsledovka za {0}-{1}/{2}", BLookUpEditObdOd.EditValue, BLookUpEditObdDo.EditValue, AplikaciaData.ROT.AppRok.Rok)
            ElseIf EditObjectVykaz.TypVykazu = eUctZavTyp.CashFlow Then
                BTextEditPopis.EditValue = String.Format("Cash Flow za {0}-{1}/{2}", BLookUpEditObdOd.EditValue, BLookUpEditObdDo.EditValue, AplikaciaData.ROT.AppRok.Rok)
            Else
                ' Vlastný and any other type not matched above use the ranged "Vlastný výkaz"
                ' text.
                BTextEditPopis.EditValue = String.Format("Vlastný výkaz za {0}-{1}/{2}", BLookUpEditObdOd.EditValue, BLookUpEditObdDo.EditValue, AplikaciaData.ROT.AppRok.Rok)
            End If
        End If
    End Sub

    Private Sub EditUctZav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        ' Compares ObdobieDo, ObdobieOd and DorovnatRozdielZaok with their persisted values from
        ' GetOldValue. A change to any of them on an unlocked report marks a recount for when the
        ' form closes.
        If Not EditObjectVykaz.ObdobieDo.Equals(EditObjectVykaz.GetOldValue(tUctZavVykaz.PropNames.ObdobieDo, Nothing)) Or
           Not EditObjectVykaz.ObdobieOd.Equals(EditObjectVykaz.GetOldValue(tUctZavVykaz.PropNames.ObdobieOd, Nothing)) Or
           Not EditObjectVykaz.DorovnatRozdielZaok.Equals(EditObjectVykaz.GetOldValue(tUctZavVykaz.PropNames.DorovnatRozdielZaok, Nothing)) Then
            If Not EditObjectVykaz.Zamknuty Then
                napocet = True
            End If
        End If
    End Sub


    Private Sub BCheckEditZamknuty_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZamknuty.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub BLookUpEditDefinicia_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditDefinicia.EditValueChanged
        NastavPopis()
        ' NastavPopis runs immediately because the wording depends on the definition, while the
        ' enabling rules are deferred like the other handlers.
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Delegate Sub InvokeDelegate()

    Private Sub EditUctZav_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' TrebaNapocet is set whenever a recount was flagged, but NapocetUctZav and the grid
        ' refresh run only when KontrolaUctovnejZavierky returns True.
        If napocet Then
            EditObjectVykaz.TrebaNapocet = True
            If EditObjectVykaz.KontrolaUctovnejZavierky Then
                SpolFunPU.NapocetUctZav(EditObjectVykaz, False)
                EDP.PanelGrid.RefreshGrid()
            End If
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub ButtonEditCestaNaUlozenieDanPrehladov_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEditCestaNaUlozenieXML.ButtonClick
        BindingContext.Item(EditCollection).EndCurrentEdit()

        ' The ellipsis button opens a folder picker that starts in the user directory; an empty
        ' result, as from cancelling, keeps the stored path. Any other button opens the stored
        ' folder when one is set.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
            Dim path As String = SpolFun.VyberPriecinok("Cesta na uloženie závierky a poznámok k účtovnej závierke", AplikaciaData.Cesty.UserDir(""))
            If path <> String.Empty Then
                EditObjectVykaz.CestaNaUlozenieUctZav = path
                ' The control is assigned explicitly so it shows the new path immediately, rather
                ' than waiting for the binding to refresh.
                ButtonEditCestaNaUlozenieXML.EditValue = EditObjectVykaz.CestaNaUlozenieUctZav
            End If
        Else
            If Not EditObjectVykaz.CestaNaUlozenieUctZav.IsEmpty() Then
                Systemove.OtvorPriecinok(EditObjectVykaz.CestaNaUlozenieUctZav, ProcessWindowStyle.Normal)
            End If
        End If
    End Sub

    Private Sub EditUctZav_AfterSave() Handles Me.AfterSave
        ' After a save, the parent panel's grid and menu are refreshed; a form opened without a
        ' parent panel skips this.
        If ParentPanel IsNot Nothing Then
            CType(ParentPanel, uPanelGridUctZav).RefreshGrid()
            CType(ParentPanel, uPanelGridUctZav).AktualizujMenu()
        End If
    End Sub
End Class
End Namespace
