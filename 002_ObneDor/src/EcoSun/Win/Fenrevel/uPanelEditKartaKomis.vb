' Binds the controls of a stock-card editor panel to the card being edited in a catalog form, and
' makes Ctrl+Enter in the PLU number field replace the typed number. Binduj runs the base binding
' first, then attaches date, text, enum and lookup editors to properties of the card. A license
' flag chooses between payment-movement lookups and analytic-account lookups. ProcessCmdKey
' catches Ctrl+Enter and delegates to BoloStlaceneCtrlEnter, which reports through a ByRef flag
' whether the key was consumed. Every member reaches the card through ObjectKarta.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelEditKartaKomis

    ''' <summary>
    ''' Re-casts FormKatalog.EditObject on every access, so the panel always works on the form's
    ''' current edit object. CType throws if that object is not a tKartaKomis.
    ''' </summary>
    Private ReadOnly Property ObjectKarta As tKartaKomis
        Get
            Return CType(FormKatalog.EditObject, tKartaKomis)
        End Get
    End Property

    Protected Overrides Sub Binduj()
        ' The base binding runs before the card-specific bindings are added.
        MyBase.Binduj()

        SpolFun.BindXpoDateEdit(BDateEditDatumZavedenia, "DatumZavedenia", ObjectKarta, ObjectKarta, System.Windows.Forms.DataSourceUpdateMode.OnValidation)

        ' With the AppJU license, the stock and acquisition editors are reused for payment-journal
        ' movements instead of accounts. The cost and revenue editors stay unbound and are hidden.
        If CType(FormKatalog.AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
            SimpleLabelItem1.Text = "Pohyb PD"
            ' The stock-account editor lists only movements whose PV is Príjem and writes the
            ' selected movement to PohybCleneniePrijem. The next binding does the same for Výdaj
            ' into PohybClenenieVydaj.
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetSkladovy, "DruhPohybu",
                                      DataSpolFun.GetView(Of tPohybCleneniePenaznyDennik)(ObjectKarta.Uow, CriteriaOperator.Parse($"{NameOf(tPohybCleneniePenaznyDennik.PV)} = ?", eJUPV.Príjem), Nothing),
                                      "PohybCleneniePrijem!", {NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), NameOf(tPohybCleneniePenaznyDennik.NazovPohybu)}, ObjectKarta, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetObstarania, "DruhPohybu",
                                      DataSpolFun.GetView(Of tPohybCleneniePenaznyDennik)(ObjectKarta.Uow, CriteriaOperator.Parse($"{NameOf(tPohybCleneniePenaznyDennik.PV)} = ?", eJUPV.Výdaj), Nothing),
                                      "PohybClenenieVydaj!", {NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), NameOf(tPohybCleneniePenaznyDennik.NazovPohybu)}, ObjectKarta, 0, -1, "EditValueObject")
            ' The captions are relabelled to match the movement meaning the editors now carry.
            LayoutControlItemUcetSkladovy.Text = "Príjem"
            LayoutControlItemUcetObstarania.Text = "Výdavok"
            LayoutControlItemUcetNakladovy.ContentVisible = False
            LayoutControlItemUcetVynosovy.ContentVisible = False
        Else
            ' Without the license, all four account editors share the same analytic-account
            ' criteria. Each editor gets its own view, and each writes to its own account
            ' property.
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetObstarania, NameOf(tUcetAnalytika.Ucet),
                                      DataSpolFun.GetView(Of tUcetAnalytika)(ObjectKarta.Uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing),
                                      $"{NameOf(tKartaKomis.UcetObstarania)}!", {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, ObjectKarta, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetSkladovy, NameOf(tUcetAnalytika.Ucet),
                                      DataSpolFun.GetView(Of tUcetAnalytika)(ObjectKarta.Uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing),
                                      $"{NameOf(tKartaKomis.UcetSkladovy)}!", {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, ObjectKarta, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetNakladovy, NameOf(tUcetAnalytika.Ucet),
                                      DataSpolFun.GetView(Of tUcetAnalytika)(ObjectKarta.Uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing),
                                      $"{NameOf(tKartaKomis.UcetNakladovy)}!", {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, ObjectKarta, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetVynosovy, NameOf(tUcetAnalytika.Ucet),
                                      DataSpolFun.GetView(Of tUcetAnalytika)(ObjectKarta.Uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing),
                                      $"{NameOf(tKartaKomis.UcetVynosovy)}!", {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, ObjectKarta, 0, -1, "EditValueObject")
        End If

        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditPLatnostKarty, GetType(ePlatnostKarty), NameOf(tKartaKomis.PlatnostKarty), ObjectKarta, False)

        SpolFun.BindXpoTextEdit(BCalcEditDoporZasoba, NameOf(tKartaKomis.DoporucZasoba), ObjectKarta, ObjectKarta, False)
        SpolFun.BindXpoTextEdit(BCalcEditSpodnyLimit, NameOf(tKartaKomis.SpodnyLimit), ObjectKarta, ObjectKarta, False)

        ' Offers only units of the card's catalog whose UplatnitNa is PríjemVýdaj, Príjem or null.
        ' Units limited to any other value are left out.
        SpolFun.BindXpoLookupView(BLookUpEditMjPV, "MJ.Kod",
                                  DataSpolFun.GetView(Of tMjPV)(ObjectKarta.Uow, CriteriaOperator.Parse("Katalog.Oid = ? And (UplatnitNa = ? Or UplatnitNa = ? Or IsNull(UplatnitNa))", ObjectKarta.Katalog.Oid, eUplatnitMJ.PríjemVýdaj, eUplatnitMJ.Príjem), Nothing),
                                  $"{NameOf(tKarta.MjPreObjednavky)}!",
                                  {"MJ.Kod"}, ObjectKarta, 0, -1, "EditValueObject")

        SpolFun.BindXpoTextEdit(BCalcEditCisloPLU, NameOf(tKartaKomis.CisloPLU), ObjectKarta, ObjectKarta, False)
        SpolFun.BindXpoTextEdit(BTextEditNazovPLU, NameOf(tKartaKomis.NazovPLU), ObjectKarta, ObjectKarta, False)

        ' One QueryHelper feeds both storage-position lookups, so the primary and secondary
        ' positions choose from the same query.
        Dim qh As New QueryHelper(CType(FormKatalog.GetQuery(Of tSkladovaPozicia)(), System.Linq.IQueryable), Nothing, "New(Oid)", "", "")
        SpolFun.BindSearchLookUpEditLinq(BLookUpEditPozVSklade, NameOf(tSkladovaPozicia.Nazov), qh, $"{NameOf(tKartaKomis.SkladovaPozicia)}!", {NameOf(tSkladovaPozicia.Nazov)}, ObjectKarta, 0, 750)
        SpolFun.BindSearchLookUpEditLinq(BLookUpEditPozVSklade2, NameOf(tSkladovaPozicia.Nazov), qh, $"{NameOf(tKartaKomis.SkladovaPozicia2)}!", {NameOf(tSkladovaPozicia.Nazov)}, ObjectKarta, 0, 750)

        ' The group lookup is bound only when the global NeviazaneTovaroveSkupiny setting and the
        ' card's warehouse Neviazany flag are both set. Otherwise its layout item is hidden.
        If CType(FormKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NeviazaneTovaroveSkupiny AndAlso ObjectKarta?.Sklad.Neviazany Then
            SpolFun.BindXpoLookupView(BLookUpEditKartaSkupina, NameOf(tKartaSkupina.KodPopis),
                                      DataSpolFun.GetView(Of tKartaSkupina)(ObjectKarta.Uow, Nothing, Nothing),
                                      $"{NameOf(tKartaKomis.KartaSkupina)}!", {"Skupina", "Nazov", "$" & NameOf(tKartaSkupina.KodPopis)}, ObjectKarta, 0, -1, "EditValueObject")
        Else
            laySkupinaN.ContentVisible = False
        End If

        ' When no order unit is chosen, the empty editor shows the catalog's default unit code as
        ' its prompt.
        If ObjectKarta.Katalog.MJ IsNot Nothing Then
            BLookUpEditMjPV.Properties.NullValuePrompt = ObjectKarta.Katalog.MJ.Kod
        End If

        ' The warehouse's CisloNazov is appended in parentheses to the existing group caption.
        LayoutControlGroupMain.Text = $"{LayoutControlGroupMain.Text} ({ObjectKarta.Sklad.CisloNazov})"
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False
        Select Case keyData
            ' The comparison is exact, so only Ctrl+Enter matches. Ctrl+Shift+Enter does not.
            Case System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter
                BoloStlaceneCtrlEnter(VyprazdnitBuffer)
        End Select

        ' When the PLU editor consumed the key, the message and keyData are cleared before the
        ' base call, so the base never handles that Enter.
        If VyprazdnitBuffer Then
            msg = Nothing
            keyData = System.Windows.Forms.Keys.None
        End If

        ProcessCmdKey = MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BoloStlaceneCtrlEnter(ByRef VyprazdnitBuffer As Boolean)
        ' The flag is reset first. If the PLU editor is not being edited, the key passes through
        ' unchanged.
        VyprazdnitBuffer = False
        If BCalcEditCisloPLU.IsEditorActive Then
            VyprazdnitBuffer = True
            ' The current value goes through Convert.ToInt32, so an empty value is passed as 0.
            ' For example, if the field holds 15, VratVolnePLU(card, 15) supplies the value that
            ' replaces it.
            BCalcEditCisloPLU.EditValue = DataSpolfunEcoSun.VratVolnePLU(ObjectKarta, Convert.ToInt32(BCalcEditCisloPLU.EditValue))
        End If
    End Sub

End Class
End Namespace
