' Part of the web-shop record edit form; it keeps the editors consistent with the chosen shop
' type, processing kind and country. Type changes preset the processing-kind combo and narrow the
' kinds that can be picked. Both the type handler and the kind handler finish by calling
' NastavTaby. Other handlers push editor values into lec, enable dependent editors, or open modal
' dialogs that work on lec or on the edited object. The BaseLinker dialogs open only when the
' global BaseLinker module setting is on.
Option Compare Text
Option Explicit On
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditWebObchod
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Each type change first re-enables the address and kind editors and restores the default set
    ''' of enabled and disabled kinds, and only then applies the type's own rules. This way,
    ''' restrictions left by the previous type do not carry over. For example, after ECO_SUN
    ''' disables Export, switching to KartazExportu gets Export back from the reset, because that
    ''' branch disables nothing.
    ''' </summary>
    Private Sub BImageComboBoxEditTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTyp.EditValueChanged
        ' The editor value goes through Integer before it is cast to the enum.
        Dim vTyp = CType(CInt(BImageComboBoxEditTyp.EditValue), tWebObchod.eTyp)
        BButtonEditKartyExpAdresar.Enabled = True
        BImageComboBoxEditDruh.Enabled = True

        BImageComboBoxEditDruh.NastavEnabledItem(CType(tWebObchod.eTypSpracovania.Export, [Enum]), CType(tWebObchod.eTypSpracovania.KazdyDeklTovarOsobitneSkladoveDoklady, [Enum]), CType(tWebObchod.eTypSpracovania.Minimalizovany, [Enum]))
        BImageComboBoxEditDruh.NastavDisabledItem(CType(tWebObchod.eTypSpracovania.AllToys, [Enum]), CType(tWebObchod.eTypSpracovania.XMLExport_C_CarVipmart, [Enum]), CType(tWebObchod.eTypSpracovania.T_elektronika, [Enum]))


        Select Case vTyp
            Case tWebObchod.eTyp.AlzaFeed
                BImageComboBoxEditDruh.EditValue = tWebObchod.eTypSpracovania.Pravidelny
                BImageComboBoxEditDruh.ReadOnly = True
                ' A new price-list collection is built on the form's EditUnitOfWork each time
                ' AlzaFeed is chosen, and it becomes the data source of the price-list lookup.
                xpCenniky = New XPCollectionSun(Of tCennik)(EditUnitOfWork)
                BLookUpEditKartyExpCennik.Properties.DataSource = xpCenniky
            Case tWebObchod.eTyp.ECO_SUN
                BImageComboBoxEditDruh.EditValue = tWebObchod.eTypSpracovania.Minimalizovany
                BImageComboBoxEditDruh.NastavDisabledItem(CType(tWebObchod.eTypSpracovania.Export, [Enum]), CType(tWebObchod.eTypSpracovania.KazdyDeklTovarOsobitneSkladoveDoklady, [Enum]))
                BImageComboBoxEditDruh.ReadOnly = True
            Case tWebObchod.eTyp.AgiliaOdberatel
                BImageComboBoxEditDruh.Enabled = False
                BButtonEditKartyExpAdresar.Enabled = False
                BButtonEditKartyExpAdresar.ReadOnly = True
                BImageComboBoxEditDruh.EditValue = tWebObchod.eTypSpracovania.KazdyDeklTovarOsobitneSkladoveDoklady
                BImageComboBoxEditDruh.NastavDisabledItem(CType(tWebObchod.eTypSpracovania.Export, [Enum]), CType(tWebObchod.eTypSpracovania.KazdyDeklTovarOsobitneSkladoveDoklady, [Enum]))
                BImageComboBoxEditDruh.ReadOnly = True
            Case tWebObchod.eTyp.ClickEshop
                BImageComboBoxEditDruh.Enabled = False
                BButtonEditKartyExpAdresar.Enabled = False
                BButtonEditKartyExpAdresar.ReadOnly = True
                BImageComboBoxEditDruh.EditValue = tWebObchod.eTypSpracovania.Minimalizovany
                BImageComboBoxEditDruh.NastavDisabledItem(CType(tWebObchod.eTypSpracovania.Export, [Enum]), CType(tWebObchod.eTypSpracovania.KazdyDeklTovarOsobitneSkladoveDoklady, [Enum]))
                BImageComboBoxEditDruh.ReadOnly = True
            Case tWebObchod.eTyp.KartazExportu
                BImageComboBoxEditDruh.EditValue = tWebObchod.eTypSpracovania.Pravidelny
                BImageComboBoxEditDruh.ReadOnly = False
            Case tWebObchod.eTyp.Excel_Katalog_Xxx
                BImageComboBoxEditDruh.EditValue = tWebObchod.eTypSpracovania.Pravidelny
                BImageComboBoxEditDruh.ReadOnly = True
            ' Both types share this branch: the address and kind editors are disabled and the kind
            ' is fixed to per-item warehouse documents.
            Case tWebObchod.eTyp.KartazExportuAgiliaDoxml, tWebObchod.eTyp.XMLUniverzalny
                BButtonEditKartyExpAdresar.Enabled = False
                BImageComboBoxEditDruh.Enabled = False
                BImageComboBoxEditDruh.EditValue = tWebObchod.eTypSpracovania.KazdyDeklTovarOsobitneSkladoveDoklady
            Case tWebObchod.eTyp.Kuryr
                BImageComboBoxEditDruh.EditValue = tWebObchod.eTypSpracovania.Pravidelny
                BImageComboBoxEditDruh.ReadOnly = True
            Case tWebObchod.eTyp.KartazExportuAgiliaCinit
                BImageComboBoxEditDruh.EditValue = tWebObchod.eTypSpracovania.Pravidelny
                BImageComboBoxEditDruh.ReadOnly = False
                BImageComboBoxEditDruh.NastavDisabledItem(CType(tWebObchod.eTypSpracovania.Export, [Enum]), CType(tWebObchod.eTypSpracovania.KazdyDeklTovarOsobitneSkladoveDoklady, [Enum]), CType(tWebObchod.eTypSpracovania.Minimalizovany, [Enum]))
                ' Minimalizovany was disabled just above; it comes back only when the shared
                ' application flag Dali is set.
                If AplikaciaData.SpolocneAppData.Dali Then BImageComboBoxEditDruh.NastavEnabledItem(CType(tWebObchod.eTypSpracovania.Minimalizovany, [Enum]))
            Case tWebObchod.eTyp.AgiliaAlza
                BImageComboBoxEditDruh.EditValue = tWebObchod.eTypSpracovania.Pravidelny
                BImageComboBoxEditDruh.ReadOnly = False
                BImageComboBoxEditDruh.NastavDisabledItem(CType(tWebObchod.eTypSpracovania.Export, [Enum]), CType(tWebObchod.eTypSpracovania.KazdyDeklTovarOsobitneSkladoveDoklady, [Enum]))
                ' The enable call comes after the disable call, so for this type
                ' XMLExport_C_CarVipmart stays selectable although the reset made it unavailable.
                BImageComboBoxEditDruh.NastavEnabledItem(CType(tWebObchod.eTypSpracovania.XMLExport_C_CarVipmart, [Enum]))
            Case tWebObchod.eTyp.Vysporiadany_pohlad
                BImageComboBoxEditDruh.EditValue = tWebObchod.eTypSpracovania.Pravidelny
                BImageComboBoxEditDruh.ReadOnly = False
                BImageComboBoxEditDruh.NastavDisabledItem(CType(tWebObchod.eTypSpracovania.KazdyDeklTovarOsobitneSkladoveDoklady, [Enum]))
            Case tWebObchod.eTyp.BASE_Duplikovat
                BImageComboBoxEditDruh.EditValue = tWebObchod.eTypSpracovania.AllToys
                BImageComboBoxEditDruh.ReadOnly = False
                BImageComboBoxEditDruh.NastavDisabledItem(CType(tWebObchod.eTypSpracovania.Export, [Enum]), CType(tWebObchod.eTypSpracovania.KazdyDeklTovarOsobitneSkladoveDoklady, [Enum]), CType(tWebObchod.eTypSpracovania.Pravidelny, [Enum]))
                ' AllToys is preset as the value and re-enabled here, since the reset at the top
                ' disabled it.
                BImageComboBoxEditDruh.NastavEnabledItem(CType(tWebObchod.eTypSpracovania.AllToys, [Enum]))
            Case tWebObchod.eTyp.ANDROMEDA_ALZA_EU
                BImageComboBoxEditDruh.EditValue = tWebObchod.eTypSpracovania.Minimalizovany
                ' This type gets the most restrictive list: Pravidelny, Export, T_elektronika and
                ' the per-item kind are all blocked, leaving Minimalizovany as the preset.
                BImageComboBoxEditDruh.NastavDisabledItem(CType(tWebObchod.eTypSpracovania.Pravidelny, [Enum]), CType(tWebObchod.eTypSpracovania.Export, [Enum]), CType(tWebObchod.eTypSpracovania.T_elektronika, [Enum]), CType(tWebObchod.eTypSpracovania.KazdyDeklTovarOsobitneSkladoveDoklady, [Enum]))
        End Select

        ' Tabs are refreshed here as well, because a type change can alter which editors are
        ' available even when the kind value stays the same.
        NastavTaby()
    End Sub

    ''' <summary>
    ''' Any change of the processing kind, whether typed by the user or preset by the type handler,
    ''' re-runs the tab setup.
    ''' </summary>
    Private Sub BImageComboBoxEditDruh_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditDruh.EditValueChanged

        NastavTaby()
    End Sub


    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' The "also discounts" option only makes sense together with customer prices, so it is usable
    ''' only while that box is checked.
    ''' </summary>
    Private Sub BCheckEditKartyExpOdberatelskeCeny_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKartyExpOdberatelskeCeny.EditValueChanged
        Me.BCheckEditKartyExpOdberatelskeCenyAjZlavy.Enabled = Me.BCheckEditKartyExpOdberatelskeCeny.Checked
    End Sub


    Private Sub BCheckedComboBoxEditKartyExpSklady_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditKartyExpSklady.EditValueChanged
        NastavAlzaFeed()
    End Sub

    ''' <summary>
    ''' Does anything only for AlzaFeed shops. When the warehouse selection has a value, the
    ''' price-list lookup is switched off and the price-kind combo on. With no warehouse selected,
    ''' it is the other way round, so exactly one of the two is ever usable.
    ''' </summary>
    Private Sub NastavAlzaFeed()

        If lec.Typ = tWebObchod.eTyp.AlzaFeed Then
            'kontrola ze ak je jeden vybraty sklad, povolim prepinac a vypol ceniky
            If DataSpolFun.MaHodnotu(Me.BCheckedComboBoxEditKartyExpSklady.EditValue) Then
                Me.BLookUpEditKartyExpCennik.Enabled = False
                Me.BImageComboBoxEditKartyExpCena.Enabled = True
            Else
                Me.BLookUpEditKartyExpCennik.Enabled = True
                Me.BImageComboBoxEditKartyExpCena.Enabled = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' The discount card picker is limited to non-stock cards whose Sklad.Cislo equals
    ''' lec.ObjImpSklad, and it shows Katalog.Cislo. The filter reads the value held in lec, not the
    ''' editor's own value.
    ''' </summary>
    Private Sub BLookUpEditObjImpSklad_Validated(sender As System.Object, e As System.EventArgs) Handles BLookUpEditObjImpSklad.Validated
        Me.BButtonEditKCisloPreZlavu.SetParams(GetType(tKartaNeskladova), "Katalog.Cislo", CriteriaOperator.Parse("Sklad.Cislo=?", lec.ObjImpSklad))
    End Sub


    Private Sub btnExportovaneTagy_Click(sender As Object, e As EventArgs) Handles btnExportovaneTagy.Click
        Dim vInfo As List(Of tWebObchodExportovanyTag)
        ' Tags are loaded for lec with True as the second argument.
        vInfo = tWebObchodExportovanyTag.DajProperties(lec, True)
        ' Descending order on PouzivaSa puts tags in use (True) before unused ones; within each
        ' group the tags are sorted by name.
        Dim mInfo = vInfo.OrderByDescending(Function(p) p.PouzivaSa).ThenBy(Function(p) p.Nazov)
        Dim vPozicia As String
        ' The checkbox chooses which description member the dialog displays for each tag: the long
        ' one or the short one.
        If BCheckEditExportovanymTagomZobrazitPopis.Checked Then
            vPozicia = "DlhyPopis"
        Else
            vPozicia = "KratkyPopis"
        End If

        Dim vCaption As String = "Exportovat"


        Info.ShowBCheckedListBoxControlAsDialog(
               "Exportované tagy (áno/nie hovorí, či sa tag pri exporte vypĺňa)",
               mInfo,
               vPozicia,
               vCaption)
    End Sub

    ''' <summary>
    ''' The event args are treated as DevExpress ChangingEventArgs so the old and new values can be
    ''' compared; when they are the same object, nothing is done.
    ''' </summary>
    Private Sub BRadioGroupObjKrajina_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupObjKrajina.EditValueChanged
        If e IsNot Nothing Then
            Dim event1 = DirectCast(e, DevExpress.XtraEditors.Controls.ChangingEventArgs)
            If event1.NewValue Is event1.OldValue Then
                Return
            End If

            Dim krajina = event1.NewValue.ToString
            ' The new country is written to lec before the layout items are adjusted.
            lec.ObjKrajina = krajina
            ' Despite its name, the helper sets Enabled on each layout item, not visibility. Null
            ' entries in the arrays are skipped.
            Dim setItemsVisible = Sub(items As bLayoutControlItem(),
                                       bool As Boolean)
                                      For Each vItem In items
                                          If vItem IsNot Nothing Then
                                              vItem.Enabled = bool
                                          End If
                                      Next
                                  End Sub


            ' "SK" enables only the SK document-type items and "EU" only the EU ones; any other
            ' value enables both groups.
            Select Case krajina
                Case "SK"
                    setItemsVisible(prvkyObjTypyDoklSk, True)
                    setItemsVisible(prvkyObjTypyDoklEu, False)
                Case "EU"
                    setItemsVisible(prvkyObjTypyDoklEu, True)
                    setItemsVisible(prvkyObjTypyDoklSk, False)
                Case Else
                    setItemsVisible(prvkyObjTypyDoklSk, True)
                    setItemsVisible(prvkyObjTypyDoklEu, True)
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Opens the login dialog modally for the edited shop object. After it closes,
    ''' ClickEshopIdProjektu is read back into the button text, so any value set on vEshop during
    ''' the dialog shows up straight away.
    ''' </summary>
    Private Sub BButtonEdit1_Click(sender As Object, e As EventArgs) Handles BButtonEditParametreClickEshop.Click

        Dim vEshop As tWebObchod = CType(Me.EditObject, tWebObchod)

        Dim fmLogin As New FormLogin(Me.AWE, vEshop)

        fmLogin.ShowDialog()

        Me.BButtonEditParametreClickEshop.Text = vEshop.ClickEshopIdProjektu

    End Sub

    ''' <summary>
    ''' The ClickEshop parameters button and the content of BLayoutControlItem2 are shown and
    ''' enabled only while the selected type is ClickEshop, and hidden for every other type.
    ''' </summary>
    Private Sub BImageComboBoxEditTyp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTyp.SelectedIndexChanged
        If Me.BImageComboBoxEditTyp.EditValue = tWebObchod.eTyp.ClickEshop Then
            Me.BButtonEditParametreClickEshop.Enabled = True
            Me.BLayoutControlItem2.ContentVisible = True
        Else
            Me.BButtonEditParametreClickEshop.Enabled = False
            Me.BLayoutControlItem2.ContentVisible = False
        End If
    End Sub

    Private Sub BSimpleButtonNastavenieExportu_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNastavenieExportu.Click

        ' The click does nothing unless the global BaseLinker module setting is on; otherwise it
        ' opens the text-field selection for lec modally.
        If ADE.Nastavenia.Global.FenrevelModulyBaseLinker Then
            Dim vForm As New VyberTextPoliBaseLinker(AWE, lec)
            vForm.ShowDialog()
        End If

    End Sub

    Private Sub BSimpleButtonNastavCenyBase_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNastavCenyBase.Click
        ' The same global setting gates the price-target selection dialog, which also works on
        ' lec.
        If ADE.Nastavenia.Global.FenrevelModulyBaseLinker Then
            Dim vForm As New VyberCienBaseLinker(AWE, lec)
            vForm.ShowDialog()
        End If
    End Sub


    Private Sub BImageComboBoxEditExportovanieKategorie_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditExportovanieKategorie.EditValueChanged
        ' A cleared editor (Nothing or DBNull) is ignored, so lec keeps its previous
        ' category-export setting.
        If BImageComboBoxEditExportovanieKategorie.EditValue Is Nothing OrElse IsDBNull(BImageComboBoxEditExportovanieKategorie.EditValue) Then
            Return
        End If
        lec.ObjExportovanieKategorie = CType(BImageComboBoxEditExportovanieKategorie.EditValue, tWebObchod.eExportovanieKategorie)
        ' Ends the pending edit of the current item of EditCollection in the form's
        ' BindingContext, so the value just written to lec is committed through the binding.
        CType(Me, System.Windows.Forms.ContainerControl).BindingContext(EditCollection).EndCurrentEdit()
        Return
    End Sub

    Public Delegate Sub InvokeDelegateCesta(Cesta As String)

End Class

End Namespace
