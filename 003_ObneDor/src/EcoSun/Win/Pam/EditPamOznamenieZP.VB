Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Public Class EditPamOznamenieZP
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        Me.InitProperties()
    End Sub


    Private Sub InitProperties()

        BindXpoTextEdit(Me.BTextEditMesiac, "Mesiac")
        BindXpoTextEdit(Me.BTextEditRok, "Rok")

        BindSearchLookUpEdit(Me.BSearchLookUpEditXnoPracovnyPomer, "CelyNazovPP",
                             New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tPamPracovnyPomer)),
                             "PracovnyPomer!",
                             {"Cislo", String.Format("{0}.{1}", "Zamestnanec", "PriezviskoMenoTitul")}, 0)

        BindXpoTextEdit(BTextEditKod, "Kod")
        BindXpoTextEdit(BTextEditPlatnost, "Platnost")
        BindXpoDateEdit(BDateEditDatum, "Datum")
        BindXpoDateEdit(BDateEditDatumOdoslania, "DatumVytvoreniaOznamenia")

        'ak sa jedna o insert...
        If Me.EditMod = ObneDor.Fw.Win.EditMod.Insert Then
            CType(Me.EditObject, tPamOznamenieZP).Mesiac = Me.AplikaciaData.ROT.Obdobie
            CType(Me.EditObject, tPamOznamenieZP).Rok = CInt(Me.AplikaciaData.ROT.AppRok.Rok)
            CType(Me.EditObject, tPamOznamenieZP).SposobZadania = enumSposobZadaniaOznameniaZP.Ine

        End If

    End Sub
    Private Sub BSearchLookUpEditXnoPracovnyPomer_Leave(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoPracovnyPomer.Leave
        If CType(Me.EditObject, tPamOznamenieZP).PracovnyPomer Is Nothing Then Exit Sub
        CType(Me.EditObject, tPamOznamenieZP).PracPomerOid = CType(Me.EditObject, tPamOznamenieZP).PracovnyPomer.Oid
        CType(Me.EditObject, tPamOznamenieZP).Zamestnanec = CType(Me.EditObject, tPamOznamenieZP).PracovnyPomer.Zamestnanec
        CType(Me.EditObject, tPamOznamenieZP).ZamestnanecOid = CType(Me.EditObject, tPamOznamenieZP).Zamestnanec.Oid
        CType(Me.EditObject, tPamOznamenieZP).Identifikator = Nothing
        CType(Me.EditObject, tPamOznamenieZP).ZdravotnaPoistovna = CType(Me.EditObject, tPamOznamenieZP).Zamestnanec.PamKmenParametre.ZdravotnaPoist
    End Sub
    Private Sub EditPamOznamenieZP_Load(sender As Object, e As EventArgs) Handles Me.Load
        BSearchLookUpEditXnoPracovnyPomer.Focus()
    End Sub
End Class
End Namespace
