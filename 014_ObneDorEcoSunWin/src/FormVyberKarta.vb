''' <summary>
''' Dialog that lets the user pick one stock card from those listed by the given card; the caller
''' shows it modally and reads Vyber after an OK result. The constructor fills the lookup, Shown
''' preselects the first entry, and the OK or Cancel button sets DialogResult and Vyber before
''' closing.
''' </summary>
Public Class FormVyberKarta
    Inherits Fw.Win.bXtraForm

    Private uow As EcoSun.Data.UnitOfWorkEcoSun
    Private OOPP As EcoSun.Data.tOoppKarta
    Public Zoznam As List(Of Guid)
    Public Vyber As Guid

    Sub New()

    End Sub

    Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, pParentForm As Form, pKartaOOPP As EcoSun.Data.tOoppKarta)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        uow = pKartaOOPP.Uow
        OOPP = pKartaOOPP
        InitValues()
        Me.Icon = pParentForm.Icon
        lblOOPP.Text = OOPP.Nazov
    End Sub

    Private Sub InitValues()
        ' The lookup shows the stock number and catalog name as columns and displays
        ' KatalogCisloNazov.
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditSklad, "KatalogCisloNazov", OOPP.DajZoznamSklKarietOopp(), "SkladovaKartaOid", New String() {"Sklad.Cislo", "KatalogCisloNazov"}, Nothing, 0)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' The edit value is read as a tKarta, and its Oid becomes the result.
        Vyber = CType(BLookUpEditSklad.EditValue, EcoSun.Data.tKarta).Oid
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Vyber = Nothing
        Me.Close()
    End Sub

    Private Sub FormVyberKarta_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim coll = OOPP.DajZoznamSklKarietOopp
        ' If the list is Nothing, the comparison gives Nothing, which If treats as false, so
        ' nothing is preselected.
        If coll?.Count > 0 Then
            BLookUpEditSklad.EditValue = coll(0)
        End If
    End Sub
End Class
