' Drives the edit page for a case record (tPripad). It binds every lookup data source to the edit
' control's unit of work, picks the case type from the Command request parameter, and keeps the
' cascading lookups filtered. State is shared through session entries keyed by the session ID plus
' "PripadTyp", "PripadKategoria" and "PripadOrganizacia". InitData seeds them, the lookup Init
' handler reads them to filter data sources on every request, and GridView_CustomCallback
' overwrites them when the client reports a new organization, type or category, then rebinds the
' dependent grids. NastavPravaPreTyp applies the chosen type to the edited object and turns its
' permission flags into menu states, sent either as a startup script or as a callback result.
Imports System.Web.UI
Imports DevExpress.Web.ASPxEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Web.ASPxGridView
Imports DevExpress.Web.ASPxCallback
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Web
Public Class tpEditProjekt
    Inherits tpEdit

#Region "Init"

    Public Overrides Sub InitData()
        ' DevExpress passes JSProperties entries whose names start with "cp" to the client grid
        ' object, so client script can read cpMinWidth as 600.
        CType(Me.EditControl.grid.JSProperties, Dictionary(Of String, Object))("cpMinWidth") = 600

        ' Binding each XPO data source to EditControl.uow means lookup objects and the edited
        ' record come from one session, so references assigned between them belong to the same
        ' unit of work.
        XpoDataSourceOrganizacia.Session = EditControl.uow
        XpoDataSourceKategoriaProjektu.Session = EditControl.uow
        XpoDataSourcePodKategoriaProjektu.Session = EditControl.uow
        XpoDataSourceUzivatel.Session = EditControl.uow
        ' Only users with Neplatny False are offered in the user lookup.
        SetCriteriaXpoDatasource(XpoDataSourceUzivatel, "", "Neplatny=False")
        XpoDataSourceStavProjektu.Session = EditControl.uow
        XpoDataSourcePrevadzka.Session = EditControl.uow
        XpoDataSourceZariadenie.Session = EditControl.uow
        ' Pridane kvôli správnemu uloženiu nového prípadu
        XpoDataSourcePripad.Session = EditControl.uow

        bASPxComboBoxPriorita.TypEnum = GetType(EnumPriorita)
        ' Users flagged Pravnik get the eTypSpisu values in the type combo, and everyone else gets
        ' the eTypPripadu values.
        If SessionEcoSun.Aktualna.Pravnik Then
            ASPxComboBoxTypPripadu.TypEnum = GetType(eTypSpisu)
        Else
            ASPxComboBoxTypPripadu.TypEnum = GetType(eTypPripadu)
        End If

        bASPxCheckBoxDokoncene.XpoPole = "Dokoncene"

        Dim lCommand As String
        ' Session keys are prefixed with the session ID, and the same strings are rebuilt in every
        ' handler below, so renaming one means changing all of them.
        Dim lTYPindex As String = Session.SessionID + "PripadTyp"
        Dim lKategoryIndex As String = Session.SessionID + "PripadKategoria"

        Me.IconEdit = "~/Images/ProjektOP.png"
        lCommand = Request.Params("Command")

        ' Each command letter picks an icon and, on the first load only, stores the numeric type
        ' in session, so postbacks keep whatever the type callback stored since. Any other or
        ' missing command leaves the default icon and the stored type untouched.
        Select Case lCommand
            Case "P"    'Base sa vytvara projekt v PP
                Me.IconEdit = "~/Images/Projekt.png"
                If Not IsPostBack Then
                    Session(lTYPindex) = CInt(eTypPripadu.Projekt).ToString
                End If
            Case "O"    'Base sa vytvara odvolanie v OP
                Me.IconEdit = "~/Images/BO_Lead.png"
                If Not IsPostBack Then
                    Session(lTYPindex) = CInt(eTypPripadu.Obchod).ToString
                End If
            Case "S"    'Base sa vytvara servis v PP
                Me.IconEdit = "~/Images/BO_servis.png"
                If Not IsPostBack Then
                    Session(lTYPindex) = CInt(eTypPripadu.Servis).ToString
                End If
        End Select

        menuPoloziek = New menuProjekty(True)

        ' The captions at layout paths 0_0_0 and 0_0_1 are passed through DajTextPravnik together
        ' with an alternative text. The paths depend on the item order in the form layout.
        formlayout1.FindItemByPath("0_0_0").Caption = SessionEcoSun.Aktualna.DajTextPravnik(formlayout1.FindItemByPath("0_0_0").Caption, ObneDor.EcoSun.Data.Konstanty.STR_Klient)
        formlayout1.FindItemByPath("0_0_1").Caption = SessionEcoSun.Aktualna.DajTextPravnik(formlayout1.FindItemByPath("0_0_1").Caption, "Nadrad.spis")

        ' Seeding is skipped on callbacks so that values written by GridView_CustomCallback
        ' survive. On full loads, the record named by the Oid request value resets both keys, and
        ' a missing record or missing link stores an empty string.
        If Not Page.IsCallback Then
            Dim lPripad As tPripad
            lPripad = EditControl.uow.FindObject(Of tPripad)(CriteriaOperator.Parse("Oid =?", Request("Oid")))
            If Not IsNothing(lPripad) AndAlso Not IsNothing(lPripad.Kategoria) Then
                Session(lKategoryIndex) = lPripad.Kategoria.Oid.ToString
            Else
                Session(lKategoryIndex) = ""
            End If

            If Not IsNothing(lPripad) AndAlso Not IsNothing(lPripad.Organizacia) Then
                Session(Session.SessionID + "PripadOrganizacia") = lPripad.Organizacia.Oid
            Else
                Session(Session.SessionID + "PripadOrganizacia") = ""
            End If
        End If


    End Sub
    ''' <summary>
    ''' When the type combo has no value yet, the type stored in session is applied to the edit
    ''' object and its menu state is emitted as a startup script.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        'Je nastavenie triedy prpadu reprezentovane vypocitanim cislom triedy ako int a ulozenim do session
        ' Ak EditObject nie je inicalizovany
        If IsNothing(ASPxComboBoxTypPripadu.Value) Then
            ' Zapnutie vsetkych pravtiek pre dany typ  prpadu
            NastavPravaPreTyp(Session(Session.SessionID + "PripadTyp"))
        End If
        ' Skrytie a nastavenie prepadu pre pravnikov
        If SessionEcoSun.Aktualna.Pravnik Then
            ' For Pravnik users, client script forces the type combo to 'Spis' and disables it
            ' after load, so no other type can be chosen.
            Dim spisSetting As String = "ASPxComboBoxTypPripadu.SetValue('Spis');" +
                                    "ASPxComboBoxTypPripadu.SetEnabled(false);"
            ScriptManager.RegisterStartupScript(Page, Page.GetType(), "spisSetting", spisSetting, True)
        End If
    End Sub
    ''' <summary>
    ''' Handles EditControl.SetNewObject for a fresh record. lCommand serves two roles: the letters
    ''' P, O and S set Typ, while VazbaOrg, VazbaPrev and VazbaZar link the record to the parent
    ''' given by rodicOid. A single call takes only one of these paths.
    ''' </summary>
    Private Sub SetNewObject(ByVal obj As XPObjectObneDor, ByVal rodicOid As String, ByVal lCommand As String) Handles EditControl.SetNewObject
        Dim lProjekt As tPripad = DirectCast(obj, tPripad)

        Dim lOrganizacia As tOrganizacia
        Dim lPrevadzka As tPrevadzka
        Dim lZariadenie As tZariadenie

        If Not lCommand Is Nothing Then
            Select Case lCommand
                Case "P" 'Base sa vytvara projekt v PP
                    lProjekt.Typ = eTypPripadu.Projekt
                Case "O" 'Base sa vytvara odvolanie v OP
                    lProjekt.Typ = eTypPripadu.Obchod
                Case "S" 'Base sa vytvara servis v PP
                    lProjekt.Typ = eTypPripadu.Servis
            End Select
        End If

        ' Deeper parents fill the higher links from themselves: a Prevadzka parent also sets its
        ' Organizacia, and a Zariadenie parent sets both Organizacia and Prevadzka, which keeps
        ' the three references consistent. An Oid that matches nothing leaves the record unlinked.
        If Not rodicOid Is Nothing Then
            Select Case lCommand
                Case "VazbaOrg"
                    lOrganizacia = EditControl.uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid =?", rodicOid))
                    If Not lOrganizacia Is Nothing Then
                        lProjekt.Organizacia = lOrganizacia
                    End If

                Case "VazbaPrev"
                    lPrevadzka = EditControl.uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid =?", rodicOid))
                    If Not lPrevadzka Is Nothing Then
                        lProjekt.Organizacia = lPrevadzka.Organizacia
                        lProjekt.Prevadzka = lPrevadzka
                    End If

                Case "VazbaZar"
                    lZariadenie = EditControl.uow.FindObject(Of tZariadenie)(CriteriaOperator.Parse("Oid =?", rodicOid))
                    If Not lZariadenie Is Nothing Then
                        lProjekt.Organizacia = lZariadenie.Organizacia
                        lProjekt.Prevadzka = lZariadenie.Prevadzka
                        lProjekt.Zariadenie = lZariadenie
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Shared Init handler for several lookups, told apart by control ID. Each lookup grid gets
    ''' GridView_CustomCallback attached. The data source belonging to that lookup is filtered with
    ''' the value saved in session, so the filter holds on every request and not only after a
    ''' callback.
    ''' </summary>
    Protected Sub bASPxGridLookupFilter_Init(sender As Object, e As EventArgs)
        AddHandler CType(CType(sender, bASPxGridLookup).GridView, ASPxGridView).CustomCallback, AddressOf GridView_CustomCallback
        If Not IsNothing(Session(Me.Session.SessionID + "PripadOrganizacia")) Then
            If String.Equals(CType(sender, bASPxGridLookup).ID, "bASPxGridLookupPrevadzka") Then
                ' Criteria parameters are positional, so the ? takes the first parameter; clearing
                ' before adding keeps exactly one.
                XpoDataSourcePrevadzka.Criteria = "Organizacia=?"
                XpoDataSourcePrevadzka.CriteriaParameters.Clear()
                XpoDataSourcePrevadzka.CriteriaParameters.Add("Organizacia", TypeCode.String,
                                                                  Session(Me.Session.SessionID + "PripadOrganizacia").ToString)
            End If
            If String.Equals(CType(sender, bASPxGridLookup).ID, "bASPxGridLookupZariadenie") Then
                XpoDataSourceZariadenie.Criteria = "Organizacia=?"
                XpoDataSourceZariadenie.CriteriaParameters.Clear()
                XpoDataSourceZariadenie.CriteriaParameters.Add("Organizacia", TypeCode.String,
                                                               Session(Me.Session.SessionID + "PripadOrganizacia").ToString)
            End If
        End If
        If Not IsNothing(Session(Me.Session.SessionID + "PripadTyp")) Then
            If String.Equals(CType(sender, bASPxGridLookup).ID, "ASPxGridLookupKategoriaProjektu") Then
                XpoDataSourceKategoriaProjektu.Criteria = "Typ=?"
                XpoDataSourceKategoriaProjektu.CriteriaParameters.Clear()
                XpoDataSourceKategoriaProjektu.CriteriaParameters.Add("Organizacia", TypeCode.String,
                                                                  Session(Me.Session.SessionID + "PripadTyp").ToString)
            End If
        End If
        If Not IsNothing(Session(Me.Session.SessionID + "PripadKategoria")) Then
            If String.Equals(CType(sender, bASPxGridLookup).ID, "LookupGridPodKategoriaProjektu") Then
                XpoDataSourcePodKategoriaProjektu.Criteria = "Kategoria=?"
                XpoDataSourcePodKategoriaProjektu.CriteriaParameters.Clear()
                XpoDataSourcePodKategoriaProjektu.CriteriaParameters.Add("Kategoria", TypeCode.String,
                                                                  Session(Me.Session.SessionID + "PripadKategoria").ToString)
            End If
        End If
    End Sub

    ''' <summary>
    ''' e.Parameters is split on "|" into source ID and value. For example,
    ''' "ASPxComboBoxTypPripadu|2" stores "2" as the session type, filters categories by Typ 2 and
    ''' rebinds the category grid. An organization change filters and rebinds both Prevadzka and
    ''' Zariadenie, and a category change does the same for subcategories. Other IDs change nothing.
    ''' </summary>
    Public Sub GridView_CustomCallback(ByVal sender As Object, ByVal e As ASPxGridViewCustomCallbackEventArgs)
        Dim lHodnota As String() = Split(e.Parameters, "|")
        If String.Equals(lHodnota(0), "bASPxGridLookupOrganizacia") Then
            Session(Me.Session.SessionID + "PripadOrganizacia") = lHodnota(1)
            XpoDataSourcePrevadzka.Criteria = "Organizacia=?"
            XpoDataSourcePrevadzka.CriteriaParameters.Clear()
            XpoDataSourcePrevadzka.CriteriaParameters.Add("Organizacia", TypeCode.String,
                                                            Session(Me.Session.SessionID + "PripadOrganizacia").ToString)
            XpoDataSourceZariadenie.Criteria = "Organizacia=?"
            XpoDataSourceZariadenie.CriteriaParameters.Clear()
            XpoDataSourceZariadenie.CriteriaParameters.Add("Organizacia", TypeCode.String,
                                                           Session(Me.Session.SessionID + "PripadOrganizacia").ToString)
            CType(Me.bASPxGridLookupPrevadzka.GridView, ASPxGridView).DataBind()
            CType(Me.bASPxGridLookupZariadenie.GridView, ASPxGridView).DataBind()
        End If
        If String.Equals(lHodnota(0), "ASPxComboBoxTypPripadu") Then
            Session(Me.Session.SessionID + "PripadTyp") = lHodnota(1)
            XpoDataSourceKategoriaProjektu.Criteria = "Typ=?"
            XpoDataSourceKategoriaProjektu.CriteriaParameters.Clear()
            XpoDataSourceKategoriaProjektu.CriteriaParameters.Add("Typ", TypeCode.String,
                                                            Session(Me.Session.SessionID + "PripadTyp").ToString)
            CType(Me.ASPxGridLookupKategoriaProjektu.GridView, ASPxGridView).DataBind()
        End If
        If String.Equals(lHodnota(0), "ASPxGridLookupKategoriaProjektu") Then
            Session(Me.Session.SessionID + "PripadKategoria") = lHodnota(1)
            XpoDataSourcePodKategoriaProjektu.Criteria = "Kategoria=?"
            XpoDataSourcePodKategoriaProjektu.CriteriaParameters.Clear()
            XpoDataSourcePodKategoriaProjektu.CriteriaParameters.Add("Kategoria", TypeCode.String,
                                                           Session(Me.Session.SessionID + "PripadKategoria").ToString)
            CType(Me.LookupGridPodKategoriaProjektu.GridView, ASPxGridView).DataBind()
        End If
    End Sub

    ''' <summary>
    ''' Client callback carrying the new type number. The menu-state string goes back as e.Result
    ''' instead of being registered as a script.
    ''' </summary>
    Protected Sub ZmenaPripadu_Callback(ByVal source As Object, ByVal e As DevExpress.Web.ASPxCallback.CallbackEventArgs)
        If Not IsNothing(e.Parameter) Then
            e.Result = NastavPravaPreTyp(CInt(e.Parameter), False)
        End If
    End Sub

    ''' <summary>
    ''' Writes the type to the edited object, resets NastavenSaveDelete and reads its Nemozem flags
    ''' into name:bool pairs separated by "|". With lScript True, SetEnabledSave is registered with
    ''' that string as a startup script and Nothing is returned; with False, the string itself is
    ''' returned.
    ''' </summary>
    Protected Function NastavPravaPreTyp(ByVal lTyp As Integer, Optional ByVal lScript As Boolean = True) As String
        ' Nastavenie vyskytu prceudry vo formulary
        EditControl.EditObject.SetMemberValue("Typ", lTyp)

        ' Nastavenie Pravtiek na Default hodnoty
        EditControl.EditObject.NastavenSaveDelete = False

        ' Zjednodusenie prace
        Dim lKedyUpdate As Boolean = IIf(EditControl.EditObject.NovyZaznam, EditControl.EditObject.NemozemRobitNovy, EditControl.EditObject.NemozemRobitSave)


        ' Starts as Nothing; VB string concatenation treats Nothing as empty, so the first +=
        ' yields only the appended text.
        Dim lString As String = Nothing

        ' Osetrenie proti Exceptionam objektu ktory nema nastavene vlastosti
        If EditControl.EditObject.NemozemRobitDelete Then
            lString += "miDelete:false|"
        Else
            lString += "miDelete:true|"
        End If

        ' Save and update are both reported disabled if either saving or creating is forbidden,
        ' even for an existing record.
        If EditControl.EditObject.NemozemRobitSave Or EditControl.EditObject.NemozemRobitNovy Then
            lString += "miSave:false|miUpdate:false|"
        Else
            lString += "miSave:true|miUpdate:true|"
        End If

        ' A new record that may be created gets a second miUpdate entry. With every flag allowed
        ' this gives "miDelete:true|miSave:true|miUpdate:true|miUpdate:true". If saving is
        ' forbidden but creating is allowed, it gives "...miUpdate:false|miUpdate:true".
        If Not EditControl.EditObject.NemozemRobitNovy And EditControl.EditObject.NovyZaznam Then
            lString += "miUpdate:true"
        End If

        If lScript Then
            Dim SettypScript As String = String.Format("SetEnabledSave('{0}');", lString)
            ' ClientScriptManager ignores a second registration with the same type and key, so
            ' only the first settypscript of a request reaches the page.
            Page.ClientScript.RegisterStartupScript(Me.GetType(), "settypscript", SettypScript, True)
            Return Nothing
        Else
            Return lString
        End If
    End Function

#End Region

End Class
End Namespace
