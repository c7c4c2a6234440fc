' Edits one activation record and turns a customer's ID code into an activation key. The
' detail-parameter constructor runs InitProperties after InitializeComponent, so the controls
' exist before they are bound to the edited object's properties. The generate button decodes the
' ID, checks it against a hash of the organization's ICO, fills in the key and the decoded
' details, and then commits them to the binding.
Option Compare Text
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors

Public Class EditVfpAktivacia
    Public Sub New()
        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        Call InitProperties()
    End Sub

    Public ReadOnly Property EditObjectAktivacia As tAktivaciaVFP
        Get
            Return DirectCast(EditObject, tAktivaciaVFP)
        End Get
    End Property

    Private Sub InitProperties()
        UcStyriEditTlacitka1.DveTlacidla = True
        BarButtonItemNovy.Enabled = False
        ' When opened from an organization, the record is linked to that organization as loaded in
        ' this editor's own unit of work, not to the parent object itself.
        If TypeOf EDP.ParentObject Is tOrganizacia Then EditObjectAktivacia.Organizacia = EditUnitOfWork.GetObjectByOid(Of tOrganizacia)(EDP.ParentObject)
        BindXpoTextEdit(BTextEditOrganizacia, "Organizacia.Nazov")
        BindXpoTextEdit(BTextEditICO, "Organizacia.ICO")
        BindXpoTextEdit(BTextEditIdKod, "ID")
        BindXpoTextEdit(BTextEditDovod, "DovodAktivacie")
        BindXpoTextEdit(BCalcEditLan, "LAN")
        BindXpoTextEdit(BTextEditAktKluc, "Kluc")
        BindXpoTextEdit(BTextEditDisk, "DiskFirma")
        BindXpoTextEdit(BTextEditAplikacia, "Aplikacia")
        BindXpoTextEdit(BMemoEditModuly, "Moduly")

        ' The child grid edits the Programy collection of the same record, opening EditEswModul
        ' for each row.
        UPanelGridEswModuly1.InitAsChildEdit(EditObject, "Programy", GetType(EditEswModul), AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub BSimpleButtonGenerujAK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerujAK.Click
        Dim IDINfo As New VfpOchrana.IDInfo()
        Dim ID = EditObjectAktivacia.ID
        ' With an empty ID the handler changes nothing.
        If ID.IsEmpty Then Return
        If VfpOchrana.IDDekoduj(ID, IDINfo) = False Then
            ' The error text goes into Moduly so that it appears in the module memo box.
            EditObjectAktivacia.Moduly = "ID kľúč nie je správny!"
            BindingContext(EditCollection).EndCurrentEdit()

            Exit Sub
        End If

        ' The decoded ID carries a hash of the customer's ICO, so an ID made for another customer
        ' is rejected here.
        If IDINfo.HashICO <> Matematicke.Hash(EditObjectAktivacia.Organizacia.ICO) Then
            EditObjectAktivacia.Moduly = "ID kľúč nie je pre zadané IČO zákazníka!"
            BindingContext(EditCollection).EndCurrentEdit()

            Exit Sub

        End If

        ' The key depends only on the ID and the LAN value.
        EditObjectAktivacia.Kluc = VfpOchrana.AKGeneruj(ID, EditObjectAktivacia.LAN, True)
        EditObjectAktivacia.DiskFirma = IDINfo.FirmaDiskCislo
        EditObjectAktivacia.Aplikacia = IDINfo.App
        ' Each module description is followed by a line break, so three modules give three lines.
        EditObjectAktivacia.Moduly = IDINfo.Moduly(0).popis + vbCrLf
        For i = 1 To IDINfo.Moduly.Length - 1
            EditObjectAktivacia.Moduly += IDINfo.Moduly(i).popis + vbCrLf
        Next
        EditObjectAktivacia.AktivovalUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)
        EditObjectAktivacia.DatumAktivacie = Now()
        BindingContext(EditCollection).EndCurrentEdit()

    End Sub

End Class
