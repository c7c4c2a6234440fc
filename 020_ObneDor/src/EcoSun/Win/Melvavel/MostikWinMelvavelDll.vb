' Connects the MELVAVEL module to the Windows shell by overriding hooks of MostikWinMelvavel. It
' registers the module's MDI windows in bMDIMain.Okna, binds table objects to their form types,
' and turns numbered menu options into dialogs. Option 2 goes through SpustiTlacak, which chains
' print parameters, a print object and TlacakForm and shows the form modally. The class keeps no
' fields of its own. Its hooks write into shared registries, bMDIMain.Okna and the t* table
' objects, rather than into this class.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Melvavel
Imports ObneDor.EcoSun.Data.Melvavel
Imports DevExpress.XtraScheduler

Namespace EcoSun.Win.Melvavel
Public Class MostikWinMelvavelDll
    Inherits MostikWinMelvavel

    ''' <summary>
    ''' Registers every MELVAVEL menu window under its bar-item key, all in the "MELVAVEL" group.
    ''' </summary>
    Overrides Sub InitMdiOkna(laplikaciwin As AplikaciaWin)
        ' Each entry pairs a bar-item key with the window's form type, caption, icon and group
        ' name, followed by three optional slots that are mostly Nothing.
        With bMDIMain.Okna
            .Add("BarMELVAVELEvidenciaOsobyMelvavel", New bMDIMain.Okno(GetType(GridMelvavelOsoba), "Členovia cirkvi", My.Resources.Clen, "MELVAVEL", Nothing, Nothing, Nothing))
            .Add("BarMELVAVELEvidenciaOsobyMelvavelNeclenovia", New bMDIMain.Okno(GetType(GridMelvavelOsobaNeclen), "Nečlenovia cirkvi", My.Resources.Neclen2, "MELVAVEL", Nothing, Nothing, Nothing))
            ' Unlike every other entry here, this one has no window type and passes its own key in
            ' the sixth slot.
            .Add("BarMELVAVELVystupy", New bMDIMain.Okno(Nothing, "Výstupy a tlače", My.Resources.print, "MELVAVEL", Nothing, "BarMELVAVELVystupy", Nothing))
            .Add("BarButtonItemKrsty", New bMDIMain.Okno(GetType(GridMelvavelKrsty), "Krsty", My.Resources.Krst, "MELVAVEL", Nothing, Nothing, Nothing))
            .Add("BarButtonItemKonfirmacie", New bMDIMain.Okno(GetType(GridMelvavelKonfirmacie), "Konfirmácie", My.Resources.Konfirmacia, "MELVAVEL", Nothing, Nothing, Nothing))
            .Add("BarButtonItemSobase", New bMDIMain.Okno(GetType(GridMelvavelSobase), "Sobáše", My.Resources.Sobas, "MELVAVEL", Nothing, Nothing, Nothing))
            .Add("BarButtonItemPohreby", New bMDIMain.Okno(GetType(GridMelvavelPohreby), "Pohreby", My.Resources.Pohreb, "MELVAVEL", Nothing, Nothing, Nothing))
            .Add("BarButtonItemVstuVystup", New bMDIMain.Okno(GetType(GridMelvavelVstupyVystup), "Vstupy/Výstupy", My.Resources.VstupVystup, "MELVAVEL", Nothing, Nothing, Nothing))
            .Add("BarButtonItemOdhlasPrihlas", New bMDIMain.Okno(GetType(GridMelvavelOdhlasPrihlas), "Odhlásení/Prihlásení", My.Resources.OdhlasPrihlas, "MELVAVEL", Nothing, Nothing, Nothing))
            .Add("BarButtonItemPlanKazualie", New bMDIMain.Okno(GetType(GridMelvavelPlanovaneKazualie), "Plánované kazuálie", My.Resources.PlanKazualie, "MELVAVEL", Nothing, Nothing, Nothing))
            .Add("BarMelvavelKalendar", New bMDIMain.Okno(GetType(KalendarKazualie), "Kalendár", My.Resources.KalendarMELVAVEL, "MELVAVEL", Nothing, Nothing, Nothing))
            .Add("BarButtonItemZbierky", New bMDIMain.Okno(GetType(GridZbierky), "Zbierky/Platby", My.Resources.PlanPlatieb, "MELVAVEL", Nothing, Nothing, Nothing))
            .Add("BarButtonItemPlatby", New bMDIMain.Okno(GetType(GridMelvavelPlatby), "Platby", My.Resources.PlatbyZbierky, "MELVAVEL", Nothing, Nothing, Nothing))
            .Add("BarButtonItemSumare", New bMDIMain.Okno(GetType(GridSumare), "Sumáre platieb", My.Resources.Sumar, "MELVAVEL", Nothing, Nothing, Nothing))
            .Add("BarButtonItemDokumenty", New bMDIMain.Okno(GetType(GridMelvavelDokumenty), "Dokumenty", My.Resources.Attachment1, "MELVAVEL", Nothing, Nothing, Nothing))
        End With
    End Sub

    ''' <summary>
    ''' Stores form types, not instances, on each table object, so no form is created by this
    ''' method.
    ''' </summary>
    Public Overrides Sub InicializujEditForm()
        tMelvavelOsoba.EditForm = GetType(EditMelvavelOsoba)
        ' Only tMelvavelOsoba also gets a grid form here.
        tMelvavelOsoba.GridForm = GetType(GridMelvavelOsoba)
        tCirkevnyZbor.EditForm = GetType(EditCirkZboru)
        tZamestnavatelia.EditForm = GetType(EditZamestnavatelia)
        tMelvavelSobas.EditForm = GetType(EditMelvavelSobas)
        tMelvavelKrst.EditForm = GetType(EditMelvavelKrst)
        tMelvavelKonfirmacia.EditForm = GetType(EditMelvavelKonfirmacia)
        tMelvavelPohreb.EditForm = GetType(EditMelvavelPohreb)
        tMelvavelZbierky.EditForm = GetType(EditMelvavelZbierka)
        tMelvavelOdhlaseny.EditForm = GetType(EditMelvavelOdhlaseny)
        tMelvavelPrihlaseny.EditForm = GetType(EditMelvavelPrihlaseny)
        tMelvavelVystupeny.EditForm = GetType(EditMelvavelVystupeny)
        tMelvavelVstupeny.EditForm = GetType(EditMelvavelVstupeny)
    End Sub

    ''' <summary>
    ''' oc selects the action. Any value other than 1, 2 or 3 matches no Case and does nothing.
    ''' param is never read here.
    ''' </summary>
    Overrides Sub VolajVolbu(lAplikaciaWin As AplikaciaWin, oc As Integer, param As MostikParams)
        Select Case oc
            ' ShowDialog is modal, so VolajVolbu returns only after the import dialog closes.
            Case 1
                Dim evSys As MelvavelImport = Nothing
                evSys = New MelvavelImport(lAplikaciaWin)
                evSys.ShowDialog()
            Case 2
                ' Passes kohoRozbalit 0 with no grid panel and no print parameters. This is the
                ' case that SpustiTlacak's Nothing check on lparamPreTlacak handles.
                Me.SpustiTlacak(lAplikaciaWin, 0, Nothing, Nothing)
            Case 3
                Dim odklikol As MelvavelFolderOdhlaseni
                odklikol = New MelvavelFolderOdhlaseni(lAplikaciaWin)

        End Select
    End Sub

    ''' <summary>
    ''' Builds the print chain in order: parameters from the panel and application, then a print
    ''' object from those parameters, then the form that displays it. VynutenyTypAplikacie is not
    ''' used in the body.
    ''' </summary>
    Overrides Sub SpustiTlacak(lAplikaciaWin As AplikaciaWin, kohoRozbalit As Integer, lodkazPanelu As uPanelGrid, lparamPreTlacak As paramPreTlacak, VynutenyTypAplikacie As eAplikaciaTyp)
        Dim p1 As TlacakParametreEcoSun = New TlacakParametreEcoSun(lodkazPanelu, lAplikaciaWin)
        ' For example, option 2 passes lparamPreTlacak = Nothing, so the custom-report argument
        ' becomes Nothing. Otherwise AkuVlastnuZostavu is forwarded unchanged.
        Dim nieco As TlacakObjektMelvavel = New TlacakObjektMelvavel(p1, kohoRozbalit, If(lparamPreTlacak Is Nothing, Nothing, lparamPreTlacak.AkuVlastnuZostavu), lAplikaciaWin)
        Dim t As New TlacakForm(lAplikaciaWin, nieco)
        ' Both properties must be set before ShowDialog, because the modal call blocks until the
        ' form closes.
        t.oParamPreTlacak = lparamPreTlacak
        t.NeprepinajNic = True
        t.ShowDialog()

    End Sub


End Class
End Namespace
