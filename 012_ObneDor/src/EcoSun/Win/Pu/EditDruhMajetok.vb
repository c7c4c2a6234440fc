' Edit form for a Typ/Polozka detail record, binding text, date, enum and lookup editors to the
' fields of the edited XPO object. The parameterised constructor drives setup: base
' initialisation, control creation, then bindings, visibility rules and panels, in that order.
Imports DevExpress.XtraGrid
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu


Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
Public Class EditDruhMajetok : Inherits Fw.Win._frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only this constructor binds fields; the parameterless one only creates controls.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must follow InitializeComponent, because the bindings need the controls to exist.
        InitProperties()

    End Sub

    Private Sub InitProperties()

        Me.BindXpoTextEdit(Me.BTextEditPolozka, "Polozka")
        Me.BindXpoTextEdit(Me.BTextEditKodProdukcie, "KodProdukcie")
        Me.BindXpoTextEdit(BTextEditNazov, "Nazov")
        Me.BindXpoDateEdit(BDateEditDatumPlatnosti, "DatumPlatnosti")
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxTypMajetku, GetType(eMajetokTyp), "Typ", False)

        ' Both account lookups use the same analytic-account criteria and show the Ucet column.
        Me.BindXpoLookupView(Me.BLookUpEditUcetMajetku, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), "UcetMajetku!", New String() {"Ucet"}, 0)
        Me.BindXpoLookupView(Me.BLookUpUcetOpravok, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), "UcetOpravok!", New String() {"Ucet"}, 0)

        Me.BindXpoLookupView(BLookUpEditXnoDanovaSkupina, "OdpisovaSkupina", GetView(Of tDanovaOdpisSkupinaMajetok)(Nothing, Nothing), "DanovaSkupina!", New String() {"OdpisovaSkupina"}, 0)
        Me.BindXpoLookupView(BLookUpEditXnoUctovnaSkupina, "OdpisovaSkupina", GetView(Of tUctovnaOdpisSkupinaMajetok)(Nothing, Nothing), "UctovnaSkupina!", New String() {"OdpisovaSkupina"}, 0)

        ' For the Vlastne application type, the accounting group and both account items are
        ' hidden. The tax group stays visible.
        If AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.Vlastne Then

            LayoutControlItemUctovnaSkupina.ContentVisible = False
            LayoutControlItemUcetMajetku.ContentVisible = False
            LayoutControlItemUcetOpravok.ContentVisible = False

        End If
        InitPanels()

    End Sub


    Private Sub EditHS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' Layout upgrades are handed to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
