' Edits a discount record of type tTovarOdberatelZlava and binds its Zlava value, category, card
' group and price level to editor controls. The constructor that takes EditDetailParametre runs
' InitControls after InitializeComponent. The bindings depend on ParentObject: an organization
' parent is assigned to the record and the category lookup is disabled, while a card group parent
' is assigned and the group lookup is disabled.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditZlavaKategoriaZlava
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Binding has to come after InitializeComponent because InitControls uses the editors the
    ''' designer creates, and the parameterless constructor binds nothing.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitControls()
    End Sub
    Protected Overridable Sub InitControls()
        Me.BindXpoTextEdit(Me.BCalcEditZlava, "Zlava")

        If ParentObject IsNot Nothing Then
            If TypeOf ParentObject Is tOrganizacia Then
                DirectCast(EditObject, tTovarOdberatelZlava).Organizacia = DirectCast(ParentObject, tOrganizacia)
                If EditMod = ObneDor.Fw.Win.EditMod.Novy Then
                    setSelectedKategory()
                Else
                    setSelectedKategory()
                End If

                BLookUpEditKat.EditValue = DirectCast(ParentObject, tOrganizacia)

                ' Here the group lookup offers every tKartaSkupina through a server-mode
                ' collection and displays KodPopis.
                Me.BindXpoGridLookup(Me.BGridLookUpEditTS, "KodPopis", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tKartaSkupina)), "KartaSkupina!", New String() {"Skupina", "Nazov"}, 0)
                Me.BLookUpEditKat.Enabled = False
            ElseIf TypeOf ParentObject Is tKartaSkupina Then
                DirectCast(EditObject, tTovarOdberatelZlava).KartaSkupina = DirectCast(ParentObject, tKartaSkupina)
                ' A new record may only take the parent group, so setSelectedGroup builds a
                ' one-item collection, while an existing record gets the full server-side list.
                If EditMod = ObneDor.Fw.Win.EditMod.Novy Then
                    setSelectedGroup()
                Else
                    Me.BindXpoGridLookup(Me.BGridLookUpEditTS, "KodPopis", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tKartaSkupina)), "KartaSkupina!", New String() {"Skupina", "Nazov"}, 0)
                End If
                Me.BGridLookUpEditTS.EditValue = DirectCast(ParentObject, tKartaSkupina)
                setSelectedKategory()
                Me.BGridLookUpEditTS.Enabled = False
            End If
        Else
            setSelectedKategory()
            setSelectedGroup()
        End If

        Me.BindImageComboBoxEditEnum(Me.BEnumGridLookUpEditCH, GetType(eCenovaHladina), "CenovaHladina", False)

    End Sub
    Private Sub setSelectedKategory()
        Me.BindXpoLookupView(Me.BLookUpEditKat, "Nazov", Me.GetView(Of tKategoriaZlava)(Nothing, Nothing), "Kategoria!", New String() {"Nazov"}, 0)
    End Sub
    Private Sub setSelectedGroup()
        ' The collection starts empty and holds only ParentObject, so the lookup lists that single
        ' group.
        Dim kartaSkupina As New XPCollectionSun(EditUnitOfWork, GetType(tKartaSkupina), True)
        kartaSkupina.Add(ParentObject)
        Me.BindXpoGridLookup(Me.BGridLookUpEditTS, "Skupina", kartaSkupina, "KartaSkupina!", New String() {"Skupina", "Nazov"}, 0)

    End Sub
    ''' <summary>
    ''' Layout upgrades are passed to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
