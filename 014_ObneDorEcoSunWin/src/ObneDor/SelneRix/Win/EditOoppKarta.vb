' Edit form for a tOoppKarta record that binds its name and interval, a category lookup, a lookup
' of stock cards from warehouses flagged OOPP, and a checked list of more such cards. The
' EditDetailParametre constructor runs InitializeComponent before InitProperties, because the
' bindings need the designer's controls; the parameterless constructor sets up no bindings.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win
Public Class EditOoppKarta
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitProperties()
    End Sub

#End Region
    ''' <summary>
    ''' Typed view of the base EditObject, passed to the checked combo binding.
    ''' </summary>
    Public ReadOnly EditObjectOOPP As tOoppKarta = CType(EditObject, tOoppKarta)

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, NameOf(tOoppKarta.Nazov))
        BindXpoTextEdit(BSpinEditInterval, NameOf(tOoppKarta.Interval))

        BindXpoLookupView(BLookUpEditOOPP, NameOf(tOoppKategoria.Nazov), GetView(Of tOoppKategoria)(), NameOf(tOoppKarta.Kategoria) & "!", {NameOf(tOoppKategoria.Nazov)})
        ' Stores the chosen card's Guid in SkladovaKartaOid, listing only cards whose warehouse
        ' has OOPP set to True.
        BindXpoLookupViewGuid(BLookUpEditXpcKarta, NameOf(tKarta.KatalogCisloNazov), GetView(Of tKartaSkladova)(CriteriaOperator.Parse("Sklad.OOPP=?", True)), NameOf(tOoppKarta.SkladovaKartaOid), {NameOf(tKarta.Sklad) & "." & NameOf(tSklad.Cislo), NameOf(tKarta.KatalogCisloNazov)})

        BLookUpEditXpcKarta.VypniNovy = True
        BLookUpEditXpcKarta.DajLenPrezeranie = True

        ' The first ToList runs the query with an anonymous projection, so that the DalsiaKarta
        ' objects are built in memory. The filter is the same OOPP filter as the lookup, ordered
        ' by KatalogCisloNazov.
        Dim lst = (From k In EditUnitOfWork.Query(Of tKartaSkladova)
                 Where k.Sklad.OOPP = True
                 Order By k.KatalogCisloNazov
                 Select New With {k.Oid, k.Nazov, .Cislo = k.Katalog.Cislo}).ToList().
                 Select(Function(x) New DalsiaKarta() With {.Oid = x.Oid, .Nazov = x.Nazov, .Cislo = x.Cislo}).ToList()

        ' Shows Nazov and keeps Oid, writing checked items to DalsieSkladoveKarty.
        SpolFun.BindCheckedComboBox(BCheckedComboBoxEditDalsieKarty, lst, NameOf(tKartaSkladova.Nazov), NameOf(tKartaSkladova.Oid), NameOf(tOoppKarta.DalsieSkladoveKarty), EditObjectOOPP)

        InitPanels()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub


    Private Sub BCheckedComboBoxEditDalsieKarty_CustomDisplayText(sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles BCheckedComboBoxEditDalsieKarty.CustomDisplayText

    End Sub


    ''' <summary>
    ''' Plain holder for one row in the checked list, with Cislo taken from the card's catalog.
    ''' </summary>
    Public Class DalsiaKarta
        Public Property Oid As Guid
        Public Property Nazov As String
        Public Property Cislo As String
    End Class
End Class
End Namespace
