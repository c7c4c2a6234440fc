' Page of print parameters for inventory printing. It binds four editors (approver, preparer,
' responsible person and inventory date) to a parameter object read from the application's
' settings. When the page is left and that object reports changes, it commits the settings' unit
' of work. Printing always uses one copy, and validation always passes.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Public Class TlacakInventarizaciaParametre
    Inherits TlacakBase
    Implements iTlacDokladu
    Private ParaTlaDoklo As tParTlacInventarizacia

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun,
                   ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem,
                   ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)

        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' Inicializacia must run after this call, because it attaches bindings to the controls
        ' created here.
        MyClass.InitializeComponent() 'pre istotu
        TypParametrov = eGroupNastavenieTlace.Nastavenia
        Inicializacia()
    End Sub

    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Public ReadOnly Property PocetKopii() As Short Implements iTlacDokladu.PocetKopii
        Get
            Return 1
        End Get
    End Property

    Public ReadOnly Property ZjednotitKopie() As Boolean Implements iTlacDokladu.ZjednotitKopie
        Get
            Return True
        End Get
    End Property


    Private Sub Inicializacia()
        ' The unit of work comes from the same settings object as the parameters, so LostPage's
        ' commit saves the values the editors changed.
        Uow = DirectCast(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.Uow

        ParaTlaDoklo = DirectCast(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacInventarizaciaUctov


        ' OnPropertyChanged writes each edit into the parameter object as it is typed, not only
        ' when focus leaves the editor.
        BTextEditSchvalil.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "Schvalil", True, DataSourceUpdateMode.OnPropertyChanged))
        BTextEditVyhotovil.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "Vyhotovil", True, DataSourceUpdateMode.OnPropertyChanged))
        BTextEditZodpovedny.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "Zodpovedny", True, DataSourceUpdateMode.OnPropertyChanged))
        BDateEdit.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "DatumInventarizacie", True, DataSourceUpdateMode.OnPropertyChanged))
    End Sub

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
    End Sub

    Public Overrides Sub LostPage()

        ' The field stays Nothing when the designer constructor is used, because only the
        ' parameterised constructor calls Inicializacia.
        If ParaTlaDoklo IsNot Nothing Then
            If ParaTlaDoklo.MaZmeny Then
                Uow.CommitChanges()
            End If
        End If

    End Sub

End Class
End Namespace
