' Builds a settings page that binds its editors to two settings objects, one per user and one
' global, and keeps the dependent layout items visible or hidden to match the price-change
' choices. The Load handler first binds the editors, then sets visibility from the loaded values.
' The checkbox and combo handlers repeat that visibility logic on each change. When they hide the
' dependent option, they also reset the global flag. Validator writes the search control's
' selection back into the user settings.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraLayout.Utils

Public Class parOasisNakup
    Inherits _parEcoSun

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Public Overrides Function Validator() As Boolean
        ' The search control edits its own copy, so it must be written back here; returning True
        ' means this step never stops validation.
        NastaveniaOasisUzivatel.HladanieNakup = bNastavenieVyhladavaniaNakup.Nastavenia
        Return True
    End Function

    Private Sub parOasisPrijem_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Binding and initialization run only at runtime, but the visibility steps after this
        ' block run in the designer too.
        If Not Systemove.IsDesignMode Then
            bNastavenieVyhladavaniaNakup.Inicializacia(NastaveniaOasisUzivatel.HladanieNakup, GetType(tNastaveniaOasisUzivatel.eAkoHladatNakup))
            SetParams(BImageComboZmenCeny, NastaveniaOasisUzivatel, "ZmenuCenyPredCenyVykonatPodla", GetType(eZmenaCenyNakupu))
            ' With default binding settings, an edited value reaches the settings property when
            ' the editor validates, and property changes can refresh the editor.
            BCheckZmenaCeny.DataBindings.Add(New Binding("EditValue", NastaveniaOasisUzivatel, "ZmenaPredajneCeny", True))
            BSpinEditMinZNC.DataBindings.Add(New Binding("EditValue", NastaveniaOasisUzivatel, "SpodnaHranicaZmenyPredCeny", True))
            BSpinEditMaxZNC.DataBindings.Add(New Binding("EditValue", NastaveniaOasisUzivatel, "HornaHranicaZmenyPredCeny", True))
            BCheckEditNotifikaciaDispon.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "NotifikaciaSkladovaKarta", True))
            BCheckEditOznacSkladKartuX.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "OznacitSkladKartuX", True))
            BCheckEditZmenaPredajnychCienPoZadaniON.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "ZmenaPredajnychCienPoZadaniON", True))
            BCheckEditONnaObaly.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "RozpocitatOnNaObaly", True))
            ' The lookup lists tSablonaMail records loaded through the global settings' unit of
            ' work.
            SpolFun.BindXpoLookup(BLookUpEditXnoSablonaNotifikacie, "Nazov", New XPCollectionSun(NastaveniaOasisGlobal.Uow, GetType(tSablonaMail)), "SablonaNotifikacie!", {"Nazov"}, NastaveniaOasisGlobal, 0)
            BCheckEditIndZlavyEditPolN.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "IndividZlavaNaPolozkuEditPol", True))
        End If

        ' Item 4 starts visible only when the stored user choice is PoslednaNakupCenaON.
        BLayoutControlItem4.Visibility = If(ADE.Nastavenia.UzivatelOasis.ZmenuCenyPredCenyVykonatPodla = eZmenaCenyNakupu.PoslednaNakupCenaON, LayoutVisibility.Always, LayoutVisibility.Never)

        ' These run after the bindings so the checkbox already holds the stored value.
        ZmenPredajneCeny()
        DajNaKartuX()
        OznacGlobalnePrvky(BLayoutControl1)
        NastavZobrazeniePrvku(bNastavenieVyhladavaniaNakup.bCheckedListBoxControlHladanie, eNastavenieParamPrvku.Pouzivatel)
        NastavMini()

    End Sub

    Private Sub NastavMini()
        ' Mini licences hide the notification option, the template lookup and their label.
        If Licencie.Mini Then
            layNotif.Visibility = LayoutVisibility.Never
            layNotifSablona.Visibility = LayoutVisibility.Never
            SimpleLabelItemNotif.Visibility = LayoutVisibility.Never
        End If
    End Sub

    Private Sub ZmenPredajneCeny()
        ' All price-limit editors and the price combo follow the checkbox, so unchecking it hides
        ' their contents.
        LayoutControlItemMaxZNC.ContentVisible = BCheckZmenaCeny.Checked
        LayoutControlItemMinZNC.ContentVisible = BCheckZmenaCeny.Checked
        LayoutControlItemMaxZNC.ContentVisible = BCheckZmenaCeny.Checked
        LayoutControlItemZmenCeny.ContentVisible = BCheckZmenaCeny.Checked
    End Sub

    Private Sub DajNaKartuX()

        ' The mark option is unchecked on every call and is shown only while the price-change
        ' checkbox is checked.
        BCheckEditOznacSkladKartuX.Checked = False
        If BCheckZmenaCeny.Checked Then
            BLayoutControlItemOznacX.ContentVisible = True
            BCheckEditOznacSkladKartuX.Checked = False
        Else
            BLayoutControlItemOznacX.ContentVisible = False
            BCheckEditOznacSkladKartuX.Checked = False
        End If
    End Sub

    Private Sub BCheckZmenaCeny_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckZmenaCeny.CheckedChanged
        ZmenPredajneCeny()
        DajNaKartuX()
        If BCheckZmenaCeny.Checked = True Then
            BLayoutControlItem4.Visibility = LayoutVisibility.Always
        Else
            BLayoutControlItem4.Visibility = LayoutVisibility.Never
            ' Hiding item 4 also clears its global flag, so no hidden option stays on.
            NastaveniaOasisGlobal.ZmenaPredajnychCienPoZadaniON = False
        End If
    End Sub

    Private Sub BImageComboZmenCeny_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboZmenCeny.SelectedIndexChanged
        ' This depends on the combo's item order: index 2 shows item 4, and any other index hides
        ' it and clears the flag.
        If BImageComboZmenCeny.SelectedIndex = 2 Then
            BLayoutControlItem4.Visibility = LayoutVisibility.Always
        Else
            BLayoutControlItem4.Visibility = LayoutVisibility.Never
            NastaveniaOasisGlobal.ZmenaPredajnychCienPoZadaniON = False
        End If
    End Sub
End Class
