' Provides an edit form for one data-environment record (tDatoveProstredie): name, provider,
' server, database, credentials, extra connection settings and paths. The constructor taking
' EditDetailParametre receives the record and its collection, then InitProperties binds the text
' boxes and fills the provider lookup. Changing the provider runs XpoProviderValueChanged, which
' relabels and enables fields and fills defaults for new records. Buttons test the connection or
' server, browse for a folder, and either commit or roll back the collection's unit of work before
' closing.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Security.AccessControl
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.My.Resources


Public Class EditDatoveProstredieN

    Public Delegate Sub ZmenaCestaDpDelegate()
    ''' <summary>
    ''' Set by the caller when the record is a copy, so XpoProviderValueChanged leaves the copied
    ''' credentials and extra settings alone.
    ''' </summary>
    Public Kopia As Boolean = False
    Public lProvidre As XPCollection(Of tXPOProvider)
    ''' <summary>
    ''' Stays False while InitProperties selects the initial provider, so the EditValueChanged it
    ''' raises does not write a provider back into the record.
    ''' </summary>
    Public prva As Boolean = False
    Public NajdeneIdXPOzoznamu As Integer
    Public EditObjectbase As XPObjectBase
    Public EditMod As EditMod
    Public EditCollection As XPCollectionSun
    Public PreVFP As Boolean
    ''' <summary>
    ''' Set at the end of Load; until then the CestaDP Validated handler does nothing.
    ''' </summary>
    Private uznacital As Boolean = False
    ''' <summary>
    ''' Keeps the record's Oid after InitProperties, including the new Guid given to new records.
    ''' </summary>
    Public OidEditobjectu As Guid

    Private ReadOnly Property EditObjectDatoveprostredie As tDatoveProstredie
        Get
            Return DirectCast(EditObjectbase, tDatoveProstredie)
        End Get
    End Property

    Public Sub New()
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' Of the shown constructors, only this one binds controls. It fills EditObjectbase,
    ''' EditCollection, EditMod and PreVFP first, because InitProperties reads all of them.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lEDP As EditDetailParametre)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        EditObjectbase = DirectCast(lEDP.ParentControl, XPObjectBase)
        EditCollection = CType(lEDP.PomocnyObjekt, XPCollectionSun)
        EditMod = lEDP.EditMod
        If lEDP.PomocnyPColumn = "VFP" Then PreVFP = True
        InitProperties()
    End Sub


    ''' <summary>
    ''' Binds the editor's EditValue to the named property of the collection's current item. The
    ''' value is written back only on validation. MaxLength comes from the property's declared size.
    ''' </summary>
    Public Sub BindXpoTextEdit(ByVal lTextEdit As TextEdit, ByVal lXpoField As String)

        With lTextEdit
            .DataBindings.Add(New Binding("EditValue", EditCollection, lXpoField, True, DataSourceUpdateMode.OnValidation))
            .Properties.MaxLength = EditObjectbase.oAplikaciaData.GetMaxPropertySize(EditObjectbase.GetType, lXpoField, False)
        End With
    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(Me.BTextNazov, "Nazov")
        BindXpoTextEdit(Me.BTextServer, "Server")
        BindXpoTextEdit(Me.BTextDatabaseName, "Databaza")
        BindXpoTextEdit(Me.BTextUserId, "DbUzivatel")
        BindXpoTextEdit(Me.BTextUserPassword, "DbHeslo")
        BindXpoTextEdit(Me.BMemoEdit1, "DalsieNastavenie")
        BindXpoTextEdit(Me.BTextEditVFPcesta, "VFPPath")
        BindXpoTextEdit(Me.BTextEditCestaDP, "CestaDP")
        ' Same as passing PreVFP directly: the provider list is prepared with or without the VFP
        ' variant.
        If PreVFP Then lProvidre = SpravaDatovehoProstredia.PripravXpoProvidre(True) Else lProvidre = SpravaDatovehoProstredia.PripravXpoProvidre(False)
        prva = False
        SpolFun.BindXpoGridLookup(Me.BLookUpEditXPOProvider, "Nazov", lProvidre, "XpoProvider",
                                  New String() {"XpoProvider", "Nazov"}, Nothing)
        Me.BLookUpEditXPOProvider.Properties.View.Columns("XpoProvider").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        ' Narrows the list to the record's current provider so Item(0) is that provider. If
        ' nothing matches, the filter is cleared and the first provider in the full list is chosen
        ' instead.
        lProvidre.Filter = CriteriaOperator.Parse("XpoProvider=?", CType(EditObjectbase, tDatoveProstredie).XpoProvider)

        If Me.lProvidre.Count = 0 Then lProvidre.Filter = Nothing

        Me.BLookUpEditXPOProvider.EditValue = lProvidre.Item(0)
        ' New records get a fresh Guid before the Oid is stored in OidEditobjectu.
        If Me.EditMod = EditMod.Novy Then
            EditObjectbase.Oid = Guid.NewGuid
        End If
        OidEditobjectu = EditObjectbase.Oid
        prva = True
    End Sub
    ''' <summary>
    ''' Builds default extra connection-string settings for the record's provider, one trimmed entry
    ''' per line. For example, SQLite gives "Persist Security Info=true" plus a newline.
    ''' MSSQL2008CE, FireBirdSql, PostgreSql and any unlisted provider give an empty string.
    ''' </summary>
    Private Function PridajDoplnParamConnStr(lpDatoveProstredie As tDatoveProstredie) As String
        Dim DochtenieParameter() As String = New String() {}
        Select Case lpDatoveProstredie.XpoProvider
            Case eXPOProviders.ACCESS
                DochtenieParameter = {"Mode=Read Write", "Max database size=4091"}
            Case eXPOProviders.MySql
                DochtenieParameter = {"persist security info=true", "CharSet=cp1250",
                                          "default command timeout=300000"}
            Case eXPOProviders.MSSQL2008CE
            Case eXPOProviders.SQLite
                DochtenieParameter = {"Persist Security Info=true"}
            Case eXPOProviders.FireBirdSql
            Case eXPOProviders.PostgreSql
        End Select
        Dim dochtenie As String = ""
        For Each lMsg As String In DochtenieParameter
            dochtenie += lMsg.Trim & vbNewLine
        Next
        Return dochtenie
    End Function
    Private Sub BLookUpEditXPOProvider_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXPOProvider.EditValueChanged
        XpoProviderValueChanged()
    End Sub
    ''' <summary>
    ''' Runs on every lookup change and once from Load. It pushes the chosen provider into the
    ''' record, except during initialisation. It then adapts labels, tooltips and which editors are
    ''' enabled to that provider.
    ''' </summary>
    Private Sub XpoProviderValueChanged()
        If Me.EditObjectbase Is Nothing Then Return
        Dim pEditObjectDatoveprostredie As tDatoveProstredie = DirectCast(EditObjectbase, tDatoveProstredie)

        If Me.prva Then pEditObjectDatoveprostredie.XpoProvider = DirectCast(Me.BLookUpEditXPOProvider.EditValue, tXPOProvider).XpoProvider

        Me.BTextServer.ToolTip = ""
        LayoutControlItem4.Text = Databáza
        Select Case pEditObjectDatoveprostredie.XpoProvider
            Case eXPOProviders.ACCESS

                LayoutControlItem3.Text = Cesta
                BSimpleButton1.Enabled = True
                BMemoEdit1.Enabled = True
                BTextUserId.Enabled = False
                Me.BTextUserPassword.Enabled = True
            Case eXPOProviders.SqlClientCE
                Me.BTextServer.Enabled = False
                BSimpleButton1.Enabled = False
                Me.BMemoEdit1.Enabled = True
                Me.BTextUserId.Enabled = False
                Me.BTextUserPassword.Enabled = False
            Case eXPOProviders.FireBirdSql
                Dim lServer = Me.BTextServer.EditValue
                ' FireBird always gets Server "localhost", and the server box is disabled.
                ' Double-clicking LayoutControlItem3 re-enables it.
                pEditObjectDatoveprostredie.Server = "localhost"
                Me.BTextServer.ToolTip = localhost_alebo_127_0_0_1
                BTextServer.Enabled = False
                LayoutControlItem4.Text = Cesta_a_databáza
                Me.BSimpleButton1.Enabled = True
                Me.BMemoEdit1.Enabled = True
                Me.BTextUserId.Enabled = True
                BTextUserPassword.Enabled = True
            Case Else
                LayoutControlItem3.Text = Server_názov_IP
                Me.BTextServer.Enabled = True
                Me.BSimpleButton1.Enabled = False
                Me.BMemoEdit1.Enabled = True
                Me.BTextUserId.Enabled = True
                BTextUserPassword.Enabled = True
        End Select
        ' Defaults are filled only for a new, non-copied record whose stored password is still
        ' empty. In every other case the provider lookup is locked read-only, so an existing
        ' record cannot switch providers.
        If Me.EditMod = EditMod.Novy And Not Kopia And Me.EditObjectDatoveprostredie.DbHeslo.IsEmpty Then
            Select Case pEditObjectDatoveprostredie.XpoProvider
                Case eXPOProviders.MySql
                    Me.BTextUserId.EditValue = "root"
                    Me.BTextUserPassword.EditValue = "root"
                Case eXPOProviders.FireBirdSql, eXPOProviders.PostgreSql
                    Me.BTextUserId.EditValue = "SYSDBA"
                    Me.BTextUserPassword.EditValue = "masterkey"
            End Select
            BMemoEdit1.EditValue = PridajDoplnParamConnStr(EditObjectDatoveprostredie)
        Else
            Me.BLookUpEditXPOProvider.Properties.ReadOnly = True

        End If
    End Sub

    ''' <summary>
    ''' Opens a folder picker starting at the record's Server value and writes the chosen path,
    ''' passed through Retazce.AddBs, into the server box. The button is enabled for ACCESS and
    ''' FireBirdSql.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim BrowseServer As New FolderBrowserDialog


        BrowseServer.Description = Vyberte_priečinok_pre_umiestne
        BrowseServer.ShowNewFolderButton = True
        BrowseServer.SelectedPath = DirectCast(EditObjectbase, tDatoveProstredie).Server
        Dim V = BrowseServer.ShowDialog
        If V = DialogResult.OK Then
            Me.BTextServer.EditValue = Retazce.AddBs(BrowseServer.SelectedPath.Trim)
        End If

    End Sub


    ''' <summary>
    ''' EndCurrentEdit first pushes any pending edits from the bound controls into the record.
    ''' Without it, TestConnection could see stale values. When ajCSChcem is True, the resulting
    ''' connection string is also shown.
    ''' </summary>
    Private Sub GetReturna(ajCSChcem As Boolean)
        Me.BindingContext(EditCollection).EndCurrentEdit()
        Dim pEditObjectDatoveprostredie As tDatoveProstredie = DirectCast(EditObjectbase, tDatoveProstredie)

        SpravaDatovehoProstredia.TestConnection(pEditObjectDatoveprostredie, True, DirectCast(pEditObjectDatoveprostredie.Session.DataLayer, IDataLayerSun), Me)
        If ajCSChcem Then
            MessageBox.Show(ConnectionSun.UkazConnectionString(pEditObjectDatoveprostredie), "CS")
        End If
    End Sub

    Private Sub BSimpleButtonDoplnDN_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDoplnDN.Click
        ' Overwrites whatever extra settings the user typed with the provider defaults.
        EditObjectDatoveprostredie.DalsieNastavenie = PridajDoplnParamConnStr(EditObjectDatoveprostredie)
        BMemoEdit1.EditValue = EditObjectDatoveprostredie.DalsieNastavenie
    End Sub
    Private Sub EditDatoveProstredie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Return

        XpoProviderValueChanged()
        uznacital = True
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        GetReturna(False)
    End Sub
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click

        ' Checks the server field: ACCESS treats it as a directory and tests that directory, and
        ' every other provider pings it as a host. The result text is shown as a notice on success
        ' and a prohibition on failure.
        Dim Test As String = Me.BTextServer.EditValue.ToString.TrimEnd
        If Not String.IsNullOrEmpty(Test) Then
            Dim pEditObjectDatoveprostredie As tDatoveProstredie = DirectCast(EditObjectbase, tDatoveProstredie)
            Dim Vysledok As String = ""
            Dim uspech As Boolean = False

            If pEditObjectDatoveprostredie.XpoProvider = eXPOProviders.ACCESS Then
                uspech = Systemove.TestDirectory(Test, Vysledok)
            Else
                uspech = Systemove.TestPing(Test, Vysledok)
            End If

            If uspech Then
                Info.Oznam(Vysledok)
            Else
                Info.Zakaz(Vysledok)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Right-clicking opens LoginFormDP. Only after it returns OK is the record's database password
    ''' shown together with the database name.
    ''' </summary>
    Private Sub LayoutControlItem6_MouseDown(sender As Object, e As MouseEventArgs) Handles LayoutControlItem6.MouseDown
        If e.Button = MouseButtons.Right Then
            Dim dlg As New LoginFormDP(Me.AplikaciaWin)


            If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Info.Oznam(String.Format(Heslo_na_databázu_1_je_0, DirectCast(EditObjectbase, tDatoveProstredie).DbHeslo, DirectCast(EditObjectbase, tDatoveProstredie).Databaza))
            End If


        End If
    End Sub
    Private Sub LayoutControlItem3_DoubleClick(sender As Object, e As EventArgs) Handles LayoutControlItem3.DoubleClick
        Me.BTextServer.Enabled = True
    End Sub

    Private Sub BSimpleButton5_Click(sender As Object, e As EventArgs) Handles BSimpleButton5.Click

        ' Edits are ended before trimming and committing, so the last field typed is included in
        ' the saved record.
        Me.BindingContext(EditCollection).EndCurrentEdit()
        Dim pEditObjectDatoveprostredie As tDatoveProstredie = DirectCast(EditObjectbase, tDatoveProstredie)

        ' The null-conditional keeps Nazov as Nothing instead of failing when no name was entered.
        pEditObjectDatoveprostredie.Nazov = pEditObjectDatoveprostredie.Nazov?.Trim
        DirectCast(EditCollection.Session, UnitOfWorkSun).CommitChanges()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButton4.Click
        ' Discards every uncommitted change in the collection's session, not only changes made to
        ' this record.
        DirectCast(EditCollection.Session, UnitOfWorkSun).RollbackTransaction()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub LayoutControlItem7_MouseDown(sender As Object, e As MouseEventArgs) Handles LayoutControlItem7.MouseDown
        If e.Button = MouseButtons.Right Then
            ' Needs a right click with Ctrl held. It then runs the connection test and also shows
            ' the connection string.
            If Control.ModifierKeys.HasFlag(Keys.Control) Then
                GetReturna(True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Removes every character listed in ZakazaneZnaky from the CestaDP text and warns once if any
    ''' was found. For example, "a.b/c" becomes "abc".
    ''' </summary>
    Private Sub BTextEditCestaDPX()
        If DataSpolFun.MaHodnotu(Me.BTextEditCestaDP.EditValue) Then

            Dim Hd As String = Me.BTextEditCestaDP.EditValue.ToString
            Dim RovnakéLiterky As Boolean = False
            Dim ZakazaneZnaky = "@*%&$:/\.!?"
            For Each znak As Char In ZakazaneZnaky
                If Hd.Contains(znak) Then
                    Hd = Hd.Replace(znak, "")
                    RovnakéLiterky = True
                End If
            Next
            If RovnakéLiterky Then Info.Vystraha(Názov_priečinka_nesmie_obsahov, ZakazaneZnaky)
            Me.BTextEditCestaDP.EditValue = Hd

        End If
    End Sub
    Private Sub BTextEditCestaDP_Validated(sender As Object, e As EventArgs) Handles BTextEditCestaDP.Validated
        ' BeginInvoke defers the cleanup until after validation finishes, so the bound value is
        ' not rewritten inside the Validated event itself.
        If uznacital Then BeginInvoke(New ZmenaCestaDpDelegate(AddressOf BTextEditCestaDPX))
    End Sub


    Private Sub LayoutControlItem14_DoubleClick(sender As Object, e As EventArgs) Handles LayoutControlItem14.DoubleClick
        ' The VFP path is unlocked only by double-clicking its layout item.
        Me.BTextEditVFPcesta.Properties.ReadOnly = False
    End Sub
End Class
