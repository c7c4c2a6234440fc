' Handles focus tracking, debounced refresh of child panels, and mouse-driven links and dragging
' for a grid panel over XPO objects. A focus change in GridView goes through
' GridViewFocusedRowChanged to RefreshPodlaTimera. That method either restarts the one-shot
' RefreshTimer or calls RefreshDataAndStatus at once, and the BolRefreshPodlaTimera flag, shared
' with the FocusedRowObjectChanged handler, decides whether a refresh is due. The mouse handlers
' work through shared fields. view_MouseDown stores downHitInfo so view_MouseMove can start a
' drag, and GridView_MouseDown opens web, mail and filter targets and sets BolOtvorenyLink.
' GridView_MouseUp reads that flag before it opens an edit form for the object found by
' GetLinkobject or GetLinkobjectOld, while the filter panel drawing stores the Edit filter box
' bounds that GridView_MouseDown hit-tests.
Imports System.Xml.Serialization
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia, IPanelStlpce, IBarColorController

#Region "Private premenne"
#End Region

#Region "Verejne premenne"

#End Region


#Region "Private Toolbary"

#End Region

#Region "Oid, Type, Properties"

    ''' <summary>
    ''' Finds the element type shown for a member. A server collection source member that carries
    ''' ServerCollectionTypAttribute reports the type named by the attribute, because the source
    ''' type itself does not tell the row type. Every other member falls back to
    ''' ObjectTypeFromMember.
    ''' </summary>
    Private Function VratMemberTyp(ByVal lMember As XPMemberInfo) As System.Type
        If lMember.MemberType.IsSubclassOf(GetType(XPServerCollectionSource)) Then
            If DirectCast(lMember, XPTypeInfo).HasAttribute(GetType(ServerCollectionTypAttribute)) Then

                Dim lTypAttribute As ServerCollectionTypAttribute = DirectCast(DirectCast(lMember, XPTypeInfo).GetAttributeInfo(GetType(ServerCollectionTypAttribute)), ServerCollectionTypAttribute)

                Return lTypAttribute.Typ

            End If
        End If
        Return ObjectTypeFromMember(lMember)
    End Function

    ''' <summary>
    ''' The getter reads only the Copy button's state, but the setter enables or disables all three
    ''' copy commands together. True means copying is forbidden.
    ''' </summary>
    Public Property ZakazKopia() As Boolean
        Get
            Return Not BarButtonItemCopy.Enabled
        End Get
        Set(ByVal value As Boolean)
            BarButtonItemCopy.Enabled = Not value
            BarButtonItemIkonaKopia.Enabled = Not value
            BarButtonItemViacKopiiAktualnehoZaznamu.Enabled = Not value

        End Set

    End Property
    ''' <summary>
    ''' Gives the type a member points to. A single association reference or a plain value returns
    ''' MemberType. Collections, and non-association lists, return the class of their element type.
    ''' A Nothing member gives Nothing.
    ''' </summary>
    Private Shared Function ObjectTypeFromMember(ByVal lMember As XPMemberInfo) As Type
        If lMember Is Nothing Then Return Nothing

        If Not lMember.IsCollection And lMember.IsAssociation Then
            Return lMember.MemberType
        ElseIf Not lMember.IsCollection And Not lMember.IsAssociation And Not lMember.IsNonAssociationList Then
            Return lMember.MemberType
        Else
            Dim resultType As Type = lMember.CollectionElementType.ClassType
            Return resultType
        End If
    End Function

    Public Property DataSource() As Object
        Get
            Return _dataSource
        End Get
        Set(value As Object)
            _dataSource = value
        End Set
    End Property

    ''' <summary>
    ''' Side effect: when no row is focused and the grid has rows, reading this moves focus to the
    ''' first row, which raises FocusedRowChanged. An empty grid, or a row that is not an
    ''' XPObjectObneDor, gives Nothing.
    ''' </summary>
    Public ReadOnly Property FocusedObject As XPObjectObneDor
        Get
            If GridView Is Nothing Then Return Nothing

            Dim lOriginalRowHandle As Integer = GridView.FocusedRowHandle

            ' Moving focus to row 0 raises FocusedRowChanged, so simply reading this property can
            ' set off the focus-change refresh path.
            If GridView.FocusedRowHandle < 0 Then
                If GridView.DataRowCount > 0 Then
                    GridView.FocusedRowHandle = 0
                Else
                    Return Nothing
                End If
            End If
            Dim lRow = GridView.GetRow(lOriginalRowHandle)
            If lRow Is Nothing Then Return Nothing
            If TypeOf lRow Is XPObjectObneDor Then
                Return DirectCast(lRow, XPObjectObneDor)
            Else
                Return Nothing
            End If

        End Get
    End Property

    ''' <summary>
    ''' The getter replaces the cached Oid with the focused object's Oid when there is one.
    ''' Otherwise it returns the last cached or assigned value. Reading it can move focus, just as
    ''' FocusedObject does.
    ''' </summary>
    Public Property AktivnyRowGriduOID As Guid
        Get
            Dim lFocusedObject As XPObjectObneDor = FocusedObject
            If lFocusedObject IsNot Nothing Then
                _AktivnyRowGriduOID = lFocusedObject.Oid
            End If
            Return _AktivnyRowGriduOID
        End Get

        Set(value As Guid)
            _AktivnyRowGriduOID = value
        End Set
    End Property
#End Region


#Region "Grid a jeho vlastnosti"
    ''' <summary>
    ''' Has no backing field of its own: it reads and writes the quick-search check item on the
    ''' toolbar directly.
    ''' </summary>
    Public Property QuickSearchEnabled() As Boolean
        Get
            Return BarCheckItemQuickSearch.Checked
        End Get
        Set(ByVal enabled As Boolean)
            BarCheckItemQuickSearch.Checked = enabled
        End Set
    End Property


    Public Property GridStatusBar As Integer
        Get
            Return _GridStatusBar
        End Get
        Set(value As Integer)
            _GridStatusBar = value
        End Set
    End Property

    Public Property UseQuickSearch As Boolean
        Get
            Return _useQuickSearch
        End Get
        Set(value As Boolean)
            _useQuickSearch = value
        End Set
    End Property
#End Region


#Region "Timer"
    ''' <summary>
    ''' Creates the refresh timer only once, so repeated calls never attach the Tick handler twice.
    ''' Until it has run, RefreshPodlaTimera refreshes synchronously instead of waiting for the
    ''' interval.
    ''' </summary>
    Public Sub CreateTimer()
        If Not (RefreshTimer Is Nothing) Then Exit Sub

        RefreshTimer = New Timer()
        RefreshTimer.Interval = RefreshTimerInterval
        AddHandler RefreshTimer.Tick, AddressOf OnSearchTimerTick
    End Sub

    ''' <summary>
    ''' Stopping the timer before refreshing means each Start produces exactly one refresh, so the
    ''' timer works as a one-shot debounce.
    ''' </summary>
    Private Sub OnSearchTimerTick(ByVal sender As Object, ByVal e As EventArgs)
        RefreshTimer.Stop()
        RefreshDataAndStatus()
    End Sub

