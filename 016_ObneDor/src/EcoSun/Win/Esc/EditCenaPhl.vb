' Edit form for a tCenaPaliva record; only the parameterised constructor binds its controls to the
' edited object, the parameterless one just builds them.
Namespace EcoSun.Win.Esc
Public Class EditCenaPhl

  Public Sub New()
    InitializeComponent()
  End Sub

  Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
    MyBase.New(EDP)
    InitializeComponent()
    ' Must follow InitializeComponent, because the bindings need the controls to exist.
    InitProperties()
  End Sub

  Private Sub InitProperties()
    Me.BindXpoTextEdit(BTextEditCena, ObneDor.EcoSun.Data.tCenaPaliva.Fields.PalivoCenaVyska.PropertyName)
    Me.BindXpoTextEdit(bDateEditDatum, ObneDor.EcoSun.Data.tCenaPaliva.Fields.PalivoCenaPlatiOd.PropertyName)
    ' Lookup lists tPalivo objects loaded through the form's own EditUnitOfWork and binds the
    ' chosen PalivoKod.
    Me.BindXpoLookup(BLookUpEditXnoPalivo,
                     ObneDor.EcoSun.Data.tPalivo.Fields.PalivoKod.PropertyName,
                     New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tPalivo)),
                     "PalivoDruh!",
                     "PalivoKod")

    InitPanels()

  End Sub

End Class
End Namespace
