' A dialog lets the user pick an organization, other than the application's own, whose stored type
' is still the plain organization type. It then rewrites that record's ObjectType to the type
' matching the grid form that opened it. The panel constructor takes the caller's unit of work and
' the dictionary, finds the base type Oid and binds the lookup. The button handler runs a direct
' SQL update, closes the dialog and refreshes the caller's grid.
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam
Public Class EditVyberOrganizacia
    Inherits Fw.Win.bXtraForm
    Private VolanyPanel As Fw.Win.uPanelGrid
    Private EditUnitOfWork As Data.UnitOfWorkEcoSun
    Private dict As DevExpress.Xpo.Metadata.XPDictionary
    Private ObjTypeOrg As Integer
    ''' <summary>
    ''' Konštruktor s parametrami
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()
        ' Pridajte akýkoľvek ďalší inicializačný kód po volaní InitializeComponent().
    End Sub
    ''' <summary>
    ''' The click handler relies on VolanyPanel, EditUnitOfWork and dict, which only this
    ''' constructor assigns.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lVolanyPanel As Fw.Win.uPanelGrid)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        VolanyPanel = lVolanyPanel
        ' Data access is skipped in the designer, where no panel unit of work exists.
        If Not Fw.Base.Systemove.IsDesignMode Then
            EditUnitOfWork = CType(lVolanyPanel.Uow, Data.UnitOfWorkEcoSun)
            dict = CType(AplikaciaData, Data.AplikaciaDataEcosun).DictionarySun
            ' The Oid of the persistent object type row for tOrganizacia, used to tell base
            ' organizations from records already stored as a subclass type.
            ObjTypeOrg = EditUnitOfWork.GetObjectType(dict.GetClassInfo(GetType(Data.tOrganizacia))).Oid
            Me.InitProperties()
        End If
    End Sub
    Private Sub InitProperties()
        Dim uows = CType(EditUnitOfWork.AplikaciaData, Data.AplikaciaDataEcosun)
        Dim moja_organizacia = uows.Nastavenia.Global.VlastnaOrganizacia
        ' The criteria hides the own organization and any record already reclassified, so an
        ' existing health insurer is not offered again.
        Fw.Win.SpolFun.BindXpoLookup(bLookUpOrganizacia, NameOf(Data.tOrganizacia.Nazov),
        New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tOrganizacia), CriteriaOperator.Parse("Oid <> ? And ObjectType=?", moja_organizacia.Oid, ObjTypeOrg)),
        "Organizacia!",
        {NameOf(Data.tOrganizacia.Nazov)}, Nothing, 0)

    End Sub

    Private Sub BSimpleButtonVytvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVytvorit.Click
        Dim sql As String
        Dim ObjTypeVybraneJe As String = String.Empty
        Dim ObjTypeOrganizacie As Integer
        ' If the calling form matches no branch below, the base type is written back and the
        ' record's type stays unchanged.
        ObjTypeOrganizacie = ObjTypeOrg
        If bLookUpOrganizacia.EditValue Is Nothing Then Return

        Dim sModelovanieZZ As Data.tOrganizacia = CType(bLookUpOrganizacia.EditValue, Data.tOrganizacia)
        ObjTypeVybraneJe = sModelovanieZZ.Oid.ToString
        ' The target type follows the runtime type of the form hosting the calling panel; for
        ' example, when opened from GridSocPoistovna, the record becomes tSocPoistovna.
        Dim typ_formulara As Type = VolanyPanel.ParentForm().GetType()
        If typ_formulara Is GetType(GridZdravPoistovna) Then
            ObjTypeOrganizacie = EditUnitOfWork.GetObjectType(dict.GetClassInfo(GetType(Data.tZdravPoistovna))).Oid
        ElseIf typ_formulara Is GetType(GridSocPoistovna) Then
            ObjTypeOrganizacie = EditUnitOfWork.GetObjectType(dict.GetClassInfo(GetType(Data.tSocPoistovna))).Oid
        ElseIf typ_formulara Is GetType(GridSOLLATRA) Then
            ObjTypeOrganizacie = EditUnitOfWork.GetObjectType(dict.GetClassInfo(GetType(Data.tSOLLATRA))).Oid
        ElseIf typ_formulara Is GetType(GridDDS) Then
            ObjTypeOrganizacie = EditUnitOfWork.GetObjectType(dict.GetClassInfo(GetType(Data.tDDS))).Oid
        ElseIf typ_formulara Is GetType(GridOrganizaciaPam) Then
            ObjTypeOrganizacie = EditUnitOfWork.GetObjectType(dict.GetClassInfo(GetType(Data.tOrganizacia))).Oid
        ElseIf typ_formulara Is GetType(GridOdborovyZvaz) Then
            ObjTypeOrganizacie = EditUnitOfWork.GetObjectType(dict.GetClassInfo(GetType(Data.tOdborovyZvaz))).Oid
        End If
        sql = String.Format("UPDATE tOrganizacia SET ObjectType = {0} WHERE Oid = '{1}'",
                            ObjTypeOrganizacie,
                            ObjTypeVybraneJe)
        ' The update goes straight to the database rather than through persistent objects, so the
        ' caller's grid is refreshed afterwards to show the moved record.
        EditUnitOfWork.ExecuteNonQuery(sql)
        Me.Close()
        VolanyPanel.RefreshGrid()
    End Sub
End Class
End Namespace
