' Edits a data-environment record (tDatoveProstredie): it binds text fields to its connection
' properties, fills a provider lookup from SpravaDatovehoProstredia.PripravXpoProvidre and adapts
' the form to the chosen provider. The flag prva stops the lookup from writing the provider back
' to the record while InitProperties first fills it. After that, both provider changes and the
' Load event run XpoProviderValueChanged. Before a save, GetReturna checks mandatory rules and
' tests the connection to decide whether saving continues. Buttons fill default extra connection
' parameters, browse for a folder, or check that the server can be reached.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win.SpolFun

Public Class EditDatoveProstredie
    Inherits _frmEditDetail

    Public Sub New()
        MyBase.new()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Only this overload calls InitProperties; the parameterless one leaves the fields unbound and
    ''' the lookup empty.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.new(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        InitProperties()

    End Sub

    Private Sub InitProperties()

        'nastavenie dataBindingu ekrena
        BindXpoTextEdit(BTextNazov, "Nazov")
        BindXpoTextEdit(BTextServer, "Server")
        BindXpoTextEdit(BTextDatabaseName, "Databaza")
        BindXpoTextEdit(BTextUserId, "DbUzivatel")
        BindXpoTextEdit(BTextUserPassword, "DbHeslo")
        BindXpoTextEdit(BMemoEdit1, "DalsieNastavenie")

        'naplnenie comboBoxu datoveho providera
        lProvidre = SpravaDatovehoProstredia.PripravXpoProvidre

        ' With prva False, the EditValueChanged raised by setting EditValue below leaves the
        ' record's XpoProvider unchanged, so an existing record keeps its stored provider.
        prva = False
        BindXpoToGridLookup(BLookUpEditXPOProvider, "Nazov", lProvidre, "XpoProvider", New String() {"XpoProvider", "Nazov"})
        BLookUpEditXPOProvider.Properties.View.Columns("XpoProvider").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Narrows the list to the record's provider; if nothing matches, the filter is cleared and
        ' Object(0) becomes the first provider of the full list.
        lProvidre.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("XpoProvider=?", CType(EditObject, tDatoveProstredie).XpoProvider)
        If lProvidre.Count = 0 Then lProvidre.Filter = Nothing
        BLookUpEditXPOProvider.EditValue = lProvidre.Object(0)
        BLookUpEditXPOProvider.Properties.Buttons(1).Visible = False
        prva = True

    End Sub

    Public Overrides Sub InitPanels()

    End Sub

    ''' <summary>
    ''' Returns the default extra parameters for the provider, each trimmed and ended with CRLF. For
    ''' example, MSSqlServer gives three lines, while VfpOleDb and any provider not listed give an
    ''' empty string.
    ''' </summary>
    Private Function PridajDoplnParamConnStr(ByVal lpDatoveProstredie As tDatoveProstredie) As String

        Dim lModePole() As String = {}
        Dim lDoplnkoveParagramtre As String = ""
        Select Case lpDatoveProstredie.XpoProvider
            Case eXPOProviders.OleDb
                lModePole = {"Mode=Read Write"}
            Case eXPOProviders.MSSqlServer
                lModePole = {"persist security info=true", "CharSet=cp1250", "default command timeout=300000"}
            Case eXPOProviders.VfpOleDb
            Case eXPOProviders.Odbc
                lModePole = {"Persist Security Info=true"}
        End Select
        For Each liZoznamParam As String In lModePole
            lDoplnkoveParagramtre += liZoznamParam.Trim & vbCrLf
        Next
        Return lDoplnkoveParagramtre
    End Function

    Private Sub BLookUpEditXPOProvider_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLookUpEditXPOProvider.EditValueChanged
        XpoProviderValueChanged()
    End Sub

    ''' <summary>
    ''' Once prva is True, the lookup value is copied into the record. The provider then decides the
    ''' label text and which buttons and fields are enabled, for example the user id is disabled for
    ''' OleDb.
    ''' </summary>
    Private Sub XpoProviderValueChanged()
        Dim ldatoveProstredie As tDatoveProstredie = CType(EditObject, tDatoveProstredie)
        If prva Then ldatoveProstredie.XpoProvider = CType(BLookUpEditXPOProvider.EditValue, tXPOProvider).XpoProvider
        Select Case ldatoveProstredie.XpoProvider
            Case eXPOProviders.OleDb
                LayoutControlItem3.Text = "Cesta "
                BSimpleButton1.Enabled = True
                BMemoEdit1.Enabled = True
                BSimpleButtonDoplnDN.Enabled = True
                BTextUserId.Enabled = False
                BTextUserPassword.Enabled = True
            Case Else
                LayoutControlItem3.Text = "Server (názov/IP)"
                BSimpleButton1.Enabled = False
                BMemoEdit1.Enabled = True
                BSimpleButtonDoplnDN.Enabled = True
                BTextUserId.Enabled = True
                BTextUserPassword.Enabled = True
        End Select
        ' A new or copied record gets default parameters only when DalsieNastavenie is empty.
        ' Otherwise the provider lookup becomes read-only, so an existing record cannot change its
        ' provider.
        If EditMod = ObneDor.Fw.Win.EditMod.Novy Or EditMod = ObneDor.Fw.Win.EditMod.Kopia Then
            If String.IsNullOrEmpty(ldatoveProstredie.DalsieNastavenie) Then BMemoEdit1.EditValue = PridajDoplnParamConnStr(ldatoveProstredie)
        Else
            BLookUpEditXPOProvider.Properties.ReadOnly = True
        End If
    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton1.Click

        Dim lBrowseDialog As New FolderBrowserDialog
        lBrowseDialog.Description = "Vyberte adresár pre umiestnenie lokálnej databázy"
        lBrowseDialog.ShowNewFolderButton = True
        ' The dialog opens at the current Server value, and the chosen path goes through
        ' Retazce.AddBs before it is written back to the field.
        lBrowseDialog.SelectedPath = CType(EditObject, tDatoveProstredie).Server
        Dim DialogReturn As DialogResult = lBrowseDialog.ShowDialog()
        If DialogReturn = Windows.Forms.DialogResult.OK Then BTextServer.EditValue = Retazce.AddBs(lBrowseDialog.SelectedPath.Trim)

    End Sub

    ''' <summary>
    ''' Commits the active editor first so the record holds what is on screen. Broken mandatory
    ''' rules give VratFalse. A failed connection test gives VratFalse for closing saves and
    ''' VratTrue for other save types, and the connection string is shown unless in design mode. A
    ''' passing test gives Pokracuj.
    ''' </summary>
    Private Function GetReturna(ByVal TypSave As SavedType) As OdpovedPredSaved
        ActiveControlValidate()
        Dim lDatoveProstredie As tDatoveProstredie = CType(EditObject, tDatoveProstredie)
        'overenie povinnosti
        lDatoveProstredie.Validacia()
        Dim lPorusenePovinnosti As String = lDatoveProstredie.VratPorusenePravidla(eDruhPravidla.Povinnost)
        If Not String.IsNullOrEmpty(lPorusenePovinnosti) Then Info.Oznam(lPorusenePovinnosti) : Return OdpovedPredSaved.VratFalse
        If Not SpravaDatovehoProstredia.TestConnection(lDatoveProstredie, True, lDatoveProstredie.Session.DataLayer, Me) Then
            Dim lOdpoved As OdpovedPredSaved
            If TypSave = SavedType.SaveClosingForm Or TypSave = SavedType.SaveAndClose Then
                lOdpoved = OdpovedPredSaved.VratFalse
            Else
                lOdpoved = OdpovedPredSaved.VratTrue
            End If
            If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then Info.Oznam(SpravaDatovehoProstredia.UkazConnectionString(lDatoveProstredie))
            Return lOdpoved
        Else
            Return OdpovedPredSaved.Pokracuj
        End If
    End Function

    Public Overrides Function BeforeSave(ByVal TypSave As SavedType) As OdpovedPredSaved

        Dim Odpoved As OdpovedPredSaved = OdpovedPredSaved.Pokracuj
        Odpoved = GetReturna(TypSave)
        Return Odpoved

    End Function

    Private Sub BSimpleButtonDoplnDN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonDoplnDN.Click
        Dim lDatoveProstredie As tDatoveProstredie = CType(EditObject, tDatoveProstredie)
        BMemoEdit1.EditValue = PridajDoplnParamConnStr(lDatoveProstredie)
    End Sub

    Private Sub BTextNazovsDatProstr_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTextNazov.EditValueChanged

    End Sub

    ''' <summary>
    ''' Applies the provider-specific layout on Load, even when the lookup raised no change event.
    ''' </summary>
    Private Sub EditDatoveProstredie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        XpoProviderValueChanged()
    End Sub

    ''' <summary>
    ''' Backs the provider lookup; InitProperties changes its Filter to pick the initial value.
    ''' </summary>
    Public lProvidre As XPCollection(Of tXPOProvider)

    Public prva As Boolean = False

    Public NajdeneIdXPOzoznamu As Integer

    Private Sub BMemoEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMemoEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' Runs the same checks as a SaveOnly save and discards the result, so it only reports
    ''' problems.
    ''' </summary>
    Private Sub BSimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton3.Click
        GetReturna(SavedType.SaveOnly)
    End Sub

    Private Sub BSimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton2.Click
        ' A blank Server value skips the test entirely.
        Dim lServer As String = Convert.ToString(BTextServer.EditValue).TrimEnd

        If Not String.IsNullOrEmpty(lServer) Then
            Dim lDP As tDatoveProstredie = CType(EditObject, tDatoveProstredie)
            Dim lVysledok As String = ""
            Dim lOK As Boolean = False
            ' OleDb servers hold a path, so a directory check is used; other providers are pinged
            ' with 1000 as the timeout argument, and the result text is shown either as a notice
            ' or as a prohibition.
            If lDP.XpoProvider = eXPOProviders.OleDb Then
                lOK = Systemove.TestDirectory(lServer, lVysledok)
            Else
                lOK = Systemove.TestPing(lServer, lVysledok, 1000)
            End If
            If lOK Then Info.Oznam(lVysledok) Else Info.Zakaz(lVysledok)
        End If

    End Sub
End Class
