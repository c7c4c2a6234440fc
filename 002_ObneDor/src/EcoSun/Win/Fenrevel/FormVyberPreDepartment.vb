' Lets the user pick which tKartaSkupina groups are linked to one department. The constructor
' fills the assigned list from the department's links. It builds the candidate list from every
' group in its Uow, minus groups linked to any department of its Rp. Load passes both lists to the
' selection panel. Save rebuilds the links, and Cancel only closes.
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports System.Windows
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class FormVyberPreDepartment

    Private vybranyDepartment As tDepartment
    ''' <summary>
    ''' The constructor replaces this list wholesale in PripravPolozkyNaVyber.
    ''' </summary>
    Private polozkyNaVyber As New List(Of XPObjectObneDor)
    Private vybranePolozky As New List(Of XPObjectObneDor)

    Public Sub New(ByVal lVybranyDepartment As tDepartment)
        InitializeComponent()
        vybranyDepartment = lVybranyDepartment
        ' Both preparers read vybranyDepartment, so it must be assigned first.
        PripravVybranePolozky()
        PripravPolozkyNaVyber()
    End Sub

    Private Sub FormVyberPreDepartment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode = False AndAlso vybranyDepartment IsNot Nothing Then
            UPanelVyberTSZoSkupiny.InitListVybranePolozky("Nazov", vybranePolozky)
            UPanelVyberTSZoSkupiny.InitListPolozkyNaVyber("Nazov", polozkyNaVyber)
        End If
    End Sub

    Private Sub BSimpleButtonSave_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSave.Click
        ' An empty panel selection leaves existing links untouched rather than clearing them.
        If UPanelVyberTSZoSkupiny.VybranePolozky IsNot Nothing _
                AndAlso UPanelVyberTSZoSkupiny.VybranePolozky.Count > 0 Then
            vybranyDepartment.DepartmentySkupiny.RemoveAll()
            Dim vybranaTS As tKartaSkupina
            ' Links are rebuilt from the vybranePolozky field, each item cast to tKartaSkupina.
            For Each vybranaTS In vybranePolozky
                vybranyDepartment.DepartmentySkupiny.Add(New tDepartmentSkupina(vybranyDepartment.Uow) With {
                                                         .Department = vybranyDepartment,
                                                         .TovarovaSkupina = vybranaTS})
            Next
        End If
        Me.Close()
    End Sub

    Private Sub BSimpleButtonCancel_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub PripravVybranePolozky()
        For Each vybranyDepartmentSkupina As tDepartmentSkupina In vybranyDepartment.DepartmentySkupiny
            vybranePolozky.Add(vybranyDepartmentSkupina.TovarovaSkupina)
        Next
    End Sub

    Private Sub PripravPolozkyNaVyber()
        Dim vybraneTS As New List(Of XPObjectObneDor)
        ' This includes this department's own groups, so assigned groups never reappear as
        ' candidates.
        For Each departmentyNaj As tDepartment In vybranyDepartment.Rp.Departmenty
            For Each departmentSkupinyNaj As tDepartmentSkupina In departmentyNaj.DepartmentySkupiny
                vybraneTS.Add(departmentSkupinyNaj.TovarovaSkupina)
            Next
        Next
        ' With 5 groups in the Uow and 2 linked, Except leaves 3 candidates.
        polozkyNaVyber = (From ts In New XPQuery(Of tKartaSkupina)(vybranyDepartment.Uow)
                          Select ts).ToList.Cast(Of XPObjectObneDor).Except(vybraneTS).ToList
    End Sub

End Class
End Namespace
