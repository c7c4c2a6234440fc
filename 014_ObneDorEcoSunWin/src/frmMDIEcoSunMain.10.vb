' Extends the MDI main window with a TreeList cell tooltip, the license and demo indicator on
' BarButtonItemDemo, a pre-display settings check, opening of a record named in an ESO file,
' sending a grid row by way of a generated file, an object tree window, and toolbar visibility
' driven by settings and user permissions. For ESO files, OtvorSOSFiles only adds command-line
' logging around OtvorSOSFilesCore. OtvorSOSFilesCore reads the file, resolves the XPO class and
' Guid key, loads the object in a fresh UnitOfWorkEcoSun and opens its edit form. Shared state is
' read from AplikaciaDataEcoSun and AplikaciaData, and DemoInfo ends by refreshing the title after
' storing the demo flag.
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data.Esw


Partial Public Class frmMDIEcoSunMain
    Inherits bMDIMain

    ''' <summary>
    ''' Tag is Object, so TooltipText is resolved by late binding at run time, and each node's Tag
    ''' must expose that member. Nodes below the root level (Level &gt; 0) get the application icon
    ''' and are selected as the mouse passes over them. Root nodes get no icon and leave the
    ''' selection unchanged.
    ''' </summary>
    Private Sub ToolTipController1_GetActiveObjectInfo(sender As Object, e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo

        If TypeOf e.SelectedControl Is TreeList Then
            Dim tree As TreeList = CType(e.SelectedControl, TreeList)
            Dim hi As TreeListHitInfo = tree.CalcHitInfo(e.ControlMousePosition)
            If hi.HitInfoType = HitInfoType.Cell Then
                ' The node and column pair acts as the tooltip's object key, so moving to another
                ' cell counts as a new object for the controller.
                Dim obj As Object = New DevExpress.XtraTreeList.ViewInfo.TreeListCellToolTipInfo(hi.Node, hi.Column, Nothing)
                ' Formatting through "{0}" turns a Nothing TooltipText into an empty string
                ' instead of passing Nothing on.
                Dim text As String = String.Format("{0}", hi.Node.Tag.TooltipText)

                If hi.Node.Level > 0 Then
                    e.Info = New DevExpress.Utils.ToolTipControlInfo(obj, text, DevExpress.Utils.ToolTipIconType.Application)
                    hi.Node.Selected = True
                Else
                    e.Info = New DevExpress.Utils.ToolTipControlInfo(obj, text, DevExpress.Utils.ToolTipIconType.None)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' In demo mode the button shows the demo glyph and the "Demo" caption, and the activation
    ''' window opens unless nieOkno is True. Otherwise the glyph and caption depend on TextInfoDni,
    ''' and a dialog can open only when nieOkno is False and zKliku is True. In both branches the
    ''' tooltip text is JeDemoDovod.
    ''' </summary>
    Public Overrides Sub DemoInfo(ByVal nieOkno As Boolean, ByVal zKliku As Boolean)
        Dim lToolTip As New DevExpress.Utils.SuperToolTip()

        Dim toolTipItem1 As New DevExpress.Utils.ToolTipItem()

        If AplikaciaDataEcoSun.SpolocneAppData.JeDemoKluc Then
            toolTipItem1.Image = My.Resources.demo_mod
            toolTipItem1.Text = AplikaciaDataEcoSun.SpolocneAppData.JeDemoDovod
            lToolTip.Items.Add(toolTipItem1)

            BarButtonItemDemo.Glyph = My.Resources.demo_mod
            BarButtonItemDemo.SuperTip = lToolTip
            BarButtonItemDemo.Caption = "Demo"
            BarButtonItemDemo.Visibility = BarItemVisibility.Always
            If Not nieOkno Then
                WinLicencie.AktivaciaOknoX(AplikaciaWinEcoSun)
            End If

        Else
            ' This image is provisional; both branches below set the item image again according to
            ' TextInfoDni.
            toolTipItem1.Image = My.Resources.LicKeyOk
            toolTipItem1.Text = AplikaciaDataEcoSun.SpolocneAppData.JeDemoDovod
            lToolTip.Items.Add(toolTipItem1)
            BarButtonItemDemo.SuperTip = lToolTip
            ' An empty TextInfoDni gives an empty caption with the LicKeyOk icon. Any other text
            ' becomes the caption, with the certificate_delay icon on both the button and the
            ' tooltip item.
            If String.IsNullOrEmpty(AplikaciaDataEcoSun.SpolocneAppData.TextInfoDni) Then
                BarButtonItemDemo.Caption = String.Empty
                toolTipItem1.Image = My.Resources.LicKeyOk
                BarButtonItemDemo.Glyph = My.Resources.LicKeyOk
            Else
                BarButtonItemDemo.Glyph = My.Resources.certificate_delay
                BarButtonItemDemo.Caption = AplikaciaDataEcoSun.SpolocneAppData.TextInfoDni
                toolTipItem1.Image = My.Resources.certificate_delay

            End If

            BarButtonItemDemo.Visibility = BarItemVisibility.Always
            If Not nieOkno Then
                If zKliku Then
                    ' When the call comes from a click, holding Ctrl runs
                    ' WebKontrolaLicencie(True) instead of the license settings. A call with
                    ' zKliku False opens nothing outside demo mode.
                    If Control.ModifierKeys.HasFlag(Keys.Control) Then
                        WebKontrolaLicencie(True)
                    Else
                        AktivacnyKlucInfo.ZavolajNastavenieLicencie(AplikaciaWinEcoSun)
                    End If
                End If

            End If
        End If
        ' Demo is written before NadpisHlavnehoOkna runs, and that call comes after every bar
        ' change in this method.
        If Not AplikaciaDataEcoSun Is Nothing Then
            If AplikaciaDataEcoSun.SpolocneAppData.JeDemoKluc Then
                AplikaciaData.SpolocneAppBase.oInfoHlavnehoOkna.Demo = True
            Else
                AplikaciaData.SpolocneAppBase.oInfoHlavnehoOkna.Demo = False
            End If
        End If
        NadpisHlavnehoOkna()
    End Sub

    ''' <summary>
    ''' The base checks run first, and then Problem is reset to False. It becomes True again only
    ''' when no own organization is set, and in that case a message is appended to ZoznamChyb.
    ''' </summary>
    Public Overrides Sub ValidaciPredZobrazenimMainOkna()
        MyBase.ValidaciPredZobrazenimMainOkna()
        Problem = False

        If AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia Is Nothing Then
            ZoznamChyb.AppendLine(My.Resources.Nemáte_zadanú_vlastnú_firmu_v_)
            Problem = True
        End If

    End Sub

#Region "CoreScanner"

    ''' <summary>
    ''' Logging is active only when the "-oESO" command is present. An exception is logged and then
    ''' rethrown with Throw, which keeps its stack trace. Finally closes the log on success and on
    ''' failure alike.
    ''' </summary>
    Public Overrides Sub OtvorSOSFiles(ByVal MenoSuboru As String)
        Dim volajLog As Boolean = LogPrikazovehoRiadka.JePrikaz("-oESO")
        If volajLog Then
            LogPrikazovehoRiadka.SpustenaMetoda("frmMDIEcoSunMain", "OtvorSOSFiles")
        End If
        Try
            OtvorSOSFilesCore(MenoSuboru)
        Catch ex As Exception
            If volajLog Then
                LogPrikazovehoRiadka.Vynimka(ex, True)
            End If
            Throw
        Finally
            If volajLog Then
                LogPrikazovehoRiadka.Ukonci(False)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The base handler runs before the file is read here.
    ''' </summary>
    Private Sub OtvorSOSFilesCore(ByVal MenoSuboru As String)
        MyBase.OtvorSOSFiles(MenoSuboru)

        Dim oODch As OdkladaciObjektPreSosFiles = New OdkladaciObjektPreSosFiles()
        oODch.Subor = MenoSuboru
        oODch.Nacitaj()
        ' The checks form an ElseIf chain, so at most one message is logged, in this order: XML
        ' load error, default contents, then a missing type or OID.
        If oODch.ChybaNacitaniaXML Then
            LogPrikazovehoRiadka.Chyba("Súbor ESO sa nepodarilo načítať ako XML.")
        ElseIf oODch.JeDefaultHodnota() Then
            LogPrikazovehoRiadka.Chyba("Súbor ESO sa nenašiel alebo sa nedá načítať.")
        ElseIf String.IsNullOrEmpty(oODch.TypeObjectu) OrElse String.IsNullOrEmpty(oODch.OidObjectu) Then
            LogPrikazovehoRiadka.Chyba("Súbor ESO neobsahuje odkaz na záznam.")
        End If

        ' The class is looked up by this application's assembly name plus the type name stored in
        ' the file, so the file must name a persistent class from that assembly. Guid.Parse throws
        ' FormatException when the OID text is not a GUID.
        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)
        Dim lDllName As String = My.Application.Info.AssemblyName
        Dim typeObjectu As String = oODch.TypeObjectu
        Dim OPomPojem As DevExpress.Xpo.Metadata.XPClassInfo = uow.GetClassInfo(lDllName, oODch.TypeObjectu)
        Dim lPomOznacenyObjectType As Type = OPomPojem.ClassType
        Dim lOidPomOznacenyObject As Guid = Guid.Parse(oODch.OidObjectu)
        Dim lPomOznacenyObject As XPObjectObneDor = Nothing

        lPomOznacenyObject = uow.GetObjectByKey(lPomOznacenyObjectType, lOidPomOznacenyObject)

        If Not lPomOznacenyObject Is Nothing Then
            Dim lEditformType As Type = Nothing
            ' GetField finds only a public field named "EditForm", and GetValue(Nothing) reads it
            ' as a shared field. When the class has no such field, or the field holds Nothing,
            ' frmEditCiselnik is used instead.
            Dim fieldInfo As Reflection.FieldInfo = uow.Dictionary.GetClassInfo(lPomOznacenyObjectType).ClassType.GetField("EditForm")
            If Not fieldInfo Is Nothing Then
                lEditformType = CType(fieldInfo.GetValue(Nothing), Type)
            End If
            If lEditformType Is Nothing Then
                lEditformType = GetType(frmEditCiselnik)
            End If
            ' The record opens in emOprava mode, and the final argument is True.
            AplikaciaWin.MainForm.SpustEditOknoEditObj(lPomOznacenyObject, lEditformType, AplikaciaWin, Nothing, Fw.Win.EditMod.emOprava, lPomOznacenyObjectType, Nothing, "", Nothing, Nothing, Nothing, True)
            LogPrikazovehoRiadka.Info("Požiadavka na otvorenie záznamu zo súboru ESO bola spracovaná.")
        Else
            LogPrikazovehoRiadka.Chyba("Záznam uvedený v súbore ESO sa nenašiel v otvorenom prostredí.")
        End If
    End Sub

