' Cash-document edit form that adds document-currency amount editors and an exchange-rate field to
' its base form. Each parameterised constructor builds the designer controls, hands them to the
' base class's p-prefixed fields, and then calls InitBaseControls. On Shown it labels the amounts
' with the document and domestic currency codes, and the amount editors warn when no rate is set.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Utility
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Pdf.Native
Imports DevExpress.Utils

Public Class EditPokladnicnyDokladCM
    Inherits EditPokladnicnyDokladBase


    ''' <summary>
    ''' Skips InitProperties and InitBaseControls, so the inherited control fields are left
    ''' unassigned.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Sub New(ByVal EDP As EditDetailParametre)
        ' Behaves the same as the two-argument constructor called with False.
        MyBase.New(EDP, False)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
        ' Runs after InitProperties so the inherited fields already point at this form's controls.
        InitBaseControls()

    End Sub

    Sub New(ByVal EDP As EditDetailParametre, ByVal pVolanieZoNorritec As Boolean)
        MyBase.New(EDP, pVolanieZoNorritec)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
        InitBaseControls()

    End Sub

    Private Sub InitProperties()
        pBCalcEditCislo = BCalcEditCislo
        pBLookUpEditXpcDruh = BLookUpEditXpcDruh
        pBTextEditPoznamka = BTextEditPoznamka
        pBLookUpEditXpcZakazka = BLookUpEditXpcZakazka
        pBLookUpEditXpcHS = BLookUpEditXpcHS
        pBLookUpEditXpcProtiUcet = BLookUpEditXpcProtiUcet
        pBcalcEditPolozka = BcalcEditPolozka
        pBDateEditDatum = BDateEditDatum
        pBCalcEditVydaj = BCalcEditVydaj
        pBCalcEditPrijem = BCalcEditPrijem
        pBCalcEditVydajCM = BCalcEditVydajCM
        pBCalcEditPrijemCM = BCalcEditPrijemCM
        pBCalcEditPrijemDokladCM = BCalcEditPrijemDokladCM
        pBCalcEditVydajDokladCM = BCalcEditVydajDokladCM
        pUcPolozkyTlacitka1 = UcPolozkyTlacitka1
        pBLookUpEditPredkont = BLookUpEditPredkont
        pBSearchLookUpOrg = BSearchLookUpOrg
        pBTextEditVS = BTextEditVS
        pBTextEditKomu = BTextEditKomu
        pbtnZrusitUhradu = btnZrusitUhradu
        pbtnZapisatDoNorritec = btnZapisatUhradu
        pBLookUpEditMena = BLookUpEditMena
        pButtonEditKurz = BButtonEditKurz
    End Sub

    Private Sub EditPokladnicnyDoklad_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            ' If EditObjectDoklad is Nothing, the chain yields Nothing and the label shows only
            ' the prefix text.
            lblCiastkaCM.Text = "Čiastka v " & Me.EditObjectDoklad?.Mena.KodMeny
            lblCiastka.Text = "Čiastka v " & CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomacaMena.KodMeny

            lblCiastkaDoklad.Text = "ZA DOKLAD v " & Me.EditObjectDoklad?.Mena.KodMeny

        End If

    End Sub

    Private Sub BCalcEditPrijemCM_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BCalcEditPrijem.Validating, BCalcEditVydaj.Validating, BCalcEditPrijemCM.Validating, BCalcEditVydajCM.Validating
        ' An empty rate also converts to 0. Because e.Cancel is never set, the warning does not
        ' hold focus in the editor.
        If CType(Me.BButtonEditKurz.EditValue, Decimal) = 0 Then
            Info.Zakaz("Pozor, nie je zadaný kurz!")
        End If
    End Sub
End Class
