' Edit form that binds its editors to a tPamKontoPCDohoda object's fields, including the
' opening-balance hours, amount and date. In new mode it links the object to the passed-in
' employment record and then shows that employee's name.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam
Public Class EditKontoPracCasuDohoda
    Inherits _frmEditDetail

#Region "Konstruktor"
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Vložte akúkoľvek inicializáciu po volaní InitializeComponent().
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        ' InitializeComponent must run before InitProperties so the bound controls exist.
        MyBase.New(EDP)

        'Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        'Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        InitProperties()
    End Sub

#End Region

#Region "Inicializácia controlov - Binding "

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditCislo, "PoradoveCislo")
        BindXpoDateEdit(BDateEditZaciatok, "Zaciatok")
        BindXpoDateEdit(BDateEditKoniec, "Koniec")
        BindXpoCheckEdit(BCheckEditUpozornit, "Upozornenie")
        BindXpoTextEdit(BTextEditPoznamka, "Poznamka")

        'Pocatocny stav
        BindXpoTextEdit(BCalcEditHodinyPS, "PocStavHodiny")
        BindXpoTextEdit(BCalcEditSumaPS, "PocStavCiastka")
        BindXpoDateEdit(BDateEditDatumPS, "PocStavDatum")

        If EditMod = Fw.Win.EditMod.emNovy Then
            ' Re-fetches the employment record by Oid through the edited object's own session, so
            ' the reference it assigns comes from that same session.
            Dim oPomocny As tPamPracovnyPomer = EditObject.Session.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), CType(oPomocnyObjekt, tPamPracovnyPomer).Oid))
            CType(EditObject, tPamKontoPCDohoda).PracovnyPomer = oPomocny
        End If

        ' Expects PracovnyPomer to be set, either by the step above or already on an existing
        ' object.
        BLabelZamestnanec.Text = CType(EditObject, tPamKontoPCDohoda).PracovnyPomer.Zamestnanec.CeleMenoBezFunkcie
    End Sub

#End Region

End Class
End Namespace
