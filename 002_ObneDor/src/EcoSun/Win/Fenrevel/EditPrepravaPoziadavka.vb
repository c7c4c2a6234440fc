' Edit form for a transport request. The parameterized constructor binds the form's date, text and
' calc editors to properties of the edited XPO object. It also fills the carrier search lookup
' with valid "Prepravca" organizations, the status combo from an enum, and the loading-place
' lookup from a collection in the edit unit of work. It then sets up a child grid for the
' request's items. The parameterless constructor only builds the designer controls and binds
' nothing.
Option Compare Text

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Imports ObneDor.Fw.Win, ObneDor.Fw.Base, ObneDor.Fw.Data, ObneDor.Fw.Utils
Imports ObneDor.EcoSun.Win, ObneDor.EcoSun.Data, ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Fenrevel
Public Class EditPrepravaPoziadavka

#Region "Vseobecne metody"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must follow InitializeComponent, because the binding calls use the controls it creates.
        Call InitProperties()
    End Sub

    Private Sub InitProperties()
        'Priradenie polí priamo napojených na XPO objekt
        Call BindXpoDateEdit(BDateEditDatumPoziadavky, "DatumPoziadavky")
        Call BindXpoTextEdit(BTextEditCislo, "Cislo")

        Call BindXpoDateEdit(BDateEditDatumRealizacie, "DatumRealizacie")
        Call BindXpoTextEdit(BTextEditPoznamka, "Poznamka")
        Call BindXpoTextEdit(BCalcEditPredpokladanaCena, "CenaPredpoklad")
        Call BindXpoTextEdit(BCalcEditCenaRealizacie, "CenaRealizacie")
        Call BindXpoTextEdit(BTextEditFaktura, "Faktura")
        Call BindXpoTextEdit(BTextEditSPZ, "SPZ")
        Call BindXpoTextEdit(BTextEditPoznamkaPrepravca, "PoznamkaPrepravca")

        ' BSearchLookUpEditLinqPrepravca
        Call BindSearchLookUpEditLinq(BSearchLookUpEditLinqPrepravca, "Nazov", (From z In GetQuery(Of tOrganizacia)() Where z.Neplatny = False AndAlso z.TypOrganizacie.Typ = "Prepravca" Select z), "Prepravca!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750, 0)

        ' BImageComboBoxEditStav
        Call BindImageComboBoxEditEnum(BImageComboBoxEditStav, GetType(ePrepravaPoziadavkaStav), "Stav", False)

        ' BLookUpEditXpcMiestoNakladky
        Dim oZoznamMiestoNakladky As New XPCollectionSun(EditUnitOfWork, GetType(tMiestoNakladky))
        Call BindXpoLookup(BLookUpEditXpcMiestoNakladky, "Nazov", oZoznamMiestoNakladky, "MiestoNakladky!", New String() {"Nazov"})

        ' Items in the "Polozky" collection are edited as child records through
        ' EditPrepravaPoziadavkaPol.
        UPanelGridPol.InitAsChildEdit(EditObject, "Polozky", GetType(EditPrepravaPoziadavkaPol), AplikaciaWin, True, Nothing, True)

        InitPanels()
    End Sub


#End Region

    Private Sub EditKarta_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub BLayoutControl1_BeforeLoadLayout(sender As Object, e As DevExpress.Utils.LayoutAllowEventArgs) Handles BLayoutControl1.BeforeLoadLayout
        ' A saved layout is applied only when its version equals the control's LayoutVersion;
        ' otherwise the designer layout stays.
        e.Allow = e.PreviousVersion = BLayoutControl1.LayoutVersion
    End Sub
End Class
End Namespace