#End Region

    ''' <summary>
    ''' When True, the filter panel is left to the grid's default drawing and gets no Edit filter
    ''' box.
    ''' </summary>
    Public Property NechcemSpravuFiltrov As Boolean
#Region "FocusedRowChanged a Grid RefreshData"

    ''' <summary>
    ''' Unless NechcemSpravuFiltrov is set, draws the standard filter panel. When the grid shows no
    ''' customize button (its bounds have zero height), it also adds a 60-pixel Edit filter box
    ''' flush with the panel's right edge. Example: a panel 800 pixels wide gets the box from X 740
    ''' to 800, at the height of the filter text.
    ''' </summary>
    Private Sub GridView_CustomDrawFilterPanel(sender As Object, e As CustomDrawObjectEventArgs) Handles GridView.CustomDrawFilterPanel
        If Not NechcemSpravuFiltrov Then

            Dim viewInfo = TryCast(GridView.GetViewInfo(), ColumnViewInfo)
            ObjectPainter.DrawObject(e.Cache, viewInfo.FilterPanelPainter, viewInfo.FilterPanel)
            Dim rect As Rectangle
            If viewInfo.FilterPanel.CustomizeButtonInfo.Bounds.Size.Height = 0 Then

                rect = viewInfo.FilterPanel.TextBounds
                rect.Offset(viewInfo.FilterPanel.TextBounds.Width + 60, 0)
                rect.Size = New Size(60, viewInfo.FilterPanel.TextBounds.Height)
                rect.Location = New Point(viewInfo.FilterPanel.Bounds.Width - rect.Size.Width, rect.Location.Y)
                ' The outline is drawn in the background color, so only the centred caption shows.
                ' The box bounds are kept in _loadFilterButtonRect for the click test in
                ' GridView_MouseDown.
                Dim pen As New Pen(e.Appearance.BackColor)
                e.Graphics.DrawRectangle(pen, rect)

                Dim stringFormat As StringFormat = DirectCast(e.Appearance.GetStringFormat().Clone(), StringFormat)
                stringFormat.Alignment = StringAlignment.Center
                Dim br As New SolidBrush(e.Appearance.ForeColor)
                Dim rectf As New RectangleF(rect.X, rect.Y, rect.Width, rect.Height)
                e.Graphics.DrawString("Edit filter", e.Appearance.Font, br, rectf, stringFormat)
                ''https://supportcenter.devexpress.com/ticket/details/s752266
                _loadFilterButtonRect = rect

                ' Handled suppresses the grid's default painting of the panel, which would
                ' otherwise cover the custom box. It is set only when the box was drawn.
                e.Handled = True
                br.Dispose()

            End If
        End If
    End Sub

    ''' <summary>
    ''' During a batch update, focus moves are ignored entirely, so programmatic focus changes do
    ''' not each start a child refresh.
    ''' </summary>
    Private Sub GridView_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        If BatchUpdateInProgress Then Exit Sub
        GridViewFocusedRowChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Overridable focus logic. Nothing happens when RobLogikuprechadzamGrid is off or a batch
    ''' update runs. Group rows and other non-data rows get through only with force. A refresh is
    ''' scheduled only while BolRefreshPodlaTimera is False. Then the public FocusedRowChanged event
    ''' is raised, before the OnFocusedRowChanged hook runs.
    ''' </summary>
    Protected Overridable Sub GridViewFocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs, Optional force As Boolean = False)
        If Not RobLogikuprechadzamGrid Then Exit Sub

        If BatchUpdateInProgress Then Exit Sub

        If Not GridView.IsDataRow(e.FocusedRowHandle) And Not force Then Exit Sub

        If Not BolRefreshPodlaTimera Then
            RefreshPodlaTimera()
        End If

        RaiseEvent FocusedRowChanged(sender, e)

        OnFocusedRowChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Runs when the object behind the focused row changes. It clears BolRefreshPodlaTimera so the
    ''' next focus change refreshes again, and it refreshes now only for data rows, which have
    ''' non-negative handles.
    ''' </summary>
    Private Sub GridView_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles GridView.FocusedRowObjectChanged
        If Not RobLogikuprechadzamGrid Then Exit Sub

        If BatchUpdateInProgress Then Exit Sub
        BolRefreshPodlaTimera = False
        If e.FocusedRowHandle >= 0 Then
            RefreshPodlaTimera()
        Else
            ' nic nerob
        End If

    End Sub


    ''' <summary>
    ''' Empty hook for subclasses, called after the FocusedRowChanged event has been raised.
    ''' </summary>
    Protected Overridable Sub OnFocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
    End Sub

    ''' <summary>
    ''' With a timer, Stop then Start restarts the interval, so several focus moves within one
    ''' interval give a single RefreshDataAndStatus on Tick. Without a timer, the refresh runs at
    ''' once and BolRefreshPodlaTimera is set. That flag makes GridViewFocusedRowChanged skip
    ''' further refreshes until FocusedRowObjectChanged clears it.
    ''' </summary>
    Private Sub RefreshPodlaTimera()
        If Not RobLogikuprechadzamGrid Then Exit Sub

        If RefreshTimer IsNot Nothing Then
            RefreshTimer.Stop()
            RefreshTimer.Start()
        Else
            RefreshDataAndStatus()
            BolRefreshPodlaTimera = True
        End If
        ' The grid control is invalidated only in Parent or Vyber mode or when GridViewFocus is
        ' True. This happens whether the refresh ran now or was deferred to the timer.
        If Rezim = ePanelRezim.Parent Or Rezim = ePanelRezim.Vyber Or GridViewFocus = True Then
            GridControl.Invalidate()

        End If

    End Sub


    ''' <summary>
    ''' Called when the parent's data changed. It first focuses row 0 if nothing is focused, which
    ''' raises FocusedRowChanged. With fewer than 10 rows the child panels refresh synchronously.
    ''' With 10 or more, the refresh goes through the timer, and only when child panels exist.
    ''' Example: 4 rows refresh at once, while 200 rows with no child panels skip the child refresh.
    ''' </summary>
    Public Sub RefreshDataOdParenta()
        If Not GridView Is Nothing Then
            If Me.GridView.DataRowCount > 0 AndAlso GridView.FocusedRowHandle < 0 Then GridView.FocusedRowHandle = 0

            If GridView.DataRowCount < 10 Then
                Me.Data.RefreshChildPanelsData()
            Else
                If ChildPanels.Count > 0 Then
                    Me.CreateTimer()
                    RefreshPodlaTimera()
                End If
            End If
        End If

        ' The event and the map reload run even when there is no GridView.
        RaiseEvent RefreshDataFromParent()

        If Not Me.oSunMapaGridHelper Is Nothing Then
            oSunMapaGridHelper.NacitajDataDoMapy()
        End If
    End Sub


    ''' <summary>
    ''' RefreshChildData is raised even when Data is Nothing. The child panels and the status bar
    ''' are refreshed only when Data is present.
    ''' </summary>
    Protected Sub RefreshDataAndStatus()
        RaiseEvent RefreshChildData()
        If Data IsNot Nothing Then

            Me.Data.RefreshChildPanelsData()
            ObnovStatusBar()
        End If


    End Sub
