' Settings panel that binds the BaseLinker URL, token, order sync date, web shop choice, warehouse
' and document type editors to properties of NastaveniaOasisGlobal. The load handler builds the
' lookup sources from the shared unit of work and then attaches two-way bindings. The button
' handler checks the saved URL and token, then asks a BaseLinker instance to load states and then
' invoice IDs.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class parOasisBaseLinker

    ''' <summary>
    ''' Warehouse records from the shared unit of work, used as the lookup source for the warehouse
    ''' editor.
    ''' </summary>
    Private xpSklad As XPCollectionSun(Of tSklad)
    ''' <summary>
    ''' Document types whose movement type is OD_PFV, sorted by Kod, used as the lookup source for
    ''' the document type editor.
    ''' </summary>
    Private xpTypyDokladovObjednavky As XPCollectionSun(Of tDokladTyp)

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Private Sub parOasisBaseLinker_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skips all data access when the form is opened in the designer.
        If Systemove.IsDesignMode Then Exit Sub


        Dim sortKod As SortProperty = New SortProperty("Kod", DevExpress.Xpo.DB.SortingDirection.Ascending)

        ' Both collections are created from this one unit of work, so their objects come from the
        ' same session as the settings object.
        Dim uowEco As UnitOfWorkEcoSun = NastaveniaOasisGlobal.Uow

        xpSklad = New XPCollectionSun(Of tSklad)(uowEco)

        Dim xpvWebObchody = DataSpolFun.GetView(Of tWebObchod)(NastaveniaOasisGlobal.Uow)
        Dim colWebObchod = {"Kod", "Nazov"}



        ' ------------------------ Typ Dokladu ------------------------

        xpTypyDokladovObjednavky = New XPCollectionSun(Of tDokladTyp)(uowEco, CriteriaOperator.Parse("TypPohybu.Tpoh = ?", eTpoh.OD_PFV), sortKod)

        BTextEditUrl.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "BaseLinkerUrl", True))
        BTextEditToken.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "BaseLinkerToken", True))
        BDateEditObjSync.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "BaseLinkerObjSyncDatum", True))

        ' Holds the previous calendar year, so the earliest date the sync date editor accepts is
        ' January 1 of that year.
        Dim pLen3MesiacePred As Integer = Date.Now.Year - 1

        CType(BDateEditObjSync.Properties, DevExpress.XtraEditors.Repository.RepositoryItemDateEdit).MinValue = New Date(pLen3MesiacePred, 1, 1)

        BLookUpEditXpcVyberNastaveniaBase.EditValue = NastaveniaOasisGlobal.BaseLinkerVyberNastavenia
        ' The web shop lookup lists Kod and Nazov from the view and displays Nazov.
        SpolFun.BindXpoLookupView(BLookUpEditXpcVyberNastaveniaBase, "Nazov", xpvWebObchody, _frmEditDetail.BindProperty("BaseLinkerVyberNastavenia"), colWebObchod, NastaveniaOasisGlobal, 0, -1, "EditValueObject")


        With BLookUpEditSklad.Properties
            .DisplayMember = "CisloNazov"
            .ValueMember = "Cislo"
            BLookUpEditSklad.Properties.PopulateColumns()
        End With


        ' OnPropertyChanged writes the choice to SkladUK as soon as the selection changes, storing
        ' the warehouse Cislo because that is the ValueMember.
        BLookUpEditSklad.DataBindings.Add("EditValue", NastaveniaOasisGlobal, "SkladUK", True, DataSourceUpdateMode.OnPropertyChanged)
        BLookUpEditSklad.Properties.DataSource = xpSklad
        BLookUpEditSklad.Properties.Columns.Clear()
        BLookUpEditSklad.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nazov", 0, "Sklad"))

        With BLookUpEditTypDokladu.Properties
            .DisplayMember = "Kod"
            .ValueMember = "Kod"
        End With

        ' TypUK receives the selected Kod, since Kod is both the display and the value member.
        BLookUpEditTypDokladu.DataBindings.Add("EditValue", NastaveniaOasisGlobal, "TypUK", True, DataSourceUpdateMode.OnPropertyChanged)

        BLookUpEditTypDokladu.Properties.DataSource = xpTypyDokladovObjednavky

        ' Allows the document type to be cleared, and the empty null text shows a cleared field as
        ' blank.
        BLookUpEditTypDokladu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        BLookUpEditTypDokladu.Properties.NullText = String.Empty
        BLookUpEditTypDokladu.Properties.NullValuePrompt = String.Empty

        BLookUpEditTypDokladu.Properties.Columns.Clear()
        BLookUpEditTypDokladu.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Kod", 0, "TypDokladu"))


        BLayoutControlItemObjSync.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        OznacGlobalnePrvky(BLayoutControlMain)


    End Sub

    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Async Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAktualizujStavy.Click

        ' Does nothing unless the BaseLinker module is enabled in the global settings.
        If ADE.Nastavenia.Global.FenrevelModulyBaseLinker Then


            ' Each missing URL or token shows a warning and exits before any BaseLinker instance
            ' is created.
            If ADE.Nastavenia.GlobalOasis.BaseLinkerUrl.IsEmpty Then
                Info.Vystraha(My.Resources.NastaveniaparOasisBaseLinkerBaseUrlJePrazneProsimNastavteURLVNastavenieAplikacieOasisBaseAdresa)
                Exit Sub
            End If

            If ADE.Nastavenia.GlobalOasis.BaseLinkerToken.IsEmpty Then
                Info.Vystraha(My.Resources.NastaveniaparOasisBaseLinkerTokenJePrazdnyProsimNastavteTokenVNastavenieAplikacieOasisBaseToken)
                Exit Sub
            End If

            Using BL = New BaseLinker(ADE)
                BL.Log("Nastavenia BSimpleButtonAktualizujStavy.Click")
                ' States are loaded before invoice IDs are set. An exception from either call
                ' stops the sequence and shows its message, and Using still disposes the instance.
                Try
                    Await BL.VratNacitaneStavy()

                    Await BL.NastavInvoiceID()

                    Info.Oznam(My.Resources.NastaveniaparOasisBaseLinkerStavyBoliNacitane)

                Catch ex As Exception
                    Info.Vystraha(My.Resources.NastaveniaparOasisBaseLinkerChybaPriNacitaniStavov, ex.Message)
                End Try
            End Using
        End If


    End Sub

End Class
