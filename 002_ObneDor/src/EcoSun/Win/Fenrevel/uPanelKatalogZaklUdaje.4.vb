' Basic-data panel of the catalog editor; nearly every handler hands the real work to
' oEditKatalog, which owns the edited catalog, its unit of work and the window. Its central task
' is to build a child panel matching the current LokalCharakter, dock it into XtraUserControlKarta
' and relabel the surrounding layout group. ZmenOnPodlaCharakteru calls ShownCharakter, which
' rebuilds that panel, so this has to happen before the editor's own handling. The other handlers
' cover the Alt+V weight calculation, extra EAN codes, reusing an existing catalog number and
' opening the parent variant.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.UnitOfWorkEcoSun
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelKatalogZaklUdaje
    Inherits ObneDor.Fw.Win.bXtraUserControl

    Public Delegate Sub DelAktualizujHmotnost(pHmotnost As Decimal)
    Public Delegate Sub ZmenaSkupinyEventHandler(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Acts only while the weight editor is active and a Vaha object exists; setting
    ''' VyprazdnitBuffer to True tells the caller to clear its key buffer.
    ''' </summary>
    Private Sub BoloStlaceneAlt_V(ByRef VyprazdnitBuffer As Boolean)
        If Me.BTextEditHmotnost.IsEditorActive AndAlso Vaha IsNot Nothing Then
            VyprazdnitBuffer = True
            Dim frmVypocet As New VahaPresnyVypocet(oEditKatalog.AplikaciaWin, FindForm, oEditKatalog.ObjektKatalog, Vaha)
            Dim dx = frmVypocet.ShowDialog()
            ' BeginInvoke queues the update on the message loop, so the weight is written only
            ' after the current key handling has returned.
            If dx = DialogResult.OK Then Me.BeginInvoke(New DelAktualizujHmotnost(AddressOf AktualizujHmotnost), frmVypocet.Hmotnost)
        End If
    End Sub
    ''' <summary>
    ''' Reselecting the text while the editor is still active means the next keystroke replaces the
    ''' calculated weight.
    ''' </summary>
    Private Sub AktualizujHmotnost(pHmostnost As Decimal)
        Me.BTextEditHmotnost.EditValue = pHmostnost
        If Me.BTextEditHmotnost.IsEditorActive Then
            Me.BTextEditHmotnost.SelectAll()
        End If
    End Sub

    Private Sub BTextEditNazov_Validated(sender As Object, e As EventArgs) Handles BTextEditNazov.Validated
        oEditKatalog.NastavNadpisOkna()
    End Sub

    Private Sub BButtonEditEAN1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditEAN1.ButtonClick
        Dim frmV As New ObneDor.Fw.Win.frmVyberZGridu(GetType(ObneDor.EcoSun.Data.tEANKarty), DirectCast(oEditKatalog.ObjektKatalog, ObneDor.Fw.Data.XPObjectObneDor), "EANy", oEditKatalog.AplikaciaWin, "Ďalšie EAN kódy", Nothing, Nothing)
        Dim dx = frmV.ShowDialog()
    End Sub

    Private Sub BImageComboBoxEditTypKarty_Validated(sender As Object, e As EventArgs) Handles BImageComboBoxEditTypKarty.Validated
        ZmenOnPodlaCharakteru()
    End Sub

    Private Sub BButtonEditCislo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditCislo.ButtonClick
        ' Only the first button is handled; any other button index does nothing.
        Select Case e.Button.Index
            Case 0
                Dim objKatalog = oEditKatalog.VratKatalogGrid()
                ' Nothing comes back when the grid picker is closed without a choice.
                If objKatalog Is Nothing Then Exit Sub
                oEditKatalog.PriraditExistujuciKatalog(objKatalog)
        End Select
    End Sub

    Private Sub BButtonEditCislo_Validated(sender As Object, e As EventArgs) Handles BButtonEditCislo.Validated
        ' The duplicate check runs only for a new record with a non-empty number, and never in
        ' Katalog mode, which matches when button 0 is shown.
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BButtonEditCislo.EditValue) And oEditKatalog.ObjektKatalog.NovyZaznam And oEditKatalog.Charakter <> EditKatalogKarta.eCharakter.Katalog Then
            'existujuce katalogove cislo
            Dim objKatalog = oEditKatalog.VratKatalog(BButtonEditCislo.EditValue.ToString)
            If objKatalog Is Nothing Then Exit Sub
            ' If the user declines, the typed number stays on the new record.
            If Info.Yn("Karta s týmto katalógovým číslom už existuje!", "Použiť nájdenú katalógovú kartu?") Then
                oEditKatalog.PriraditExistujuciKatalog(objKatalog)
            End If
        End If
    End Sub

    Private Sub ZmenOnPodlaCharakteru()
        ShownCharakter()
        oEditKatalog.ZmenOnPodlaCharakteru()
    End Sub
    Private Sub ShownCharakter()
        oEditKatalog.ShownCharakter()

        ' Each listed case replaces PanelKartaCharakter; Karta is rejected with an exception, and
        ' any value not listed leaves the field as it was.
        Select Case oEditKatalog.LokalCharakter
            Case EditKatalogKarta.eCharakter.Katalog
                Me.PanelKartaCharakter = New uPanelEditZoznamKariet
                Dim OGrid = DirectCast(PanelKartaCharakter, uPanelEditZoznamKariet).UPanelGridKarta1
                Dim CenyNaKarte1 As New CenyNaKarte(False)
                ' The price helper is attached to the unit of work before the grid is bound to the
                ' edited object.
                DirectCast(oEditKatalog.EditUnitOfWork, UnitOfWorkEcoSun).PomocnyObjekt = CenyNaKarte1
                OGrid.DC_Postfix = "Katalog"
                OGrid.PomObjectType = GetType(tKarta)
                OGrid.BarEditItemSklad2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                OGrid.VypniNovy()
                OGrid.VymazDisabled = True
                OGrid.BarButtonItemNovaKartaZKatalogu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                ' The grid shows the SkladoveKarty collection of the edited object; new and delete
                ' are switched off above, so it is only for viewing stock cards.
                OGrid.InitAsChildEdit(oEditKatalog.EditObject, "SkladoveKarty", Nothing, oEditKatalog.AplikaciaWin, True, Nothing, True)
                ' The saved grid layout is restored after InitAsChildEdit, once the columns exist.
                OGrid.RestoreControls(OGrid.XmlNastavenieFileName)
            Case EditKatalogKarta.eCharakter.Karta
                Throw New Exception("Zlý Select Case!")
            Case EditKatalogKarta.eCharakter.Skladova
                Me.PanelKartaCharakter = New uPanelEditKartaSkladova()
            Case EditKatalogKarta.eCharakter.Neskladova
                Me.PanelKartaCharakter = New uPanelEditKartaNeskladova()
            Case EditKatalogKarta.eCharakter.Obalova
                Me.PanelKartaCharakter = New uPanelEditKartaObal()
            Case EditKatalogKarta.eCharakter.Komisna
                Me.PanelKartaCharakter = New uPanelEditKartaKomis()
        End Select
        If PanelKartaCharakter IsNot Nothing Then
            ' The panel gets the editor before it is added and docked, so its bindings are ready
            ' when it appears.
            PanelKartaCharakter.Inicializacia(oEditKatalog)
            XtraUserControlKarta.Controls.Add(PanelKartaCharakter)
            PanelKartaCharakter.Anchor = AnchorStyles.Left Or AnchorStyles.Top
            PanelKartaCharakter.Dock = DockStyle.Fill
            LayoutControlGroupCharakter.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            If oEditKatalog.LokalCharakter = EditKatalogKarta.eCharakter.Katalog Then
                LayoutControlGroupCharakter.Text = "Skladové karty na skladoch"
            Else
                ' Apart from Katalog, the group caption and image are copied from the child
                ' panel's own main group.
                LayoutControlGroupCharakter.Text = PanelKartaCharakter.LayoutControlGroupMain.Text
            End If
            LayoutControlGroupCharakter.CustomizationFormText = LayoutControlGroupCharakter.Text
            LayoutControlGroupCharakter.CaptionImage = PanelKartaCharakter.LayoutControlGroupMain.CaptionImage
            BButtonEditCislo.Properties.Buttons.Item(0).Visible = oEditKatalog.ObjektKatalog.NovyZaznam AndAlso oEditKatalog.LokalCharakter <> EditKatalogKarta.eCharakter.Katalog
        Else
            ' When no panel was created, the group is hidden and the lookup button with it.
            LayoutControlGroupCharakter.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BButtonEditCislo.Properties.Buttons.Item(0).Visible = False
        End If
        ' The window title and group design are refreshed last, after the panel and captions are
        ' in place.
        oEditKatalog.NastavNadpisOkna()
        DesignSkupinaKatalog()
    End Sub

    Private Sub oEditKatalog_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles oEditKatalog.Closing
        If Me.PanelKartaCharakter IsNot Nothing Then
        End If
    End Sub

    Public Sub ZakazKatalogPrvky()
        Me.LayoutControlGroupKatalog.Enabled = False
    End Sub

    Private Sub BLookUpEditKartaSkupina_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditKartaSkupina.EditValueChanged
        ' The group is written to the catalog only when the lookup holds a value, so clearing the
        ' lookup keeps the old group; the event below is raised either way.
        If oEditKatalog IsNot Nothing AndAlso oEditKatalog.ObjektKatalog IsNot Nothing AndAlso Fw.Data.DataSpolFun.MaHodnotu(BLookUpEditKartaSkupina.EditValue) Then
            oEditKatalog.ObjektKatalog.KartaSkupina = BLookUpEditKartaSkupina.EditValueObject
        End If
        RaiseEvent ZmenaSkupiny(sender, e)
    End Sub

    Private Sub uPanelKatalogZaklUdaje_Disposed(sender As Object, e As EventArgs)
        oEditKatalog = Nothing
        ' Releases the child panel and the weight object when they exist; DateEdit is disposed
        ' without a check.
        If Me.PanelKartaCharakter IsNot Nothing Then Me.PanelKartaCharakter.Dispose()
        Me.DateEdit.Dispose()
        If Me.Vaha IsNot Nothing Then Me.Vaha.Dispose()
    End Sub

    Private Sub BButtonEditEAN1_NacitajKatalog() Handles BButtonEditEAN1.nacitajNeulozeneEany
        ' Gives the EAN editor every code currently held in memory, including codes not yet saved.
        BButtonEditEAN1.neulozeneEany = DajNeulozeneEany(oEditKatalog.ObjektKatalog)
    End Sub
    ''' <summary>
    ''' The order is main EAN, then extra EANs, then each unit's EAN, with no removal of duplicates
    ''' or empties; a catalog with one main code, two extra codes and one unit yields four entries.
    ''' </summary>
    Private Function DajNeulozeneEany(katalog As tKatalog) As List(Of String)
        Dim vratit As New List(Of String)
        vratit.Add(katalog.EAN)
        For Each ean As tEANKarty In katalog.EANy
            vratit.Add(ean.Ean)
        Next
        For Each mjpv In katalog.VsetkyMJ
            vratit.Add(mjpv.Ean)
        Next
        Return vratit
    End Function

    Private Sub BSimpleButtonKatalog_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSumarnaKarta.Click
        ' Opens the parent variant read-only in a new catalog editor.
        Dim prm As New Fw.Win.EditDetailParametre
        prm.AplikaciaWin = Me.oEditKatalog.AplikaciaWin
        prm.EditMod = Fw.Win.EditMod.View
        ' Without a card, the catalog's parent variant is used, otherwise the card's; the method
        ' returns silently when that parent is missing.
        If oEditKatalog.ObjektKarta Is Nothing Then
            If oEditKatalog.ObjektKatalog?.VariantRodic Is Nothing Then Return
            prm.EditObject = oEditKatalog.ObjektKatalog.VariantRodic
            prm.EditObjectType = GetType(tKarta)
        Else
            If oEditKatalog.ObjektKarta?.VariantRodic Is Nothing Then Return
            prm.EditObject = oEditKatalog.ObjektKarta.VariantRodic
            prm.EditObjectType = GetType(tKatalog)
        End If
        Dim eKatalog As New EditKatalogKarta(prm)
        Dim dx = eKatalog.ShowDialog()
    End Sub
End Class
End Namespace
