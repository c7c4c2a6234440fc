' Edits a tNahradzaSkolenie through four lookup editors that form a cascade: training type,
' training kind, certificate type and certificate category. Each lower editor is bound to an XPO
' view and filtered by the value in the editor above it through CascadingOwner and
' CascadingMember. When a parent value changes after loading, its child is cleared, and that
' clearing moves down the chain. When any lookup reports a change made on the form or a pick from
' its grid, all four editors are unbound and bound again to fresh views.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data

Public Class EditNahradzaSkolenie

    ''' <summary>
    ''' Returns the inherited EditObject as the edited record type.
    ''' </summary>
    Public ReadOnly Property NahradzaSkolenie As tNahradzaSkolenie
        Get
            Return EditObject
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only this constructor binds the lookups, and the parameterless one leaves them unbound.
    ''' InitControlls has to run after InitializeComponent because it works on the editors that
    ''' InitializeComponent creates.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitControlls()
    End Sub

    Private Sub BLookUpEditXnoTypSkolenia_EditValueChanged(sender As Object, e As System.EventArgs) Handles BLookUpEditXnoTypSkolenia.EditValueChanged
        ' The Loaded check keeps values set during loading from being wiped. After loading,
        ' clearing the kind raises that editor's own handler, which clears the certificate type,
        ' which in turn clears the category.
        If Loaded Then
            BLookUpEditXnoDruhSkolenia.EditValue = Nothing
        End If
    End Sub

    Private Sub BLookUpEditXnoDruhSkolenia_EditValueChanged(sender As Object, e As System.EventArgs) Handles BLookUpEditXnoDruhSkolenia.EditValueChanged
        If Loaded Then
            BLookUpEditXnoTypOsvedcenia.EditValue = Nothing
        End If
    End Sub

    Private Sub BLookUpEditXnoTypOsvedcenia_EditValueChanged(sender As Object, e As System.EventArgs) Handles BLookUpEditXnoTypOsvedcenia.EditValueChanged
        If Loaded Then
            BLookUpEditXnoKategoria.EditValue = Nothing
        End If
    End Sub

    Public Sub InitControlls()
        BindXpoLookupView(BLookUpEditXnoTypSkolenia, "Nazov", GetView(Of tTypSkolenie)(Nothing, Nothing), "TypSkolenia!", New String() {"Nazov"}, 0)

        BindXpoLookupView(BLookUpEditXnoDruhSkolenia, "Nazov", GetView(Of tDruhSkolenie)(Nothing, Nothing), "DruhSkolenia!", New String() {"Nazov", "$TypSkolenia"}, 0)
        ' Each child editor gets VypniTriBodkyTlacitka and VypniNovy set and is tied to its
        ' parent, so its list shows only rows whose TypSkolenia matches the chosen training type.
        BLookUpEditXnoDruhSkolenia.VypniTriBodkyTlacitka = True
        BLookUpEditXnoDruhSkolenia.VypniNovy = True
        BLookUpEditXnoDruhSkolenia.CascadingOwner = BLookUpEditXnoTypSkolenia
        BLookUpEditXnoDruhSkolenia.Properties.CascadingMember = "TypSkolenia"

        BindXpoLookupView(BLookUpEditXnoTypOsvedcenia, "Nazov", GetView(Of tTypOsvedcenie)(Nothing, Nothing), "TypOsvedcenia!", New String() {"Nazov", "$DruhSkolenia"}, 0)
        BLookUpEditXnoTypOsvedcenia.VypniTriBodkyTlacitka = True
        BLookUpEditXnoTypOsvedcenia.VypniNovy = True
        BLookUpEditXnoTypOsvedcenia.CascadingOwner = BLookUpEditXnoDruhSkolenia
        BLookUpEditXnoTypOsvedcenia.Properties.CascadingMember = "DruhSkolenia"

        BindXpoLookupView(BLookUpEditXnoKategoria, "Nazov", GetView(Of tKategoriaOsvedcenie)(Nothing, Nothing), "KategoriaOsvedcenia!", New String() {"Nazov", "$TypOsvedcenia"}, 0)
        BLookUpEditXnoKategoria.VypniTriBodkyTlacitka = True
        BLookUpEditXnoKategoria.VypniNovy = True
        BLookUpEditXnoKategoria.CascadingOwner = BLookUpEditXnoTypOsvedcenia
        BLookUpEditXnoKategoria.Properties.CascadingMember = "TypOsvedcenia"
    End Sub

    ''' <summary>
    ''' Clears the old bindings before rebinding with new views, so each editor holds only one
    ''' binding. The cascade settings made in InitControlls are left in place.
    ''' </summary>
    Private Sub ResetBindingov()
        BLookUpEditXnoTypSkolenia.DataBindings.Clear()
        BindXpoLookupView(BLookUpEditXnoTypSkolenia, "Nazov", GetView(Of tTypSkolenie)(Nothing, Nothing), "TypSkolenia!", New String() {"Nazov"}, 0)
        BLookUpEditXnoDruhSkolenia.DataBindings.Clear()
        BindXpoLookupView(BLookUpEditXnoDruhSkolenia, "Nazov", GetView(Of tDruhSkolenie)(Nothing, Nothing), "DruhSkolenia!", New String() {"Nazov", "$TypSkolenia"}, 0)
        BLookUpEditXnoTypOsvedcenia.DataBindings.Clear()
        BindXpoLookupView(BLookUpEditXnoTypOsvedcenia, "Nazov", GetView(Of tTypOsvedcenie)(Nothing, Nothing), "TypOsvedcenia!", New String() {"Nazov", "$DruhSkolenia"}, 0)
        BLookUpEditXnoKategoria.DataBindings.Clear()
        BindXpoLookupView(BLookUpEditXnoKategoria, "Nazov", GetView(Of tKategoriaOsvedcenie)(Nothing, Nothing), "KategoriaOsvedcenia!", New String() {"Nazov", "$TypOsvedcenia"}, 0)
    End Sub

    ''' <summary>
    ''' Both of these events rebind all four editors, not only the sender.
    ''' </summary>
    Private Sub BLookUpEditXnoControlls_MenilNaFormulari() Handles BLookUpEditXnoTypOsvedcenia.MenilNaFormulari, BLookUpEditXnoKategoria.MenilNaFormulari, BLookUpEditXnoTypSkolenia.MenilNaFormulari, BLookUpEditXnoDruhSkolenia.MenilNaFormulari
        ResetBindingov()
    End Sub

    Private Sub BLookUpEditXnoControlls_EditValueChangedVyberZGridu(sender As Object, RovnakyVyber As Boolean) Handles BLookUpEditXnoTypOsvedcenia.EditValueChangedVyberZGridu, BLookUpEditXnoKategoria.EditValueChangedVyberZGridu, BLookUpEditXnoTypSkolenia.EditValueChangedVyberZGridu, BLookUpEditXnoDruhSkolenia.EditValueChangedVyberZGridu
        ResetBindingov()
    End Sub

End Class
