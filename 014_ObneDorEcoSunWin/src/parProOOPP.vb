' Settings panel that, on load, binds its editors two-way to properties of the shared
' NastaveniaGlobal object and fills a lookup with document types whose movement type code is 250.
' The constructor passes the parameter object to the base class before the controls are built, and
' Validator accepts any input.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class parProOOPP

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parProOOPP_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Passing True enables formatting, so editor values convert to and from the property
        ' types.
        Me.BCheckEditOdosielatUpozornenia.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "OdosielatUpozorneniaOOPP", True))
        Me.BCalcEditDniPred.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "DniPredNarokomOOPP", True))
        Me.BTextEditEmailoveAdresy.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "EMailAdresyOOPP", True))

        Dim lKonstFormaUctovania = ParentFormEcoSun.AplikaciaDataEcoSun

        ' Reads through the settings unit of work and keeps only document types whose
        ' TypPohybu.Kod is 250.
        Dim lXPCollectionTypDokladu As XPCollectionSun = New XPCollectionSun(lKonstFormaUctovania.Nastavenia.Uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 250"))
        lXPCollectionTypDokladu.DisplayableProperties = "Kod;Nazov"

        With Me.BLookUpEditTypDokladu.Properties
            .DisplayMember = "Kod"
            .ValueMember = "Kod"
        End With

        ' Because ValueMember is Kod, the chosen type's Kod is stored, and OnPropertyChanged
        ' writes it as soon as the selection changes.
        Me.BLookUpEditTypDokladu.DataBindings.Add("EditValue", Me.NastaveniaGlobal, "DokladTypVIOOPP", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.BLookUpEditTypDokladu.Properties.DataSource = lXPCollectionTypDokladu

        Me.BCheckEditGenerovatVI.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "GenerovatVydajkuOOPP", True))

    End Sub

End Class
