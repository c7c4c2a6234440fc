' Binds the editors of a packaging card panel to the card being edited in the catalog form, and
' handles two user actions. Binduj runs the base binding first. It then picks the lookups based on
' the AppJU license flag, binds storage positions, flags and PLU fields, binds the card group only
' under a condition, and finally appends the warehouse name to the main group caption.
' ProcessCmdKey catches Ctrl+Enter so that, while the PLU editor is active, a free PLU is filled
' in and the keystroke is swallowed. Toggling the related-cards check box asks the catalog form to
' change card types.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Public Class uPanelEditKartaObal

    ''' <summary>
    ''' Casts FormKatalog.EditObject on every access, so each binding below reads the current edit
    ''' object; an object of another type makes CType throw InvalidCastException.
    ''' </summary>
    Private ReadOnly Property ObjectKarta() As ObneDor.EcoSun.Data.tKartaObal
        Get
            Return CType(FormKatalog.EditObject, EcoSun.Data.tKartaObal)
        End Get
    End Property

    Protected Overrides Sub Binduj()
        MyBase.Binduj()

        SpolFun.BindXpoDateEdit(BDateEditDatumZavedenia, NameOf(tKarta.DatumZavedenia), ObjectKarta, ObjectKarta)

        '#############################################################
        'analytika na základe aplikácie
        '#############################################################
        If CType(FormKatalog.AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Licencie.AppJU Then
            SimpleLabelItem1.Text = "Pohyb PD"
            ' With AppJU on, the Skladovy and Obstarania editors are reused for
            ' tPohybCleneniePenaznyDennik rows filtered by PV: Príjem rows feed
            ' PohybCleneniePrijem, Výdaj rows feed PohybClenenieVydaj. The Nakladovy and Vynosovy
            ' rows are hidden rather than bound.
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetSkladovy, NameOf(EcoSun.Data.tPohybCleneniePenaznyDennik.DruhPohybu), DataSpolFun.GetView(Of EcoSun.Data.tPohybCleneniePenaznyDennik)(ObjectKarta.Uow, CriteriaOperator.Parse(NameOf(EcoSun.Data.tPohybCleneniePenaznyDennik.PV) + " = ?", EcoSun.Data.eJUPV.Príjem)), "PohybCleneniePrijem!", {NameOf(EcoSun.Data.tPohybCleneniePenaznyDennik.DruhPohybu), NameOf(EcoSun.Data.tPohybCleneniePenaznyDennik.NazovPohybu)}, ObjectKarta)
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetObstarania, NameOf(EcoSun.Data.tPohybCleneniePenaznyDennik.DruhPohybu), DataSpolFun.GetView(Of EcoSun.Data.tPohybCleneniePenaznyDennik)(ObjectKarta.Uow, CriteriaOperator.Parse(NameOf(EcoSun.Data.tPohybCleneniePenaznyDennik.PV) + " = ?", EcoSun.Data.eJUPV.Výdaj)), "PohybClenenieVydaj!", {NameOf(EcoSun.Data.tPohybCleneniePenaznyDennik.DruhPohybu), NameOf(EcoSun.Data.tPohybCleneniePenaznyDennik.NazovPohybu)}, ObjectKarta)
            LayoutControlItemUcetSkladovy.Text = "Príjem"
            LayoutControlItemUcetObstarania.Text = "Výdavok"
            LayoutControlItemUcetNakladovy.ContentVisible = False
            LayoutControlItemUcetVynosovy.ContentVisible = False
        Else
            ' Without AppJU, all four account editors use the same DajCriteriaAnalytUcet filter on
            ' tUcetAnalytika and differ only in the card property they write to.
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetObstarania, NameOf(EcoSun.Data.tUcetAnalytika.Ucet), DataSpolFun.GetView(Of tUcetAnalytika)(ObjectKarta.Uow, DataSpolfunSelneRix.DajCriteriaAnalytUcet), NameOf(EcoSun.Data.tKartaObal.UcetObstarania) + "!", {NameOf(EcoSun.Data.tUcetAnalytika.Ucet), NameOf(EcoSun.Data.tUcetAnalytika.Nazov)}, ObjectKarta)
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetSkladovy, NameOf(EcoSun.Data.tUcetAnalytika.Ucet), DataSpolFun.GetView(Of tUcetAnalytika)(ObjectKarta.Uow, DataSpolfunSelneRix.DajCriteriaAnalytUcet), NameOf(EcoSun.Data.tKartaObal.UcetSkladovy) + "!", {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, ObjectKarta)
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetNakladovy, NameOf(tUcetAnalytika.Ucet), DataSpolFun.GetView(Of tUcetAnalytika)(ObjectKarta.Uow, DataSpolfunSelneRix.DajCriteriaAnalytUcet), NameOf(EcoSun.Data.tKartaObal.UcetNakladovy) + "!", {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, ObjectKarta)
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetVynosovy, NameOf(tUcetAnalytika.Ucet), DataSpolFun.GetView(Of tUcetAnalytika)(ObjectKarta.Uow, DataSpolfunSelneRix.DajCriteriaAnalytUcet), NameOf(EcoSun.Data.tKartaObal.UcetVynosovy) + "!", {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, ObjectKarta)
        End If

        '#############################################################
        'pozicia v sklade
        '#############################################################
        Dim neloaded As New ObneDor.Fw.Data.QueryHelper(FormKatalog.GetQuery(Of EcoSun.Data.tSkladovaPozicia)(), Nothing, $"New({NameOf(EcoSun.Data.tSkladovaPozicia.Oid)})")
        ' One QueryHelper instance serves both position editors, so they offer the same
        ' tSkladovaPozicia list, projected to Oid; only the target property differs,
        ' SkladovaPozicia versus SkladovaPozicia2.
        SpolFun.BindSearchLookUpEditLinq(BLookUpEditPozVSklade, NameOf(EcoSun.Data.tSkladovaPozicia.Nazov), neloaded, NameOf(EcoSun.Data.tKartaObal.SkladovaPozicia) & "!", {NameOf(EcoSun.Data.tSkladovaPozicia.Nazov)}, ObjectKarta)
        SpolFun.BindSearchLookUpEditLinq(BLookUpEditPozVSklade2, NameOf(EcoSun.Data.tSkladovaPozicia.Nazov), neloaded, NameOf(EcoSun.Data.tKartaObal.SkladovaPozicia2) & "!", {NameOf(EcoSun.Data.tSkladovaPozicia.Nazov)}, ObjectKarta)

        '#############################################################
        ' vratny obal
        '#############################################################
        SpolFun.BindXpoCheckEdit(BCheckEditVratnyObal, NameOf(EcoSun.Data.tKartaObal.FiscalVratnyObal), ObjectKarta)

        '#############################################################
        ' obsahuje suvisiace karty
        '#############################################################
        SpolFun.BindXpoCheckEdit(BCheckEditSuvisiace, NameOf(EcoSun.Data.tKartaObal.ObsahujeSuvisiace), ObjectKarta)

        '#############################################################
        ' obsahuje PLU a jeho nazov
        '#############################################################
        SpolFun.BindXpoTextEdit(BCalcEditCisloPLU, NameOf(EcoSun.Data.tKartaObal.CisloPLU), ObjectKarta, ObjectKarta, bolReadOnly:=False)
        SpolFun.BindXpoTextEdit(BTextEditNazovPLU, NameOf(EcoSun.Data.tKartaObal.NazovPLU), ObjectKarta, ObjectKarta, bolReadOnly:=False)

        '#############################################################
        ' skupina kartz
        '#############################################################

        If (CType(FormKatalog.AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.NeviazaneTovaroveSkupiny) AndAlso ObjectKarta?.Sklad.Neviazany Then
            ' The group lookup is bound only when the global NeviazaneTovaroveSkupiny setting is
            ' on and the card's warehouse is Neviazany. If ObjectKarta is Nothing, the
            ' null-conditional yields Nothing, which the If treats as False. The "$" prefix on
            ' KodPopis is passed as it stands to the display column list.
            SpolFun.BindXpoLookupView(BLookUpEditKartaSkupina, NameOf(tKartaSkupina.KodPopis), DataSpolFun.GetView(Of tKartaSkupina)(ObjectKarta.Uow), NameOf(tKarta.KartaSkupina) + "!", {NameOf(tKartaSkupina.Skupina), NameOf(tKartaSkupina.Nazov), "$" & NameOf(tKartaSkupina.KodPopis)}, ObjectKarta)
        Else
            ' When the condition fails, the group row is hidden and KartaSkupina gets no editor on
            ' this panel.
            laySkupinaN.ContentVisible = False
        End If

        ' Appends to whatever caption is already set, e.g. caption "Karta" with CisloNazov "01
        ' Hlavny" becomes "Karta (01 Hlavny)"; each run of Binduj adds another suffix.
        LayoutControlGroupMain.Text = $"{LayoutControlGroupMain.Text} ({ObjectKarta.Sklad.CisloNazov})"

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean

        'Katalog volá PUK. Nemenit zmysel Processe

        Dim VyprazdnitBuffer = False

        ' Only the exact combination Ctrl+Enter is examined; all other keys reach the base handler
        ' unchanged.
        Select Case keyData
            Case Keys.Control Or Keys.Enter
                BoloStlaceneCtrlEnter(VyprazdnitBuffer)
        End Select

        ' After Ctrl+Enter is handled, the message and key are cleared so the base class sees
        ' Keys.None and does not act on Ctrl+Enter as well. The base is still called and its
        ' result returned.
        If VyprazdnitBuffer Then
            msg = Nothing
            keyData = Keys.None
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    Private Sub BoloStlaceneCtrlEnter(ByRef VyprazdnitBuffer As Boolean)
        'Katalog volá PUK. Nemenit zmysel Process
        VyprazdnitBuffer = False

        ' Ctrl+Enter does something only while the PLU number editor is in edit mode; otherwise
        ' the flag stays False and the key passes through.
        If BCalcEditCisloPLU.IsEditorActive Then
            VyprazdnitBuffer = True
            ' The typed value goes through Convert.ToInt32 (Nothing becomes 0, non-numeric text
            ' throws) and, together with the card, into VratVolnePLU; the returned number replaces
            ' the editor value.
            BCalcEditCisloPLU.EditValue = DataSpolfunSelneRix.VratVolnePLU(ObjectKarta, Convert.ToInt32(BCalcEditCisloPLU.EditValue))
        End If

    End Sub

    Private Sub BCheckEditSuvisiace_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditSuvisiace.EditValueChanged
        ' Every change of the check box value calls menimTypKart on the catalog form.
        FormKatalog.menimTypKart()
    End Sub

End Class
End Namespace
