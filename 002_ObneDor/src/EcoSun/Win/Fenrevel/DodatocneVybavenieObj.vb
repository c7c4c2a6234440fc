' Shows a dialog where the user picks how items are linked and, for one of the linking choices,
' how items are priced and how discounts apply. The parameterless constructor fills both lookups
' from small two-column tables. The radio group's handler records the link choice and shows or
' hides the price and discount layout items. The lookup handlers copy each selection into a field.
' Confirming closes with Yes and cancelling with No, after which the caller reads the three Daj
' getters, which ignore the lookups whenever the first radio option is selected.
Namespace EcoSun.Win.Fenrevel
Public Class DodatocneVybavenieObj

    ''' <summary>
    ''' Both table fields are passed by value to the fill methods, so the tables those methods
    ''' create are not stored back here and these fields stay Nothing.
    ''' </summary>
    Private _dataTableSposobOcenenia As DataTable
    Private _dataTableUplatnenieZliav As DataTable
    Private sposobNapojenia As Data.eSposobNapojeniaObj
    Private sposobOcenenia As Data.eSposobOceneniaPoloziekObj
    Private sposobUplatneniaZliav As Data.eSposobUplateniaZliav

    Public Sub New()

        ' Tento kód je požadovaný dizajnérom.
        InitializeComponent()

        ' Pridajte prípadnú inicializáciu po volaní funkcie Initialize Component().
        NastavVyberOceneniaPoloziek(_dataTableSposobOcenenia, BLookUpSposobOcenenia, {Data.eSposobOceneniaPoloziekObj.PodlaFA, Data.eSposobOceneniaPoloziekObj.PodlaOBJ}.ToList())
        NastavVyberZlavovania(_dataTableUplatnenieZliav, BLookUpSposobZliav, {Data.eSposobUplateniaZliav.PodlaFA, Data.eSposobUplateniaZliav.PodlaOBJ}.ToList())
    End Sub

    ''' <summary>
    ''' Unlike the parameterless constructor, this one does not fill the two lookups, so their data
    ''' sources stay unset unless assigned elsewhere.
    ''' </summary>
    Public Sub New(pAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub ButtonZlucit_Click(sender As Object, e As EventArgs) Handles ButtonNapojit.Click
        ' Only the pricing lookup is checked here; the discount lookup may still be empty when the
        ' user confirms.
        If BLookUpSposobOcenenia.EditValue Is Nothing Then
            Fw.Win.Info.Oznam("Pri zlúčení položiek musí byť vybratý spôsob ocenenia")
            Return
        End If
        ' The caller tells confirm (Yes) from cancel (No) by the DialogResult set before Close.
        DialogResult = DialogResult.Yes
        Close()
    End Sub

    Private Sub ButtonZrusit_Click(sender As Object, e As EventArgs) Handles ButtonZrusit.Click
        DialogResult = DialogResult.No
        Close()
    End Sub

    Private Sub BRadioGroup1_CheckedChanged() Handles BRadioGroupSposobNapojenia.SelectedIndexChanged
        ' Indices other than 0 and 1 change nothing, and until this handler fires the link field
        ' holds the enum's default value.
        If BRadioGroupSposobNapojenia.SelectedIndex = 0 Then

            VyberCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            VyberZlavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            sposobNapojenia = Data.eSposobNapojeniaObj.Pripojit
        ElseIf BRadioGroupSposobNapojenia.SelectedIndex = 1 Then
            VyberCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            VyberZlavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            sposobNapojenia = Data.eSposobNapojeniaObj.Napojit
        End If

    End Sub

    Private Sub BLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpSposobOcenenia.EditValueChanged
        ' CType turns the selected Id straight into the enum, so the Id numbers in the lookup
        ' table are the values stored here.
        sposobOcenenia = CType(BLookUpSposobOcenenia.EditValue, Data.eSposobOceneniaPoloziekObj)
    End Sub

    Private Sub BLookUpSposobZliav_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpSposobZliav.EditValueChanged
        sposobUplatneniaZliav = CType(BLookUpSposobZliav.EditValue, Data.eSposobUplateniaZliav)
    End Sub

    Private Sub NastavVyberOceneniaPoloziek(tableSposobOcenenia As DataTable, lookUpEdit As Fw.Win.bLookUpEdit, zoznamSposobovOcenenia As List(Of Data.eSposobOceneniaPoloziekObj))
        ' When a table is passed in, its Id and text columns are assumed to exist, and rows are
        ' appended to whatever it already holds.
        If tableSposobOcenenia Is Nothing Then
            tableSposobOcenenia = New DataTable
            tableSposobOcenenia.Columns.Add(New DataColumn("Id", GetType(Integer)))
            tableSposobOcenenia.Columns.Add(New DataColumn("SposobOcenenia", GetType(String)))
        End If
        ' EditValue 0 preselects the row with Id 0, which exists only when PodlaFA is in the list.
        lookUpEdit.EditValue = 0
        For Each sposob As Data.eSposobOceneniaPoloziekObj In zoznamSposobovOcenenia
            ' Example: the list {PodlaFA, PodlaOBJ} yields rows (0, "Podľa faktúry") and (1,
            ' "Podľa objednávky"); any other member adds no row.
            If sposob = Data.eSposobOceneniaPoloziekObj.PodlaFA Then
                tableSposobOcenenia.Rows.Add(0, "Podľa faktúry")
            ElseIf sposob = Data.eSposobOceneniaPoloziekObj.PodlaOBJ Then
                tableSposobOcenenia.Rows.Add(1, "Podľa objednávky")
            End If
        Next
        lookUpEdit.VypniTriBodkyTlacitka = True
        lookUpEdit.Properties.DataSource = tableSposobOcenenia
        lookUpEdit.Properties.ValueMember = "Id"
        lookUpEdit.Properties.DisplayMember = "SposobOcenenia"


    End Sub

    Private Sub NastavVyberZlavovania(tableUplatnenieZliav As DataTable, lookUpEdit As Fw.Win.bLookUpEdit, zoznamUplatnenieZliav As List(Of Data.eSposobUplateniaZliav))
        If tableUplatnenieZliav Is Nothing Then
            tableUplatnenieZliav = New DataTable
            tableUplatnenieZliav.Columns.Add(New DataColumn("Id", GetType(Integer)))
            tableUplatnenieZliav.Columns.Add(New DataColumn("UplatnenieZliav", GetType(String)))
        End If
        ' Same preselection rule as the pricing lookup: Id 0 is the PodlaFA row.
        lookUpEdit.EditValue = 0
        For Each sposob As Data.eSposobUplateniaZliav In zoznamUplatnenieZliav
            If sposob = Data.eSposobUplateniaZliav.PodlaFA Then
                tableUplatnenieZliav.Rows.Add(0, "Podľa faktúry")
            ElseIf sposob = Data.eSposobUplateniaZliav.PodlaOBJ Then
                tableUplatnenieZliav.Rows.Add(1, "Podľa objednávky")
            End If
        Next
        lookUpEdit.VypniTriBodkyTlacitka = True
        lookUpEdit.Properties.DataSource = tableUplatnenieZliav
        lookUpEdit.Properties.ValueMember = "Id"
        lookUpEdit.Properties.DisplayMember = "UplatnenieZliav"
    End Sub

    Public Function DajSposobNapojenia() As Data.eSposobNapojeniaObj
        Return sposobNapojenia
    End Function

    Public Function DajSposobOneneniaPoloziek() As Data.eSposobOceneniaPoloziekObj
        ' With the first radio option the pricing lookup is hidden, so PodlaOBJ is returned
        ' whatever the stored field holds.
        If BRadioGroupSposobNapojenia.SelectedIndex = 0 Then
            Return Data.eSposobOceneniaPoloziekObj.PodlaOBJ
        End If
        ' Otherwise this returns the value last copied by the lookup's EditValueChanged handler,
        ' or the enum default if that handler never fired.
        Return sposobOcenenia
    End Function

    Public Function DajSposobUplateniaZlavy() As Data.eSposobUplateniaZliav
        ' Mirrors the pricing getter: the first radio option forces PodlaOBJ for discounts too.
        If BRadioGroupSposobNapojenia.SelectedIndex = 0 Then
            Return Data.eSposobUplateniaZliav.PodlaOBJ
        End If
        Return sposobUplatneniaZliav
    End Function
End Class
End Namespace