#End Region

#Region "posielanie sms/email"

    ''' <summary>
    ''' The focused row is turned into a file by UrobSosSubor. The EditPoslatOdkaz dialog opens
    ''' modally only when that file exists on disk.
    ''' </summary>
    Public Shared Sub posliEmailomObject(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridView As GridView)
        Dim lCollectiveObjectType As Type = Nothing
        lCollectiveObjectType = Fw.Data.GlobalData.GetCollectionObjectType(lGridView.DataSource)
        ' Stops when the row type's direct base type is XPObjectObneDor; only types further down
        ' the hierarchy go on.
        If lCollectiveObjectType.BaseType Is GetType(XPObjectObneDor) Then
            Return
        End If
        Dim lPocetChecknutychRiadkov As Integer = 0

        Dim fromRowNumber As Integer
        Dim FocusedRowHandle As Integer = lGridView.FocusedRowHandle

        fromRowNumber = FocusedRowHandle

        Dim ls As XPObjectObneDor = CType(lGridView.GetRow(fromRowNumber), XPObjectObneDor)

        Dim lFile As IO.FileInfo = Fw.Data.DataSpolFun.UrobSosSubor(ls)
        If lFile.Exists Then
            Dim f As New EditPoslatOdkaz(lAplikaciaWin, lFile)
            f.ShowDialog()
        End If
    End Sub

