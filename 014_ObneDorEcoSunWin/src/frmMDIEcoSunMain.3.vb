' Builds the module switcher of the MDI main window and handles its closing. NastavHlavneMenu sets
' captions and shows or hides each module item from the module flags. It then loads the startup
' menu object for the application type into MenuMain, merges its toolbars into BarMenuHLAVNE and
' records MenuText, and finally hides items the current user is permanently denied.
' PreverPotrebuRocnej decides when the year-end menu replaces the regular OASIS, PU or JU menu,
' and the NastavVisibilityXX helpers refresh MenuMain only when it is the matching menu type.
' Closing saves settings and stops timers first; after the form is closed, demo, backup and
' Kredit7 export dialogs may follow.
Option Compare Text
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Partial Public Class frmMDIEcoSunMain
    Inherits ObneDor.Fw.Win.bMDIMain

    ''' <summary>
    ''' Runs in three ordered stages: flag-based visibility, then startup menu selection, then
    ''' access checks. The access checks come last, so they only hide items and never change which
    ''' menu object was loaded or which item is checked.
    ''' </summary>
    Private Sub NastavHlavneMenu()
        'nastavenie captionu a supertipu a visibility pre barItemHlavne_xx
        If Licencie.Nove24 Then
            BarHLAVNE_Esc.Caption = My.Resources.MdiModulEsc
            BarHLAVNE_Esc.Description = ""
            BarHLAVNE_CRM.Caption = My.Resources.MdiModulCrm
            BarHLAVNE_CRM.Description = ""
            BarHLAVNE_PRO.Caption = My.Resources.MdiModulPro
            BarHLAVNE_PRO.Description = ""
            BarHLAVNE_Vtz.Caption = "VTZ - Vyhradené technické zariadenia a revízie"
            BarHLAVNE_Vtz.Description = ""
            BarHLAVNE_Utz.Caption = "UTZ - Určené technické zariadenia"
            BarHLAVNE_CMMS.Caption = My.Resources.MdiModulCmms
            BarHLAVNE_CMMS.Description = ""
            BarHLAVNE_Pam.Caption = My.Resources.MdiModulPam
            BarHLAVNE_Pam.Description = ""
            BarHLAVNE_OASIS.Caption = My.Resources.MdiModulFenrevel
            BarHLAVNE_OASIS.Description = ""
            BarHLAVNE_ESW.Caption = My.Resources.MdiModulEsw
            BarHLAVNE_ESW.Description = ""
            BarHLAVNE_Shop.Caption = My.Resources.MdiModulShop
            BarHLAVNE_Shop.Description = ""
            BarHLAVNE_Ju.Caption = My.Resources.MdiModulJu
            BarHLAVNE_Ju.Description = ""
            BarHLAVNE_Pu.Caption = My.Resources.MdiModulPu
            BarHLAVNE_Pu.Description = ""
            BarHLAVNE_BI.Caption = "BI - Business Intelligence"
            BarHLAVNE_BI.Description = ""
        End If

        ' Each module flag maps True to BarItemVisibility.Always and False to Never. No other
        ' state is used, and the access checks at the end of this method rely on that because they
        ' only test for Always.
        BarHLAVNE_Esc.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.Esc, BarItemVisibility.Always, BarItemVisibility.Never)
        BarHLAVNE_CRM.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.Crm, BarItemVisibility.Always, BarItemVisibility.Never)
        BarHLAVNE_PRO.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.Pro, BarItemVisibility.Always, BarItemVisibility.Never)
        BarHLAVNE_Vtz.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.Vtz, BarItemVisibility.Always, BarItemVisibility.Never)
        BarHLAVNE_Utz.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.Utz, BarItemVisibility.Always, BarItemVisibility.Never)
        BarHLAVNE_CMMS.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.Cmms, BarItemVisibility.Always, BarItemVisibility.Never)
        'pre vsetky bez OASIS
        BarHLAVNE_Pam.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.Pam, BarItemVisibility.Always, BarItemVisibility.Never)
        'pre FENREVEL
        BarHLAVNE_OASIS.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.Fenrevel, BarItemVisibility.Always, BarItemVisibility.Never)
        BarHLAVNE_ESW.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.Esw, BarItemVisibility.Always, BarItemVisibility.Never)

        BarHLAVNE_Shop.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.Shop, BarItemVisibility.Always, BarItemVisibility.Never)
        ' Visibility reads Moduly.MELVAVEL, while the startup branch below reads
        ' SpolocneAppData.Melvavel. The same split exists for ESW between Moduly.Esw and
        ' SpolocneAppData.ESW, so an item's visibility and the loading of its menu are decided by
        ' separate flags.
        BarHLAVNE_MELVAVEL.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.MELVAVEL, BarItemVisibility.Always, BarItemVisibility.Never)
        BarHLAVNE_Ju.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.Ju, BarItemVisibility.Always, BarItemVisibility.Never)
        BarHLAVNE_Pu.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.Pu, BarItemVisibility.Always, BarItemVisibility.Never)
        BarHLAVNE_BI.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.Moduly.BI, BarItemVisibility.Always, BarItemVisibility.Never)
        'bolo potrebne odkomentovat
        vyvolavacrocne = False
        ' The startup module comes from the application type. MELVAVEL and ESW open their menu only
        ' when the matching SpolocneAppData flag is set. Otherwise MenuMain and MenuText keep
        ' their earlier values and no item is checked. The AM through SKL types open no menu at
        ' all.
        Select Case AplikaciaData.SpolocneAppBase.Typ
            Case eAplikaciaTyp.MELVAVEL
                If AplikaciaDataEcoSun.SpolocneAppData.Melvavel Then
                    BarHLAVNE_MELVAVEL.Checked = True
                    MenuMain = New MenuMELVAVEL(Me)  'môže byť nova
                    ' Each branch that creates a menu merges it into BarMenuHLAVNE in the same
                    ' way, with True, right after creating it, so MenuMain is never merged before
                    ' it is assigned.
                    MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                    MenuText = "melvavel"
                End If
            Case eAplikaciaTyp.Shop
                MenuMain = New MenuShop(Me)
                BarHLAVNE_Shop.Checked = True
                MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                MenuText = "shop"
            Case eAplikaciaTyp.OASIS
                ' Example: if the FENREVEL year initialization is Rocna, PreverPotrebuRocnej
                ' returns True, so MenuRocnaUzavierka is loaded instead of MenuOasis and
                ' vyvolavacrocne becomes True. The OASIS item is still checked and MenuText is
                ' still "fenrevel", so the year-end menu shows under the OASIS module.
                If PreverPotrebuRocnej(eAplikaciaTyp.OASIS) = False Then
                    MenuMain = New MenuOasis(Me)
                Else
                    MenuMain = New MenuRocnaUzavierka(Me)
                    vyvolavacrocne = True
                End If
                BarHLAVNE_OASIS.Checked = True
                ' OASIS, PAM, ESC, BI, CRM and PRO also force Enabled on their item. The PU, JU,
                ' Shop, VTZ, UTZ, CMMS, MELVAVEL and ESW branches only set Checked.
                BarHLAVNE_OASIS.Enabled = True
                MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                MenuText = "fenrevel"
            Case eAplikaciaTyp.PU
                If PreverPotrebuRocnej(eAplikaciaTyp.PU) = False Then
                    MenuMain = New MenuPU(Me)
                Else
                    MenuMain = New MenuRocnaUzavierka(Me)
                    vyvolavacrocne = True
                End If
                BarHLAVNE_Pu.Checked = True
                MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                MenuText = "pu"
            Case eAplikaciaTyp.JU
                If PreverPotrebuRocnej(eAplikaciaTyp.JU) = False Then
                    MenuMain = New MenuJU(Me)
                Else
                    MenuMain = New MenuRocnaUzavierka(Me)
                    vyvolavacrocne = True
                End If
                BarHLAVNE_Ju.Checked = True
                MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                MenuText = "ju"
            Case eAplikaciaTyp.PAM
                MenuMain = New MenuPAM(Me)
                BarHLAVNE_Pam.Checked = True
                BarHLAVNE_Pam.Enabled = True
                MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                MenuText = "pam"
            Case eAplikaciaTyp.ESC
                BarHLAVNE_Esc.Checked = True
                BarHLAVNE_Esc.Enabled = True
                MenuMain = New MenuESC(Me)
                MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                MenuText = "esc"
            Case eAplikaciaTyp.BI
                BarHLAVNE_BI.Checked = True
                BarHLAVNE_BI.Enabled = True
                MenuMain = New MenuBI(Me)
                MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                MenuText = "bi"
            Case eAplikaciaTyp.CRM
                MenuMain = New MenuCRM(Me)
                BarHLAVNE_CRM.Checked = True
                BarHLAVNE_CRM.Enabled = True
                MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                MenuText = "crm"
            Case eAplikaciaTyp.PRO
                MenuMain = New MenuPRO(Me)
                BarHLAVNE_PRO.Checked = True
                BarHLAVNE_PRO.Enabled = True
                MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                MenuText = "pro"
            Case eAplikaciaTyp.VTZ
                BarHLAVNE_Vtz.Checked = True
                MenuMain = New MenuVTZ(Me)
                MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                MenuText = "vtz"
            Case eAplikaciaTyp.UTZ
                BarHLAVNE_Utz.Checked = True
                MenuMain = New MenuUTZ(Me)
                MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                MenuText = "utz"
            Case eAplikaciaTyp.CMMS
                MenuMain = New MenuCMMS(Me)
                BarHLAVNE_CMMS.Checked = True
                MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                MenuText = "cmms"
            Case eAplikaciaTyp.ESW
                If AplikaciaDataEcoSun.SpolocneAppData.ESW Then
                    BarHLAVNE_ESW.Checked = True
                    MenuMain = New MenuESW(Me)    'môže byť nova
                    MenuMain.MergeToolbars(BarMenuHLAVNE, True)
                    MenuText = "esw"
                End If
            Case eAplikaciaTyp.AM

            Case eAplikaciaTyp.CMR

            Case eAplikaciaTyp.CPR

            Case eAplikaciaTyp.DUP

            Case eAplikaciaTyp.FI

            Case eAplikaciaTyp.KANBAN

            Case eAplikaciaTyp.MSP

            Case eAplikaciaTyp.MZDY

            Case eAplikaciaTyp.SKL

        End Select

        ' Only items that are still visible are tested. An item is hidden when the user's access
        ' to its "PristupAgendaXX" key is ePristup.Trvalo_Zakázaný; any other access level leaves
        ' it visible. Example: with CRM licensed and PristupAgendaCRM permanently denied,
        ' BarHLAVNE_CRM ends up Never.
        If BarHLAVNE_PRO.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaPRO") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_PRO.Visibility = BarItemVisibility.Never
        End If
        If BarHLAVNE_CMMS.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaCMMS") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_CMMS.Visibility = BarItemVisibility.Never
        End If
        If BarHLAVNE_CRM.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaCRM") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_CRM.Visibility = BarItemVisibility.Never
        End If
        If BarHLAVNE_BI.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaBI") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_BI.Visibility = BarItemVisibility.Never
        End If
        If BarHLAVNE_Vtz.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaVTZ") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_Vtz.Visibility = BarItemVisibility.Never
        End If
        If BarHLAVNE_Utz.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaUTZ") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_Utz.Visibility = BarItemVisibility.Never
        End If
        If BarHLAVNE_Pam.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaPAM") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_Pam.Visibility = BarItemVisibility.Never
        End If
        If BarHLAVNE_OASIS.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaOASIS") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_OASIS.Visibility = BarItemVisibility.Never
        End If
        If BarHLAVNE_Shop.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaSHOP") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_Shop.Visibility = BarItemVisibility.Never
        End If
        If BarHLAVNE_ESW.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaESW") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_ESW.Visibility = BarItemVisibility.Never
        End If
        If BarHLAVNE_MELVAVEL.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaMELVAVEL") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_MELVAVEL.Visibility = BarItemVisibility.Never
        End If
        If BarHLAVNE_Esc.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaESC") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_Esc.Visibility = BarItemVisibility.Never
        End If
        If BarHLAVNE_Pu.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaPU") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_Pu.Visibility = BarItemVisibility.Never
        End If
        If BarHLAVNE_Ju.Visibility = BarItemVisibility.Always Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaJU") = ePristup.Trvalo_Zakázaný Then BarHLAVNE_Ju.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Returns True only for OASIS, PU or JU when that agenda's year initialization equals
    ''' eInicializaciaRoka.Rocna. Any other type, or any other initialization value, gives False.
    ''' OASIS reads InicializaciaFENREVEL through AplikaciaWin.ROT, while PU and JU read through
    ''' AplikaciaData.ROT.
    ''' </summary>
    Private Function PreverPotrebuRocnej(ByVal AkaApp As eAplikaciaTyp) As Boolean
        Dim vysledok As Boolean = False
        Select Case AkaApp
            Case eAplikaciaTyp.OASIS
                If AplikaciaWin.ROT.AppRok.InicializaciaFENREVEL = eInicializaciaRoka.Rocna Then
                    vysledok = True
                End If
            Case eAplikaciaTyp.PU
                If AplikaciaData.ROT.AppRok.InicializaciaPU = eInicializaciaRoka.Rocna Then
                    vysledok = True
                End If

            Case eAplikaciaTyp.JU
                If AplikaciaData.ROT.AppRok.InicializaciaJU = eInicializaciaRoka.Rocna Then
                    vysledok = True
                End If
        End Select
        Return vysledok
    End Function

    ''' <summary>
    ''' Shows the chosen module's short name on BarSubItemModul by taking the caption text before
    ''' the first hyphen and trimming it. Example: "VTZ - Vyhradené technické zariadenia a revízie"
    ''' splits to "VTZ ", which becomes "VTZ". A caption without a hyphen is used whole. The super
    ''' tip is copied as it is.
    ''' </summary>
    Private Sub zmenNadpisModulSubmenu(BarHLAVNE_XX As BarCheckItem)
        Me.BarSubItemModul.Caption = BarHLAVNE_XX.Caption.Split("-"c)(0).Trim
        Me.BarSubItemModul.SuperTip = BarHLAVNE_XX.SuperTip
    End Sub

    ''' <summary>
    ''' Each NastavVisibilityXX helper refreshes MenuMain only when it is that module's menu type.
    ''' When MenuMain is Nothing or holds another menu, the call does nothing, so callers can invoke
    ''' it without knowing which module is active.
    ''' </summary>
    Private Sub NastavVisibilityCRM()
        If MenuMain IsNot Nothing Then
            If TypeOf MenuMain Is MenuCRM Then
                MenuMain.NastavVisibility()
            End If
        End If
    End Sub

    Private Sub NastavVisibilityPRO()
        If MenuMain IsNot Nothing Then
            If TypeOf MenuMain Is MenuPRO Then
                MenuMain.NastavVisibility()
            End If
        End If
    End Sub

    Private Sub NastavVisibilityESC()
        If MenuMain IsNot Nothing Then
            If TypeOf MenuMain Is MenuESC Then
                MenuMain.NastavVisibility()
            End If
        End If
    End Sub

    Private Sub NastavVisibilityVTZ()
        If MenuMain IsNot Nothing Then
            If TypeOf MenuMain Is MenuVTZ Then
                MenuMain.NastavVisibility()
            End If
        End If
    End Sub

    Private Sub NastavVisibilityUTZ()
        If MenuMain IsNot Nothing Then
            If TypeOf MenuMain Is MenuUTZ Then
                MenuMain.NastavVisibility()
            End If
        End If
    End Sub

    Private Sub NastavVisibilityMELVAVEL()
        If MenuMain IsNot Nothing Then
            If TypeOf MenuMain Is MenuMELVAVEL Then
                MenuMain.NastavVisibility()
            End If
        End If
    End Sub

    Private Sub NastavVisibilityPAM()
        If MenuMain IsNot Nothing Then
            If TypeOf MenuMain Is MenuPAM Then
                MenuMain.NastavVisibility()
            End If
        End If
    End Sub

    Private Sub NastavVisibilityShop()
        If MenuMain IsNot Nothing Then
            If TypeOf MenuMain Is MenuShop Then
                MenuMain.NastavVisibility()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Matches MenuOasis only, so when OASIS started with MenuRocnaUzavierka this does nothing.
    ''' NastavVisibilityPU and NastavVisibilityJU behave the same way for their modules.
    ''' </summary>
    Private Sub NastavVisibilityOASIS()
        If MenuMain IsNot Nothing Then
            If TypeOf MenuMain Is MenuOasis Then
                MenuMain.NastavVisibility()
            End If
        End If
    End Sub

    Private Sub NastavVisibilityESW()
        If MenuMain IsNot Nothing Then
            If TypeOf MenuMain Is MenuESW Then
                MenuMain.NastavVisibility()
            End If
        End If
    End Sub

    Private Sub NastavVisibilityPU()
        If MenuMain IsNot Nothing Then
            If TypeOf MenuMain Is MenuPU Then
                MenuMain.NastavVisibility()
            End If
        End If
    End Sub

    Private Sub NastavVisibilityJU()
        If MenuMain IsNot Nothing Then
            If TypeOf MenuMain Is MenuJU Then
                MenuMain.NastavVisibility()
            End If
        End If
    End Sub

    Private Sub NastavVisibilityCMMS()
        If MenuMain IsNot Nothing Then
            If TypeOf MenuMain Is MenuCMMS Then
                MenuMain.NastavVisibility()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same False to Never and True to Always mapping that NastavHlavneMenu writes inline.
    ''' </summary>
    Private Function NastavVisibility(ByVal akaHodnotaVisibility As Boolean) As BarItemVisibility
        If akaHodnotaVisibility = False Then
            Return BarItemVisibility.Never
        Else
            Return BarItemVisibility.Always
        End If
    End Function

    ''' <summary>
    ''' Runs after the form has closed, in a fixed order: optional demo notice, StartZalMode early
    ''' exit, backup offer, then the Kredit7 export prompt. The demo notice is shown only outside
    ''' debug mode, when NeChcemDemoInfo is False and there is a demo key or some module is in demo.
    ''' </summary>
    Private Sub frmMDIEcoSunMain_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If bMDIMain.NeChcemDemoInfo = False Then
            If Systemove.IsDebugMode = False Then
                If AplikaciaDataEcoSun.SpolocneAppData.JeDemoKluc Or AplikaciaDataEcoSun.SpolocneAppData.JeNiektovDeme Then
                    Dim oDemo As New Demo(DirectCast(AplikaciaWin, AplikaciaWinEcoSun))
                    oDemo.ShowDialog()
                End If
            End If
        End If
        ' The flag is consumed here, so only this close skips the backup offer and the export
        ' prompt; the demo notice above has already run by this point.
        If AplikaciaWin.SpolocneAppWin.StartZalMode = True Then
            AplikaciaWin.SpolocneAppWin.StartZalMode = False
            Exit Sub
        End If
        If AplikaciaDataEcoSun.Nastavenia.Uzivatel.PonuknutZalohovanie Then
            ' The backup dialog needs the user setting and a Zalohovanie permission that is not
            ' permanently denied. When AplikaciaWin.prehlasenie is True, the dialog is skipped for
            ' this close and the flag is reset to False.
            If CType(AplikaciaDataEcoSun.AktualnyUzivatel.AktualneOpravnenia("Zalohovanie").Pristup, ePristup) <> ePristup.Trvalo_Zakázaný Then
                If AplikaciaWin.prehlasenie = False Then
                    Dim ozal As FormZalohovanie = New FormZalohovanie(DirectCast(AplikaciaWinEcoSun, AplikaciaWin), True, False)
                    ozal.ShowDialog()
                Else
                    AplikaciaWin.prehlasenie = False
                End If
            End If
        End If
        ' Applies only to the user group whose Id is "950". Because of Option Compare Text, this
        ' string comparison is case-insensitive.
        If DirectCast(AplikaciaDataEcoSun.AktualnyUzivatel.Skupina, tUzivatelBase).Id = "950" Then 'EcoSun
            ' The null-conditional chain with If(..., False) treats a missing NastaveniaPam or
            ' GlobalPam as False, so no prompt appears. AndAlso shows the message box only when
            ' ExportKredit7 is on, and Button2 makes No the default answer.
            If If(AplikaciaDataEcoSun.NastaveniaPam?.GlobalPam?.ExportKredit7, False) AndAlso
               XtraMessageBox.Show(My.Resources.MdiVytvoritZoznamOdberStravy,
                                   My.Resources.Otázka, MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' The export runs only after an explicit Yes and receives the shared
                ' AplikaciaData.
                MostikyWinEcosun.Instance.MostikPam.ExportStravnikovKredit7(AplikaciaData)
            End If
        End If

    End Sub

    ''' <summary>
    ''' When both UPS settings are on, the user must confirm. Declining sets e.Cancel and returns
    ''' before anything is saved or stopped, so the form stays open with its state unchanged.
    ''' </summary>
    Private Sub frmMDIEcoSunMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyUPS = True AndAlso AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.UPSKoniecApp = True Then
            If Info.Yn(My.Resources.MdiPotvrdenieUpsReport) = False Then
                e.Cancel = True
                Exit Sub
            End If
        End If

        ' The active application type is stored before Nastavenia.Ulozit, so the saved user
        ' settings include it.
        AplikaciaDataEcoSun.Nastavenia.Uzivatel.PoslednyPouzityModul = AplikaciaData.SpolocneAppBase.Typ
        AplikaciaDataEcoSun.Nastavenia.Ulozit(AplikaciaDataEcoSun)
        AplikaciaData.NastaveniaFw.Ulozit()
        NacitajZapisAktROT(True)

        ' Saves the navigation bar's expanded state and ends Pripomienky before the timers stop.
        ' CPU and VykazMeranieCasu are checked for Nothing because they may not have been created.
        MyBase.UlozNavBarExpanded()
        Pripomienky.Koniec()
        If CPU IsNot Nothing Then CPU.Stop()
        If VykazMeranieCasu IsNot Nothing Then
            VykazMeranieCasu.Stop()
        End If


    End Sub

End Class
