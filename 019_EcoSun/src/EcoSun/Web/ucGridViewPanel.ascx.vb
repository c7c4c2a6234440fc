' A user control that lists persistent XPO objects of a type chosen at run time in a grid, with a
' title, a menu and client callbacks that delete, open or flag rows. Page_Init creates a unit of
' work from the session's application data, binds the data source to it and builds the menu. The
' host must then call NastavDataSource to pick the type, apply filters and build the columns. The
' callback handlers reuse the same uow and typTabulky, so they depend on NastavDataSource having
' run in that request. Host pages hook the public events to add templates and adjust rows and
' cells.
Imports System.Web.UI

Imports DevExpress.Xpo
Imports DevExpress.Web.ASPxCallback
Imports DevExpress.Web.ASPxGridView
Imports DevExpress.Web.ASPxHtmlEditor
Imports DevExpress.Data.Filtering
Imports System.Web.UI.WebControls
Imports DevExpress.Web.ASPxMenu

Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
Partial Public Class ucGridViewPanel
    Inherits UserControl   'WebUserControl

#Region "Deklaracia"
    ''' <summary>
    ''' Optional filter set by the host before NastavDataSource; it is passed to the data source as
    ''' text and replaced when the query string carries Member.
    ''' </summary>
    Public Criteria As CriteriaOperator = Nothing
    ''' <summary>
    ''' When empty, the title is the plural table name of the listed type.
    ''' </summary>
    Public InyNadpisTabulky As String = ""
    Public TextNovy As String = "Nový záznam"

    ''' <summary>
    ''' Created anew for each request in Page_Init; every lookup, delete and commit in this control
    ''' goes through it.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    Private oAplikaciaData As AplikaciaData

#End Region


    ''' <summary>
    ''' Singular table name of the parent object followed by its log string, as shown in the info
    ''' label.
    ''' </summary>
    Private lParenLogString As String = ""

    ''' <summary>
    ''' Set only in NastavDataSource; callbacks use it to load rows by key.
    ''' </summary>
    Private typTabulky As Type

#Region "    Page_Init + CreateMenu"

    Private Sub Page_Init(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Init

        oAplikaciaData = SessionEcoSun.Aktualna.AplikaciaData
        Uow = New UnitOfWorkEcoSun(oAplikaciaData)

        ' The session must be assigned before NastavDataSource binds the data source.
        XpoDataSourceSun.Session = Uow


        ASPxGridViewSun.JSProperties("cpStrankaPoKoniec") = "../default.aspx"

        CreateMenu()



    End Sub

    Private Sub CreateMenu()

        ' Handlers run before the items are read, so changes they make to the grid's item list
        ' appear in the menu.
        RaiseEvent StartMenu()

        Dim lMenu As List(Of strucMenu) = ASPxGridViewSun.menuPoloziek.Polozky
        menuDefault.CreateMenuSun(lMenu, ASPxMenu1, ucEdit.WebEditMod.Nic, False)

    End Sub

#End Region


#Region "        NastavDataSource"
    ''' <summary>
    ''' Binds the grid to lType, sets the page and panel titles, narrows rows to a parent taken from
    ''' the Oid and Member query parameters, builds the columns, then lets handlers add templates.
    ''' </summary>
    Sub NastavDataSource(ByVal lType As Type, ByVal lString As String, ByVal EditAspx As String)

        Dim SpravaAspGridColumns1 As New SpravaAspGridColumns
        typTabulky = lType

        XpoDataSourceSun.TypeName = lType.FullName

        If Criteria IsNot Nothing Then XpoDataSourceSun.Criteria = Criteria.ToString
        XpoDataSourceSun.DataBind()

        ASPxGridViewSun.Settings.ShowTitlePanel = False

        Dim lNadpis As String
        If String.IsNullOrEmpty(InyNadpisTabulky) Then
            lNadpis = oAplikaciaData.NazovTabulky(uow, lType, eTypSlova.Mn)
        Else
            lNadpis = InyNadpisTabulky
        End If

        Me.Page.Title = lNadpis
        SunTitlePanel1.NastavNadpis(lNadpis, ASPxGridViewSun.IconGrid)

        Dim cOid As String = Request.Params("Oid") ' Zadny Default cize GUID.Empty Je OK
        Dim cMember As String = Request.Params("Member")

        ' Member "X:Y" means: load the listed object with key Oid, read its member Y, and show
        ' rows whose X equals that child's Oid; for example Member=X:Y&Oid=<g> filters on X =
        ' (object g).Y.Oid. Oid must then parse as a Guid, or Guid.Parse throws.
        If cMember IsNot Nothing Then
            Dim lParts() As String = cMember.Split(":")
            If lParts.Length = 2 Then
                Dim XpObj As XPObjectObneDor = uow.GetObjectByKey(typTabulky, Guid.Parse(cOid))
                If XpObj IsNot Nothing Then
                    cMember = lParts(0)
                    Dim XpObjChild As XPObjectObneDor = XpObj.GetMemberValue(lParts(1))
                    If XpObjChild IsNot Nothing Then
                        cOid = XpObjChild.Oid.ToString
                        If Not String.IsNullOrEmpty(cOid) Then
                            If Not String.IsNullOrEmpty(cMember) Then
                                XpoDataSourceSun.Criteria = New BinaryOperator(New OperandProperty(cMember), New OperandValue(cOid), BinaryOperatorType.Equal).ToString()
                                NastavInfoLabel(XpObjChild)
                            End If
                        End If
                    Else
                        ' The object has no child under Y, so rows are filtered on the empty Guid
                        ' and normally none match.
                        XpoDataSourceSun.Criteria = CriteriaOperator.Parse("Oid = ?", Guid.Empty).ToString()
                        NastavInfoLabel(XpObj)
                    End If

                End If
            Else
                ' Plain Member must name a public property of the listed type; its property type
                ' tells which class the parent key belongs to. The filter is applied even when
                ' that parent is not found.
                If Not String.IsNullOrEmpty(cOid) Then
                    If Not String.IsNullOrEmpty(cMember) Then
                        Dim pi As System.Reflection.PropertyInfo = typTabulky.GetProperty(cMember)
                        Dim XpObj As XPObjectObneDor = uow.GetObjectByKey(pi.PropertyType, Guid.Parse(cOid))
                        If XpObj IsNot Nothing Then

                            NastavInfoLabel(XpObj)
                        End If
                        XpoDataSourceSun.Criteria = New BinaryOperator(New OperandProperty(cMember), New OperandValue(cOid), BinaryOperatorType.Equal).ToString()

                    End If
                End If
            End If
        End If


        ' The cp* values reach client script with the grid's render.
        ASPxGridViewSun.JSProperties("cpTypDat") = lType.Name

        SpravaAspGridColumns1.SetAspGridColumns(ASPxGridViewSun, lType, oAplikaciaData, lType.Name)


        ' Passing Nothing lets handlers tell this setup call from the postback call in Page_Load,
        ' which passes the sender.
        RaiseEvent CreateTemplate(Nothing)

        ASPxGridViewSun.JSProperties("cpAktualnaDemo") = SessionEcoSun.Aktualna.Demo

        ASPxGridViewSun.JSProperties("cpEditPage") = ASPxGridViewSun.EditPage


        SpravaAspGridColumns1 = Nothing

    End Sub
    ''' <summary>
    ''' Builds the parent caption from the object's own class name rather than the listed type.
    ''' </summary>
    Private Sub NastavInfoLabel(XpObj As XPObjectObneDor)
        Dim lNazov = oAplikaciaData.NazovTabulky(uow, XpObj.GetType, eTypSlova.Jd)
        lParenLogString = lNazov & ": " & XpObj.LogString
        bASPxLabelInfo2.Text = lParenLogString

    End Sub
