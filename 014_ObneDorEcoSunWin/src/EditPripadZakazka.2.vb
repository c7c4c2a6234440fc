' The form fills the tabs of a case edit window and decides which of them are visible. When the
' tab control raises PageInit for a page, the matching branch creates a grid or RTF panel for it,
' adds it to the page and binds it to a named collection or property of EditObject. InitVisibility
' sets each tab's Visibility from application settings, module flags and user rights. On showing a
' new record the case is marked to be tracked as an order. The base permission setup runs only for
' cases of the internal report type.
Imports System.Windows.Forms
Imports System.ComponentModel.DataAnnotations

Imports DevExpress.Utils

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.cDataGeneral
Imports ObneDor.Fw.Data.cFunkcieData
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.cFunkcieWin

''' <summary>
''' Pre editáciu objektu XPO triedy tPripad 
''' </summary>
Partial Public Class EditPripadZakazka
    Inherits EditPripadBase

    ''' <summary>
    ''' The page is matched by reference, and a page that matches no branch gets no panel. Each grid
    ''' branch follows one order: create the panel, add it with LayNew, then call InitAsChildEdit
    ''' with EditObject and the child collection name. Branches differ mainly in the fifth argument,
    ''' which is False for tasks, subcases and attachments and True elsewhere.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        If page Is tabPoznamka Then

            ' Notes use an RTF panel added through AddUserControl instead of AddPanel. It is bound
            ' directly to the Poznamka property rather than to a child collection.
            Dim panel As New RTFpanel
            page.AddUserControl(panel, Nothing)
            BindXpoRtfPanel(panel, "Poznamka")


        ElseIf page Is tabUlohy Then

            Dim panel As New uPanelGridUloha
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "Ulohy", Nothing, AplikaciaWin, False, Nothing, True)


        ElseIf page Is tabPodpripady Then

            Dim panel As New uPanelGridProjekt
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "PodPripady", Nothing, AplikaciaWin, False, Nothing, True)


        ElseIf page Is tabZariadenia Then

            Dim panel As New uPanelGridZariadenie
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "SuvisiaceZariadenia", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabUcastnici Then '#1659 
            ' Participants reuse the generic uPanelGrid with the collection SuvisiaceOrganizacie,
            ' as the balance tab does with Bilancia.
            Dim panel As New uPanelGrid
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "SuvisiaceOrganizacie", Nothing, AplikaciaWin, True, Nothing, True)


        ElseIf page Is tabPrilohy Then

            Dim panel As New uPanelGridFileEcoSun
            ' With the Zaldera flag the attachments panel gets its own Name and DC_Postfix. They
            ' are set before AddPanel so they are already in place when the panel is added and
            ' bound.
            If DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
                panel.Name = "PanelGridPrilohy_ZALDERA"
                panel.DC_Postfix = "ZALDERA"
            End If
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, False, Nothing, True)


        ElseIf page Is tabVykazPrac Then

            Dim panel As New uPanelGridPraca
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "Prace", Nothing, AplikaciaWin, True, Nothing, True)


        ElseIf page Is tabSpravy Then


            Dim panel As New uPanelGridSprava
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "Spravy", Nothing, AplikaciaWin, True, Nothing, True)


        ElseIf page Is tabBilancia Then


            Dim panel As New uPanelGrid
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "Bilancia", Nothing, AplikaciaWin, True, Nothing, True)


        ElseIf page Is tabVE Then

            ' Year-based panels get RokProperty, Name and DC_Postfix in the initializer, so these
            ' are in place before AddPanel. Each Name and DC_Postfix pair differs from those of
            ' the other year tabs, for example VEFA here and PEFA on the PE tab.
            Dim panel As New uPanelGridRokVE With {
                .RokProperty = "RokVE",
                .Name = "UPanelGridVE",
                .DC_Postfix = "VEFA"
            }
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "VE", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabPE Then

            Dim panel As New uPanelGridRokPE With {
                .RokProperty = "RokPE",
                .Name = "UPanelGridPE",
                .DC_Postfix = "PEFA"
            }
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "PE", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabPolozky Then

            Dim panel As New uPanelGridRokPol With {
                .RokProperty = "RokPol",
                .Name = "UPanelGridRokPol",
                .DC_Postfix = "RokPol"
            }
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "Pol", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabPolOPF Then

            Dim panel As New uPanelGridRokPolOPF With {
                .RokProperty = "RokPolOPF",
                .Name = "UPanelGridRokPolOPF",
                .DC_Postfix = "RokPolOPF"
            }
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "PolOPF", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabOD Then

            Dim panel As New uPanelGridRokODPF With {
                .Name = "UPanelGridOD",
                .RokProperty = "RokODPFV",
                .DC_Postfix = "ODPFV"
            }
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "ODPFV", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabOV Then

            Dim panel As New uPanelGridRokOVFP With {
                .Name = "UPanelGridOV",
                .RokProperty = "RokOVPFD",
                .DC_Postfix = "OVPFD"
            }
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "OVPFD", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabCP Then

            Dim panel As New uPanelGridRokCP With {
                .Name = "UPanelGridCP",
                .RokProperty = "RokCP",
                .DC_Postfix = "CP"
            }
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "CP", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabZmluvy Then

            ' NovyDisabled is True unless the user's new-record access to the Zmluvy agenda equals
            ' Zvysuje exactly. Any other eOpravnenieAgendaUzivatelPZ value disables creating
            ' contracts from this tab.
            Dim panel As New uPanelGridZmluvy With {
                .NovyDisabled = AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Zmluvy") <> eOpravnenieAgendaUzivatelPZ.Zvysuje
            }

            page.AddPanel(panel, LayNew)
            ' This is the only branch that passes an edit form type, EditZmluva, to
            ' InitAsChildEdit. Every other branch passes Nothing there.
            panel.InitAsChildEdit(EditObject, "Zmluvy", GetType(EditZmluva), AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabCenoveDopyty Then
            Dim panel As New uPanelGridRokCD With {
                .Name = "UPanelGridCD",
                .RokProperty = "RokCD",
                .DC_Postfix = "CD"
            }
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "CD", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabVI Then

            Dim panel As New uPanelGridRokVI With {
                .RokProperty = "RokVI",
                .Name = "UPanelGridVI",
                .DC_Postfix = "VI"
            }
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "VI", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabPI Then

            Dim panel As New uPanelGridRokPI With {
                .RokProperty = "RokPI",
                .Name = "UPanelGridPI",
                .DC_Postfix = "PI"
            }
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "PI", Nothing, AplikaciaWin, True, Nothing, True)
        End If

    End Sub




