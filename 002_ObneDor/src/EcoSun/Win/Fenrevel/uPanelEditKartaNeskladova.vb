' Binds a non-stock card edit panel to the object the catalog form is editing and keeps some
' editors in step with the card's type. Binduj reads ObjectKarta from FormKatalog.EditObject, so
' the form must set that object before binding runs. Binduj binds every editor and hides or trims
' items based on licence, module visibility and global settings. When the card type or the
' related-items check box changes, the handlers adjust the layout and call
' FormKatalog.menimTypKart. Pressing Ctrl+Enter in the PLU editor replaces its number with a value
' from VratVolnePLU and swallows the keystroke. Option Compare Text makes string comparisons in
' this file case-insensitive.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class uPanelEditKartaNeskladova
    ''' <summary>
    ''' Casts FormKatalog.EditObject again on every access and caches nothing, so it always follows
    ''' the form's current object; DirectCast throws if that object is another type.
    ''' </summary>
    Private ReadOnly Property ObjectKarta() As tKartaNeskladova
        Get
            Return DirectCast(FormKatalog.EditObject, tKartaNeskladova)
        End Get
    End Property

    Protected Overrides Sub Binduj()
        ' Base bindings run first, then this panel's own controls.
        MyBase.Binduj()

        SpolFun.BindXpoCheckEdit(BCheckEditJeON, "JeON", ObjectKarta)
        SpolFun.BindXpoDateEdit(BDateEditDatumZavedenia, "DatumZavedenia", ObjectKarta, ObjectKarta)

        ' The same two lookup editors serve two different models. With the AppJU licence they are
        ' relabelled and bound to cash-journal movement classifications (PohybCleneniePrijem /
        ' PohybClenenieVydaj). Otherwise they are bound to analytic accounts (UcetNeskladovy /
        ' UcetVynosovy).
        If DirectCast(FormKatalog.AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
            LayoutControlItemUcetAnalyticky.Text = "Príjem"
            BLayoutControlItemUcetVynosovy.Text = "Výdavok"
            SimpleLabelItem1.Text = "Pohyb PD"
            ' The view is filtered by the parsed criterion "PV = ?", whose parameter is
            ' eJUPV.Príjem; the next line uses eJUPV.Výdaj for the expense side.
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetAnalytickyNeskladovyPrijem, "DruhPohybu", DataSpolFun.GetView(Of tPohybCleneniePenaznyDennik)(ObjectKarta.Uow, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tPohybCleneniePenaznyDennik.PV)), eJUPV.Príjem)), NameOf(ObjectKarta.PohybCleneniePrijem), New String() {NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), NameOf(tPohybCleneniePenaznyDennik.NazovPohybu)}, ObjectKarta, 0, -1, NameOf(BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.EditValueObject))
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetAnalytickyVynosovy, "DruhPohybu", DataSpolFun.GetView(Of tPohybCleneniePenaznyDennik)(ObjectKarta.Uow, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tPohybCleneniePenaznyDennik.PV)), eJUPV.Výdaj), Nothing), NameOf(ObjectKarta.PohybClenenieVydaj), New String() {NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), NameOf(tPohybCleneniePenaznyDennik.NazovPohybu)}, ObjectKarta, 0, -1, NameOf(BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.EditValueObject))

        Else
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetAnalytickyNeskladovyPrijem, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(ObjectKarta.Uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), NameOf(ObjectKarta.UcetNeskladovy), New String() {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, ObjectKarta, 0, -1, NameOf(BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.EditValueObject))
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetAnalytickyVynosovy, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(ObjectKarta.Uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), NameOf(ObjectKarta.UcetVynosovy), New String() {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, ObjectKarta, 0, -1, NameOf(BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.EditValueObject))
        End If

        SpolFun.BindXpoLookupView(BLookUpEditXpcHS, "Cislo", DataSpolFun.GetView(Of tHS)(ObjectKarta.Uow), NameOf(ObjectKarta.HS), New String() {NameOf(tHS.Cislo), NameOf(tHS.Nazov)}, ObjectKarta, 0, -1, NameOf(BLookUpEditXpcHS.EditValueObject))

        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditKartaTyp, GetType(eTypKarty), NameOf(tKartaNeskladova.Typ), ObjectKarta, False)

        SpolFun.BindXpoTextEdit(BCalcEditCisloPLU, "CisloPLU", ObjectKarta, ObjectKarta)
        SpolFun.BindXpoTextEdit(BTextEditNazovPLU, "NazovPLU", ObjectKarta, ObjectKarta)

        ' Removes card types this panel does not offer. VyrobnaNorma stays only if the production
        ' module is visible (next check).
        BImageComboBoxEditKartaTyp.OdstranItem(eTypKarty.PolotovarVyroby, eTypKarty.Skladovy, eTypKarty.TechnologickeFrakcie, eTypKarty.VyrobaSluzbaCinnost, eTypKarty.KontaktnePodstatneMeno)

        If DirectCast(FormKatalog.AplikaciaData, AplikaciaDataEcosun).DajViditelnost("FenrevelModulyVyroba") = False Then
            BImageComboBoxEditKartaTyp.OdstranItem(eTypKarty.VyrobnaNorma)
        End If


        ' Only hides the related-items content; the check box is still bound just below.
        If CType(FormKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.Suvisiace = False Then
            BLayoutControlItemSuvisiace.ContentVisible = False
        End If
        SpolFun.BindXpoCheckEdit(BCheckEditSuvisiace, "ObsahujeSuvisiace", ObjectKarta)
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxVypSadyCeny, GetType(eVypocetCenySady), NameOf(tKartaNeskladova.VypocetCenySady), ObjectKarta, False)

        ' The product-group lookup is bound only when the global setting allows unbound groups and
        ' the card's warehouse is unbound. In every other case the group item is hidden and the
        ' editor is left unbound.
        If DirectCast(FormKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NeviazaneTovaroveSkupiny = True AndAlso ObjectKarta?.Sklad.Neviazany = True Then
            SpolFun.BindXpoLookupView(BLookUpEditKartaSkupina, NameOf(tKartaSkupina.KodPopis), DataSpolFun.GetView(Of tKartaSkupina)(ObjectKarta.Uow), NameOf(ObjectKarta.KartaSkupina), New String() {NameOf(tKartaSkupina.Skupina), NameOf(tKartaSkupina.Nazov), "$" & NameOf(tKartaSkupina.KodPopis)}, ObjectKarta, 0, -1, NameOf(BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.EditValueObject))
        Else
            laySkupinaN.ContentVisible = False
        End If

        ' One query source feeds both warehouse-position lookups, which bind to SkladovaPozicia
        ' and SkladovaPozicia2.
        Dim dataSource = New QueryHelper(FormKatalog.GetQuery(Of tSkladovaPozicia)(), Nothing, "New(Oid)", "", "")
        SpolFun.BindSearchLookUpEditLinq(BLookUpEditPozVSklade, NameOf(tSkladovaPozicia.Nazov),
                                          dataSource,
                                          NameOf(ObjectKarta.SkladovaPozicia), New String() {NameOf(tSkladovaPozicia.Nazov)}, ObjectKarta, 0, 750)
        SpolFun.BindSearchLookUpEditLinq(BLookUpEditPozVSklade2, NameOf(tSkladovaPozicia.Nazov),
                                          dataSource,
                                         NameOf(ObjectKarta.SkladovaPozicia2), New String() {NameOf(tSkladovaPozicia.Nazov)}, ObjectKarta, 0, 750)

        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditPLatnostKarty, GetType(ePlatnostKarty), NameOf(tKartaNeskladova.PlatnostKarty), ObjectKarta, False)
        ' Nezavedena is bound as a valid value but cannot be picked from the list.
        BImageComboBoxEditPLatnostKarty.OdstranItem(ePlatnostKarty.Nezavedena)
        ' Appends the warehouse number and name in parentheses to the main group caption.
        LayoutControlGroupMain.Text += $" ({ObjectKarta?.Sklad.CisloNazov})"

    End Sub



    ''' <summary>
    ''' Acts only when the editor holds a value, and writes it straight to the card. VyrobnaNorma
    ''' shows the two layout items, forces ObsahujeSuvisiace to False and locks its check box. Any
    ''' other type hides those items, clears the first position editor and unlocks the check box.
    ''' Either way, the form is then told through menimTypKart.
    ''' </summary>
    Private Sub BImageComboBoxEditKartaTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditKartaTyp.EditValueChanged
        If DataSpolFun.MaHodnotu(BImageComboBoxEditKartaTyp.EditValue) Then
            ObjectKarta.Typ = CType(BImageComboBoxEditKartaTyp.EditValue, eTypKarty)
            If ObjectKarta.Typ <> eTypKarty.VyrobnaNorma Then
                LayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                laySkladovaPozicia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLookUpEditPozVSklade.EditValue = Nothing
                BCheckEditSuvisiace.Enabled = True
            Else
                LayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                laySkladovaPozicia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ObjectKarta.ObsahujeSuvisiace = False
                BCheckEditSuvisiace.Enabled = False
            End If
            FormKatalog.menimTypKart()
        End If
    End Sub

    ''' <summary>
    ''' Toggling related items also changes what the form shows for the card type, so it gets the
    ''' same notification.
    ''' </summary>
    Private Sub BCheckEditSuvisiace_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditSuvisiace.EditValueChanged
        FormKatalog.menimTypKart()
    End Sub

    ''' <summary>
    ''' Only Ctrl+Enter is intercepted. If the helper consumed it, msg and keyData are reset to
    ''' defaults (Keys.None) before the base call, so the base class receives no keystroke.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False

        Select Case keyData
            Case Keys.Control Or Keys.Enter
                BoloStlaceneCtrlEnter(VyprazdnitBuffer)
        End Select

        If VyprazdnitBuffer = True Then
            msg = Nothing
            keyData = Nothing
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' Funkciu pouzit v ProcessCmdKey
    ''' </summary>
    Private Sub BoloStlaceneCtrlEnter(ByRef VyprazdnitBuffer As Boolean)
        ' Acts only while the PLU editor is in edit mode; otherwise the flag stays False and
        ' Ctrl+Enter passes through. An empty value converts to 0 before VratVolnePLU picks the
        ' number.
        VyprazdnitBuffer = False
        If BCalcEditCisloPLU.IsEditorActive Then
            VyprazdnitBuffer = True
            BCalcEditCisloPLU.EditValue = DataSpolfunEcoSun.VratVolnePLU(ObjectKarta, Convert.ToInt32(BCalcEditCisloPLU.EditValue))
            Return
        End If
    End Sub

    ''' <summary>
    ''' When the saved layout's version differs from the control's current LayoutVersion, the saved
    ''' customisation is discarded and the designer default is restored.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        Dim BLayoutControl1 As bLayoutControl = DirectCast(sender, bLayoutControl)
        If e.PreviousVersion <> BLayoutControl1.LayoutVersion Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

End Class
End Namespace
