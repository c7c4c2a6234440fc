' Edit form for a tHlavnaKniha record: it shows the account, account type, HS and currency as
' text, binds the editable fields to the record's properties, and allows the opening-year debit
' and credit fields only for accounts of type Začiatočný.
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Pu
Public Class EditHK
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public ReadOnly Property EditHlavnaKniha() As tHlavnaKniha
        Get
            Return Me.EditObject
        End Get
    End Property
    ''' <summary>
    ''' The base constructor receives the parameters first, so EditObject already exists when
    ''' InitProperties runs.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub
    Private Sub InitProperties()
        If DesignMode Then Return
        ' The ?. operator leaves a field empty when Ucet, HS or Mena is Nothing, instead of
        ' throwing.
        BTextEditUcet.EditValue = EditHlavnaKniha.Ucet?.Ucet
        BTextEditTypUctu.EditValue = EditHlavnaKniha.Ucet?.Typ
        BTextEditHS.EditValue = EditHlavnaKniha.HS?.Cislo
        BTextEditMena.EditValue = EditHlavnaKniha.Mena?.KodMeny

        BindXpoTextEdit(BCalcEditMinRokMD, "MaDat00")
        BindXpoTextEdit(BCalcEditMinRokDL, "Dal00")
        BindXpoTextEdit(BMemoEditPoznamka, "Poznamka")
        BindXpoTextEdit(BCalcEditSkutStav, "SkutocnyStav")
        BindXpoCheckEdit(BCheckEditNacitane, "Nacitane")


        ' If Ucet is Nothing, the comparison is not True, so both fields stay disabled.
        BCalcEditMinRokMD.Enabled = False
        BCalcEditMinRokDL.Enabled = False
        If CType(EditObject, tHlavnaKniha).Ucet?.Typ = eTypUctu.Začiatočný Then
            BCalcEditMinRokMD.Enabled = True
            BCalcEditMinRokDL.Enabled = True
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub


End Class
End Namespace
