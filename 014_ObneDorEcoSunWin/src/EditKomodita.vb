' Binds this detail edit form's controls to fields of tKomoditaBurza and fills a lookup with
' tKategoriaKomodita records loaded through EditUnitOfWork.
Imports ObneDor.Fw.Win

Public Class EditKomodita

#Region "Init"

    Public Sub New()

        ' This call is required by designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by designer.
        InitializeComponent()
        ' Binding must come after InitializeComponent, because the bound controls exist only once
        ' it has run.
        InitProperties()

    End Sub

    Private Sub InitProperties()

        ' The lookup shows Nazov from a tKategoriaKomodita collection opened on EditUnitOfWork.
        BindXpoLookup(BLookUpEditXpcKomodita, EcoSun.Data.tKategoriaKomodita.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tKategoriaKomodita)), "Komodita!", New String() {EcoSun.Data.tKategoriaKomodita.Fields.Nazov.PropertyName})

        BindXpoTextEdit(BDateEditCas, EcoSun.Data.tKomoditaBurza.Fields.Cas.PropertyName)
        ' The mask and display format match, so the time keeps the same minute precision while
        ' typing as after editing.
        BDateEditCas.Properties.Mask.EditMask = "dd.MM.yyyy HH:mm"
        BDateEditCas.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"

        BindXpoTextEdit(BCalcEditCena, EcoSun.Data.tKomoditaBurza.Fields.Cena.PropertyName)
        BCalcEditCena.SetFormat("# ##0.00")

        BindXpoTextEdit(BTextEditPopis, EcoSun.Data.tKomoditaBurza.Fields.Popis.PropertyName)

    End Sub

#End Region

End Class
