Public Class EditZmenaOpravnenia
    ''' <summary>
    ''' Shares the calling panel's unit of work, so the commit in the click handler persists the
    ''' changes made to the grid's own records.
    ''' </summary>
    Private EditUnitOfWork As ObneDor.Fw.Data.UnitOfWorkSun
    Private VolanyPanel As UpanelGridOpravnenia
    Private EditCollection As Data.XPCollectionSun
    Private EditObject As Data.XPObjectObneDor
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' Toto volanie is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Builds the edit form for the panel's selected permissions. VolanyPanel must be assigned
    ''' before InitProperties, because InitProperties reads the panel's unit of work.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lVolanyPanel As UpanelGridOpravnenia)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        VolanyPanel = lVolanyPanel
        EditCollection = New Data.XPCollectionSun(VolanyPanel.Uow, GetType(Data.tOpravnenie), False)
        InitProperties()
    End Sub
    Private Sub InitProperties()
        EditUnitOfWork = VolanyPanel.Uow
        ' Fills the combo from the ePristup enum and preselects Zapis. It then removes
        ' OdobratyPristup, so that value cannot be chosen here.
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditPristup, GetType(Data.ePristup), "Pristup", Nothing, False)
        BImageComboBoxEditPristup.EditValue = (Data.ePristup.Zapis)
        BImageComboBoxEditPristup.OdstranItem(Data.ePristup.OdobratyPristup)
    End Sub
    Private Sub BSimpleButtonZmenitOpravenia_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZmenitOpravnenia.Click
        Dim lView As DevExpress.XtraGrid.Views.Grid.GridView = VolanyPanel.GridView
        Dim VybratyPristup As Data.ePristup
        VybratyPristup = BImageComboBoxEditPristup.EditValue
        Dim VybraneOpravnenia As List(Of Data.tOpravnenie)
        VybraneOpravnenia = New List(Of Data.tOpravnenie)
        ' Each selected row handle is turned into its tOpravnenie record. With three rows
        ' selected, three records are collected.
        If lView.GetSelectedRows.Length > 0 Then
            For lRow As Integer = 0 To lView.GetSelectedRows.Length - 1
                VybraneOpravnenia.Add(lView.GetRow(lView.GetSelectedRows(lRow)))
            Next
        End If
        If VybraneOpravnenia.Count > 0 Then
            For Each Zaznam As Data.tOpravnenie In VybraneOpravnenia
                Zaznam.Pristup = VybratyPristup
                ' Save only stages each record in the shared unit of work. The single
                ' CommitChanges below writes them all together and still runs when nothing is
                ' selected.
                Zaznam.Save()
            Next
        End If
        EditUnitOfWork.CommitChanges()
        ' The form is closed first, and then the panel's parent form is refreshed.
        Me.Close()
        VolanyPanel.ParentForm.Refresh()
    End Sub
End Class
