Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win.uPanelGrid

Namespace SelneRix.Win.Pu
Public Class EditOssVykazRiadky
    Inherits _frmEditDetail

    ' ''Pri dedeni nenastavovat Caption formulara v konstruktore ale radsej v InitProperties

#Region " XpoDataLayer FW design"

    ''' <summary>
    ''' Binds nothing and builds no grid, because only the EDP constructor runs InitProperties.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        'jedine mozne volanie zhodne s _frmEdit New(ByVal EDP As EditDetailParametre)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        MyBase.BindXpoTextEdit(BTextKodStatu, "KodStatu")
        MyBase.BindXpoTextEdit(BTextEditIdCislo, "IdCislo")
        MyBase.BindXpoTextEdit(BSpinEditSuma, "Hodnota")
        MyBase.BindImageComboBoxEditEnum(BImageComboBoxEditKod, GetType(eOssVykazKod), "Kod", False)

        'Pridane Prva - Prva zalozka na detaile, t.j. tabbedobrazok
        '-------------------------------------------------------------
        InitPanels()

    End Sub

    Public Overrides Sub InitPanels()
        ' EditObject must be a tOssVykazRiadok with Vykaz and Napocet set, or the cast or the
        ' chained call throws.
        Dim oRiadok As tOssVykazRiadok = CType(EditObject, tOssVykazRiadok)
        ' Limits the grid to the VAT records behind this line.
        Dim crit As CriteriaOperator = oRiadok.Vykaz.Napocet.GetCriteriaOssVykazRiadok(oRiadok)
        ' The grid reads through the form's own EditUnitOfWork.
        Dim cs As New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tDph), crit, False)
        ' Each record opens in EditDph.
        UPanelGridDPH1.InitAsParent(cs, GetType(EditDph), AplikaciaWin, False, False)
    End Sub


#End Region

#Region " LayoutUpgrade fix"

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub
#End Region


End Class
End Namespace
