' Shows and edits the print parameters of one document type, kept in a parameter object taken from
' the application's settings. The constructor with arguments binds every editor to that object's
' properties, so edits land on the object as soon as each editor's value changes. When the page is
' left, the object's unit of work is committed only if it reports changes. The copy count and the
' merge-copies flag are read straight from the same object to serve iTlacDokladu.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class TlacakPEDLparametre
    Inherits TlacakBaseFenrevel
    Implements iTlacDokladu

    ''' <summary>
    ''' Stays Nothing when the parameterless constructor is used, because only Inicializacia assigns
    ''' it.
    ''' </summary>
    Private paramTlacDoklad As tParTlacDokladPEDL

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        InitializeComponent()

        ' Set before Inicializacia, so the parameter group is already chosen while the bindings
        ' are built.
        TypParametrov = eGroupNastavenieTlace.Fenrevel

        Inicializacia()
    End Sub

    Private Sub Inicializacia()
        paramTlacDoklad = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladPEDL
        ' Uow is the session that owns paramTlacDoklad, so LostPage's commit saves exactly the
        ' edits made through these bindings.
        Uow = CType(paramTlacDoklad.Session, UnitOfWorkEcoSun)

        ' OnPropertyChanged writes each change into the object at once rather than waiting for the
        ' editor to validate, so MaZmeny can see it before the page is left.
        BSpinEditPocKopii.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "PocetKopiiTlacenychDokladov", True, DataSourceUpdateMode.OnPropertyChanged))

        SetParams(BImageComboBoxCoTlacPriKlavese, paramTlacDoklad, "CoTlacDokladPoKlavese", GetType(eTypCoTlacak))
        SetParams(BImageComboBoxCoTlacPriAltKlavese, paramTlacDoklad, "CoTlacDokladPoAltKlavese", GetType(eTypCoTlacak))

        CheckEditNakupCeny.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TlacNakupCeny", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckEditPredajCeny.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TlacPredajCeny", True, DataSourceUpdateMode.OnPropertyChanged))

        BCheckEditLikvidacny.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TlacitLikvidacny", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditSumarMnozstva.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TlacSumarMnozstva", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckEditSumarNeskladovePolozky.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "ZapocitatAjNeskladovePolozky", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditRozpisatVedlajsiuMJ.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "RozpisVedlajsejMJ", True, DataSourceUpdateMode.OnPropertyChanged))

        BCheckEditTlacVyrobneCisla.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TlacVyrobneCisla", True, DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitSarze.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TlacitSarze", True, DataSourceUpdateMode.OnPropertyChanged))

        BCheckEditZjednotitKopie.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "ZjednotitKopie", True, DataSourceUpdateMode.OnPropertyChanged))

        SetParams(BImageComboBoxEditTlacCenHlad, paramTlacDoklad, "TlacCenovaHladina", GetType(eCenoveHladiny))

        SetParams(BImageComboBoxEditDphBezS, paramTlacDoklad, "TlacBezDphSDph", GetType(eBezDphSDPH))

        ' Runs after the price-level combo is set up by SetParams, then removes the levels that
        ' should not be offered.
        NastavZoznamHladin()

        ' For a non-VAT payer the with/without VAT choice is hidden, though it stays bound to the
        ' object.
        If Not oAplikaciaWin.AplikaciaData.PlatcaDPH Then
            LayDphBezS.ContentVisible = False
        End If

        CheckEditTriedVzostupne.DataBindings.Add(New Binding("EditValue", paramTlacDoklad, "TriedenieVzostupne", True, DataSourceUpdateMode.OnPropertyChanged))
        SetParams(BImageComboBoxEditTriedPoloziek, paramTlacDoklad, "TriedeniePoloziek", GetType(eTriedeniePolozieDokladu))

        Base_RadioGroupMnozstvoAlkoholu_Inicializacia(layMnozstvoAlkoholu, BRadioGroupMnozstvoAlkoholu, paramTlacDoklad)

    End Sub

    ''' <summary>
    ''' Keeps only enum values from 1 to 8 whose price character is not PercentoNajODoplnku; every
    ''' other value is taken out of the combo.
    ''' </summary>
    Private Sub NastavZoznamHladin()
        Dim zoznam As Array = [Enum].GetValues(GetType(eCenoveHladiny))
        For i As Integer = 0 To [Enum].GetNames(GetType(eCenoveHladiny)).Length - 1
            Dim hodnota = zoznam(i)
            If CInt(hodnota) > 0 AndAlso Not CInt(hodnota) > 8 Then
                ' The member name is built from the loop index i, not from the enum value: at i =
                ' 3 it reads "CharakterCeny3".
                Dim charakterCeny = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.GetMemberValue(String.Format("CharakterCeny{0}", i))
                If charakterCeny = eCharakterCeny.PercentoNajODoplnku Then
                    BImageComboBoxEditTlacCenHlad.OdstranItem(hodnota)
                End If
            Else
                BImageComboBoxEditTlacCenHlad.OdstranItem(hodnota)
            End If
        Next
    End Sub

    Public Overrides Function Validator() As Boolean
        ' The page accepts any input, so it never blocks leaving.
        Return True
    End Function

    Public Overrides Sub LostPage()
        If paramTlacDoklad IsNot Nothing Then
            ' Commits only when the object reports changes, so an untouched page writes nothing.
            If paramTlacDoklad.MaZmeny Then
                Uow.CommitChanges()
            End If
            ' Cleared whether or not a commit happened.
            JeZiva = False
        End If
    End Sub

    Public ReadOnly Property PocetKopii As Short Implements iTlacDokladu.PocetKopii
        Get
            Return paramTlacDoklad.PocetKopiiTlacenychDokladov
        End Get
    End Property

    Public ReadOnly Property ZjednotitKopie As Boolean Implements iTlacDokladu.ZjednotitKopie
        Get
            Return paramTlacDoklad.ZjednotitKopie
        End Get
    End Property

    Private Sub BSpinEditPocKopii_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocKopii.EditValueChanged
        ' Two or more copies show the layout item bound to ZjednotitKopie; a value of 1 hides it.
        If CDec(BSpinEditPocKopii.EditValue) > 1 Then
            BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub BRadioGroupMnozstvoAlkoholu_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupMnozstvoAlkoholu.EditValueChanged
        ' Passes the parameter object so the shared handler can store the chosen alcohol-amount
        ' option on it.
        Base_RadioGroupMnozstvoAlkoholu_EditValueChanged(sender, e, paramTlacDoklad)
    End Sub
End Class
End Namespace