#End Region

#Region "Tree"

    ''' <summary>
    ''' When lFocusedOrg is given, it is shown directly and the grid is not consulted. Otherwise the
    ''' object comes from the grid's focused row. The tree window opens non-modally, with lenUlohy
    ''' and the grid panel passed through.
    ''' </summary>
    Public Shared Sub ZobrazStromObjektu(lupanelgrid As uPanelGrid, laAplikaciaWin As AplikaciaWin,
                                          Optional lFocusedOrg As XPObjectObneDor = Nothing, Optional lenUlohy As Boolean = False)

        Dim lFocusedObj As XPObjectObneDor = Nothing
        Dim laAplikaciaWinFinal As AplikaciaWin
        If lFocusedOrg IsNot Nothing Then
            lFocusedObj = lFocusedOrg
            laAplikaciaWinFinal = laAplikaciaWin
        Else
            Dim lCollectiveObjectType As Type = Nothing
            ' The row type is taken from MainView.DataSource, while the row itself is read from
            ' GridView.
            lCollectiveObjectType = Fw.Data.GlobalData.GetCollectionObjectType(lupanelgrid.GridControl.MainView.DataSource)
            If lCollectiveObjectType.BaseType Is GetType(XPObjectObneDor) Then
                Return
            End If

            Dim FocusedRowHandle As Integer
            FocusedRowHandle = lupanelgrid.GridView.FocusedRowHandle
            lFocusedObj = CType(lupanelgrid.GridView.GetRow(FocusedRowHandle), XPObjectObneDor)


            ' For tSuvisiacaOrganizacia rows the tree is built for the row's Organizacia, not for
            ' the row object itself.
            If lCollectiveObjectType Is GetType(tSuvisiacaOrganizacia) Then
                lFocusedObj = (CType(lupanelgrid.GridView.GetRow(FocusedRowHandle), tSuvisiacaOrganizacia)).Organizacia
            End If
            laAplikaciaWinFinal = laAplikaciaWin
        End If

        If lFocusedObj IsNot Nothing Then
            Dim fm As New GridOrganizaciaTree(laAplikaciaWinFinal, lFocusedObj, lupanelgrid, lenUlohy)
            fm.Show()
        End If
    End Sub
#End Region


    ''' <summary>
    ''' All arguments go to the base unchanged. Because navratobject is passed ByRef, a value the
    ''' base assigns to it reaches this method's caller.
    ''' </summary>
    Public Overrides Sub SpustEditOknoEditObj(ByVal leditObjekt As Object, Optional ByVal Editokno1 As Type = Nothing, Optional ByVal lAplikaciaWin As AplikaciaWin = Nothing, Optional ByVal lOPomocnyObjekt As Object = Nothing, Optional ByVal lEditModOprava As EditMod = EditMod.CHILD_EDIT, Optional ByVal leditObjekttype As Type = Nothing, Optional ByRef navratobject As XPObjectObneDor = Nothing, Optional ByVal pomparam As String = "", Optional ByVal lFormParam As FormParam = Nothing, Optional lEditFormType As Type = Nothing, Optional lParentPanel As uPanelGrid = Nothing, Optional ByVal in_commit As Boolean = True)
        MyBase.SpustEditOknoEditObj(leditObjekt, Editokno1, lAplikaciaWin, lOPomocnyObjekt, lEditModOprava, leditObjekttype, navratobject, pomparam, lFormParam, lEditFormType, lParentPanel, in_commit)
    End Sub


    ''' <summary>
    ''' With both bars supplied, only lBar2 is changed, and it follows PokrocileNastrojeAnalyzy.
    ''' Otherwise lVisible controls BarButtonItemDash on every MDI child that has a GridPanel.
    ''' </summary>
    Public Overrides Sub SetBarVisibility(Optional ByRef lBar1 As DevExpress.XtraBars.BarButtonItem = Nothing, Optional ByRef lBar2 As DevExpress.XtraBars.BarButtonItem = Nothing, Optional ByVal lVisible As Boolean = False)
        If Not IsNothing(lBar1) And Not IsNothing(lBar2) Then
            If AplikaciaDataEcoSun.Nastavenia.Global.PokrocileNastrojeAnalyzy Then
                lBar2.Visibility = BarItemVisibility.Always
            Else
                lBar2.Visibility = BarItemVisibility.Never
            End If
        Else
            For Each f As bXtraForm In MdiChildren
                If Not f.GridPanel Is Nothing Then
                    If lVisible Then
                        f.GridPanel.BarButtonItemDash.Visibility = BarItemVisibility.Always
                    Else
                        f.GridPanel.BarButtonItemDash.Visibility = BarItemVisibility.Never
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' With both bars supplied, lBar1, lBar2 and BarSYSTEMSystemSkupiny follow
    ''' ApplyUserPremissions. Otherwise each bXtraForm child with a GridPanel gets its owner and
    ''' criteria buttons toggled, and GridUzivatel forms also get their permissions tab group
    ''' toggled.
    ''' </summary>
    Public Overrides Sub SetApplyUserPremissions(Optional ByRef lBar1 As DevExpress.XtraBars.BarButtonItem = Nothing, Optional ByRef lBar2 As DevExpress.XtraBars.BarButtonItem = Nothing)

        If Not IsNothing(lBar1) And Not IsNothing(lBar2) Then
            If AplikaciaData.ApplyUserPremissions Then
                lBar1.Visibility = BarItemVisibility.Always
                lBar2.Visibility = BarItemVisibility.Always
                BarSYSTEMSystemSkupiny.Visibility = BarItemVisibility.Always
            Else
                lBar1.Visibility = BarItemVisibility.Never
                lBar2.Visibility = BarItemVisibility.Never
                BarSYSTEMSystemSkupiny.Visibility = BarItemVisibility.Never
            End If
        Else
            For Each f As Form In MdiChildren
                ' Children that are not bXtraForm are skipped by this check.
                If TypeOf f Is bXtraForm Then
                    Dim lf As bXtraForm = CType(f, bXtraForm)
                    If Not lf.GridPanel Is Nothing Then
                        If AplikaciaData.ApplyUserPremissions Then
                            lf.GridPanel.BarButtonItemVlastnik.Visibility = BarItemVisibility.Always
                            lf.GridPanel.barButtonItemCriteriaSetting.Visibility = BarItemVisibility.Always
                            If TypeOf lf Is GridUzivatel Then
                                CType(lf, GridUzivatel).TabbedControlGroupOpravneniaPouz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                            End If
                        Else
                            lf.GridPanel.BarButtonItemVlastnik.Visibility = BarItemVisibility.Never
                            lf.GridPanel.barButtonItemCriteriaSetting.Visibility = BarItemVisibility.Never
                            If TypeOf lf Is GridUzivatel Then
                                CType(lf, GridUzivatel).TabbedControlGroupOpravneniaPouz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                            End If
                        End If
                    End If
                End If
            Next
        End If

    End Sub

End Class
