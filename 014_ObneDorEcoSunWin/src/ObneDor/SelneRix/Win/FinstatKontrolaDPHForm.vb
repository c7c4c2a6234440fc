' Shows a caller-supplied collection of tVystup records in a grid, which the user can export to an
' .xlsx file or close. The constructor stores the collection, and the Load handler binds it to the
' grid.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Win
Public Class FinstatKontrolaDPHForm
    Inherits bXtraForm
    Private Zoznam As XPCollectionSun(Of Data.tVystup)
    Public Sub New(ByVal pAplikaciaWin As AplikaciaWin, ByVal pParentForm As Form, ByVal pZoznam As XPCollectionSun(Of Data.tVystup))
        MyBase.New(pAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        If pParentForm IsNot Nothing Then
            ' The icon is copied only when a parent form is given; otherwise the designer's icon
            ' stays.
            Me.Icon = pParentForm.Icon
        End If
        Zoznam = pZoznam
    End Sub

    Private Sub FinstatKontrolaDPHForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' At design time no collection is supplied, so binding is skipped.
        If Systemove.IsDesignMode Then
            Return
        End If
        BGridControlZoznam.DataSource = Zoznam
    End Sub

    Private Sub BSimpleButtonExport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonExport.Click
        Dim sd = New SaveFileDialog With {
               .Filter = "Súbory MS Excel (*.xlsx)|*.xlsx",
               .FileName = "Kontrola IČDPH - Finstat.xlsx"
           }

        If sd.ShowDialog = DialogResult.OK Then
            ' Exports the grid view rather than the collection, so the file follows the grid's
            ' displayed layout.
            BGridViewZoznam.ExportToXlsx(sd.FileName)
        End If
    End Sub

    Private Sub BSimpleButtonZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvorit.Click
        Me.Close()

    End Sub
End Class
End Namespace
