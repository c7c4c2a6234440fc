' Provides an edit form for a tVedlajsieVydavky record, binding its date, description, amount,
' VAT, VAT rate, net amount and currency editors to the record's fields. Changing the amount or
' the VAT rate re-runs one recalculation that fills in the VAT and net editors. The currency
' lookup reads tMena rows through the form's EditUnitOfWork.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Utils

Namespace EcoSun.Win.Esc
Public Class EditVydavokCesta

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Binding needs the controls created by InitializeComponent, so this must run after it.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(bDateEditVydavokDatum, EcoSun.Data.tVedlajsieVydavky.Fields.VydavokDatum.PropertyName)
        BindXpoTextEdit(BTextEditVydavokPopis, EcoSun.Data.tVedlajsieVydavky.Fields.VydavokPopis.PropertyName)
        BindXpoTextEdit(BTextEditVydavokCiastka, EcoSun.Data.tVedlajsieVydavky.Fields.VydavokVyska.PropertyName)
        BindXpoTextEdit(BTextEditVydavokDph, EcoSun.Data.tVedlajsieVydavky.Fields.VydavokDph.PropertyName)
        BindXpoTextEdit(BTextEditVydavokSadzbaDph, EcoSun.Data.tVedlajsieVydavky.Fields.VydavokSadzbaDph.PropertyName)
        BindXpoTextEdit(BTextEditVydavokBezDph, EcoSun.Data.tVedlajsieVydavky.Fields.VydavokBezDph.PropertyName)
        ' Currency choices come from tMena in the same unit of work as the edited record; KodMeny
        ' is the stored value, and KodMeny and Nazov are the shown columns.
        BindXpoLookup(BLookUpEditXnoMena, "KodMeny", New XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tMena)), EcoSun.Data.tVedlajsieVydavky.Fields.VydavokMena.PropertyName & "!", {"KodMeny", "Nazov"})

        InitPanels()
    End Sub

    Private Sub NastavPolia()
        InitPanels()
    End Sub

    Private Sub BTextEditVydavokCiastka_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditVydavokCiastka.EditValueChanged
        PrepocetCiastky()
    End Sub

    Private Sub PrepocetCiastky()
        ' Nothing is recalculated until the VAT rate holds a number.
        If IsNumeric(BTextEditVydavokSadzbaDph.EditValue) Then
            If BTextEditVydavokSadzbaDph.EditValue > 0 Then
                BTextEditVydavokDph.EditValue = EcoSun.Data.DatoveFunkcieEcosun.DajDphZCelku(BTextEditVydavokCiastka.EditValue, BTextEditVydavokSadzbaDph.EditValue, eZaokruhlenie.NaCenty)
            Else
                ' A zero or negative rate sets VAT to zero.
                BTextEditVydavokDph.EditValue = 0
            End If

            If IsNumeric(BTextEditVydavokCiastka.EditValue) Then
                ' Net is gross minus VAT, so with a rate of 0 and an amount of 50, net becomes 50.
                BTextEditVydavokBezDph.EditValue = BTextEditVydavokCiastka.EditValue - BTextEditVydavokDph.EditValue
            End If
        End If
    End Sub

    Private Sub BTextEditVydavokSadzbaDph_EditValueChanged(sender As Object, e As EventArgs) _
        Handles BTextEditVydavokSadzbaDph.EditValueChanged
        PrepocetCiastky()
    End Sub
End Class
End Namespace
