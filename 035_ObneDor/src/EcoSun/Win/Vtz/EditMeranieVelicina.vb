' Edit form for a tMeranieVelicina record that binds editors for its device, row order,
' abbreviation, name, value and unit to the edited object. When the parent is a tPrehliadka, the
' device lookup lists only that inspection's device and its items. Otherwise the lookup lists all
' devices. When a new item loads, its device is copied from the parent, which may be a tPrehliadka
' or a tVtzPolozkaRozvadzaca.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class EditMeranieVelicina

    Public ReadOnly Property EditObjectMeranieVelicina() As tMeranieVelicina
        Get
            Return Me.EditObject
        End Get
    End Property

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The base constructor receives EDP, so InitProperties runs last and can use ParentObject and
    ''' EditUnitOfWork.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        Me.InitProperties()
    End Sub

    Private Sub InitProperties()
        Dim CollectionZariadenie As XPCollectionSun = Nothing
        Dim Prehliadka As ObneDor.EcoSun.Data.tPrehliadka = Nothing
        Dim Zariadenie As ObneDor.EcoSun.Data.tZariadenie
        Dim CollectionItems As XPCollectionSun = Nothing
        Dim Item As ObneDor.EcoSun.Data.tZariadenie

        If Not Me.ParentObject Is Nothing Then
            ' This is an exact type match, so a subclass of tPrehliadka falls through to the
            ' unrestricted lookup. FieldsFromParent uses the same exact check.
            If Me.ParentObject.GetType Is GetType(ObneDor.EcoSun.Data.tPrehliadka) Then
                Prehliadka = Me.ParentObject

                ' The inspection is read through its tUloha base type to reach its Zariadenie.
                Zariadenie = CType(Prehliadka, ObneDor.EcoSun.Data.tUloha).Zariadenie
                If Zariadenie IsNot Nothing Then

                    ' The "Oid = ?" criteria loads just the parent's device, and its Polozky are
                    ' then appended. For example, a device with 3 items gives 4 lookup rows.
                    CollectionZariadenie = New XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tZariadenie), CriteriaOperator.Parse("Oid = ?", Zariadenie.Oid))

                    If CollectionZariadenie IsNot Nothing Then
                        CollectionItems = Zariadenie.Polozky
                        If CollectionItems IsNot Nothing AndAlso CollectionItems.Count > 0 Then
                            For Each Item In CollectionItems
                                CollectionZariadenie.Add(Item)
                            Next
                        End If
                    End If

                End If
            End If
        End If

        ' With no inspection parent, the lookup offers every tZariadenie in the edit unit of work.
        If Prehliadka Is Nothing Then
            ' The lookup shows CelyNazov and lists evidence number, name and organization name as
            ' columns.
            Me.BindXpoGridLookup(BGridLookUpEditXnoZariadenie, tZariadenie.Fields.CelyNazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tZariadenie)),
             tMeranieVelicina.Fields.Zariadenie.PropertyName + "!",
            New String() {tZariadenie.Fields.EvidencneCislo.PropertyName,
            tZariadenie.Fields.Nazov.PropertyName,
            tZariadenie.Fields.Organizacia.Nazov.PropertyName}, 0)
        Else
            Me.BindXpoGridLookup(BGridLookUpEditXnoZariadenie, tZariadenie.Fields.CelyNazov.PropertyName, CollectionZariadenie,
              tMeranieVelicina.Fields.Zariadenie.PropertyName + "!",
              New String() {tZariadenie.Fields.EvidencneCislo.PropertyName,
              tZariadenie.Fields.Nazov.PropertyName,
              tZariadenie.Fields.Organizacia.Nazov.PropertyName}, 0)
        End If

        Me.BindXpoTextEdit(BCalcEditPoradie, tMeranieVelicina.Fields.PoradieRiadku.PropertyName)
        Me.BindXpoTextEdit(BTextEditSkratka, tMeranieVelicina.Fields.Skratka.PropertyName)
        Me.BindXpoTextEdit(BTextEditNazov, tMeranieVelicina.Fields.Nazov.PropertyName)
        Me.BindXpoTextEdit(BCalcEditHodnota, tMeranieVelicina.Fields.Hodnota.PropertyName)

        ' Every tMernaJednotka is offered, displayed by Kod, with Kod and Nazov as columns.
        Me.BindXpoLookup(BLookUpEditXnoMernaJednotka, tMernaJednotka.Fields.Kod.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tMernaJednotka)),
                         tMeranieVelicina.Fields.MernaJednotka.PropertyName + "!",
                         New String() {tMernaJednotka.Fields.Kod.PropertyName,
                         tMernaJednotka.Fields.Nazov.PropertyName})
    End Sub

    ''' <summary>
    ''' Any other parent type, or no parent, leaves Zariadenie unchanged.
    ''' </summary>
    Private Sub FieldsFromParent()
        If Not Me.ParentObject Is Nothing Then
            If Me.ParentObject.GetType Is GetType(ObneDor.EcoSun.Data.tPrehliadka) Then
                Me.EditObjectMeranieVelicina.Zariadenie = CType(CType(Me.ParentObject, ObneDor.EcoSun.Data.tPrehliadka), ObneDor.EcoSun.Data.tUloha).Zariadenie
            ElseIf TypeOf Me.ParentObject Is tVtzPolozkaRozvadzaca Then
                Me.EditObjectMeranieVelicina.Zariadenie = CType(Me.ParentObject, ObneDor.EcoSun.Data.tVtzPolozkaRozvadzaca).ZariadenieElektricke
            End If
        End If
    End Sub

    Private Sub EditMeranieVelicina_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only new records get the parent's device, so editing an existing record keeps its stored
        ' device.
        If Me.EditMod = ObneDor.Fw.Win.EditMod.NewItem Then 'nova polozka
            Me.UcStyriEditTlacitka1.NovyKopia = True

            Me.FieldsFromParent()
        End If
    End Sub
End Class
End Namespace
