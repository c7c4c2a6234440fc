' Lists the devices linked to a case, taking the case from ParentObject. The constructor hides the
' new, edit and copy buttons and puts an add button on the main bar. The add button opens a device
' picker, finds the chosen device in this panel's Uow and links it to the case once through a new
' tSuvisiaceZariadenie. Deleting asks for confirmation first. Editing a row opens the linked
' device rather than the link.
Imports ObneDor.EcoSun.Data
Public Class uPanelGridSuvisiaceZariadenia
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public ReadOnly Property Pripad As tPripad
        Get
            Return DirectCast(Me.ParentObject, tPripad)
        End Get
    End Property

    ''' <summary>
    ''' Holds the answer to the prompt shown in Vymaz. Only Cancel stops the deletion; any other
    ''' answer lets the base deletion run.
    ''' </summary>
    Private vymazatFSpolozky As Windows.Forms.DialogResult

    Sub New()
        MyBase.New()

        'Táto funkcia je vyžadovaná dizajnérom Windows Form.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

        If ObneDor.Fw.Base.Systemove.IsDesignMode Then    'ak som v dizajne, tak getpodmienka zobrazuej chybu kvoli this.Pracovnik
            ' Returning here leaves every bar button as the designer created it.
            Return
        End If

        BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        NovyDisabled = True

        PridajPolozkuNaHlavnyBar(Me.BarButtonItemPridat, 1)
    End Sub

    Private Sub BarButtonItemPridat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPridat.ItemClick

        Using uowPom = New UnitOfWorkEcoSun(oAplikaciaData)
            Dim EDPformular As New GridZariadenie(oAplikaciaWin)
            EDPformular.RezimFormu = Fw.Win.eFormRezim.Insert
            EDPformular.Text = My.Resources.Pro_uPanelGridSuvisiaceZariadenia_VyberZariadenia
            Select Case EDPformular.ShowDialog
                Case Windows.Forms.DialogResult.OK
                    Dim zarUow As tZariadenie = DirectCast(EDPformular.uPanelGridZariadenia.VybranyObject, tZariadenie)

                    ' The picker's object is looked up in this panel's Uow, so the new link, the
                    ' case and the device share one session.
                    Dim objUow As tZariadenie = DirectCast(Uow.GetObjectByOid(zarUow), tZariadenie)

                    ' A device that is not found in Uow, or is already linked, is skipped without
                    ' a message, so each device is linked at most once per case.
                    If objUow IsNot Nothing AndAlso Not ZariadenieUzVybrane(objUow) Then
                        Dim n As New tSuvisiaceZariadenie(Uow)
                        n.Pripad = Me.Pripad
                        n.Zariadenie = objUow
                        Me.Pripad.SuvisiaceZariadenia.Add(n)

                        ' The change is committed at once only in insert mode; in any other mode
                        ' it stays pending in Uow.
                        If Rezim = Fw.Win.ePanelRezim.Insert Then Uow.CommitChanges()
                    End If
                Case Windows.Forms.DialogResult.Cancel
                    Exit Sub
            End Select
            EDPformular.Dispose()
        End Using
    End Sub

    Private Function ZariadenieUzVybrane(zar As tZariadenie) As Boolean
        ' Searches the case's links with the criterion "Zariadenie=?", using the device as its
        ' parameter.
        Return Me.Pripad.SuvisiaceZariadenia.NajdiObjekt(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Zariadenie"), zar)) IsNot Nothing
    End Function

    Public Overrides Sub Vymaz()
        vymazatFSpolozky = Fw.Win.Info.Ync.ShowDialog(My.Resources.Pro_uPanelGridSuvisiaceZariadenia_OdpojenieZariadeni, My.Resources.Pro_uPanelGridSuvisiaceZariadenia_ZrusitSuvisiaceZariadeniaNaAktualnomPripade, "")
        If vymazatFSpolozky = Windows.Forms.DialogResult.Cancel Then Exit Sub

        MyBase.Vymaz()
    End Sub

    Private Sub uPanelGridSuvisiaceZariadenia_PredEditFormCreate(EDP As Fw.Win.EditDetailParametre) Handles Me.PredEditFormCreate
        ' The edit form gets the device referenced by the focused link, not the link object
        ' itself.
        EDP.EditObject = DirectCast(Me.FocusedObject, tSuvisiaceZariadenie).Zariadenie

        Me.EditForm = GetType(EditZariadenie)
    End Sub
End Class
