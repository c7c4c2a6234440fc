' A print settings page for one document type. It fetches that type's print parameter object from
' the application settings and binds each editor on the form to one of its properties, so edits go
' straight into that object. Labels and visible options then depend on which print the page was
' opened for. Only the parameterized constructor sets up the bindings and the unit of work.
' LostPage later saves them, but only when the parameter object reports changes.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class TlacakVEVYparametre
    Inherits TlacakBase

    ''' <summary>
    ''' Every binding on the page targets this object. It stays Nothing when the designer
    ''' constructor is used, which is why LostPage checks it first.
    ''' </summary>
    Dim paramTlacDoklad As Data.tParTlacDokladVEVY
    Dim IdTlace As Integer

    Public Sub New()

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

    End Sub

    Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)

        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' The tree item's parent index identifies the print. It is compared below with
        ' eCisTlaceVEVY values to choose key labels and option visibility.
        IdTlace = lstruTlacakTree.ParentIndex
        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        TypParametrov = eGroupNastavenieTlace.eDokladyVEVY
        Inicializacia()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub

    Private Sub Inicializacia()

        paramTlacDoklad = DirectCast(oAplikaciaWin.AplikaciaDataEcoSun, Data.AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladVEVY

        ' The unit of work is taken from the parameter object's own session, so the commit in
        ' LostPage saves the same object the editors are bound to.
        Uow = CType(paramTlacDoklad.Session, Data.UnitOfWorkEcoSun)
        ' With OnPropertyChanged, every change in an editor is written to the property at once,
        ' not only when the editor loses focus.
        BSpinEditPocKopii.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "PocetKopiiTlacenychDokladov", True, DataSourceUpdateMode.OnPropertyChanged))
        SetParams(BImageComboBoxEditCoTlacPriKlavese, paramTlacDoklad, "CoTlacDokladPoKlavese", GetType(eTypCoTlacak))
        SetParams(BImageComboBoxEditCoTlacPriAltKlavese, paramTlacDoklad, "CoTlacDokladPoAltKlavese", GetType(eTypCoTlacak))
        BCheckEditPriemerneCeny.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TlacPriemerneCeny", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditPredajneCeny.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TlacPredajCeny", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditOznacenePolozky.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TlacOznacenePolozky", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitZakazku.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TlacitZakazky", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitSkladovePozicie.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TlacSkladovaPozicia", True, DataSourceUpdateMode.OnPropertyChanged))
        EditTlacitPredpis.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TlacitLikvidacny", True, DataSourceUpdateMode.OnPropertyChanged))
        EditTlacitSumar.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TlacSumarMnozstva", True, DataSourceUpdateMode.OnPropertyChanged))
        EditZapocitatNeskladovePol.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "ZapocitatAjNeskladovePolozky", True, DataSourceUpdateMode.OnPropertyChanged))
        SpolFun.BindXpoCheckEdit(BCheckEditTlacitHmotnost, "TlacitHmotnost", paramTlacDoklad)
        BCheckEditRozpisVedlMJ.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "RozpisVedlajsejMJ", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditZjednotitKopie.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "ZjednotitKopie", True, DataSourceUpdateMode.OnPropertyChanged))
        ' The marked-items option applies only to the eZalvozaVydajka print and is hidden for all
        ' others.
        If IdTlace = eCisTlaceVEVY.eZalvozaVydajka Then
            lciTlacitOznacenePolozky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lciTlacitOznacenePolozky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        SetParams(BImageComboBoxEditDphBezS, paramTlacDoklad, "TlacBezDphSDph", GetType(Data.eBezDphSDPH))

        ' Each time the page is built, the parameter object is given the current period string
        ' from ROT.
        paramTlacDoklad.Obdobie = oAplikaciaWin.AplikaciaData.ROT.ObdobieStr

        ' The eOdberatel print uses the B key for its shortcuts. Every other print uses W.
        If IdTlace = eCisTlaceVEVY.eOdberatel Then
            BLayoutControlItem5.Text = "Po stlačení klávesy ""B"""
            BLayoutControlItem6.Text = "Po stlačení klávesy ""Alt + B"""
        Else
            BLayoutControlItem5.Text = "Po stlačení klávesy ""W"""
            BLayoutControlItem6.Text = "Po stlačení klávesy ""Alt + W"""
        End If

        ' For a non-VAT payer, ContentVisible = False hides the control inside this layout item
        ' but keeps the item itself in the layout.
        If Not oAplikaciaWin.AplikaciaData.PlatcaDPH Then
            BLayoutControlItem4.ContentVisible = False
        End If
    End Sub


    ''' <summary>
    ''' Always returns True, so nothing on this page can stop the user from leaving it.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' A commit happens only when MaZmeny is set. JeZiva is cleared only when a parameter object
    ''' exists.
    ''' </summary>
    Public Overrides Sub LostPage()

        If Not paramTlacDoklad Is Nothing Then
            If paramTlacDoklad.MaZmeny Then
                Uow.CommitChanges()
            End If
            JeZiva = False
        End If

    End Sub

    ''' <summary>
    ''' CDec turns an empty value into 0. So 2 copies shows layout item 11, while 1, 0 or an empty
    ''' value hides it.
    ''' </summary>
    Private Sub BSpinEditPocKopii_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocKopii.EditValueChanged

        If CDec(BSpinEditPocKopii.EditValue) > 1 Then
            BLayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

End Class
End Namespace
