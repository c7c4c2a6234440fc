' Provides the editing form for a tOstatnyMajetok record. The parameterized constructor binds
' every editor to a property of the edited object, with the person and location lookups filtered
' to the application's own organization. A new record is given the next free evidence number in a
' block of 1000 chosen by the two-digit current year. The notes and attachments tabs build their
' panels only when their page is initialized.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Pu
Imports DevExpress.Xpo


Namespace EcoSun.Win.Pu
Public Class EditOstatnyMajetok
    Inherits _frmEditDetail


#Region "To init"


    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' InitProperties must run after InitializeComponent because it binds the controls that
    ''' InitializeComponent creates; the parameterless constructor above creates the controls but
    ''' binds nothing.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub
    Private Sub InitProperties()


        BindXpoTextEdit(BCalcEditEvidencneCislo, "EvidCislo")
        BCalcEditEvidencneCislo.SetFormatInteger()
        BindImageComboBoxEditEnum(BImageComboBoxTypMajetku, GetType(eMajetokTyp), "Typ", False)

        BindXpoLookupView(BLookUpEditHS, "Cislo", GetView(Of tHS)(Nothing, Nothing), "HS!", New String() {"Cislo"}, 0)
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditTypPopis, "TypPopis")
        ' Offers the record's current responsible person plus every person of the own
        ' organization. When Zodpovedny is Nothing, the ?. operator passes Nothing as the first
        ' parameter.
        Dim xv = GetView(Of tOsoba)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=? or Organizacia.Oid=?", CType(EditObject, tOstatnyMajetok).Zodpovedny?.Oid, CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.[Global].VlastnaOrganizacia.Oid), Nothing)
        BindXpoLookupView(BLookUpEditZodpovedny, "Priezvisko", xv, "Zodpovedny!", New String() {"Priezvisko"}, 0)
        ' Locations are limited to those of the own organization. The same organization object is
        ' handed to the lookup on the next line.
        Dim xv_u = GetView(Of tUmiestnenie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid=?", CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.[Global].VlastnaOrganizacia.Oid), Nothing)
        BindXpoLookupView(BLookUpEditUmiestnenie, "Popis", xv_u, "Umiestnenie!", New String() {"Miesto", "Popis"}, 0)
        BLookUpEditUmiestnenie.PomocnyObjekt = CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.[Global].VlastnaOrganizacia
        BindXpoTextEdit(BCalcEditRokVyroby, "RokVyroby")
        BCalcEditRokVyroby.SetFormatInteger()

        BindXpoTextEdit(BTextEditVyrobneCislo, "VyrobneCislo")
        BindXpoTextEdit(BTextEditVyrobca, "Vyrobca")
        BindXpoTextEdit(BCalcEditNadobudaciaHodnota, "NadobudaciaHodnota")
        ' Acquisition value is shown with two decimal places and no thousands separator.
        BCalcEditNadobudaciaHodnota.SetFormat("###0.00")

        BindXpoTextEdit(BCalcEditKusy, "Kusy")
        BCalcEditKusy.SetFormatInteger()
        BindXpoDateEdit(BDateEditDatumZaradenia, "DatumZaradenia")
        BindXpoLookupView(BLookUpEditKodZaradenia, "Kod", GetView(Of tDruhPohybuMajetok)(Nothing, Nothing), "KodZaradenia!", New String() {"Kod", "Nazov"}, 0)
        BindXpoDateEdit(BDateEditDatumVyradenia, "DatumVyradenia")
        BindXpoLookupView(BLookUpEditKodVyradenia, "Kod", GetView(Of tDruhPohybuMajetok)(Nothing, Nothing), "KodVyradenia!", New String() {"Kod", "Nazov"}, 0)
        BindXpoLookupView(BLookUpEditXnoKrajina, "Stat", GetView(Of tStat)(Nothing, Nothing), "Krajina!", New String() {"Stat"}, 0)

        BindSearchLookUpEditLinq(BSearchLookUpDodavatel, "Nazov", GetQuery(Of tOrganizacia)(), BindProperty(NameOf(tOstatnyMajetok.Dodavatel)), SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750, 0)
        BindXpoLookupView(BLookUpEditDruh, "Polozka", GetView(Of tDruhMajetok)(Nothing, Nothing),
                          "Druh!",
                          New String() {"Polozka", "KodProdukcie"}, 0)
        BindXpoTextEdit(BTextEditCisloDokladuText, "CisloDokladuText")

        BindXpoLookupView(BLookUpEditXpcKategoria1, "Nazov", GetView(Of tKategoriaMajetku1)(Nothing, Nothing),
                          "Kategoria1!", New String() {"Nazov"}, 0)

        ' Only new records get a generated evidence number; an edited record keeps its stored one.
        If EditMod = EditMod.Novy Then
            With CType(EditObject, tOstatnyMajetok)
                .EvidCislo = DajVolneEvidencneCislo(objekt:=CType(EditObject, tOstatnyMajetok))

            End With

        End If

        InitPanels()

    End Sub


    ''' <summary>
    ''' Scans the session for existing numbers within the current year's block and returns one past
    ''' the highest. For 2024, zYear is 24 and the block is 24000–24999: with no numbers there the
    ''' result is 24000, and with 24017 as the highest it is 24018.
    ''' </summary>
    Private Function DajVolneEvidencneCislo(ByVal objekt As tOstatnyMajetok) As Integer
        Dim actYear As Integer = DateTime.Now.Year
        Dim zYear As Integer = actYear Mod 100
        Dim xq = New XPQuery(Of tOstatnyMajetok)(objekt.Session).
                    Where(Function(x) x.EvidCislo >= zYear * 1000).
                    Where(Function(x) x.EvidCislo <= ((zYear + 1) * 1000 - 1)).
                    Select(Function(x) x.EvidCislo).ToList
        ' Starts one below the block, so an empty query result yields the block's first number.
        Dim mx As Integer = zYear * 1000 - 1
        If xq.Any Then mx = xq.Max
        Return mx + 1
    End Function


    Private Sub EditHS_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub

#End Region


#Region "Form Setting"



#End Region

#Region "Tlacidla"





#End Region

#Region "Tab-y"

    ''' <summary>
    ''' The notes page receives an RTF panel bound to Poznamka. The attachments page receives a file
    ''' grid that edits the Prilohy collection as a child of the edited object.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is tabPoznamka Then
            Dim xctl1 As New RTFpanel
            page.AddUserControl(xctl1, Nothing)
            BindXpoRtfPanel(xctl1, "Poznamka")

        ElseIf page Is tabPrilohy Then
            Dim xp = New uPanelGridFileEcoSun
            page.AddPanel(xp, LayNew)
            xp.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, False, Nothing, True)
        End If
    End Sub

#End Region


End Class
End Namespace
