' Edits one training participant record (tSkoleniaUcastnici) inside a detail form. The constructor
' binds the person lookup: when the parent object is a tSkolenia, the list holds only persons
' linked to that training's OpakovaneSkolenie; otherwise it holds every tOsoba. Picking a person
' clears Zruseny, copies the training's DruhSkolenia and, when one exists, attaches an unfinished
' tSkolenieOpakovane for the training's organization.
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Vtz
Public Class EditUcastnikSkolenia
    Inherits _frmEditDetail

    ''' <summary>
    ''' Typed view of the base EditObject; CType throws if the edited object is not a
    ''' tSkoleniaUcastnici.
    ''' </summary>
    Public ReadOnly Property EditObjectUcastnik() As tSkoleniaUcastnici
        Get
            Return CType(MyBase.EditObject, tSkoleniaUcastnici)
        End Get
    End Property

    Private skolenie As tSkolenia = Nothing
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        If Systemove.IsDesignMode = False Then
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()
        ' GetType Is compares exact runtime types, so a subclass of tSkolenia would not match
        ' here.
        If ParentObject Is Nothing = False AndAlso ParentObject.GetType Is GetType(tSkolenia) Then
            Me.skolenie = CType(Me.ParentObject, tSkolenia)
        End If
        If Not Me.skolenie Is Nothing Then
            ' The criterion keeps persons whose Skolenia collection contains an entry pointing at
            ' the parent's OpakovaneSkolenie.
            BindXpoLookup(BLookUpEditXnoUcastnik, "Priezvisko", New XPCollectionSun(EditUnitOfWork, GetType(tOsoba), CriteriaOperator.Parse("Skolenia[Skolenie.Oid=?]", Me.skolenie.OpakovaneSkolenie.Oid)), _
                        "OsobaSkolena!", "PriezviskoMenoTitul", tOsoba.Fields.Organizacia.Nazov.PropertyName)
        Else
            BindXpoLookup(BLookUpEditXnoUcastnik, "Priezvisko", New XPCollectionSun(EditUnitOfWork, GetType(tOsoba)), _
                        "OsobaSkolena!", "PriezviskoMenoTitul", tOsoba.Fields.Organizacia.Nazov.PropertyName)
        End If
        BindXpoTextEdit(BCalcEditPoradoveCislo, "PoradoveCislo")
    End Sub

    Private Sub EditElektricke_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Systemove.IsDesignMode = False Then
            ' tu nastavime hodnoty pre defaultny zaznam
            NovyZaznam()
            ' Pushes pending bound values into the current item of EditCollection once the form
            ' has loaded.
            Me.BindingContext(EditCollection).EndCurrentEdit()
        End If
    End Sub

    Private Sub NovyZaznam()
    End Sub

    Private Sub BLookUpEditXnoUcastnik_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLookUpEditXnoUcastnik.EditValueChanged
        If ParentObject Is Nothing = False AndAlso ParentObject.GetType Is GetType(tSkolenia) Then
            ' Reloads the parent inside EditUnitOfWork, so the objects assigned below belong to
            ' the same unit of work as the edited record.
            Me.skolenie = EditUnitOfWork.FindObject(Of tSkolenia)(CriteriaOperator.Parse("Oid=?", Me.ParentObject.Oid))
            EditObjectUcastnik.Zruseny = False
            EditObjectUcastnik.DruhSkolenia = Me.skolenie.DruhSkolenia
            ' FindObject returns a single match; when none is found, SkolenieOpakovane keeps its
            ' previous value.
            Dim sk As tSkolenieOpakovane = EditUnitOfWork.FindObject(Of tSkolenieOpakovane)(CriteriaOperator.Parse("Dokoncene=? And Skolenie=? And OsobaSkolena.Organizacia=?", _
                                                                                                     False, Me.skolenie.OpakovaneSkolenie, Me.skolenie.SkoleniePreOrganizacia))
            If sk Is Nothing = False Then
                EditObjectUcastnik.SkolenieOpakovane = sk
            End If
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As System.Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
