' Provides the shared base for Fenrevel print dialogs: both constructors pass straight through to
' TlacakBase, and two helpers tie an alcohol-quantity radio group to the TlacitMnozstvoAlkoholu
' field of a print-parameter object. The initialisation helper fills the group and loads the
' stored value, and the change helper writes the chosen value back. Derived dialogs supply the
' layout item, the editor and the parameter object, so the state lives in the caller and not in
' this class.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraWaitForm
Imports System.Windows.Forms

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakBaseFenrevel
    Inherits TlacakBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lTlacakTree, lAplikaciaWinEcoSun)
    End Sub

    ''' <summary>
    ''' Shows the alcohol quantity choice only when the BRILETOR or excise duty module is on; otherwise
    ''' the item is hidden and the print parameter is left as it is.
    ''' </summary>
    Protected Sub Base_RadioGroupMnozstvoAlkoholu_Inicializacia(layMnozstvoAlkoholu As DevExpress.XtraLayout.LayoutControlItem, BRadioGroupMnozstvoAlhoholu As bRadioGroup, ParaTlaDoklo As tParTlacDoklad)
        If Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyBRILETOR OrElse Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulySpotrebnaDan Then
            layMnozstvoAlkoholu.SetVisibility(True, True)
            ' Item values 0, 1 and 2 are the same integers the change handler stores back into
            ' TlacitMnozstvoAlkoholu.
            CType(BRadioGroupMnozstvoAlhoholu, DevExpress.XtraEditors.RadioGroup).Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Netlačiť"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Po položkách"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Sumárne")})
            CType(BRadioGroupMnozstvoAlhoholu, DevExpress.XtraEditors.RadioGroup).Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
            ' Height, MinSize and MaxSize all set to 24 under Custom constraints pin the row to
            ' one line, so the flow layout cannot make it grow.
            layMnozstvoAlkoholu.Height = 24
            layMnozstvoAlkoholu.MinSize = New Size(0, layMnozstvoAlkoholu.Height)
            layMnozstvoAlkoholu.MaxSize = New Size(0, layMnozstvoAlkoholu.Height)
            layMnozstvoAlkoholu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            ' The stored value is assigned after the items exist, so a saved 2 selects the third
            ' choice.
            CType(BRadioGroupMnozstvoAlhoholu, DevExpress.XtraEditors.RadioGroup).EditValue = ParaTlaDoklo.TlacitMnozstvoAlkoholu
        Else
            layMnozstvoAlkoholu.SetVisibility(False, False)
        End If
    End Sub


    ''' <summary>
    ''' Acts only when e is a ChangingEventArgs, which carries NewValue; any other EventArgs leaves
    ''' the parameter unchanged.
    ''' </summary>
    Protected Sub Base_RadioGroupMnozstvoAlkoholu_EditValueChanged(sender As Object, e As EventArgs, ParaTlaDoklo As tParTlacDoklad)
        If e IsNot Nothing AndAlso TypeOf e Is DevExpress.XtraEditors.Controls.ChangingEventArgs Then
            Dim Eventik = CType(e, DevExpress.XtraEditors.Controls.ChangingEventArgs)
            ' An empty selection is stored as 0, the first choice's value.
            If Eventik.NewValue Is Nothing Then
                ParaTlaDoklo.TlacitMnozstvoAlkoholu = 0
            ElseIf TypeOf Eventik.NewValue Is Integer Then
                ' An Integer passes through its string form, so a NewValue of 2 is stored as 2;
                ' any other type falls back to 0.
                ParaTlaDoklo.TlacitMnozstvoAlkoholu = Eventik.NewValue.ToString.ToInteger
            Else
                ParaTlaDoklo.TlacitMnozstvoAlkoholu = 0
            End If
        End If
    End Sub

End Class
End Namespace
