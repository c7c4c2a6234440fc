' Shows a dialog where the user picks a warehouse record from a lookup and confirms it. On
' confirm, the chosen record's Oid is stored in SkladOid and the dialog returns OK, so callers
' should read SkladOid only after an OK result.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Win
Public Class DialogVyberSklad
    Inherits bXtraForm

    Private _SkladOid As Guid
    Public ReadOnly Property SkladOid As Guid
        Get
            Return _SkladOid
        End Get
    End Property

    Private Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ' The lookup below reads its records through this unit of work; the parameterless
        ' constructor binds no lookup.
        Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        SpolFun.BindXpoLookup(BLookUpEditSklad, "CisloNazov", New XPCollectionSun(Of EcoSun.Data.tSklad)(Uow), Nothing, {"Cislo", "Nazov"}, Nothing, 0)
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If Not DataSpolFun.MaHodnotu(BLookUpEditSklad.EditValue) Then
            Info.Vystraha("Sklad musí byť zadaný!")
            BLookUpEditSklad.Select()
            Exit Sub
        End If

        ' The lookup's value is the record object itself, so it is cast to read its Oid.
        _SkladOid = CType(BLookUpEditSklad.EditValue, EcoSun.Data.tSklad).Oid

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' Closes without setting an OK result, so SkladOid is not updated.
        Me.Close()
    End Sub
End Class
End Namespace