#Region "Nastavenie viditelnosti pre Tabpage-e v BXtraTabControl"

    ''' <summary>
    ''' Visibility is set per tab from settings and rights. A tab that no line here touches keeps
    ''' the Visibility it already has.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        ' Contracts need both the ProModulyZmluvy setting and user access through
        ' UzivatelPristupS. This is the only tab here whose PageVisible is copied from Visibility
        ' as well.
        tabZmluvy.Visibility = AplikaciaData.DajViditelnost("ProModulyZmluvy") AndAlso frmMDIEcoSunMain.UzivatelPristupS("Zmluvy", AplikaciaData, False)
        tabZmluvy.PageVisible = tabZmluvy.Visibility

        tabVykazPrac.Visibility = AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")
        tabUlohy.Visibility = AplikaciaData.DajViditelnost("CrmModulyUlohy")

        ' Global settings are read through the main form cast to frmMDIEcoSunMain. DirectCast
        ' throws InvalidCastException if the main form is of another type.
        Dim nast As tNastaveniaEcoSunGlobal = DirectCast(ObneDor.Fw.Win.AplikaciaWin.MainForm, frmMDIEcoSunMain).AplikaciaDataEcoSun.Nastavenia.Global
        Dim moduly As AppModuly = AplikaciaData.SpolocneAppData.Moduly

        ' And and Or are not short-circuit, so every operand is evaluated. With Fenrevel False
        ' every Fenrevel tab is hidden whatever the settings. With Fenrevel True, Faktury False
        ' and Sklad True, the VE, VI, PE, PI and Polozky tabs are shown.
        tabVE.Visibility = moduly.Fenrevel And (nast.FenrevelModulyFaktury Or nast.FenrevelModulySklad)
        tabVI.Visibility = moduly.Fenrevel And nast.FenrevelModulySklad
        tabPE.Visibility = moduly.Fenrevel And (nast.FenrevelModulyFaktury Or nast.FenrevelModulySklad)
        tabPI.Visibility = moduly.Fenrevel And nast.FenrevelModulySklad
        tabPolozky.Visibility = moduly.Fenrevel And (nast.FenrevelModulyFaktury Or nast.FenrevelModulySklad)
        ' The OD, OV and PolOPF tabs depend on the Obj or PF flag, not on invoices or stock.
        tabOD.Visibility = moduly.Fenrevel And (nast.FenrevelModulyObj Or nast.FenrevelModulyPF)
        tabOV.Visibility = moduly.Fenrevel And (nast.FenrevelModulyObj Or nast.FenrevelModulyPF)
        tabPolOPF.Visibility = moduly.Fenrevel And (nast.FenrevelModulyObj Or nast.FenrevelModulyPF)

        ' The price tab CP needs only the Fenrevel module together with FenrevelModulyCPCD.
        tabCP.Visibility = moduly.Fenrevel And nast.FenrevelModulyCPCD

        ' Bilancia is only ever hidden here, never shown. When the right is not Zakazany, its
        ' Visibility is left as it was.
        If AplikaciaData.AktualnyUzivatel.Pristup("CRM_ZobrazitBilanciu") = ePristup.Zakazany Then
            tabBilancia.Visibility = False
        End If

    End Sub


#End Region

    Private Sub EditPripadZakazka_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Only new records get SledovatAkoZakazku set to True, once the form is shown. Existing
        ' cases keep their stored value.
        If Me.EditMod = EditMod.EditNew Then
            Me.EditObjectPripad.SledovatAkoZakazku = True
        End If
    End Sub

    ''' <summary>
    ''' The base permission setup runs only when Typ is Internyvykaz. For every other case type this
    ''' override does nothing.
    ''' </summary>
    Public Overrides Sub NastavOpravneniaOpravaNovy()
        If DirectCast(EditObject, tPripad).Typ = eTypPripadu.Internyvykaz Then
            MyBase.NastavOpravneniaOpravaNovy()
        End If
    End Sub

End Class
