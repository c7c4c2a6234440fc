Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors


Namespace EcoSun.Win.Pu

''' <summary>
''' Editor DPH vykazov detail.
''' </summary>
''' <remarks></remarks>
Public Class EditDphVykazDetail
    Inherits Fw.Win._frmEditDetail

#Region "Base"

    ''' <summary>
    ''' Priame pretypovanie EditObject to EditObjectType.
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property EditObjectVykazDetail() As tDphVykazDetail
        Get
            ' EditObject is converted to tDphVykazDetail without a check, so a different edit
            ' object type fails here with an InvalidCastException.
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Konstruktor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' This constructor skips InitProperties, so the form has no bindings and no document grid.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Konstruktor. Nemal by sa robit vlastny.
    ''' </summary>
    ''' <param name="EDP"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

        InitProperties()

    End Sub

    ''' <summary>
    ''' Init Properties.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitProperties()

        BindXpoLookup(BLookUpEditPlnenieDPH, "Kod", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDphPlnenie)), "Definicia.DphPlnenie!", New String() {"Kod", "Popis"})
        BindImageComboBoxEditEnum(BLookUpEditDPHcast, GetType(eDphCast), "Definicia.DphCast", False)
        BindImageComboBoxEditEnum(BLookUpEditFunkcia, GetType(eFunkcia), "Definicia.Funkcia", False)
        BindXpoCheckEdit(BCheckEditDobropis, "Definicia.Dobropis")
        BindXpoTextEdit(BSpinEditSuma, "Suma")

        Dim kolekcia As String
        ' A supplementary return switches the grid to the archived collection, and the tab caption
        ' changes to match. This needs EditObject from MyBase.New(EDP) and the controls from
        ' InitializeComponent.
        If EditObjectVykazDetail.Riadok.Vykaz.DodatocneDP Is Nothing Then
            kolekcia = "DphPolozky"
            grpDoklady.Text = "Doklady"
        Else
            kolekcia = "DphPolozkyUzavrete"
            grpDoklady.Text = "Doklady (archív)"
        End If
        ' The collection is passed by name as a string, so the compiler will not catch a
        ' mismatched name.
        UPanelGridDphZdroj.InitAsChildEdit(EditObject, kolekcia, GetType(EditDph), AplikaciaWin, True, Nothing, True)

    End Sub

    Private Sub EditDphVykazRiadky_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Po zobrazeni okna zistime ci sa nema spustit prepocet sumaru (ak je summary na riadku pri zobrazeni novych zaznamov).
        UPanelGridDphZdroj.oStlpceHelper.ZistiaZapniSumary()
    End Sub

#End Region

#Region "Udalosti bLayoutControl1"

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

#End Region

End Class
End Namespace
