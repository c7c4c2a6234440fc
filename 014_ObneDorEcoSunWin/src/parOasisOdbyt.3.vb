' Binds the editors of this settings panel to a global settings object, and one combo to a
' user-level one, then keeps dependent layout items in step with the check boxes that govern them.
' The Load handler adds every binding first and then runs the sync helpers once, so the initial
' layout matches the stored values. The CheckedChanged handlers rerun the same helpers on each
' toggle, and the spin-edit handlers keep each minimum no greater than its maximum. A licence
' check at the end of loading hides credit-related and other items for the Mini licence.
Option Compare Text

Imports DevExpress.Xpo
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win


Partial Public Class parOasisOdbyt
    Inherits _parEcoSun

    ''' <summary>
    ''' All setup is skipped in design mode. The bindings must exist before the sync helpers run,
    ''' because those helpers read each check box's Checked value, and that value is only loaded
    ''' from the settings object through its binding.
    ''' </summary>
    Private Sub parOasisVydaj_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then


            ' Bindings without an explicit update mode use the default OnValidation mode, so the
            ' settings object receives the value when the editor validates, not on every
            ' keystroke.
            bCalcEditSplatnost.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "Splatnost", True))
            SetParams(BImageComboBoxEditVydajZaCenu, NastaveniaOasisGlobal, "VydavatZaCenu", GetType(eAkaCenaTyp))
            ' Requires the hosting form to be a ParametreBase, because CType throws if it is
            ' another type; the form's EditObject becomes the global settings object.
            CType(MyBase.Parent.FindForm(), ParametreBase).EditObject = NastaveniaOasisGlobal
            BCheckZlavaGenrPolozkou.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.ZlavuGenerNovouPolozkou), True))
            BCheckZlavuUplatzNeskladPoloz.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.ZlavuUplatZNeskladPoloziek), True))
            BCheckEditZlavuUplatnitObalK.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.ZlavuUplatnitObalK), True))
            bCheckEditZlavaMnozstevnaKarta.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.MnozstevnaZlavaNaPolozku), True))
            BCheckEditTovarOdberZlava.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.TovarovoOdberatelNaPolozku), True))
            ' OnPropertyChanged pushes the value into the settings object as soon as the box is
            ' toggled. The same applies to the customer-discount box and the rule boxes further
            ' down.
            BCheckObratZlavaJednor.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.ObratovaZlavaNaDoklad), True, DataSourceUpdateMode.OnPropertyChanged))
            BCheckEditUplatnovatZlavyNaIndCennik.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.UplatDoklZlavuNaIndCennik), True))
            BCheckEditUplatTOZNaIndCennik.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.UplatTOZNaIndCennik), True))
            ' The lookup queries tZlavaObratova through the settings object's session, which must
            ' be a UnitOfWorkEcoSun for the cast to succeed.
            SpolFun.BindXpoLookupBaseLinq(BLookUpKodObratZlavaJednor, "Nazov", New XPQuery(Of tZlavaObratova)(CType(NastaveniaOasisGlobal.Session, UnitOfWorkEcoSun)), Nothing, "ObratovaZlavaId!", New String() {"Nazov"}, NastaveniaOasisGlobal, 0)

            BCheckEditNedovolitViacZliav.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.NedovolitViacDokladovychZliav), True))


            BCheckIndZlavaPolozka.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.IndividZlavaNaPolozku), True))
            BSpinEditIndZlavaPolMin.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.IndividZlavaNaPolozkuHodnota), True))
            BSpinEditIndZlavaPolMax.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.IndividZlavaNaPolozkuMax), True))
            BCheckEditIndividZlavyEditPol.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.IndividZlavaNaPolozkuEditPol), True))
            BCheckIndZlavaDoklad.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.IndividZlavaNaDoklad), True))
            BSpinEditIndZlavaDokMin.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.IndividZlavaNaDokladHodnota), True))
            BSpinEditIndZlavaDokMax.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.IndividZlavaNaDokladMax), True))

            BCheckEditOdbZlava.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.OdberatelskaZlavaNaDoklad), True, DataSourceUpdateMode.OnPropertyChanged))

            SetParams(BImageComboBoxEditOdbZlv, NastaveniaOasisGlobal, "UplatnenieOdbZlavy", GetType(eUplatnenieOdberZlavy))

            ' Unlike its neighbours, this combo writes to the user-level settings object, so its
            ' value belongs to the user rather than to the whole installation.
            SetParams(BImageComboBoxEditPredajPodCenu, NastaveniaOasisUzivatel, "PredajPodCenu", GetType(ePredajPodCenu))

            BCalcEditZalohaPDF.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.ZalohaPDF), True))

            ' This box is changed by DisablujBCheckVyssiaZlava as well as by the user. The
            ' OnPropertyChanged mode makes a forced False reach the settings object immediately.
            BCheckVyssiaZlava.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.UplatnitZOdberAObratZlavyVyssiu), True, DataSourceUpdateMode.OnPropertyChanged))
            BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.AkTOZNeuplatnujOdberZlavu), True, DataSourceUpdateMode.OnPropertyChanged))
            BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.AkINDNeuplatnujOdberZlavu), True, DataSourceUpdateMode.OnPropertyChanged))
            BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.AkManualnaCenaNeuplatnujZlavy), True, DataSourceUpdateMode.OnPropertyChanged))
            BCheckEditIndZlavaNeuplatnitTOZ.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.AkIndZlavaNeuplatnitTOZ), True, DataSourceUpdateMode.OnPropertyChanged))


            ' Each helper is run once here to apply the loaded values; DisablujBCheckVyssiaZlava
            ' comes last because it depends on both the turnover and customer discount boxes.
            BCheckIndZlavaPolozkaChecked()
            BCheckIndZlavaDokladChecked()
            BCheckObratZlavaJednorChecked()
            BCheckObraOdbZlavaChecked()
            DisablujBCheckVyssiaZlava()


            ' Initialises the search-settings control from the user-level search setting, using
            ' the eAkoHladatOdbyt enum to supply its options.
            bNastavenieVyhladavaniaOdbyt.Inicializacia(NastaveniaOasisUzivatel.HladanieOdbyt, GetType(tNastaveniaOasisUzivatel.eAkoHladatOdbyt))

            '_Kredit

            BSpinEditKredit.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.Kredit), True))
            BSpinEditPrekrocenyODni.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.PrekrocenyODni), True))
            BSpinEditPrekrocenyKredit.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.PrekrocenyKredit), True))
            BCheckEditPripocitajNevybaveneObj.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.PripocitatNevybaveneObj), True))
            ' The invoice and order credit restrictions share the eKreditObmedzenie enum but are
            ' stored in separate properties.
            SetParams(BImageComboBoxEditKredObmFA, NastaveniaOasisGlobal, "KreditObmedzenieFA", GetType(eKreditObmedzenie))
            SetParams(BImageComboBoxEditKredObmOBJ, NastaveniaOasisGlobal, "KreditObmedzenieOBJ", GetType(eKreditObmedzenie))

            'Zmena v CZ : Z nazovu typu vystavenej OBJ odstranime slovo zakazky ak je prave " CZ"
            BImageComboBoxEditKredObmOBJ.PremenujItem(New System.Enum() {eKreditObmedzenie.NedovolVystavit, eKreditObmedzenie.VystavitLenHotovostne}, New String() {My.Resources.NastaveniaparOasisOdbytNedovolitZaevidovat, My.Resources.NastaveniaparOasisOdbytZaevidovatLenHotovostne})

            ' Uses its own enum type, so its choices differ from those of the two restriction
            ' combos above.
            SetParams(BImageComboBoxEditKreditNevysporiadaneZalohy, NastaveniaOasisGlobal, "KreditNevysporiadaneZalohy", GetType(eKreditObmedzenieNevysporiadaneZalohy))
            OznacGlobalnePrvky(BLayoutControl1)

            ' Marks the search checklist as a user-level setting, matching the user-level source
            ' it was initialised from above.
            NastavZobrazeniePrvku(bNastavenieVyhladavaniaOdbyt.bCheckedListBoxControlHladanie, eNastavenieParamPrvku.Pouzivatel)


            'Odbyt -Cisla dokladov-odstránené viď. ęť 80555
            LayoutControlItem11.Visibility = LayoutVisibility.Never

            ' The item for not applying the goods-customer discount when an individual discount is
            ' present is shown only when the Slosmat flag in the shared application data is set.
            If NastaveniaOasisGlobal.oAplikaciaData.SpolocneAppData.Slosmat Then
                BLayoutControlItemIndZlavaNeuplatnitTOZ.Visibility = LayoutVisibility.Always
            Else
                BLayoutControlItemIndZlavaNeuplatnitTOZ.Visibility = LayoutVisibility.Never
            End If
            ' Runs after all other visibility changes. The later handlers only change
            ' ContentVisible, never Visibility, so items hidden here stay hidden for the Mini
            ' licence.
            NastavMini()
        End If

    End Sub

    ''' <summary>
    ''' With the Mini licence, sets Visibility to Never on the credit items and several
    ''' discount-related items; otherwise it leaves every item as laid out.
    ''' </summary>
    Private Sub NastavMini()
        If Licencie.Mini Then
            layKreditNevysporZal.Visibility = LayoutVisibility.Never
            layKreditOBJD.Visibility = LayoutVisibility.Never
            layKreditVystaveneFA.Visibility = LayoutVisibility.Never
            LayoutControlItemKredit.Visibility = LayoutVisibility.Never
            LayoutControlItemKreditDniPoSpl.Visibility = LayoutVisibility.Never
            LayoutControlItemKreditPrekroceny.Visibility = LayoutVisibility.Never
            SimpleLabelItemKredit.Visibility = LayoutVisibility.Never
            layKreditPripocitajNevybaveneObj.Visibility = LayoutVisibility.Never
            LayoutControlItem12.Visibility = LayoutVisibility.Never
            BLayoutControlItem5.Visibility = LayoutVisibility.Never
            BLayoutControlItem6.Visibility = LayoutVisibility.Never
            LayoutControlItem2.Visibility = LayoutVisibility.Never
            LayoutControlItem9.Visibility = LayoutVisibility.Never
            BLayoutControlItem7.Visibility = LayoutVisibility.Never
            BLayoutControlItem2.Visibility = LayoutVisibility.Never
            LayoutControlItemObratZlv.Visibility = LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Shows the document-level minimum and maximum editors only while the document individual
    ''' discount is checked. It changes ContentVisible, not Visibility, so the item itself is not
    ''' removed.
    ''' </summary>
    Private Sub BCheckIndZlavaDokladChecked()
        LayoutControlItemIZPredHodnota.ContentVisible = BCheckIndZlavaDoklad.Checked
        LayoutControlItemIZMaxHodnota.ContentVisible = BCheckIndZlavaDoklad.Checked
    End Sub

    ''' <summary>
    ''' Also clears the edit-per-item option whenever the per-item individual discount is off in the
    ''' settings object. This stops the option from staying on while its editor is hidden.
    ''' </summary>
    Private Sub BCheckIndZlavaPolozkaChecked()
        LayoutControlItemZlavaPolMax.ContentVisible = BCheckIndZlavaPolozka.Checked
        LayoutControlItemZlavaPolMin.ContentVisible = BCheckIndZlavaPolozka.Checked
        BLayoutControlIndividZlavyEditPol.ContentVisible = BCheckIndZlavaPolozka.Checked
        If NastaveniaOasisGlobal.IndividZlavaNaPolozku = False Then NastaveniaOasisGlobal.IndividZlavaNaPolozkuEditPol = False
    End Sub


    Private Sub BCheckIndZlavaPolozka_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckIndZlavaPolozka.CheckedChanged
        BCheckIndZlavaPolozkaChecked()
    End Sub


    Private Sub BCheckIndZlavaDoklad_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckIndZlavaDoklad.CheckedChanged
        BCheckIndZlavaDokladChecked()
    End Sub

    Private Sub BCheckObratZlavaJednorChecked()
        LayoutControlItemObratZlv.ContentVisible = BCheckObratZlavaJednor.Checked
    End Sub

    ''' <summary>
    ''' Makes the "apply the higher of customer and turnover discount" choice available only when
    ''' both discounts are on. For example, if turnover is checked and customer is not, the box is
    ''' disabled and its value forced to False. Its OnPropertyChanged binding then writes False to
    ''' UplatnitZOdberAObratZlavyVyssiu at once.
    ''' </summary>
    Private Sub DisablujBCheckVyssiaZlava()
        BCheckVyssiaZlava.Enabled = BCheckObratZlavaJednor.Checked And BCheckEditOdbZlava.Checked
        If Not BCheckObratZlavaJednor.Checked Or Not BCheckEditOdbZlava.Checked Then BCheckVyssiaZlava.EditValue = False
    End Sub

    Private Sub BCheckObratZlavaJednor_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckObratZlavaJednor.CheckedChanged
        BCheckObratZlavaJednorChecked()
        DisablujBCheckVyssiaZlava()
    End Sub


    ''' <summary>
    ''' Handles both per-item spin editors so that the minimum never exceeds the maximum. For
    ''' example, min 10 with max 5 sets min to 5. Min 10 with max 0 first raises max to 10, and min
    ''' then stays 10. Each assignment raises EditValueChanged again, but the re-entered call finds
    ''' min not greater than max and stops.
    ''' </summary>
    Private Sub BSpinEditIndZlavaPolMin_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditIndZlavaPolMin.EditValueChanged, BSpinEditIndZlavaPolMax.EditValueChanged
        If BSpinEditIndZlavaPolMin.EditValue > BSpinEditIndZlavaPolMax.EditValue Then
            If BSpinEditIndZlavaPolMax.EditValue = 0 Then BSpinEditIndZlavaPolMax.EditValue = BSpinEditIndZlavaPolMin.EditValue
            BSpinEditIndZlavaPolMin.EditValue = BSpinEditIndZlavaPolMax.EditValue
        End If
    End Sub

    ''' <summary>
    ''' Applies the same min/max rule to the document-level spin editors. For example, min 8 with
    ''' max 3 sets min to 3, while min 8 with max 0 sets max to 8 and leaves min at 8.
    ''' </summary>
    Private Sub BSpinEditIndZlavaDokMin_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditIndZlavaDokMin.EditValueChanged, BSpinEditIndZlavaDokMax.EditValueChanged
        If BSpinEditIndZlavaDokMin.EditValue > BSpinEditIndZlavaDokMax.EditValue Then
            If BSpinEditIndZlavaDokMax.EditValue = 0 Then BSpinEditIndZlavaDokMax.EditValue = BSpinEditIndZlavaDokMin.EditValue
            BSpinEditIndZlavaDokMin.EditValue = BSpinEditIndZlavaDokMax.EditValue
        End If
    End Sub

    ''' <summary>
    ''' Shows the customer-discount item only while the customer discount box is checked. It reads
    ''' the box itself, not the settings object.
    ''' </summary>
    Private Sub BCheckObraOdbZlavaChecked()
        LayoutControlItemZlavaOdber.ContentVisible = BCheckEditOdbZlava.Checked
    End Sub

    ''' <summary>
    ''' A toggle of the customer discount changes both its own item and the availability of the
    ''' higher-discount choice, so both helpers run.
    ''' </summary>
    Private Sub BCheckEditOdbZlava_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditOdbZlava.CheckedChanged
        BCheckObraOdbZlavaChecked()
        DisablujBCheckVyssiaZlava()
    End Sub


    ''' <summary>
    ''' Reapplies the rule whenever this box changes, including through its binding, so it cannot
    ''' remain True unless both discounts are checked.
    ''' </summary>
    Private Sub BCheckVyssiaZlava_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckVyssiaZlava.CheckedChanged
        DisablujBCheckVyssiaZlava()
    End Sub
End Class