#End Region


#Region "SprintVybrat_CustomCallback"

    Public Sub grids_CustomCallback(ByVal sender As Object, ByVal e As ASPxGridViewCustomCallbackEventArgs) Handles ASPxGridViewSun.CustomCallback

        ' Re-binds so a client-triggered refresh shows current data.
        Dim ASPxGrid1 As ASPxGridView = TryCast(sender, ASPxGridView)
        ASPxGrid1.DataBind()

    End Sub

    ''' <summary>
    ''' The parameter is colon-separated: "delete:&lt;oid&gt;", "open:&lt;member
    ''' path&gt;:&lt;oid&gt;", "precitane:&lt;oid&gt;" or "dokoncene:&lt;oid&gt;". The result goes
    ''' back in cpOpenPageX, which is cleared first so no earlier value is returned.
    ''' </summary>
    Public Sub ASPxCallback1_Callback(ByVal source As Object, ByVal e As CallbackEventArgs) Handles ASPxCallback1.Callback

        Dim CallbackParameter As String = e.Parameter
        Dim lPart() As String = CallbackParameter.Split(":")


        Dim Oid As String
        Dim XpObj As XPObjectObneDor

        ASPxCallback1.JSProperties("cpOpenPageX") = ""


        Select Case lPart(0).ToLower
            Case "delete" ' command from server
                Oid = lPart(1)
                ' The text "null" stands for no key, and nothing happens then.
                If Not Oid.Equals("null") Then
                    XpObj = uow.GetObjectByKey(typTabulky, Guid.Parse(Oid))

                    ' The object's own check can refuse; the client then gets "NoPermission" and
                    ' nothing is deleted or committed.
                    If XpObj.NemozemRobitDelete Then
                        ASPxCallback1.JSProperties("cpOpenPageX") = "NoPermission"
                    Else
                        XpObj.DeleteForce
                        uow.CommitChanges()
                    End If
                End If

            Case "open" ' command from server

                Dim lMember As String
                ' With "open:A.B:<g>", the member path A.B is walked from object g, and the edit
                ' page of the object reached is returned with its key, as "<page>?Oid=<key>".
                Oid = lPart(2)
                lMember = lPart(1)

                XpObj = uow.GetObjectByKey(typTabulky, Guid.Parse(Oid))

                Dim AspPageNew As String = ""
                Dim XpObjChild As XPObjectObneDor = Nothing

                ParsujMemeber(lMember, XpObj, AspPageNew, XpObjChild)
                If Not String.IsNullOrEmpty(AspPageNew) Then
                    If Not XpObjChild Is Nothing Then
                        ASPxCallback1.JSProperties("cpOpenPageX") = String.Format("{0}?Oid={1}", AspPageNew.Trim, XpObjChild.Oid)
                    End If
                Else
                    ' No edit page was found for the path, and the client gets "NoPage". When a
                    ' page is found but no child object, cpOpenPageX stays empty.
                    ASPxCallback1.JSProperties("cpOpenPageX") = "NoPage"
                End If


            Case "precitane"
                Oid = lPart(1)
                If Not Oid.Equals("null") Then
                    If Not String.IsNullOrEmpty(Oid) And Oid.ToUpper.Equals("NULL") = False Then
                        ' These two commands treat the listed rows as tUloha; "precitane" toggles
                        ' Precitane, while "dokoncene" only ever sets Dokoncene to True.
                        Dim lTula As tUloha = uow.GetObjectByKey(typTabulky, Guid.Parse(Oid))
                        If lTula IsNot Nothing Then
                            lTula.Precitane = Not lTula.Precitane
                            uow.CommitChanges()
                        End If
                    End If
                End If

            Case "dokoncene"
                Oid = lPart(1)
                If Not Oid.Equals("null") Then
                    If Not String.IsNullOrEmpty(Oid) And Oid.ToUpper.Equals("NULL") = False Then
                        Dim lTula As tUloha = uow.GetObjectByKey(typTabulky, Guid.Parse(Oid))
                        If lTula IsNot Nothing Then
                            lTula.Dokoncene = True
                            uow.CommitChanges()
                        End If
                    End If
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Follows a dotted member path one step at a time, reloading each object through uow by its
    ''' member type and Oid, and stops at the first null value. The edit page comes from the class
    ''' of the last member read. Example "A.B" with A empty: the loop exits with A's member info,
    ''' lobjekt is still XpObj, so the page of A's type is returned but XpObjChild stays Nothing.
    ''' </summary>
    Private Sub ParsujMemeber(member As String, XpObj As XPObjectObneDor, ByRef NazovAspPage As String, ByRef XpObjChild As XPObjectObneDor)

        Dim lMember As String = member
        Dim pci As DevExpress.Xpo.Metadata.XPMemberInfo = Nothing
        Dim ClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = Nothing
        Dim parts() As String = lMember.Split(".")
        If parts.Length = 0 Then Exit Sub
        Dim lobjekt As XPObjectObneDor

        lobjekt = XpObj
        For i = 0 To parts.Length - 1
            pci = lobjekt.ClassInfo.GetMember(parts(i))
            Dim obj As XPObjectObneDor = lobjekt.GetMemberValue(parts(i))
            If obj IsNot Nothing Then
                XpObjChild = uow.GetObjectByKey(pci.MemberType, obj.Oid)
                lobjekt = XpObjChild
            Else
                Exit For
            End If
        Next

        If pci IsNot Nothing And lobjekt IsNot Nothing Then
            ClassInfo = uow.GetClassInfo(pci.MemberType)
            NazovAspPage = AplikaciaData.GetAspEditPage(ClassInfo)


        End If

    End Sub

#End Region

#Region "Page Load"
    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load


#Disable Warning BC42105 ' Function nenecha nič vrátiť
        ' The menu font size follows the session skin on every request.
        ASPxMenu1.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(ASPxMenu1)

#Enable Warning BC42105 ' Function nenecha nič vrátiť


        ' On a first plain request the templates come only from NastavDataSource; postbacks and
        ' callbacks raise CreateTemplate again here.
        If IsPostBack = False And Page.IsCallback = False Then Exit Sub

        RaiseEvent CreateTemplate(sender)
    End Sub

    ''' <summary>
    ''' Forwards cell and row preparation to the host so it can style the grid without touching the
    ''' control.
    ''' </summary>
    Private Sub ASPxGridViewSun_HtmlDataCellPrepared(sender As Object, e As ASPxGridViewTableDataCellEventArgs) Handles ASPxGridViewSun.HtmlDataCellPrepared
        RaiseEvent bHtmlDataCellPrepared(sender, e)
    End Sub

    Private Sub fenreVelPxGridViewSun_HtmlRowPrepared(sender As Object, e As ASPxGridViewTableRowEventArgs) Handles ASPxGridViewSun.HtmlRowPrepared
        RaiseEvent bHtmlRowPrepared(sender, e)
    End Sub

#End Region


#Region "Event"


#Region "Record"
    ''' <summary>
    ''' StartMenu fires before the menu is built; CreateTemplate fires in setup and on each postback
    ''' or callback.
    ''' </summary>
    Public Event StartMenu()
    Public Event bHtmlRowPrepared(ByVal sender As Object, ByVal e As ASPxGridViewTableRowEventArgs)
    Public Event CreateTemplate(ByVal sender As Object)
    Public Event bHtmlDataCellPrepared(ByVal sender As Object, ByVal e As ASPxGridViewTableDataCellEventArgs)

#End Region

#End Region

End Class

End Namespace