#End Region

    ''' <summary>
    ''' Subclasses return True for field names whose hyperlink cells hold phone numbers. Those cells
    ''' are dialed on mouse up and ignored on mouse down. The base panel treats no column as a phone
    ''' link.
    ''' </summary>
    Protected Overridable Function JeTelefonnyGridLink(stlpec As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' A middle click on a column header shows the column info tooltip. A left click on a hyperlink
    ''' cell in a data row either dials a phone number or opens an edit form for the linked object.
    ''' After that, every left click in a data row shows any pending linkform and runs
    ''' ZobrazPopupOknom for the hit.
    ''' </summary>
    Private Sub GridView_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles GridView.MouseUp

        If e.Button = MouseButtons.Middle Then
            Dim hitinfo As GridHitInfo = TryCast(sender, GridView).CalcHitInfo(New Point(e.X, e.Y))
            If hitinfo.InColumn Then
                InfoStlpca(sender, e)
                Exit Sub
            End If
        End If


        If e.Button <> MouseButtons.Left Then Exit Sub
        Dim gv As GridView = TryCast(sender, GridView)
        Dim downHitInfo As GridHitInfo = gv.CalcHitInfo(New Point(e.X, e.Y))
        If Not downHitInfo.InDataRow Then Exit Sub

        If downHitInfo.Column IsNot Nothing Then
            If TypeOf downHitInfo.Column.ColumnEdit Is RepositoryItemHyperLinkEdit Then

                If JeTelefonnyGridLink(downHitInfo.Column.FieldName) Then
                    ' telefón
                    Dim Cislo As String = Convert.ToString(CType(sender, GridView).GetRowCellValue(downHitInfo.RowHandle, downHitInfo.Column))
                    If Not String.IsNullOrWhiteSpace(Cislo) Then
                        AplikaciaWin.MainForm.XapiVytocCislo(Cislo)
                    End If
                Else
                    ' GridView_MouseDown sets BolOtvorenyLink when it has already opened a web or
                    ' mail link for this press. The mouse up therefore resets the flag and opens
                    ' no form this time.
                    If BolOtvorenyLink Then
                        'Raz by sa stalo, ze sa otvori link aj Form.
                        'Takze ked neviem ako logicky vyriesit tento problem, tak len raz ignorujem otvorenie formu
                        BolOtvorenyLink = False
                    Else

                        Dim lHyperlinkTag As String
                        ' With the old column scheme, the link path is the editor's Tag. With the
                        ' new scheme it is the column's field name, and a field name without a dot
                        ' opens the row's own edit form in Oprava mode, unless
                        ' GetLinkObjectForPlainProperty is True.
                        If oAplikaciaData.SpolocneAppData.NoveStlpce = False Then
                            Dim ctag As RepositoryItemHyperLinkEdit = (CType(downHitInfo.Column.ColumnEdit, RepositoryItemHyperLinkEdit))
                            lHyperlinkTag = ctag.Tag.ToString()
                        Else
                            lHyperlinkTag = downHitInfo.Column.FieldName

                            If (From x In lHyperlinkTag Where x = "." Select x).Count = 0 And GetLinkObjectForPlainProperty = False Then
                                EditacnyFormularSpust(EditMod.Oprava, 0)
                                Exit Sub
                            End If
                        End If


                        ' The clicked row's object is the starting point from which the link path
                        ' is resolved.
                        Dim lLinkObject As XPCustomObject = DirectCast(CType(CType(sender, GridView).GetRow(downHitInfo.RowHandle), XPCustomObject), XPCustomObject)

                        Dim link As XPObjectObneDor
                        If oAplikaciaData.SpolocneAppData.NoveStlpce = False Then
                            link = GetLinkobjectOld(lHyperlinkTag, lLinkObject)
                        Else
                            link = GetLinkobject(lHyperlinkTag, lLinkObject)
                        End If


                        If Not link Is Nothing Then ' a ak sa naslo objekt
                            ' When GetFormByOid returns True for the linked object, no new edit
                            ' form is created.
                            If GetFormByOid(link) Then
                                Exit Sub
                            End If

                            ' Otherwise an edit form is built for the linked object and shown
                            ' non-modally, if one could be built.
                            Dim editForm As _frmEditDetail = OtvorEditFormZLinku(link)
                            If Not editForm Is Nothing Then
                                editForm.Show()
                            End If
                            link = Nothing
                        End If


                    End If
                End If
            End If
        End If

        ' PredEditFormShow is raised with the form before it is shown. The field is then cleared
        ' so the same form is not shown again on a later click.
        If Not linkform Is Nothing Then
            RaiseEvent PredEditFormShow(linkform)
            linkform.Show()
            linkform = Nothing
        Else
        End If
        If ZobrazPopupOknom(TryCast(sender, GridView), downHitInfo) Then
        End If


    End Sub

    ''' <summary>
    ''' Builds an HTML SuperToolTip for the clicked column. It lists the collection's class name,
    ''' the localized table name, the grid caption when it differs from the localized field caption,
    ''' that caption, and the XPO field path. The tooltip appears at the mouse location through the
    ''' main form's tooltip controller.
    ''' </summary>
    Private Sub InfoStlpca(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim hitinfo As GridHitInfo = CType(sender, GridView).CalcHitInfo(e.Location)

        Dim table As String = ""
        Dim filename As String = ""
        Dim caption As String = ""
        Dim celyFilename As String = ""

        Dim gridColumnCaption As String = hitinfo.Column.Caption

        Dim CollectionType As Type = GlobalData.GetCollectionObjectType(GridControl.MainView.DataSource)
        table = CollectionType.Name.ToString

        filename = hitinfo.Column.FieldName

        Dim o As Object = Nothing

        o = CollectionType.Name.ToString
        table = CollectionType.Name.ToString

        Dim lreferenciovanaTrieda As XPClassInfo = Uow.GetClassInfo(CollectionType.Name.ToString(), CollectionType.FullName.ToString())

        Dim nazovtable As String = ""
        Dim nazovfield As String = ""
        Dim vlastnycaption = ""

        AplikaciaData.NazovTabulkyXPClassInfo(eTypSlova.PodlaTriedy, lreferenciovanaTrieda, nazovtable)

        Dim bolCasovane As Boolean = False
        ' When ParsujMember finds the member, bolCasovane records that GetLanguage need not run.
        ' Otherwise a direct GetMember lookup is tried, with any exception counted as not found,
        ' and GetLanguage runs only if that lookup succeeds.
        Dim lMember As XPMemberInfo = SpravaDefaultDatabazy.ParsujMember(filename, lreferenciovanaTrieda, Uow, nazovfield, vlastnycaption, oAplikaciaWin.AplikaciaData, eTypJazyka.Primarny, AplikaciaBase.GetSunCulture(eTypJazyka.Sekundarny, 1))


        If lMember Is Nothing Then
            Try
                lMember = lreferenciovanaTrieda.GetMember(filename)
            Catch ex As Exception
                lMember = Nothing ' asi to bolo udane cez doParseove column a teraz to string na object padal
            End Try
        Else
            bolCasovane = True
        End If

        If Not lMember Is Nothing Then
            If Not bolCasovane Then
                SpravaDefaultDatabazy.GetLanguage(lMember, nazovfield, vlastnycaption, oAplikaciaWin.AplikaciaData, eTypJazyka.Primarny, AplikaciaBase.GetSunCulture(eTypJazyka.Sekundarny, 1))
            End If

        End If
        Dim toolTipController As ToolTipControlInfo = Nothing
        Dim toolTip As New SuperToolTip()
        Dim toolTipItem = New ToolTipItem()
        Dim altternate As String = ""
        ' The alternate caption line is added only when the trimmed grid caption differs from the
        ' caption taken from the language data.
        If Not gridColumnCaption.Trim().Equals(vlastnycaption) Then
            altternate = "<br><b>" & My.Resources._br_b_Vlastný_názov_stĺpca_b & "</b>" & gridColumnCaption & "<br>"
        End If
        Dim popisTable As String = ""
        If Not String.IsNullOrEmpty(nazovtable) Then
            popisTable = "<br><b>" & My.Resources.Pomenovanie_tabuľky & "</b>" & nazovtable
        End If
        toolTipItem.Text = "<b>" & My.Resources.Názov_tabuľky & "</b>" & table & "<br>" & popisTable & "<br>" & altternate & "<b>" & My.Resources._br_Názov_poľa & "</b>" & vlastnycaption & "<b>" & My.Resources._br_Xpo_pole & "</b>" & filename

        toolTipItem.AllowHtmlText = DefaultBoolean.True


        toolTip.Items.Add(toolTipItem)
        toolTipController = New ToolTipControlInfo(e.Location, "")
        toolTipController.SuperTip = toolTip

        AplikaciaWin.MainForm.ToolTipController1.ShowHint(toolTipController)

    End Sub


#Region "Hyperlink"


    ''' <summary>
    ''' Controls both dragging rows out of this grid and accepting drops over it.
    ''' </summary>
    Public Property PovolDragDropNaPaneli As Boolean
    ''' <summary>
    ''' Sets the drop effect while something is dragged over the grid. Rows dragged as
    ''' DragSelectedRow allow any effect, and any other data allows Copy. Everything is refused when
    ''' PovolDragDropNaPaneli is off.
    ''' </summary>
    Private Sub grid_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles GridControl.DragOver
        If PovolDragDropNaPaneli Then
            If e.Data.GetDataPresent(GetType(DragSelectedRow)) Then
                e.Effect = DragDropEffects.All
            Else
                e.Effect = DragDropEffects.Copy
            End If
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' Starts a drag once the left button has moved outside the system drag rectangle, centred on
    ''' the press point that view_MouseDown stored. Example: with a 4x4 drag size and a press at
    ''' (100,50), the drag starts when the pointer leaves the rectangle from (98,48) to (102,52).
    ''' </summary>
    Private Sub view_MouseMove(sender As Object, e As MouseEventArgs) Handles GridView.MouseMove
        If PovolDragDropNaPaneli Then
            Dim view As bGridView = TryCast(sender, bGridView)
            If e.Button = MouseButtons.Left AndAlso
               Not (downHitInfo Is Nothing) Then
                Dim dragSize As Size = SystemInformation.DragSize
                Dim dragRect As New Rectangle(New Point(CInt(downHitInfo.HitPoint.X - dragSize.Width / 2), CInt((downHitInfo.HitPoint.Y - dragSize.Height / 2))), dragSize)

                If Not dragRect.Contains(New Point(e.X, e.Y)) Then
                    Dim q As New DragSelectedRow(Me, downHitInfo, ObjectType)
                    If Not q Is Nothing Then
                        If q.MamNieco Then
                            If Not view Is Nothing Then
                                ' Several selected rows allow any effect, a single row only Move.
                                ' downHitInfo is cleared and the event marked handled, so later
                                ' moves during the same press do not start another drag.
                                view.GridControl.DoDragDrop(q, IIf(q.JeViacej, DragDropEffects.All, DragDropEffects.Move)) ' Pustí do drag and drop view a dataobject
                                downHitInfo = Nothing
                                DXMouseEventArgs.GetMouseArgs(e).Handled = True
                            End If
                        End If
                    End If


                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the hit only for a left press on a row with no modifier keys and a non-negative
    ''' handle. Any other press leaves downHitInfo Nothing, so no drag can begin from it.
    ''' </summary>
    Private Sub view_MouseDown(sender As Object, e As MouseEventArgs) Handles GridView.MouseDown

        Dim view As GridView = TryCast(sender, GridView)
        downHitInfo = Nothing
        Dim hitInfo As GridHitInfo = view.CalcHitInfo(New Point(e.X, e.Y))
        If Control.ModifierKeys <> Keys.None Then Exit Sub
        If e.Button = MouseButtons.Left AndAlso hitInfo.RowHandle >= 0 Then downHitInfo = hitInfo
    End Sub

    ''' <summary>
    ''' Handles link clicks on mouse down, for the left button only and only when
    ''' ZobrazovatHyperlinky is set. A click inside the drawn Edit filter box opens the filter
    ''' dialog, and clicks on data cells open mail, web or phone targets.
    ''' </summary>
    Private Sub GridView_MouseDown(sender As Object, e As MouseEventArgs) Handles GridView.MouseDown


        If e.Button <> MouseButtons.Left Then Exit Sub

        If Not ZobrazovatHyperlinky Then Exit Sub

        Dim hitinfo As GridHitInfo = CType(sender, GridView).CalcHitInfo(New Point(e.X, e.Y))

        If hitinfo.HitTest = GridHitTest.FilterPanelText Then
            If _loadFilterButtonRect.Contains(e.Location) Then
                SpustiDialogFiltrov(1)
                Exit Sub
            End If
        End If


        If hitinfo.InRowCell And hitinfo.RowHandle >= 0 Then


            ' A Cislo column without a hyperlink editor still behaves as a link. A value
            ' containing @ opens as mailto, a column Tag of http opens the value as a URL, and a
            ' Tag of tel dials it.
            If hitinfo.Column.FieldName = "Cislo" And Not TypeOf hitinfo.Column.ColumnEdit Is RepositoryItemHyperLinkEdit Then

                Dim v As Object = CType(sender, GridView).GetRowCellValue(hitinfo.RowHandle, hitinfo.Column)
                If v Is Nothing Then Exit Sub


                Dim link As String = v.ToString
                If link.Contains("@") Then

                    link = "mailto:" & link
                    Systemove.OtvorLink(link)
                    Exit Sub
                End If

                If hitinfo.Column.Tag?.Equals("http") Then
                    Systemove.OtvorLink(link)
                    Exit Sub
                End If

                If hitinfo.Column.Tag = "tel" Then
                    Dim rowObject = CType(CType(sender, GridView).GetRow(hitinfo.RowHandle), Object)

                    AplikaciaWin.MainForm.XapiVytocCislo(v.ToString)
                    Exit Sub
                End If

            End If
            If TypeOf hitinfo.Column.ColumnEdit Is RepositoryItemHyperLinkEdit Then


                ' Phone hyperlinks are left for GridView_MouseUp to dial.
                If JeTelefonnyGridLink(hitinfo.Column.FieldName) Then Exit Sub

                Dim hyperlink As RepositoryItemHyperLinkEdit = DirectCast(hitinfo.Column.ColumnEdit, RepositoryItemHyperLinkEdit)
                Dim lHyperlinkTag As Object = hyperlink.Tag
                Dim v As Object = CType(sender, GridView).GetRowCellValue(hitinfo.RowHandle, hitinfo.Column)
                ' With no editor Tag, the cell value is opened as it is. BolOtvorenyLink is set
                ' only for values starting with http or mailto in any letter case, which makes the
                ' following mouse up skip the edit form. The mail and http tags always set the
                ' flag, and xapi does nothing here.
                If lHyperlinkTag Is Nothing Then
                    Dim link As String = If(v IsNot Nothing, v.ToString(), Nothing)

                    If link?.ToLower.StartsWith("http") Or link?.ToLower.StartsWith("mailto") Then
                        BolOtvorenyLink = True
                    End If
                    Systemove.OtvorLink(link)

                ElseIf lHyperlinkTag = "mail" Then
                    Dim link As String = "mailto:" & v.ToString
                    BolOtvorenyLink = True
                    Systemove.OtvorLink(link)

                ElseIf lHyperlinkTag = "http" Then
                    BolOtvorenyLink = True
                    Systemove.OtvorLink(v.ToString)

                ElseIf lHyperlinkTag = "xapi" Then

                End If

            End If


        End If


    End Sub

    ''' <summary>
    ''' Resolves the link target by passing the whole tag path, with the row object as its start, to
    ''' ParsujMemeber, and returns whatever that call leaves in link.
    ''' </summary>
    Public Function GetLinkobjectOld(lHyperlinkTag As Object, rowObject As XPCustomObject) As XPObjectObneDor
        Dim lLinkObject As XPCustomObject = rowObject
        Dim link As XPObjectObneDor = Nothing
        ParsujMemeber(lHyperlinkTag.ToString, lLinkObject, link)
        Return link
    End Function

    ''' <summary>
    ''' Drops the last segment of the dotted field path and resolves the rest from the row object
    ''' through ParsujMemeber, so the result is the object that holds the clicked property. Example:
    ''' Firma.Adresa.Ulica resolves Firma.Adresa, and a single name such as Nazov resolves [PARENT].
    ''' </summary>
    Public Overridable Function GetLinkobject(lHyperlinkTag As String, rowObject As XPCustomObject) As XPObjectObneDor
        Dim lLinkObject As XPCustomObject = rowObject
        Dim link As XPObjectObneDor = Nothing
        Dim l As String() = lHyperlinkTag.Split(".")

        If l.Length < 1 Then Return Nothing
        Dim hyperlinkTag As String = ""
        If l.Length > 1 Then
            For i As Integer = 0 To l.Length - 2
                ' The segments are rejoined with dots, with no dot before the first one.
                hyperlinkTag = hyperlinkTag & IIf(String.IsNullOrEmpty(hyperlinkTag), "", ".").ToString & l(i)
            Next
        Else
            hyperlinkTag = "[PARENT]"
        End If

        ParsujMemeber(hyperlinkTag.ToString, lLinkObject, link)
        Return link
    End Function

#End Region

#Region "DragDrop"
#End Region

#Region "Editacia"

#End Region
End Class
