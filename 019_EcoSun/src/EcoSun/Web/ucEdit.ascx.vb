' Shows one persistent XPO record of type TypTabulky as an edit form inside a DevExpress grid, for
' a new record or an existing one. On Init it builds the edit-form template and a unit of work. On
' Load, NaplnData either loads the record by key or creates a new one, puts it into xpc and binds
' the grid, and grid_DataBound then opens the edit form on it. When the user saves,
' grid_RowValidating copies the editor values into the object and runs its validator. The row
' insert, update and delete handlers cancel the grid's own data operation and call EditCommit,
' which commits the unit of work. Results reach the client through grid JSProperties, and the host
' page hooks in through the declared events and the overridable PredInitXpoDataSource.
Imports Microsoft.VisualBasic
Imports DevExpress.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports DevExpress.Web.Data
Imports DevExpress.Web.Data.WebFilters
Imports DevExpress.Web.Export
Imports DevExpress.Web.ASPxEditors
Imports DevExpress.Web.ASPxGridView
Imports DevExpress.Web.Rendering
Imports System.Collections.Generic
Imports DevExpress.Web.ASPxClasses
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Web.ASPxGridView.Rendering
Imports DevExpress.Web.ASPxGridView.Export


Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Web
Public Class ucEdit
    Inherits System.Web.UI.UserControl


    Protected WithEvents SunTitleEditPanel1 As Global.EcoSun.Web.SunTitleEditPanel
    Protected WithEvents bASPxLabelInfo1 As bASPxLabelInfo
    Public WithEvents hfEditujem As bAspxHiddenFieldTab

    Public WithEvents grid As bASPxGridViewEdit
    Protected WithEvents ASPxLoadingPanel1 As DevExpress.Web.ASPxLoadingPanel.ASPxLoadingPanel
    Protected WithEvents XpoDataSource1 As DevExpress.Xpo.XpoDataSource
    Protected WithEvents ASPxPopupControl1 As Global.EcoSun.Web.bASPxPopupControl
    Protected WithEvents BASPxPopupControl1 As Global.EcoSun.Web.bASPxPopupControl
    Protected WithEvents BASPxPopupControl2 As Global.EcoSun.Web.bASPxPopupControl

    ''' <summary>
    ''' Built in Page_Init and set as the grid's edit form; its tpControl supplies the title icon
    ''' and the menu items used by SetControlSun and CreateMenu.
    ''' </summary>
    Private EditFormTemplate As EditFormTemplate
    ''' <summary>
    ''' Keyed by the editor's XpoPole path, it holds the value a member had before this pass first
    ''' wrote to it. It is only valid during one UpdateXpoFromEditor call, which clears it before
    ''' and after.
    ''' </summary>
    Private ListOfPreviousValues As Dictionary(Of String, Object)
    Public UzBol_PoCommitEditObject As Boolean = False
    ''' <summary>
    ''' Holds the edited object; EditObject and SetControlFromXpoMember read it as item 0. It is
    ''' recreated on every request by NaplnData.
    ''' </summary>
    Public xpc As XPCollectionSun
    Public TypTabulky As Type
    ''' <summary>
    ''' NaplnData sets this to Oprava when a key was supplied and to Novy otherwise. It picks the
    ''' title suffix, the menu passed to CreateMenuSun and whether the edit-permission check runs.
    ''' </summary>
    Public JeNovyZaznam As WebEditMod = WebEditMod.Oprava
    ''' <summary>
    ''' One-shot flag: grid_InitNewRow sets it, and the next grid_DataBound resets it instead of
    ''' starting an edit.
    ''' </summary>
    Public processAddNewRow As Boolean
    Public oAplikaciaData As AplikaciaDataEcosun
    Public uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' A value of "null" is treated like an empty key, so the text "null" coming from the client
    ''' leads to a new record.
    ''' </summary>
    Public OID As String = ""
    ''' <summary>
    ''' Result of the last grid_RowValidating pass; True when at least one critical rule failed on a
    ''' matched editor.
    ''' </summary>
    Public chyby As Boolean = False
    Public WithEvents callback As DevExpress.Web.ASPxCallback.ASPxCallback
    Public Editujem As Boolean = True
    ''' <summary>
    ''' Optional. When the host assigns it, Page_Load reads its "FocusOid" entry to pick the record
    ''' to open.
    ''' </summary>
    Public hfMain As bAspxHiddenField
    Enum WebEditMod
        Nic
        Novy
        Oprava
        Mazanie
    End Enum
    Public EditTemplate As Type
    ''' <summary>
    ''' Derives the template file from the type name; a type named X gives "X.ascx". EditTemplate
    ''' must be set before Page_Init builds the template, so a PredInit handler is the place to set
    ''' it.
    ''' </summary>
    Public ReadOnly Property EditTemplateName() As String
        Get
            Return EditTemplate.Name & ".ascx"
        End Get
    End Property


    ''' <summary>
    ''' Starts as the "Oid" request parameter; Page_Load may replace it with FocusOid before passing
    ''' it to NaplnData.
    ''' </summary>
    Public lRequestParams As String = ""
    ''' <summary>
    ''' Returns Nothing on an empty collection. EditCommit, grid_RowDeleting, grid_RowValidating and
    ''' SetXpoMemberValue call members on it without checking, so they rely on NaplnData having
    ''' filled xpc.
    ''' </summary>
    Public ReadOnly Property EditObject() As XPObjectObneDor
        Get
            If xpc.Count = 0 Then Return Nothing
            Return xpc(0)
        End Get
    End Property


    ''' <summary>
    ''' Filled by SetParentOnNewObject as "parent table name: parent log string" and shown in
    ''' bASPxLabelInfo1 by SetControlSun. It stays empty when no parent member is given.
    ''' </summary>
    Private lParenLogString As String = ""

    ''' <summary>
    ''' Raised at the end of NaplnData, after the object is bound, the title and menu are set and
    ''' the page is data-bound, and before the permission check.
    ''' </summary>
    Public Event PoVytvoreniEditObject()
    ''' <summary>
    ''' Raised by EditCommit just before the unit of work is committed, so handlers can still change
    ''' the object.
    ''' </summary>
    Public Event PredCommitEditObject()
    ''' <summary>
    ''' Raised after CommitChanges with the operation mode. EditCommit reads EditObject's Oid
    ''' afterwards, so changes made here show in cpNovy and cpNoveOid.
    ''' </summary>
    Public Event PoCommitEditObject(ByVal CoRobim As WebEditMod)
    Public Event InitXpoDataSource()
    ''' <summary>
    ''' Raised before the template is built, which is why handlers can still set EditTemplate,
    ''' TypTabulky and hfMain for this request.
    ''' </summary>
    Public Event PredInit(ByVal ucEditControl As ucEdit)
    ''' <summary>
    ''' Raised for the second part of the "Member" parameter and for the "Command" parameter.
    ''' rodicOid is always the "ParentOid" request parameter.
    ''' </summary>
    Public Event SetNewObject(ByVal obj As XPObjectObneDor, ByVal rodicOid As String, ByVal member As String)

    ''' <summary>
    ''' Order matters: PredInit lets the host configure the control, then the template is created
    ''' and assigned during Init, ahead of Load, where NaplnData binds the grid and starts editing.
    ''' </summary>
    Protected Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init

        lRequestParams = Request.Params("Oid")
        oAplikaciaData = SessionEcoSun.Aktualna.AplikaciaData


        RaiseEvent PredInit(Me)

        grid.JSProperties("cpMinWidth") = 0

        EditFormTemplate = New EditFormTemplate(EditTemplateName, Me)

        Session("ReadOnlySun") = True
        ' A new unit of work per request; loading, creating, deleting and committing the record
        ' all go through it.
        uow = New UnitOfWorkEcoSun(oAplikaciaData)

        ' Runs after the unit of work exists but before the template is attached to the grid and
        ' before InitXpoDataSource handlers.
        PredInitXpoDataSource()
        grid.Templates.EditForm = EditFormTemplate

        RaiseEvent InitXpoDataSource()

    End Sub

    Public Overridable Sub PredInitXpoDataSource()

    End Sub

    ''' <summary>
    ''' FocusOid is used only when neither "Oid" nor "ParentOid" came in the request. For example,
    ''' no parameters and FocusOid set to a key opens that record for editing; with no FocusOid a
    ''' new record is created.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If String.IsNullOrEmpty(lRequestParams) And String.IsNullOrEmpty(Request.Params("ParentOid")) Then
            grid.JSProperties("cpNaPage") = 1
            If hfMain IsNot Nothing Then
                Dim lFocusOid As String = hfMain.Get("FocusOid").ToString
                If Not String.IsNullOrEmpty(lFocusOid) Then
                    lRequestParams = lFocusOid
                End If
            End If
        End If
        ' Runs on every request, postbacks included, so the object is reloaded or recreated and
        ' the grid rebound each time.
        NaplnData(lRequestParams, False)
    End Sub

    ''' <summary>
    ''' Loads the record for lOid, or creates a new one, and makes it the only thing shown in the
    ''' grid. It sets JeNovyZaznam, the parent label, the title and the menu, and raises
    ''' SetNewObject and PoVytvoreniEditObject along the way.
    ''' </summary>
    Public Sub NaplnData(ByVal lOid As String, ByVal natiahni As Boolean)
        OID = lOid
        xpc = New XPCollectionSun(uow, TypTabulky, False)
        Dim ParentName As String = Request.Params("Member")

        grid.JSProperties("cpTypDat") = TypTabulky.Name

        Dim ob As XPObjectObneDor
        If Not String.IsNullOrEmpty(OID) And Not OID = "null" Then
            ' OID must be a GUID string; Guid.Parse throws on any other text.
            ob = uow.GetObjectByKey(TypTabulky, Guid.Parse(OID))
            If ParentName IsNot Nothing Then
                ' "Member" has the form "A;B": A names the parent reference member and B is passed
                ' to SetNewObject. For an existing record napln is False, so the parent is read
                ' from the object's own reference rather than from ParentOid.
                Dim cc() As String = ParentName.Split(";")
                SetParentOnNewObject(ob, "", cc(0), False)

            End If
            JeNovyZaznam = WebEditMod.Oprava
        Else
            JeNovyZaznam = WebEditMod.Novy
            Dim ci As XPClassInfo = uow.GetClassInfo(TypTabulky)
            ' The persistent type must have a constructor taking the unit of work.
            ob = Activator.CreateInstance(TypTabulky, uow)
            ' The new object is bound once here, before the parent is assigned and SetNewObject
            ' handlers run; the common binding below repeats this for both branches.
            grid.DataSourceID = ""
            grid.KeyFieldName = "Oid"
            xpc.Add(ob)
            grid.DataSource = xpc
            grid.DataBind()

            If ParentName IsNot Nothing Then
                Dim cc() As String = ParentName.Split(";")
                ' For a new record the parent is loaded by ParentOid and assigned to member A.
                ' Example: Member "A;B" sets A from ParentOid and raises SetNewObject with "B".
                SetParentOnNewObject(ob, Request.Params("ParentOid"), cc(0), True)
                If cc.Length > 1 Then
                    RaiseEvent SetNewObject(ob, Request.Params("ParentOid"), cc(1))
                End If
            End If
            Dim lCommand As String = Request.Params("Command")
            If lCommand IsNot Nothing Then
                RaiseEvent SetNewObject(ob, Request.Params("ParentOid"), lCommand)
            End If
            ' Tells the client script that the form shows an unsaved record.
            grid.JSProperties("cpNovy") = 1
        End If

        xpc.Add(ob)

        grid.DataSourceID = ""
        grid.KeyFieldName = "Oid"
        grid.DataSource = xpc
        ' This DataBind fires grid_DataBound, which opens the edit form on the bound object.
        grid.DataBind()

        ' For existing records the "Command" event is raised only after binding, whereas for new
        ' records it was raised before.
        If JeNovyZaznam = WebEditMod.Oprava Then
            Dim lCommandOpr As String = Request.Params("Command")
            If lCommandOpr IsNot Nothing Then
                RaiseEvent SetNewObject(ob, Request.Params("ParentOid"), lCommandOpr)
            End If
        End If
        SetControlSun()

        ' Evaluates the data-binding expressions of the whole page, including the edit-form
        ' template that is now populated.
        Page.DataBind()

        RaiseEvent PoVytvoreniEditObject()


        ' Only existing records are checked. When NemozemRobitSave is set, a startup script shows
        ' the alert and calls the client's ZavriPrepni(0); the "closescript" key keeps it from
        ' being registered twice.
        If Not JeNovyZaznam = WebEditMod.Novy Then

            If EditObject.NemozemRobitSave Then
                Dim lScript As String = "alert('Nemáte oprávnenie na editovanie vybranej agendy!');ZavriPrepni(0);"
                If Not Page.ClientScript.IsStartupScriptRegistered(Me.GetType(), "closescript") Then
                    Page.ClientScript.RegisterStartupScript(Me.GetType(), "closescript", lScript, True)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Nastaví stĺpec Parent v novom objekte
    ''' </summary>
    ''' <param name="obj"></param>
    ''' <param name="rodicOid"></param>
    ''' <param name="member"></param>
    ''' <param name="napln">Je potrebné urobiť query do db, nakoľko vo FE sme nemali všetky údaje (používa sa napr. Grid v tabfolder)</param>
    ''' <remarks></remarks>
    Public Sub SetParentOnNewObject(ByVal obj As XPObjectObneDor, ByVal rodicOid As String, ByVal member As String, ByVal napln As Boolean)
        ' A "?" or empty member name also does nothing; only a real member name reaches the
        ' lookup.
        If member Is Nothing Then Return

        Dim parent As XPObjectObneDor
        Dim parentmember As XPMemberInfo
        If Not member.Equals("?") And Not String.IsNullOrEmpty(member) Then

            parentmember = obj.ClassInfo.GetMember(member)

            ' The parent is fetched by rodicOid only when napln is True and rodicOid is given.
            ' Otherwise it is re-fetched using the Oid already stored in the object's reference,
            ' which needs that reference to be set.
            If napln And rodicOid IsNot Nothing Then
                parent = uow.GetObjectByKey(parentmember.MemberType, Guid.Parse(rodicOid))
                obj.SetMemberValue(member, parent)
            Else
                parent = uow.GetObjectByKey(parentmember.MemberType, DirectCast(obj.GetMemberValue(member), XPObjectBase).Oid)
            End If

            ' Builds the parent label from the table's singular display name. Example: a parent
            ' whose table name is "X" and whose LogString is "Y" gives "X: Y".
            Dim cParent As String = oAplikaciaData.NazovTabulky(uow, parent.GetType, eTypSlova.Velke_jednotne)
            lParenLogString = cParent & ": " & parent.LogString
        End If
    End Sub

    ''' <summary>
    ''' Normally clears any filter and opens the edit form on the first visible row, which is the
    ''' single object in xpc. Right after grid_InitNewRow it only resets the flag, so the new row is
    ''' not replaced by an edit of the bound record.
    ''' </summary>
    Protected Sub grid_DataBound(ByVal sender As Object, ByVal e As EventArgs) Handles grid.DataBound
        'ak naplnam predvyplnenymi zaznammi ktore mam mat v editacii novy, tak mi to v DataBound metode spusti editaciu tychto zaznamov, to ale nechcem robit
        If Not processAddNewRow Then
            grid.FilterExpression = ""
            If grid.DataSource IsNot Nothing Then grid.StartEdit(grid.VisibleStartIndex)
        Else
            processAddNewRow = False
        End If
    End Sub

    ''' <summary>
    ''' Wires client-side script handlers on the grid's column editors: the "Nazov" column also gets
    ''' an Init handler, text boxes get key handlers and every other editor gets ValueChanged.
    ''' </summary>
    Protected Sub grid_CellEditorInitialize(ByVal sender As Object, ByVal e As ASPxGridViewEditorEventArgs) Handles grid.CellEditorInitialize
        If e.Column.FieldName = "Nazov" Then
            e.Editor.SetClientSideEventHandler("Init", "ProductNameEditorInit")
        End If

        If TypeOf e.Editor Is ASPxTextBox Then
            e.Editor.SetClientSideEventHandler("KeyDown", "TextBoxKeyDown")
            e.Editor.SetClientSideEventHandler("KeyUp", "TextBoxKeyUp")
        Else
            e.Editor.SetClientSideEventHandler("ValueChanged", "EditorValueChanged")
        End If
    End Sub

    ''' <summary>
    ''' The "false" filter hides all existing rows while the new row is edited. Delete and Refresh
    ''' are disabled in the edit-form menu because nothing has been saved yet; Update and Cancel
    ''' stay enabled.
    ''' </summary>
    Protected Sub grid_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.Web.Data.ASPxDataInitNewRowEventArgs) Handles grid.InitNewRow
        processAddNewRow = True
        grid.FilterExpression = "false"
        Dim ucMenu As Control = grid.FindEditFormTemplateControl("EditMenu1")
        Dim lmenu As ASPxMenu.ASPxMenu = CType(CType(ucMenu, ucEditMenuControl).FindControl("editFormMenu"), ASPxMenu.ASPxMenu)
        lmenu.Items.FindByName("miDelete").ClientEnabled = False
        lmenu.Items.FindByName("miRefresh").ClientEnabled = False
        lmenu.Items.FindByName("miUpdate").ClientEnabled = True
        lmenu.Items.FindByName("miCancel").ClientEnabled = True
    End Sub

    Public Overridable Sub FiltrujDataSource(ByVal keyString As String)

    End Sub

    ''' <summary>
    ''' The save goes through the unit of work, so e.Cancel stops the grid from also trying to
    ''' insert into its data source.
    ''' </summary>
    Private Sub grid_RowInserting(ByVal sender As Object, ByVal e As DevExpress.Web.Data.ASPxDataInsertingEventArgs) Handles grid.RowInserting
        EditCommit(WebEditMod.Novy)
        e.Cancel = True


    End Sub

    Private Sub grid_RowUpdating(ByVal sender As Object, ByVal e As DevExpress.Web.Data.ASPxDataUpdatingEventArgs) Handles grid.RowUpdating
        EditCommit(WebEditMod.Oprava)
        e.Cancel = True

    End Sub

    ''' <summary>
    ''' DeleteForce marks the object for deletion in the unit of work, and EditCommit then persists
    ''' it. cpValidoval 1 tells the client the operation went through.
    ''' </summary>
    Private Sub grid_RowDeleting(ByVal sender As Object, ByVal e As DevExpress.Web.Data.ASPxDataDeletingEventArgs) _
    Handles grid.RowDeleting
        EditObject.DeleteForce()
        EditCommit(WebEditMod.Mazanie)
        grid.JSProperties("cpValidoval") = 1
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Compares the Oid before and after the commit and its handlers. A different Oid sets cpNovy
    ''' to 1 and an unchanged one sets 0, and the current Oid goes to the client as cpNoveOid.
    ''' CancelEdit then closes the edit form.
    ''' </summary>
    Public Sub EditCommit(ByVal CoRobim As WebEditMod)
        RaiseEvent PredCommitEditObject()
        ' The Oid is captured before CommitChanges so that a change made by the commit or by
        ' PoCommitEditObject handlers can be detected.
        Dim lPovodneOid As Guid = DirectCast(EditObject, XPObjectBase).Oid
        uow.CommitChanges()


        RaiseEvent PoCommitEditObject(CoRobim)

        If Not lPovodneOid.Equals(DirectCast(EditObject, XPObjectBase).Oid) Then
            grid.JSProperties("cpNovy") = 1
        Else
            grid.JSProperties("cpNovy") = 0
        End If

        If Not EditObject Is Nothing Then grid.JSProperties("cpNoveOid") = DirectCast(EditObject, XPObjectBase).Oid.ToString
        grid.CancelEdit()
    End Sub

    ''' <summary>
    ''' Returns the controls of the page control named "bASPxPageControlEdit1" inside the edit-form
    ''' container when that page control exists, otherwise the container's own controls. It returns
    ''' Nothing when no container is found.
    ''' </summary>
    Protected Function GetEditFormControls(ctlRoot As Control) As ControlCollection
        Dim editFormContainer As GridViewEditFormTemplateContainer = FindEditFormRecursive(ctlRoot)
        If editFormContainer IsNot Nothing Then
            Dim EditMainTab As Control = editFormContainer.FindControl("bASPxPageControlEdit1")
            If EditMainTab IsNot Nothing Then
                Return EditMainTab.Controls
            End If
            Return editFormContainer.Controls

        Else
            Return Nothing

        End If
    End Function

    ''' <summary>
    ''' Depth-first search that returns the first GridViewEditFormTemplateContainer in control-tree
    ''' order, or Nothing.
    ''' </summary>
    Protected Function FindEditFormRecursive(ctlRoot As Control) As GridViewEditFormTemplateContainer
        For Each ctl As Control In ctlRoot.Controls
            If TypeOf ctl Is GridViewEditFormTemplateContainer Then
                Return DirectCast(ctl, GridViewEditFormTemplateContainer)
            End If

            Dim child As Control = FindEditFormRecursive(ctl)

            If child IsNot Nothing Then
                Return DirectCast(child, GridViewEditFormTemplateContainer)
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Sends "name|suffix" to the client as cpEditTitle and sets the panel header to name followed
    ''' by suffix. Example: a new record of a table named "X" gives "X|- nový" and "X- nový". The
    ''' name "osoba" (any case) is replaced by a text from DajTextPravnik.
    ''' </summary>
    Private Sub SetControlSun()
        Dim lTypSunMode As String = IIf(JeNovyZaznam = WebEditMod.Novy, "- nový", "- oprava").ToString
        Dim cTyp As String = oAplikaciaData.NazovTabulky(uow, EditObject.GetType(), eTypSlova.Velke_jednotne)

        If Not IsNothing(cTyp) Then
            If String.Equals(cTyp.ToLower, "osoba") Then
                cTyp = SessionEcoSun.Aktualna.DajTextPravnik("Osoba", ObneDor.EcoSun.Data.Konstanty.STR_Kontakty)
            End If
        End If
        grid.JSProperties("cpEditTitle") = cTyp & "|" & lTypSunMode
        bASPxLabelInfo1.Text = lParenLogString

        CreateMenu()
        SunTitleEditPanel1.NastavNadpis(cTyp & lTypSunMode, EditFormTemplate.tpControl.IconEdit)

    End Sub

    ''' <summary>
    ''' Uses the menu items declared by the template's tpControl; when it declares none, an empty
    ''' menu set is built so the title menu is still created.
    ''' </summary>
    Private Sub CreateMenu()

        If Not EditFormTemplate.tpControl.menuPoloziek Is Nothing Then
            Dim polozky As List(Of strucMenu) = EditFormTemplate.tpControl.menuPoloziek.Polozky
            menuDefault.CreateMenuSun(polozky, SunTitleEditPanel1.TitleMenu, JeNovyZaznam, True)
        Else
            Dim ppp As List(Of strucMenu) = New menuPrazdny(True).Polozky
            menuDefault.CreateMenuSun(ppp, SunTitleEditPanel1.TitleMenu, JeNovyZaznam, True)
        End If

    End Sub

    ''' <summary>
    ''' Depth-first search for an IWebValidatorSunInfo whose XpoPole matches lPropertyName, ignoring
    ''' case and surrounding spaces. Controls of that type that do not match are not searched
    ''' further down.
    ''' </summary>
    Private Shared Function GetControlSun(ByVal EditControls As ControlCollection, ByVal lPropertyName As String) As IWebValidatorSunInfo
        For Each control As Control In EditControls
            If GetType(IWebValidatorSunInfo).IsAssignableFrom(control.GetType) Then
                If lPropertyName.ToLower.Trim = DirectCast(control, IWebValidatorSunInfo).XpoPole.ToLower.Trim Then
                    Return DirectCast(control, IWebValidatorSunInfo)
                End If
            Else
                If Not control.Controls Is Nothing Then
                    Dim lControl As IWebValidatorSunInfo = GetControlSun(control.Controls, lPropertyName)
                    If Not lControl Is Nothing Then
                        Return lControl
                    End If
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Same search as GetControlSun but over the two validator interfaces. It returns Object, so
    ''' callers use late binding to set ErrorTextSun and IsValidSun.
    ''' </summary>
    Private Shared Function GetValidationControl(ByVal EditControls As ControlCollection, ByVal lPropertyName As String) As Object
        For Each control As Control In EditControls
            If GetType(IWebValidatorSun).IsAssignableFrom(control.GetType) Then
                If lPropertyName.ToLower.Trim = DirectCast(control, IWebValidatorSun).XpoPole.ToLower.Trim Then
                    Return DirectCast(control, IWebValidatorSun)
                End If
            ElseIf GetType(IWebValidatorCheckBoxSun).IsAssignableFrom(control.GetType) Then
                If lPropertyName.ToLower.Trim = DirectCast(control, IWebValidatorCheckBoxSun).XpoPole.ToLower.Trim Then
                    Return DirectCast(control, IWebValidatorCheckBoxSun)
                End If
            Else
                If Not control.Controls Is Nothing Then
                    Dim lobj As Object = GetValidationControl(control.Controls, lPropertyName)
                    If Not lobj Is Nothing Then
                        Return lobj
                    End If
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Editor values are copied into the object first, so the validator sees what the user entered.
    ''' Only rules of kind NaServereBezeDB are checked. A non-empty RowError stops the grid before
    ''' RowInserting or RowUpdating, so nothing is committed.
    ''' </summary>
    Private Sub grid_RowValidating(ByVal sender As Object, ByVal e As DevExpress.Web.Data.ASPxDataValidationEventArgs) Handles grid.RowValidating
        UpdateXpoFromEditor(e)
        chyby = False
        Dim sbErrorsLog As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim ErrorsCount As Integer = 0


        ' Without a validator, chyby stays False and the client receives cpValidoval 1.
        If Not EditObject.Validator Is Nothing Then
            EditObject.Validator.ValidujVsetky(EditObject, eDruhPravidla.NaServereBezeDB)

            If EditObject.PorusenePravidla.Count > 0 Then

                Dim EditControls As ControlCollection = GetEditFormControls(grid)
                For Each objPravid As KeyValuePair(Of String, ValidacnePravidlo) In EditObject.PorusenePravidla
                    If objPravid.Value.Druh = eDruhPravidla.NaServereBezeDB Then
                        ' Violations whose property has no matching editor are skipped, so they
                        ' neither mark an editor nor count toward chyby.
                        Dim lEditor As Object = GetValidationControl(EditControls, objPravid.Value.PropertyName)

                        If Not lEditor Is Nothing Then
                            Dim lerror As String
                            ' Only Critical violations block saving. Other error types clear the
                            ' editor's error text and mark it valid.
                            If objPravid.Value.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical Then
                                lerror = objPravid.Value.Sprava
                                lEditor.ErrorTextSun = lerror
                                sbErrorsLog.AppendLine("* " & lerror)
                                ErrorsCount = ErrorsCount + 1
                                lEditor.IsValidSun = False
                                chyby = True
                            Else
                                lEditor.ErrorTextSun = ""
                                lEditor.IsValidSun = True

                            End If
                        End If
                    End If
                Next

            End If

            If chyby Then
                e.RowError = "Údaje nie je možné uložiť:"
                e.RowError += vbCrLf + sbErrorsLog.ToString()
            Else
                e.RowError = ""
            End If
        End If

        If chyby Then
            'ho spravím nevalidným a v ajax callbacku potom nespravím refresh
            grid.JSProperties("cpValidoval") = -1

        Else
            grid.JSProperties("cpValidoval") = 1

        End If

    End Sub

    ''' <summary>
    ''' Writes one editor value into the edited object through late-bound members (IsEnabled,
    ''' ReadOnly, XpoPole, ValueSun), so any control passed in must have them. Disabled or read-only
    ''' editors are skipped.
    ''' </summary>
    Private Sub SetXpoMemberValue(ByVal lControl As Object)
        If Not lControl.IsEnabled Or lControl.ReadOnly Then Exit Sub
        Dim lPropertyName As String = lControl.XpoPole
        Dim aktValue As Object = lControl.ValueSun
        ' "!." is reduced to "."; for example "A!.B" becomes "A.B". After that, only the part
        ' before the first "!" names the member, so "A!x" writes member A.
        If lPropertyName.Contains("!.") Then
            lPropertyName = lPropertyName.Replace("!", "")
        End If

        If lPropertyName Is Nothing Then Exit Sub
        If String.IsNullOrEmpty(lPropertyName.ToLower.Trim) Then Exit Sub

        Dim acfel As String = Split(lPropertyName, "!")(0)
        Dim asubFielfPath As String
        Dim aFielName As String
        Dim ajekt As Object
        Dim apom As XPMemberInfo
        Dim aobj As XPObjectObneDor



        ' A dotted path reaches one level down: "A.B" writes member B of the object held in A.
        ' Nothing happens when A is empty.
        If acfel.Contains(".") Then

            asubFielfPath = acfel.Split(".")(0)
            aFielName = acfel.Split(".")(1)

            ajekt = DirectCast(EditObject, XPObjectBase).GetMemberValue(asubFielfPath)
            If ajekt IsNot Nothing Then
                apom = ajekt.ClassInfo.GetMember(aFielName)
                ' References are resolved by loading the object whose key is the editor value. The
                ' first value seen for the path is kept, and the member is written only when the
                ' new object differs from it.
                If apom.IsAssociation Or apom.ReferenceType IsNot Nothing Then
                    aobj = uow.GetObjectByKey(apom.MemberType, aktValue)
                    Dim lvalueAsoc As Object = ajekt.GetMemberValue(aFielName)

                    If Not ListOfPreviousValues.ContainsKey(lPropertyName) Then
                        ListOfPreviousValues.Add(lPropertyName, lvalueAsoc)
                    End If

                    If Not Object.Equals(ListOfPreviousValues(lPropertyName), aobj) Then
                        ajekt.SetMemberValue(aFielName, aobj)
                    End If
                ElseIf TypeOf (lControl) Is bASPxComboBox Then

                    'enum
                    Dim lControlComb As bASPxComboBox = DirectCast(lControl, bASPxComboBox)
                    ' The index comes from the enum type when TypEnum is set, by parsing the
                    ' editor value, and otherwise from SelectedIndex.
                    Dim lIndex As Integer = -1
                    If IsNothing(lControlComb.TypEnum) Then
                        lIndex = lControlComb.SelectedIndex
                    Else
                        lIndex = System.Enum.Parse(lControlComb.TypEnum, aktValue)
                    End If
                    Dim lvalue As Object = ajekt.GetMemberValue(aFielName)
                    If Not ListOfPreviousValues.ContainsKey(lPropertyName) Then
                        ' The previous value is stored as an Integer, so an unchanged selection
                        ' compares equal to lIndex and is not written back.
                        ListOfPreviousValues.Add(lPropertyName, CInt(lvalue))
                    End If
                    If Not Object.Equals(ListOfPreviousValues(lPropertyName), lIndex) Then
                        ajekt.SetMemberValue(aFielName, lIndex)
                    End If
                ElseIf TypeOf (lControl) Is bASPxAppointmentLabelEdit Then
                    'enum

                    Dim lControlComb As bASPxAppointmentLabelEdit = DirectCast(lControl, bASPxAppointmentLabelEdit)
                    Dim lIndex As Integer = -1
                    If IsNothing(lControlComb.TypEnum) Then
                        lIndex = lControlComb.SelectedIndex
                    Else
                        lIndex = System.Enum.Parse(lControlComb.TypEnum, aktValue)
                    End If
                    Dim lvalue As Object = ajekt.GetMemberValue(aFielName)
                    If Not ListOfPreviousValues.ContainsKey(lPropertyName) Then
                        ListOfPreviousValues.Add(lPropertyName, lvalue)
                    End If

                    ' Here the previous value is stored as read. If the member holds an enum
                    ' value, the boxed enum never equals the Integer index, so the write happens
                    ' every time.
                    If Not Object.Equals(ListOfPreviousValues(lPropertyName), lIndex) Then
                        ajekt.SetMemberValue(aFielName, lIndex)
                    End If
                Else

                    If apom.MemberType.Name = "Decimal" Then
                        Dim lvalue As Object = ajekt.GetMemberValue(aFielName)
                        If Not ListOfPreviousValues.ContainsKey(lPropertyName) Then
                            ListOfPreviousValues.Add(lPropertyName, lvalue)
                        End If

                        ' The comparison uses the unconverted editor value. If ValueSun is not
                        ' already a Decimal, it never equals the stored Decimal and the converted
                        ' value is written.
                        If Not Object.Equals(ListOfPreviousValues(lPropertyName), aktValue) Then
                            ajekt.SetMemberValue(aFielName, Convert.ToDecimal(aktValue))
                        End If
                    ElseIf apom.MemberType.Name = "Int32" Then
                        Dim lvalue As Object = ajekt.GetMemberValue(aFielName)
                        If Not ListOfPreviousValues.ContainsKey(lPropertyName) Then
                            ListOfPreviousValues.Add(lPropertyName, lvalue)
                        End If

                        ' Both sides are compared as Int32 after conversion, so an equal number is
                        ' not written again.
                        If Not Object.Equals(ListOfPreviousValues(lPropertyName), Convert.ToInt32(aktValue)) Then
                            ajekt.SetMemberValue(aFielName, Convert.ToInt32(aktValue))
                        End If
                    Else

                        Dim lvalue As Object = ajekt.GetMemberValue(aFielName)
                        If Not ListOfPreviousValues.ContainsKey(lPropertyName) Then
                            ListOfPreviousValues.Add(lPropertyName, lvalue)
                        End If

                        If Not Object.Equals(ListOfPreviousValues(lPropertyName), aktValue) Then
                            ajekt.SetMemberValue(aFielName, aktValue)
                        End If
                    End If

                End If

            End If
        Else
            Dim lpomClass As XPMemberInfo = DirectCast(EditObject, XPBaseObject).ClassInfo.GetMember(acfel)
            If lpomClass.IsAssociation Or lpomClass.ReferenceType IsNot Nothing Then
                ' An empty reference editor leaves the current reference unchanged instead of
                ' clearing it.
                If IsNothing(aktValue) Then Exit Sub
                aobj = uow.GetObjectByKey(lpomClass.MemberType, aktValue)
                Dim lvalueAsoc As Object = DirectCast(EditObject, XPBaseObject).GetMemberValue(acfel)

                If Not ListOfPreviousValues.ContainsKey(lPropertyName) Then
                    ListOfPreviousValues.Add(lPropertyName, lvalueAsoc)
                End If

                If Not Object.Equals(ListOfPreviousValues(lPropertyName), aobj) Then
                    DirectCast(EditObject, XPBaseObject).SetMemberValue(acfel, aobj)
                End If
            ElseIf TypeOf (lControl) Is bASPxComboBox Then

                'enum
                Dim lControlComb As bASPxComboBox = DirectCast(lControl, bASPxComboBox)
                Dim lIndex As Integer = -1
                If IsNothing(lControlComb.TypEnum) Then
                    lIndex = lControlComb.SelectedIndex
                Else
                    lIndex = System.Enum.Parse(lControlComb.TypEnum, aktValue)
                End If
                Dim lvalue As Object = DirectCast(EditObject, XPBaseObject).GetMemberValue(acfel)
                If Not ListOfPreviousValues.ContainsKey(lPropertyName) Then
                    ListOfPreviousValues.Add(lPropertyName, lvalue)
                End If
                If Not Object.Equals(ListOfPreviousValues(lPropertyName), lIndex) Then
                    ' The write uses the full property path while the read uses acfel; the two are
                    ' the same whenever XpoPole has no "!".
                    DirectCast(EditObject, XPBaseObject).SetMemberValue(lPropertyName, lIndex)
                End If
            ElseIf TypeOf (lControl) Is bASPxAppointmentLabelEdit Then
                'enum

                Dim lControlComb As bASPxAppointmentLabelEdit = DirectCast(lControl, bASPxAppointmentLabelEdit)
                Dim lIndex As Integer = -1
                If IsNothing(lControlComb.TypEnum) Then
                    lIndex = lControlComb.SelectedIndex
                Else
                    lIndex = System.Enum.Parse(lControlComb.TypEnum, aktValue)
                End If
                Dim lvalue As Object = DirectCast(EditObject, XPBaseObject).GetMemberValue(acfel)
                If Not ListOfPreviousValues.ContainsKey(lPropertyName) Then
                    ListOfPreviousValues.Add(lPropertyName, lvalue)
                End If

                If Not Object.Equals(ListOfPreviousValues(lPropertyName), lIndex) Then
                    DirectCast(EditObject, XPBaseObject).SetMemberValue(acfel, lIndex)
                End If
            Else

                If lpomClass.MemberType.Name = "Decimal" Then
                    Dim lvalue As Object = DirectCast(EditObject, XPBaseObject).GetMemberValue(acfel)
                    If Not ListOfPreviousValues.ContainsKey(lPropertyName) Then
                        ListOfPreviousValues.Add(lPropertyName, lvalue)
                    End If

                    If Not Object.Equals(ListOfPreviousValues(lPropertyName), aktValue) Then
                        DirectCast(EditObject, XPBaseObject).SetMemberValue(acfel, Convert.ToDecimal(aktValue))
                    End If
                ElseIf lpomClass.MemberType.Name = "Int32" Then
                    Dim lvalue As Object = DirectCast(EditObject, XPBaseObject).GetMemberValue(acfel)
                    If Not ListOfPreviousValues.ContainsKey(lPropertyName) Then
                        ListOfPreviousValues.Add(lPropertyName, lvalue)
                    End If

                    ' Unlike the nested Int32 branch, this compares the unconverted editor value,
                    ' so a value that is not already an Int32 always triggers the write.
                    If Not Object.Equals(ListOfPreviousValues(lPropertyName), aktValue) Then
                        DirectCast(EditObject, XPBaseObject).SetMemberValue(acfel, Convert.ToInt32(aktValue))
                    End If
                Else

                    Dim lvalue As Object = DirectCast(EditObject, XPBaseObject).GetMemberValue(acfel)
                    If Not ListOfPreviousValues.ContainsKey(lPropertyName) Then
                        ListOfPreviousValues.Add(lPropertyName, lvalue)
                    End If

                    If Not Object.Equals(ListOfPreviousValues(lPropertyName), aktValue) Then
                        DirectCast(EditObject, XPBaseObject).SetMemberValue(lPropertyName, aktValue)
                    End If
                End If

            End If
        End If




    End Sub

    ''' <summary>
    ''' Depth-first walk over the edit form. Each IWebValidatorSun or IWebValidatorCheckBoxSun
    ''' control is written, and the walk does not descend into those controls.
    ''' </summary>
    Private Sub SetXpoMembers(ByVal EditControls As ControlCollection)

        For Each control As Control In EditControls
            If GetType(IWebValidatorSun).IsAssignableFrom(control.GetType) Then

                SetXpoMemberValue(DirectCast(control, IWebValidatorSun))

            ElseIf GetType(IWebValidatorCheckBoxSun).IsAssignableFrom(control.GetType) Then
                SetXpoMemberValue(DirectCast(control, IWebValidatorCheckBoxSun))
            Else
                If Not control.Controls Is Nothing Then
                    SetXpoMembers(control.Controls)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Scopes ListOfPreviousValues to a single pass over the edit form, so each path records its
    ''' first value only once and nothing carries over to the next postback.
    ''' </summary>
    Private Sub UpdateXpoFromEditor(ByVal e As ASPxDataValidationEventArgs)
        Dim EditControls As ControlCollection = GetEditFormControls(grid)

        If IsNothing(ListOfPreviousValues) Then
            ListOfPreviousValues = New Dictionary(Of String, Object)
        Else
            ListOfPreviousValues.Clear()
        End If

        SetXpoMembers(EditControls)
        ListOfPreviousValues.Clear()

    End Sub

    'Methods which can be called from MainForm

    Public Function DajRtfzHtmlEdit(ByVal ucHtmlEditNazov As String) As String
        ' Returns the editor's content as RTF, or Nothing when no editor with that name is found.
        Dim lEdit As bASPxHtmlEditor = GetHtmlEdit(ucHtmlEditNazov)
        If Not lEdit Is Nothing Then
            Return lEdit.Rtf
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Loads RTF into the named editor; does nothing when the editor is not found.
    ''' </summary>
    Public Sub PriradRtfDoHtmlEdit(ByVal ucHtmlEditNazov As String, ByVal Rtf As String)
        Dim lEdit As bASPxHtmlEditor = GetHtmlEdit(ucHtmlEditNazov)
        If Not lEdit Is Nothing Then
            lEdit.ImportHtmlFromRtf(Rtf)
        End If
    End Sub

    Private Function GetHtmlEdit(ByVal ucHtmlEditNazov As String) As bASPxHtmlEditor

        ' Looks in the first edit-form control, then in that control's fourth child (index 3). A
        ' control found under the name must be a ucHtmlEditor, or DirectCast throws.
        Dim EditControls As ControlCollection = GetEditFormControls(grid)
        Dim lEdit As Control = EditControls(0).FindControl(ucHtmlEditNazov)
        If lEdit Is Nothing Then
            lEdit = EditControls(0).Controls(3).FindControl(ucHtmlEditNazov)
        End If
        If Not lEdit Is Nothing Then
            Return DirectCast(lEdit, ucHtmlEditor).HtmlEditor
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Reverse direction of SetXpoMembers: fills IWebValidatorSun editors from the object, skipping
    ''' those with an empty XpoPole. IWebValidatorCheckBoxSun controls are not handled here.
    ''' </summary>
    Private Sub SetControl(ByVal EditControls As ControlCollection)

        For Each control As Control In EditControls
            If GetType(IWebValidatorSun).IsAssignableFrom(control.GetType) Then
                Dim lPropertyName As String = DirectCast(control, IWebValidatorSun).XpoPole.ToLower.Trim
                If Not String.IsNullOrEmpty(lPropertyName) Then
                    SetControlFromXpoMember(DirectCast(control, IWebValidatorSun))
                End If

            Else
                If Not control.Controls Is Nothing Then
                    SetControl(control.Controls)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses only the part of XpoPole before the first "!". References are shown by their Oid, combo
    ''' boxes by the enum's integer value, and anything else as read. A Nothing value leaves the
    ''' editor unchanged.
    ''' </summary>
    Private Sub SetControlFromXpoMember(ByVal lControl As IWebValidatorSun)

        Dim lPropertyName As String = lControl.XpoPole

        If Not String.IsNullOrEmpty(lPropertyName.ToLower.Trim) Then
            Dim sPropertyName As String = Split(lPropertyName, "!")(0)

            Dim lobDecl As XPObjectObneDor = xpc(0)

            Dim lVlastnost As XPMemberInfo = lobDecl.ClassInfo.GetMember(sPropertyName)
            If lVlastnost.IsAssociation Or lVlastnost.ReferenceType IsNot Nothing Then
                ''ak je to asociacia, alebo referencia
                Dim lvalue As Object = DirectCast(lobDecl, XPBaseObject).GetMemberValue(sPropertyName)
                If Not lvalue Is Nothing Then
                    lControl.ValueSun = DirectCast(lvalue, XPObjectObneDor).Oid
                End If

            Else
                If TypeOf (lControl) Is bASPxComboBox Then
                    ' Parses the member's enum name back into its number through the combo box's
                    ' TypEnum; for example, an enum member named B with value 2 puts 2 into the
                    ' editor.
                    Dim lBit As Integer = System.Enum.Parse(CType(lControl, bASPxComboBox).TypEnum, DirectCast(lobDecl, XPBaseObject).GetMemberValue(sPropertyName).ToString)
                    lControl.ValueSun = lBit
                Else

                    Dim lvalue As Object = DirectCast(lobDecl, XPBaseObject).GetMemberValue(sPropertyName)
                    If Not lvalue Is Nothing Then
                        lControl.ValueSun = lvalue
                    End If
                End If
            End If
        End If

    End Sub

End Class
End Namespace
