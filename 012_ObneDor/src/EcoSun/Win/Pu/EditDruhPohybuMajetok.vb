Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu
Public Class EditDruhPohybuMajetok
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Only this constructor binds the fields; the parameterless one just builds the controls.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(BTextEditKod, "Kod")
        Me.BindXpoTextEdit(BTextEditNazovPohybu, "Nazov")
        Me.BindXpoLookupView(BLookUpEditUcet, "Ucet", Me.GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), "Ucet!", New String() {"Ucet"}, 0)
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxDruhPohybu, GetType(eTypPohybuMajetok), "Typ", False)
        ' The document type lookup offers only rows with Neplatny=False.
        Me.BindXpoLookupView(BLookUpEditXnoDruhDokladu, "Druh", Me.GetView(Of tDruhUctDokladu)(CriteriaOperator.Parse("Neplatny=False"), Nothing), "DruhDokladu!", New String() {"Druh", "Nazov"}, 0)

        ' In the Valvarex variant the account and document type editors are hidden only after
        ' binding, so their bindings remain; ContentVisible keeps their layout space.
        If CType(AplikaciaData, AplikaciaBase).ROT.Aplikacia = eAplikaciaTyp.Valvarex Then
            Me.LayoutControlItemUcet.ContentVisible = False
            Me.BLayoutControlItemDruhDokladu.ContentVisible = False
        End If

        InitPanels()
    End Sub

    Private Sub EditHS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)

    End Sub
End Class
End Namespace
