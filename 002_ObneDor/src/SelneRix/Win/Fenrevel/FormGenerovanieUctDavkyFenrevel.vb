' Drives a form that generates an accounting batch, either as a check run or as a written batch.
' The Load handler fills default dates from the current year and period, sets the loaded flag and
' lays out the form. Each radio group or checkbox change then re-runs one routine that shows or
' hides the matching inputs. The two buttons share GenerujDavku, which pushes edits into gdo,
' validates, generates, optionally commits and shows the result in a GridDavka dialog.
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormGenerovanieUctDavkyFenrevel
    Inherits bXtraFormParam




    ''' <summary>
    ''' Recomputes which option inputs are visible from the selected range, rounding, VAT and
    ''' warehouse modes. Each group is first hidden and then only the inputs for the chosen mode are
    ''' shown, so a previous choice never leaves stale fields visible. Nothing happens until
    ''' loadovane is set, so change events raised while the form initialises are ignored.
    ''' </summary>
    Private Sub ZmenRozsahPredkontacie(ByVal akaHodnota As eRozsahGener, ByVal akoZaok As eGenerZaokRozdiely, ByVal akoDPh As eGenerDPH, ByVal akoSklad As eGenerSkladDoklad)
        If loadovane = True Then
            ' Without the Benzol setting, the bulk-invoice option is hidden and forced off on
            ' every refresh, so a hidden value can't stay True.
            If Not AplikaciaData.SpolocneAppData.Benzol Then
                layFaHromadne.ContentVisible = False
                gdo.FaHromadne = False
            End If

            LayoutControlItemObdobie.ContentVisible = False
            LayoutControlItemDateOd.ContentVisible = False
            LayoutControlItemDateDo.ContentVisible = False
            lblPomlckaDatumy.ContentVisible = False

            Select Case akaHodnota
                Case eRozsahGener.ZaObdobie
                    LayoutControlItemObdobie.ContentVisible = True
                Case eRozsahGener.RozsahDatumov
                    LayoutControlItemDateOd.ContentVisible = True
                    LayoutControlItemDateDo.ContentVisible = True
                    lblPomlckaDatumy.ContentVisible = True
            End Select

            LayoutControlItemObdobie3.ContentVisible = False
            LayoutControlItemObdobie4.ContentVisible = False
            Select Case akoZaok
                Case eGenerZaokRozdiely.Automaticky
                Case eGenerZaokRozdiely.NaÚčet
                    LayoutControlItemObdobie3.ContentVisible = True
                    LayoutControlItemObdobie4.ContentVisible = True
            End Select

            LayoutControlItemObdobie1.ContentVisible = False
            LayoutControlItemObdobie2.ContentVisible = False
            Select Case akoDPh
                Case eGenerDPH.ZaObdobie
                Case eGenerDPH.OznacX
                    LayoutControlItemObdobie1.ContentVisible = True
                    LayoutControlItemObdobie2.ContentVisible = True
            End Select

            ' The bulk-document date stays visible unless warehouse posting is per document.
            layDatumHromadny.ContentVisible = True
            Select Case akoSklad
                Case eGenerSkladDoklad.Hromadný
                Case eGenerSkladDoklad.PoSkladoch
                Case eGenerSkladDoklad.PoDokladoch
                    layDatumHromadny.ContentVisible = False
            End Select

            ' The task-ticket checkbox overrides the warehouse choice and always shows the
            ' bulk-document date.
            If BCheckEditUkoloveListkyNNV.Checked Then
                layDatumHromadny.ContentVisible = True
            End If

        End If
    End Sub


    Private Sub BRadioGroup1_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupRozsah.EditValueChanged


        ZmenRozsahPredkontacie(CType(BRadioGroupRozsah.EditValue, eRozsahGener), CType(BRadioGroupZaokRozdiely.EditValue, eGenerZaokRozdiely), 0, CType(BRadioGroupSklad.EditValue, eGenerSkladDoklad))

    End Sub

    ''' <summary>
    ''' Sets default dates and the period, enables the visibility logic and applies the initial
    ''' enabled state of the dependent inputs.
    ''' </summary>
    Private Sub GenerAutoPredkontacii_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Systemove.IsDesignMode Then
            Exit Sub
        End If

        ' Defaults are filled only when the editor is empty, so a value already present is kept.
        If Not DataSpolFun.MaHodnotu(BDateEditOd.EditValue) Then
            ' In a calendar year the period is used as the month, so the start is day 1 of that
            ' month. For other years the year object supplies the period boundaries.
            If AplikaciaData.ROT.AppRok.JeKalendarny Then
                BDateEditOd.EditValue = New Date(CType(AplikaciaData.ROT.AppRok.Rok, Integer), AplikaciaData.ROT.Obdobie, 1)
            Else
                BDateEditOd.EditValue = AplikaciaData.ROT.AppRok.ZaciatokObdobia(AplikaciaData.ROT.Obdobie)
            End If
        End If

        If Not DataSpolFun.MaHodnotu(BDateEditDo.EditValue) Then
            If AplikaciaData.ROT.AppRok.JeKalendarny Then
                ' Date.DaysInMonth gives the last day of the month, e.g. 29 for period 2 in a leap
                ' year.
                BDateEditDo.EditValue = New Date(CType(AplikaciaData.ROT.AppRok.Rok, Integer), AplikaciaData.ROT.Obdobie, Date.DaysInMonth(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie))
            Else
                BDateEditDo.EditValue = AplikaciaData.ROT.AppRok.KoniecObdobia(AplikaciaData.ROT.Obdobie)
            End If
        End If


        Me.bLookUpEditObdobie.EditValue = AplikaciaData.ROT.Obdobie

        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            BDateEditHromDokl.EditValue = New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, Date.DaysInMonth(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie))
        Else
            BDateEditHromDokl.EditValue = AplikaciaData.ROT.AppRok.KoniecObdobia(AplikaciaData.ROT.Obdobie)
        End If

        ' The flag must be set before this call, or ZmenRozsahPredkontacie would do nothing and no
        ' layout would be applied.
        loadovane = True
        ZmenRozsahPredkontacie(CType(BRadioGroupRozsah.EditValue, eRozsahGener), CType(BRadioGroupZaokRozdiely.EditValue, eGenerZaokRozdiely), 0, BRadioGroupSklad.EditValue)

        NastavUctovanieSkladu()
        NastavZaokruhlovanie()

        ' The task-ticket option only appears when the extended production module is enabled.
        If Not CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
            layUkoloveListky.ContentVisible = False
        End If

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPredkont.Click
        GenerujDavku(True)
    End Sub

    Private Sub BSimpleButtonKontrola_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKontrola.Click

        GenerujDavku(False)

    End Sub

    ''' <summary>
    ''' Runs batch generation. zapis is True for a written batch and False for a check run.
    ''' </summary>
    Private Sub GenerujDavku(ByVal zapis As Boolean)

        ' Pushes pending editor values into the bound gdo object so generation uses what is on
        ' screen.
        BindingContext(gdo).EndCurrentEdit()

        Dim porusenePravidlaGen As Boolean = False

        If dxValidationProvider1.ValidateEx() Then
            ' The progress handler is attached only for the length of generation and commit, then
            ' detached so later runs don't add it twice.
            AddHandler gdo.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

            gdo.Zapis = zapis

            gdo.GenerovanieUctovnejDavky()

            If zapis Then
                ' A failed commit lists the broken rules and sets porusenePravidlaGen, which later
                ' makes the grid's panel functions visible.
                If Not gdo.Commit Then
                    SpolFun.ZobrazitZoznamPorusenychPravidiel(gdo.PorusenePravidla, "Dávka obsahuje záznamy s porušenými pravidlami")
                    porusenePravidlaGen = True
                End If
            End If

            RemoveHandler gdo.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        End If

        ' After a write, documents that were returned from the journal into the batch are added
        ' first, then reported to the user with their text.
        If zapis And Not gdo.VrateneDoDavkyText.IsEmpty Then
            gdo.DoplnPolozkyDokladov()
            Info.Vystraha({"Pri generovaní dávky boli zlúčené podľa druhu dokladu a čísla", _
                           "účtovné doklady so zaúčtovanými dokladmi.", _
                           "Do dávky boli z denníka vrátené nasledovné účtovné doklady:", gdo.VrateneDoDavkyText})
        End If
        ' The grid mode follows zapis: Davky for a written batch, KontrolnaTlac for a check run.
        Dim r As eRezimDennika
        If zapis Then
            r = eRezimDennika.Davky
        Else
            r = eRezimDennika.KontrolnaTlac
        End If
        Dim gdavka As New GridDavka(AplikaciaWin, gdo.Davka, r, gdo.CisloDavky)
        gdavka.FunkcieNaUPanelGrideVisibility = porusenePravidlaGen

        ' ShowDialog is modal, so the grid works with gdo's batch until the user closes it.
        ' ReleaseUow runs only afterwards.
        gdavka.ShowDialog()


        gdo.ReleaseUow()

    End Sub


    Private Sub BRadioGroupZaokRozdiely_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupZaokRozdiely.EditValueChanged

        ZmenRozsahPredkontacie(CType(BRadioGroupRozsah.EditValue, eRozsahGener), CType(BRadioGroupZaokRozdiely.EditValue, eGenerZaokRozdiely), 0, CType(BRadioGroupSklad.EditValue, eGenerSkladDoklad))

    End Sub

    Private Sub BRadioGroupSklad_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupSklad.EditValueChanged

        ZmenRozsahPredkontacie(CType(BRadioGroupRozsah.EditValue, eRozsahGener), CType(BRadioGroupZaokRozdiely.EditValue, eGenerZaokRozdiely), 0, CType(BRadioGroupSklad.EditValue, eGenerSkladDoklad))

    End Sub

    ''' <summary>
    ''' The FV and FD checkboxes control the rounding group.
    ''' </summary>
    Private Sub BCheckEditFV_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditFV.CheckedChanged, BCheckEditFD.CheckedChanged

        NastavZaokruhlovanie()

    End Sub

    ''' <summary>
    ''' The VE, VI, PE and PI checkboxes control the warehouse posting choice.
    ''' </summary>
    Private Sub BCheckEditVE_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVE.CheckedChanged, BCheckEditVI.CheckedChanged, BCheckEditPE.CheckedChanged, BCheckEditPI.CheckedChanged

        NastavUctovanieSkladu()

    End Sub

    ''' <summary>
    ''' Rounding options are enabled only when FV or FD is checked.
    ''' </summary>
    Private Sub NastavZaokruhlovanie()

        grpZaokruhlenie.Enabled = BCheckEditFV.Checked Or BCheckEditFD.Checked
        ' This expression matches the one in NastavUctovanieSkladu, so the document-type item
        ' stays consistent whichever checkbox changed.
        layTypDokladu.ContentVisible = BCheckEditVE.Checked Or BCheckEditPE.Checked Or BCheckEditVI.Checked Or BCheckEditPI.Checked Or BCheckEditFV.Checked Or BCheckEditFD.Checked

    End Sub

    Private Sub NastavUctovanieSkladu()

        ' The warehouse posting choice is enabled only when at least one of VE, PE, VI or PI is
        ' checked.
        BRadioGroupSklad.Enabled = BCheckEditVE.Checked Or BCheckEditPE.Checked Or BCheckEditVI.Checked Or BCheckEditPI.Checked
        layTypDokladu.ContentVisible = BCheckEditVE.Checked Or BCheckEditPE.Checked Or BCheckEditVI.Checked Or BCheckEditPI.Checked Or BCheckEditFV.Checked Or BCheckEditFD.Checked

    End Sub

    Private Sub FormGenerovanieUctDavkyFenrevel_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing


    End Sub

    ''' <summary>
    ''' When DevExpress reports a layout upgrade for the layout control, the event is passed to
    ''' LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Toggling task tickets re-runs the visibility logic because it can force the bulk-document
    ''' date to be visible.
    ''' </summary>
    Private Sub BCheckEditUkoloveListky_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditUkoloveListkyNNV.CheckedChanged
        ZmenRozsahPredkontacie(CType(BRadioGroupRozsah.EditValue, eRozsahGener), CType(BRadioGroupZaokRozdiely.EditValue, eGenerZaokRozdiely), 0, CType(BRadioGroupSklad.EditValue, eGenerSkladDoklad))
    End Sub
End Class
End Namespace
