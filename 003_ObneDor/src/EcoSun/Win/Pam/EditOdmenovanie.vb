' Edit form for a tPamOdmenovanie record, which binds date, calc, memo and grid-lookup editors to
' the edited object's properties through the base form's binding helpers. When the category or the
' start date is validated, the points are recomputed from the stored record and written back.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Public Class EditOdmenovanie

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            Call InitProperties()
        End If


    End Sub

    ''' <summary>
    ''' Each editor is bound to a property name of the edited object, and the lookup is bound to
    ''' PlatovaKategoria.
    ''' </summary>
    Private Sub InitProperties()

        Call BindXpoDateEdit(BDateEditPlatiOD, "PlatiOd")
        Call BindXpoDateEdit(BDateEditPlatiDO, "PlatiDo")

        Call BindXpoTextEdit(BCalcEditPraxRoky, "PraxZamestnanca")
        Call BindXpoTextEdit(BCalcEditBody, "Body")
        ' The category list comes from the form's own EditUnitOfWork, so the chosen category
        ' belongs to the same session as the edited record, and the four named columns are shown
        ' in the dropdown.
        Call BindXpoGridLookup(BGridLookUpEditXnoPlatovaKategoria, "NazovKategorie", New XPCollectionSun(EditUnitOfWork, GetType(tPamPlatovaKategoria)),
                               $"{NameOf(tPamOdmenovanie.PlatovaKategoria)}!",
                               New String() {NameOf(tPamPlatovaKategoria.KodKategorie), NameOf(tPamPlatovaKategoria.NazovKategorie),
                               NameOf(tPamPlatovaKategoria.BodyOD), NameOf(tPamPlatovaKategoria.BodyDO)}, 0)
        Call BindXpoTextEdit(BMemoEditPoznamka, "Poznamka")

    End Sub

    ''' <summary>
    ''' The handler covers both the category lookup and PlatiOD, but not PlatiDO, so changing only
    ''' the end date does not recompute points.
    ''' </summary>
    Private Sub BGridLookUpEditXnoPlatovaKategoria_Validated(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPlatovaKategoria.Validated, BDateEditPlatiOD.Validated
        ' The method reads PlatiOd, PlatiDo and PracovnyPomer from the edited object, not from the
        ' editors.
        BCalcEditBody.EditValue = tPamOdmenovanie.DajBodyZHodnotenia(CType(EditObject, tPamOdmenovanie), CType(EditUnitOfWork, UnitOfWorkEcoSun), CType(EditObject, tPamOdmenovanie).PlatiOd, CType(EditObject, tPamOdmenovanie).PlatiDo, CType(EditObject, tPamOdmenovanie).PracovnyPomer)
        ' The result is stored on the object explicitly as well as shown in the Body editor.
        CType(EditObject, tPamOdmenovanie).Body = CDec(BCalcEditBody.EditValue)

    End Sub

End Class
End Namespace
