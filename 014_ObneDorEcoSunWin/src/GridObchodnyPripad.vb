' Shows a server-side grid of tPripad records filtered by Typ parameter 1, with child panels
' (attachments, tasks, sub-cases, works, note, and in some setups participants and broadcast
' locations) that follow the focused row. Load builds the data source, starts the parent panel,
' and then binds each child panel to it by a tPripad property name. Focus changes reach
' RefreshFocusObj, and RefreshChildData reloads the tree and location panels only while
' TabStromShow is True. Option Compare Text makes the string comparisons here case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridObchodnyPripad
    Inherits bXtraForm


    ''' <summary>
    ''' The FocusedRowChanged handler is attached after InitializeComponent, because that call
    ''' creates UPanelGridProjekt and its GridView; the closing handler detaches it.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        AddHandler UPanelGridProjekt.GridView.FocusedRowChanged, AddressOf RefreshFocusObj

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)

        ' GridFormParam is assigned before RezimFormu, because RezimFormu is read from it.
        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu

    End Sub

    ''' <summary>
    ''' When RefreshPoActivate is False, an activation only sets the flag and loads nothing, so the
    ''' grid is reloaded from the next activation onward.
    ''' </summary>
    Private Sub Grid_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        If RefreshPoActivate Then
            UPanelGridProjekt.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If

    End Sub

    ''' <summary>
    ''' Although the name says HandleDestroyed, this runs on FormClosing and removes the handler
    ''' that the constructor added.
    ''' </summary>
    Private Sub GridObchodnyPripad_HandleDestroyed(sender As Object, e As EventArgs) Handles Me.FormClosing

        If UPanelGridProjekt.GridView IsNot Nothing Then
            RemoveHandler UPanelGridProjekt.GridView.FocusedRowChanged, AddressOf RefreshFocusObj
        End If

    End Sub

    Private Sub GridObchodnyPripad_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Each load creates its own unit of work, and the collection source reads tPripad rows
        ' through it.
        Dim UOWEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim XPSourcePripad = New XPServerCollectionSourceSun(UOWEcoSun, GetType(tPripad), CriteriaOperator.Parse("Typ=?", 1), False)


        ' Typ must be set before TypLayout, which reads it. Only the Pravnik and Welnedor setups
        ' get a layout keyed by type; all others share the empty key.
        UPanelGridProjekt.Typ = eTypPripadu.Obchod

        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or CType(Me.AplikaciaData,
                AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
            UPanelGridProjekt.TypLayout = CInt(UPanelGridProjekt.Typ)
        Else
            UPanelGridProjekt.TypLayout = String.Empty
        End If


        ' The chosen edit form type is passed to InitAsParent, which uses it to open records from
        ' the grid.
        Dim tempType As Type
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NovyVzhladPripadyFormulare Then
            tempType = GetType(EditPripadObchod)
        Else
            tempType = GetType(EditProjekt)
        End If
        UPanelGridProjekt.InitAsParent(XPSourcePripad, tempType, AplikaciaWin, False, False)
        ' Each child panel names a tPripad collection by its PropertyName and takes
        ' UPanelGridProjekt, set up on the line above, as its parent.
        PanelGridPrilohy.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)
        PanelGridUlohy.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Ulohy.PropertyName, Nothing, AplikaciaWin, False, False)
        ' uPanelGridZariadenie is not initialised here; only its editing is switched off.
        Me.uPanelGridZariadenie.VypniEdit = True
        UPanelGridProjekty.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.PodPripady.PropertyName, Nothing, AplikaciaWin, False, False)
        ' The note panel shares XPSourcePripad with the grid and shows the Poznamka property of
        ' the focused record.
        RtFpanelPoznamka.InitAsGridChild(UPanelGridProjekt, XPSourcePripad, tPripad.Fields.Poznamka.PropertyName, AplikaciaWin)
        ' Without Cyreza, these two tabs stay hidden and their panels are never initialised.
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Cyreza Then
            LayoutControlGroupUcastnici.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlGroupVK.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            UPanelGridUcastnici.InitAsChildPanel(Me.UPanelGridProjekt, tPripad.Fields.SuvisiaceOrganizacie.PropertyName, Nothing, AplikaciaWin, False, False)
            UPanelControlsVK1.InitAsGridChild(UPanelGridProjekt, Nothing, Me.AplikaciaWin)
        Else
            LayoutControlGroupUcastnici.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlGroupVK.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Brarotor is tested first, so if both flags are set, the Brarotor title applies and the
        ' location group is shown.
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
            Me.Text = CType(Me.AplikaciaData, AplikaciaDataEcosun).DajTextBrarotor(Me.Text, My.Resources.Kampane)
            LayoutControlGroupMiestoVysielania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        ElseIf CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Garmedex Then
            Me.Text = CType(Me.AplikaciaData, AplikaciaDataEcosun).DajTextGarmedex(Me.Text, My.Resources.Cenové_ponuky)
            LayoutControlGroupMiestoVysielania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            LayoutControlGroupMiestoVysielania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The works panel is initialised in every setup, after all the conditional tabs.
        UPanelGridPraca.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Prace.PropertyName, Nothing, AplikaciaWin, False, False)
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

        Dim oLayoutControl As bLayoutControl = CType(sender, bLayoutControl)

        Dim currentVersion As String = oLayoutControl.LayoutVersion

        ' With text comparison, saved and current versions that differ only in letter case count
        ' as equal, and the saved layout is kept.
        If e.PreviousVersion <> currentVersion Then

            ' ak nie je oblubena verzia .... reset
            BLayoutControl1.RestoreDefaultLayout()

        End If

    End Sub

    'odstranam nacitavanie zoznamu
    Private TabStromShow As Boolean = False

    ''' <summary>
    ''' Showing the tab arms the flag and loads the tree straight away for the row that already has
    ''' focus.
    ''' </summary>
    Private Sub LayoutControlGroup3_Showing(sender As Object, e As EventArgs) Handles LayoutControlGroup3.Shown

        TabStromShow = True
        UPanelGridProjekt_obnovujemChild()

    End Sub

    Public Sub RefreshFocusObj(sender As Object, e As EventArgs)

        ' Only the Brarotor setup reloads broadcast locations on every focus change.
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
            ' GetRow gives Nothing when no row has focus, and the check below then skips the
            ' reload.
            Dim objParent As Object = UPanelGridProjekt.GridView.GetRow(UPanelGridProjekt.GridView.FocusedRowHandle)
            If objParent IsNot Nothing Then
                UPanelListViewMiestoVysielania.InitAsParent(objParent, tPripad.Fields.SuvisiaceZariadenia.PropertyName, Nothing, AplikaciaWin)
            End If
        End If

    End Sub

    Private Sub UPanelGridProjekt_obnovujemChild() Handles UPanelGridProjekt.RefreshChildData

        ' While the tab is hidden, row changes skip loading the organisation tree, which can be
        ' slow.
        If TabStromShow = True Then
            Dim rowhandle As Integer = UPanelGridProjekt.GridView.FocusedRowHandle
            Dim objParent As XPObjectObneDor = UPanelGridProjekt.GridView.GetRow(rowhandle)
            If objParent IsNot Nothing Then
                UPanelOrganizaciaTree1.InitPanel(objParent, AplikaciaWin, UPanelGridProjekt, False)
                UPanelListViewMiestoVysielania.InitAsParent(objParent, tPripad.Fields.SuvisiaceZariadenia.PropertyName, Nothing, AplikaciaWin)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clearing the flag stops RefreshChildData from reloading until the tab is shown again.
    ''' </summary>
    Private Sub LayoutControlGroup3_Hidden(sender As Object, e As EventArgs) Handles LayoutControlGroup3.Hidden
        TabStromShow = False


    End Sub
End Class
