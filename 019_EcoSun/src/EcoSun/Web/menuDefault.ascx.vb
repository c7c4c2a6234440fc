' Builds toolbar entries as lists of strucMenu and turns such a list into DevExpress ASPxMenu
' items with a client-side click script. The constructor fills Vrat with the subclass items alone
' in edit mode. Otherwise it adds the default New, Edit, Refresh, Delete and print entries, then
' the subclass items, then Koniec. CreateMenuSun walks a list in order and filters each entry by
' form type and edit mode. It adds the entry at top level or under a named parent, or overwrites
' that parent, and appends a switch case to ItemClick. It ends by disabling New, Delete and Edit
' according to the user's rights on the page's agenda.
Imports System.Web

Namespace EcoSun.Web
    Public Class menuDefault : Inherits System.Web.UI.UserControl
        ''' <summary>
        ''' Entries in display order. A parent entry must come before its children, because
        ''' CreateMenuSun attaches a child only to an item it can already find.
        ''' </summary>
        Protected Vrat As New List(Of strucMenu)

        Public pol As New strucMenu
        Public odkaz As New strucMenu
        ''' <summary>
        ''' Processes entries strictly in list order. An entry whose Rodic names no item already in
        ''' lASPxMenu is skipped without error, and one whose Meno is already present is skipped, so
        ''' repeat calls add no duplicates.
        ''' </summary>
        Public Shared Sub CreateMenuSun(lControlmenuPoloziekPolozky As List(Of strucMenu), lASPxMenu As DevExpress.Web.ASPxMenu.ASPxMenu, EditMod As ucEdit.WebEditMod, jeNaEditform As Boolean)
            Dim polozka As DevExpress.Web.ASPxMenu.MenuItem = Nothing
            Dim PridajJavaScript As Boolean = False
            For Each oPol In lControlmenuPoloziekPolozky
                PridajJavaScript = False
                ' Example: an entry marked LenGridForm passes only when jeNaEditform is False,
                ' while one marked All passes on both kinds of form.
                If oPol.NieNaEditform = EnumMenuKam.All Then PridajJavaScript = True
                If oPol.NieNaEditform = EnumMenuKam.LenEditForm And jeNaEditform Then PridajJavaScript = True
                If oPol.NieNaEditform = EnumMenuKam.LenGridForm And Not jeNaEditform Then PridajJavaScript = True
                ' Entries marked Oprava are dropped on an edit form opened for a new record,
                ' overriding the checks above.
                If oPol.WebEditModE = MenuEditMod.Oprava And jeNaEditform And EditMod = ucEdit.WebEditMod.Novy Then PridajJavaScript = False
                If Not PridajJavaScript Then Continue For

                polozka = Nothing
                If Not String.IsNullOrEmpty(oPol.Rodic) Then
                    polozka = lASPxMenu.Items.FindByName(oPol.Rodic)
                    If Not polozka Is Nothing Then
                        ' A Nahradnik entry takes over its parent item in place: the item keeps
                        ' its position but gets the entry's text, name and image, so the click
                        ' case below is keyed by the new name.
                        If oPol.Nahradnik Then
                            polozka.Text = oPol.Text
                            polozka.Name = oPol.Meno
                            polozka.Image.Url = oPol.ObrazokUrl
                            If oPol.Nechcem Then
                                polozka.Visible = False
                            End If
                        Else
                            Dim innerPolozka As DevExpress.Web.ASPxMenu.MenuItem = lASPxMenu.Items.FindByName(oPol.Meno)
                            ' The name is already in the menu, so neither the entry nor its click
                            ' script is added a second time.
                            If Not IsNothing(innerPolozka) Then Continue For
                            If PridajJavaScript Then
                                polozka.Items.Add(oPol.Text, oPol.Meno, oPol.ObrazokUrl)
                            End If

                        End If

                    End If
                Else
                    Dim innerPolozka As DevExpress.Web.ASPxMenu.MenuItem = lASPxMenu.Items.FindByName(oPol.Meno)
                    If Not IsNothing(innerPolozka) Then Continue For
                    If PridajJavaScript Then
                        polozka = lASPxMenu.Items.Add(oPol.Text, oPol.Meno, oPol.ObrazokUrl)
                    End If

                End If

                ' On a new-record edit form every added or replaced item is disabled.
                If jeNaEditform And EditMod = ucEdit.WebEditMod.Novy Then
                    If Not polozka Is Nothing Then

                        polozka.Enabled = False
                    End If
                End If

                If Not polozka Is Nothing Then
                    If Not SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel Is Nothing Then
                        ' Hides the item when the user has no read right on the agenda that bears
                        ' the item's name.
                        If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV(polozka.Name, ObneDor.Fw.Data.eOpravnenieAgendaCo.Citat) = ObneDor.Fw.Data.eOpravnenieAgendaUzivatel.Ziadna Then
                            polozka.Visible = False
                        End If

                    End If

                    ' Each kept entry becomes one case of a JavaScript switch on the clicked
                    ' item's name, running its script and then break. An entry without JavaScript
                    ' still gets an empty case.
                    lASPxMenu.ClientSideEvents.ItemClick += $"case '{oPol.Meno}':"
                    lASPxMenu.ClientSideEvents.ItemClick += oPol.JavaScript
                    lASPxMenu.ClientSideEvents.ItemClick += "break;"
                End If

            Next
            ' Appends two closing braces, so the text already in ItemClick before this call must
            ' open the switch and one enclosing block.
            lASPxMenu.ClientSideEvents.ItemClick += "}}"

            ' The agenda name is the page's base class name without Grid. For example, a base
            ' class named GridProjekty gives Projekty.
            Dim aktAgenda As String = lASPxMenu.Page.GetType.BaseType.Name.Replace("Grid", "")

            '*** nastavenie pristupu
            If aktAgenda.Contains("Detail") Then
            Else
                ' On Projekt pages the Param request value picks the agenda: O or 1 gives
                ' ObchodnePripady, S or 2 gives ServisnePripady, and any other value keeps the
                ' class-derived name.
                If aktAgenda.Contains("Projekt") Then
                    '*** Spis/Servispripad
                    Dim aParam As String = lASPxMenu.Parent.Page.Request("Param")
                    If aktAgenda.Contains("Detail") Then
                        If Not lASPxMenu.Parent.Page.Session(lASPxMenu.Parent.Page.Session.SessionID + "PripadTyp") Is Nothing Then
                            aParam = lASPxMenu.Parent.Page.Session(lASPxMenu.Parent.Page.Session.SessionID + "PripadTyp").ToString
                        End If
                    End If
                    Select Case aParam
                        Case "O", "1"
                            aktAgenda = "ObchodnePripady"
                        Case "S", "2"
                            aktAgenda = "ServisnePripady"
                    End Select
                End If

                If Not SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel Is Nothing Then
                    If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.PristupAgendyNovy(aktAgenda) = ObneDor.Fw.Data.eOpravnenieAgendaUzivatelPZ.Nemoze Then
                        ' Expects items named New, Delete and Edit in the menu, since IndexOfName
                        ' returns -1 for a missing name. A disabled item shows the given grey
                        ' image.
                        lASPxMenu.Items(lASPxMenu.Items.IndexOfName("New")).Enabled = False
                        lASPxMenu.Items(lASPxMenu.Items.IndexOfName("New")).Image.UrlDisabled = "~/Images/novy_disabled.png"
                    End If

                    If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV(aktAgenda, ObneDor.Fw.Data.eOpravnenieAgendaCo.Zmazat) = ObneDor.Fw.Data.eOpravnenieAgendaUzivatel.Ziadna Then
                        lASPxMenu.Items(lASPxMenu.Items.IndexOfName("Delete")).Enabled = False
                        lASPxMenu.Items(lASPxMenu.Items.IndexOfName("Delete")).Image.UrlDisabled = "~/Images/vymaz_disabled.png"
                    End If
                    If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV(aktAgenda, ObneDor.Fw.Data.eOpravnenieAgendaCo.Zmena) = ObneDor.Fw.Data.eOpravnenieAgendaUzivatel.Ziadna Then
                        lASPxMenu.Items(lASPxMenu.Items.IndexOfName("Edit")).Enabled = False
                        lASPxMenu.Items(lASPxMenu.Items.IndexOfName("Edit")).Image.UrlDisabled = "~/Images/oprava_disabled.png"
                    End If


                End If
            End If

        End Sub


        ''' <summary>
        ''' Returns the list itself, not a copy.
        ''' </summary>
        Public ReadOnly Property Polozky As List(Of strucMenu)
            Get
                Return Vrat
            End Get
        End Property
        ''' <summary>
        ''' Nahlad and Export hang under an item named Tlac. ExportPdf hangs under Export, which is
        ''' listed just before it so that it exists when the child is processed.
        ''' </summary>
        Private Sub PridajDefaultPolozkyTop()
            pol = GetstrucMenu()
            pol.Meno = "New"
            pol.Text = "Nový"
            pol.ObrazokUrl = "~/Images/novy.png"
            pol.JavaScript = "OpenWindow(grid.cpEditPage, 1);"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "Edit"
            pol.Text = "Oprava"
            pol.ObrazokUrl = "~/Images/Oprava.png"
            pol.JavaScript = "OpenWindow(grid.cpEditPage,0);"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "Refresh"
            pol.Text = "Obnova"
            pol.ObrazokUrl = "~/Images/MenuBar_Refresh.png"
            pol.JavaScript = " grid.PerformCallback();"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "Delete"
            pol.Text = "Vymazať"
            pol.ObrazokUrl = "~/Images/vymaz.png"
            pol.JavaScript = "   VymazZaznam();"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "Nahlad"
            pol.Text = "Náhľad"
            pol.ObrazokUrl = "~/Images/Print.png"
            pol.Rodic = "Tlac"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "Export"
            pol.Text = "Export"
            pol.ObrazokUrl = "~/Images/Print.png"
            pol.Rodic = "Tlac"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "ExportPdf"
            pol.Text = "Export Pdf"
            pol.ObrazokUrl = "~/Images/Print.png"
            pol.Rodic = "Export"
            Vrat.Add(pol)

        End Sub
        ''' <summary>
        ''' Runs after PridajPolozkyMenu, so Koniec ends the menu.
        ''' </summary>
        Private Sub PridajDefaultPolozkyBoot()
            Dim pol = GetstrucMenu()
            pol.Meno = "Koniec"
            pol.Text = "Koniec"
            pol.ObrazokUrl = "~/Images/MenuBar_Close.png"
            pol.JavaScript = "ZavriGrid();"
            Vrat.Add(pol)

        End Sub

        ''' <summary>
        ''' Hook for subclasses to append entries to Vrat. It is called from the base constructor,
        ''' so an override runs before the subclass constructor body.
        ''' </summary>
        Public Overridable Sub PridajPolozkyMenu()


        End Sub

        ''' <summary>
        ''' Returns a new entry that shows on every form, is not hidden and has no edit-mode
        ''' restriction. Its other fields keep their type defaults.
        ''' </summary>
        Public Function GetstrucMenu() As strucMenu
            Dim Vrat = New strucMenu
            Vrat.NieNaEditform = EnumMenuKam.All
            Vrat.Nechcem = False
            Vrat.WebEditModE = MenuEditMod.Nic
            Return Vrat


        End Function

        Public oRequest As HttpRequest
        Public Sub New(EditMod As Boolean, Optional lRequest As HttpRequest = Nothing)
            ' Must be set before the item methods run, because overrides read request parameters
            ' during construction.
            oRequest = lRequest
            If EditMod Then
                PridajPolozkyMenu()
            Else
                PridajDefaultPolozkyTop()
                PridajPolozkyMenu()
                PridajDefaultPolozkyBoot()
            End If


        End Sub
    End Class
End Namespace
