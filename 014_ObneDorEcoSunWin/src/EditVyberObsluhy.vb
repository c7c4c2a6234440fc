' Lets the user pick a person's training certificate and attach it to the device shown in the
' calling grid panel. The panel constructor takes the panel's unit of work and builds the lookup's
' data view. On add, the chosen names are resolved back to objects and an existing certificate is
' found. If that certificate belongs to another device, a copy is committed under the panel's
' device, then the dialog closes and the grid refreshes.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base.Systemove

Public Class EditVyberObsluhy

#Region "Konstruktor"

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lVolanyPanel As uPanelGrid)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        VolanyPanel = lVolanyPanel

        ' Skipped in the designer, so the view is built only at runtime.
        If Not IsDesignMode Then
            EditUnitOfWork = VolanyPanel.Uow
            InitProperties()
        End If
    End Sub

#End Region

#Region "Datove polozky"
    Private VolanyPanel As uPanelGrid
    ''' <summary>
    ''' Shared with the calling panel, so found and copied objects live in the panel's session.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkEcoSun
#End Region

#Region "Lokalne metody"
    Private Sub InitProperties()
        Dim lView As New XPView(EditUnitOfWork, GetType(tOsvedcenieOsoba))
        lView.Properties.AddRange(New ViewProperty() {
                                New ViewProperty("PriezviskoMenoTitul", SortDirection.Ascending, "[Osoba.PriezviskoMenoTitul]", True, True),
                                New ViewProperty("Nazov", SortDirection.Ascending, "[OpakovaneSkolenie.Nazov]", True, True),
                                New ViewProperty("Zariadenie", SortDirection.Ascending, "[Zariadenie.Nazov]", False, True)
                                })
        lView.Criteria = CriteriaOperator.Parse("OpakovaneSkolenie IS NOT NULL AND Zariadenie IS NOT NULL")

        BLookUpEditXpcOsvedceniaOsoby.Properties.DataSource = lView
        BLookUpEditXpcOsvedceniaOsoby.Properties.DisplayMember = "PriezviskoMenoTitul"
    End Sub
#End Region

#Region "Metody a udalosti objektu"

    Private Sub BSimpleButtonPridatOsobu_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPridatOsobu.Click
        Dim lOsoba As tOsoba = Nothing
        Dim lOpakovaneSkolenie As tCisDefiniciaSkolenia = Nothing
        Dim lTmp As String

        If BLookUpEditXpcOsvedceniaOsoby.EditValue Is Nothing Then Exit Sub

        ' The selected row is read by position: index 0 is the person's name and index 1 is the
        ' training name, in the order of the view's properties.
        lTmp = BLookUpEditXpcOsvedceniaOsoby.EditValue(0).ToString()
        If Not String.IsNullOrEmpty(lTmp) Then lOsoba = EditUnitOfWork.FindObject(Of tOsoba)(CriteriaOperator.Parse("PriezviskoMenoTitul=?", lTmp))

        lTmp = BLookUpEditXpcOsvedceniaOsoby.EditValue(1).ToString()
        If Not String.IsNullOrEmpty(lTmp) Then lOpakovaneSkolenie = EditUnitOfWork.FindObject(Of tCisDefiniciaSkolenia)(CriteriaOperator.Parse("Nazov=?", lTmp))

        If lOsoba Is Nothing Or lOpakovaneSkolenie Is Nothing Then Exit Sub

        ' Takes one certificate for this person and training that already has a device, as the
        ' copy source.
        Dim lOsvedceniaOsoba = EditUnitOfWork.FindObject(Of tOsvedcenieOsoba)(CriteriaOperator.Parse("Osoba=? And OpakovaneSkolenie=? And Zariadenie IS NOT NULL", lOsoba, lOpakovaneSkolenie))

        If VolanyPanel.ParentObject Is Nothing Or lOsvedceniaOsoba Is Nothing Then Exit Sub

        Dim lZariadenie = CType(VolanyPanel.ParentObject, tZariadenie)
        If lZariadenie IsNot Nothing Then
            ' Already on this device, so nothing is copied.
            If lOsvedceniaOsoba.Zariadenie.Oid = lZariadenie.Oid Then
            Else
                Dim lCopyHelper = New Fw.Data.CopyXPOHelper(EditUnitOfWork, EditUnitOfWork)
                Dim lNovyOsvedceniaOsoba = lCopyHelper.Copy(Of tOsvedcenieOsoba)(lOsvedceniaOsoba)
                ' The copy is added to the device's collection and committed, then gets its device
                ' reference and is committed again.
                lZariadenie.ObsluhaZariadenia.Add(lNovyOsvedceniaOsoba)
                lZariadenie.SaveAndCommit
                lNovyOsvedceniaOsoba.Zariadenie = lZariadenie
                lNovyOsvedceniaOsoba.SaveAndCommit
            End If
        End If

        ' Closing comes before the refresh, so the grid reloads the committed data.
        Me.Close()
        VolanyPanel.RefreshGrid()
    End Sub
#End Region

End Class
