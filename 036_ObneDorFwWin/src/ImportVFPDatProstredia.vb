' Lists the companies of a Visual FoxPro installation and turns a chosen one into a new data
' environment record. The folder comes from the application configuration or the folder picker and
' points at the installation's DATA directory. NacitajFirma reads firma.dbf through the VFP OLE DB
' provider into a scratch collection of tFirmaVFP, and SkontrolujZavedenost flags each company
' whose folder already appears as the VFPPath of a stored environment. Picking a company runs
' nacitaInstal, which fills the bound lInstalVFP from that company's instal.dbf and probes its
' module folders. The create button checks for duplicates, seeds a new tDatoveProstredie from the
' template environment and opens it in the edit form.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class ImportVFPDatProstredia
    Inherits bXtraForm

    ''' <summary>
    ''' Caller's unit of work that holds the stored environments; new environments are created in it
    ''' and the edit form commits through it.
    ''' </summary>
    Private uowDatoveProstredia1 As UnitOfWorkSun
    ''' <summary>
    ''' Current VFP DATA directory. It is loaded from configuration, emptied when the folder picker
    ''' opens and written back to configuration on close.
    ''' </summary>
    Private CestaPreSubor As String = ""
    ''' <summary>
    ''' Separate unit of work for the scratch company rows and lInstalVFP, so they stay apart from
    ''' the environment records; nothing in this form commits it.
    ''' </summary>
    Private PomUow As UnitOfWorkSun
    Private xpoPomColection As XPCollectionSun
    ''' <summary>
    ''' Stored environments other than the two SQL Server providers. The template lookup shows them,
    ''' and SkontrolujZavedenost matches company folders against their VFPPath.
    ''' </summary>
    Private lNewXPZoznamDatovychProstredi As XPCollectionSun

    ''' <summary>
    ''' Registration details of the selected company, bound to the text editors. nacitaInstal fills
    ''' it, and the create button reads CestaVFP, IDFIRMA and Nazov from it.
    ''' </summary>
    Private lInstalVFP As tInstalVFP
    Private DTFirma As DataTable

    Public Sub New(ByVal laplikaciaWin As AplikaciaWin, ByVal luowDatoveProstredia1 As UnitOfWorkSun)
        MyBase.New(laplikaciaWin)

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' In the designer there is no application data, so all wiring below is skipped.
        If Systemove.IsDesignMode Then
            Exit Sub
        End If

        PomUow = New UnitOfWorkSun(AplikaciaData)
        xpoPomColection = New XPCollectionSun(PomUow, GetType(tFirmaVFP), False)

        uowDatoveProstredia1 = luowDatoveProstredia1

        CestaPreSubor = AplikaciaWin.AplikaciaData.AplikaciaCfg.DatoveProstrediaVFP

        BButtonEditAdresarEcoSunVFPData.Text = CestaPreSubor
        SpolFun.BindXpoGridLookup(BGridLookUpEdit1, "KodNazov", xpoPomColection, "Kod",
                                             New String() {"UzSuZavdene", "Nazov", "Kod", "NazovProstredia"}, Nothing, 0, "")

        ' Not-yet-registered companies come first (False sorts before True), then the rows are
        ' ordered by code.
        BGridLookUpEdit1.Properties.View.SortInfo.Insert(0, New DevExpress.XtraGrid.Columns.GridColumnSortInfo(BGridLookUpEdit1.Properties.View.Columns("UzSuZavdene"), DevExpress.Data.ColumnSortOrder.Ascending))
        BGridLookUpEdit1.Properties.View.SortInfo.Insert(1, New DevExpress.XtraGrid.Columns.GridColumnSortInfo(BGridLookUpEdit1.Properties.View.Columns("Kod"), DevExpress.Data.ColumnSortOrder.Ascending))

        lInstalVFP = New tInstalVFP(PomUow)

        ' Each editor binds EditValue to a property of lInstalVFP, so nacitaInstal fills the form
        ' by setting those properties rather than touching the editors.
        BTextEditNazov.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", lInstalVFP, "Nazov", True))
        BTextEditICO.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", lInstalVFP, "Ico", True))
        BTextEditICDPH.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", lInstalVFP, "ICDPH", True))
        BTextEditMesto.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", lInstalVFP, "Mesto", True))
        BTextEditUlica.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", lInstalVFP, "Ulica", True))
        BTextEditPSC.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", lInstalVFP, "PSC", True))
        BTextEditCesta.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", lInstalVFP, "CestaVFP", True))
        BTextEditNazFirma.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", lInstalVFP, "NazFirma", True))
        BTextEditKodFirma.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", lInstalVFP, "IDFIRMA", True))

        lNewXPZoznamDatovychProstredi = New XPCollectionSun(uowDatoveProstredia1, GetType(tDatoveProstredie), DevExpress.Data.Filtering.CriteriaOperator.Parse("XpoProvider<>? and XpoProvider<>?", eXPOProviders.MSSqlServer, eXPOProviders.MSSqlServer2012))

        SpolFun.BindXpoLookup(BLookUpEditVybDP, "FullName", lNewXPZoznamDatovychProstredi, "",
            New String() {"Nazov",
            "Databaza",
            "Server", "XpoProvider"}, Nothing, 0)


        ' A template environment that has been deleted is cleared from the lookup so it cannot
        ' seed a new record.
        If DataSpolFun.MaHodnotu(BLookUpEditVybDP.EditValue) Then
            Dim LTestnyObjekt As tDatoveProstredie = CType(BLookUpEditVybDP.EditValue, tDatoveProstredie)
            If Not LTestnyObjekt Is Nothing Then
                If LTestnyObjekt.IsDeleted Then BLookUpEditVybDP.EditValue = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' Persists whatever the path box shows, including text typed by hand, and saves the
    ''' configuration immediately.
    ''' </summary>
    Private Sub frmEditOrganizacia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        If Systemove.IsDesignMode Then
            Exit Sub
        End If

        CestaPreSubor = BButtonEditAdresarEcoSunVFPData.Text
        AplikaciaWin.AplikaciaData.AplikaciaCfg.DatoveProstrediaVFP = CestaPreSubor
        CType(AplikaciaWin.AplikaciaData.AplikaciaCfg, Nastavenia).Uloz()
    End Sub


    ''' <summary>
    ''' Rebuilds the scratch company list from firma.dbf in the current DATA directory, then marks
    ''' registered companies and preselects one.
    ''' </summary>
    Private Sub NacitajFirma()
        If Not My.Computer.FileSystem.DirectoryExists(CestaPreSubor.Trim) Then
            Info.Vystraha(My.Resources.Resources.Neexistuje_adresár, CestaPreSubor)
        Else
            ' The wait indicator is closed at the end of this branch, after both the success path
            ' and the warning paths.
            Info.Cakaj(True, "Pracujem")

            Dim aj_poupved As Boolean = True
            Dim lzaklRegData As String = Retazce.AddBs(CestaPreSubor.Trim)

            Dim lDBFSubor_firma As String = lzaklRegData & String.Format("firma.dbf")

            If Not My.Computer.FileSystem.FileExists(lDBFSubor_firma) Then
                Info.Vystraha(My.Resources.Resources.Neexistuje_zoznam_firiem, lDBFSubor_firma)
                aj_poupved = False
            End If

            If aj_poupved Then

                If Not String.IsNullOrEmpty(lzaklRegData) Then
                    ' The data source is a directory, so the provider treats the .dbf files in it
                    ' as free tables.
                    Dim lconnetionStringVFP = "Provider=VFPOLEDB.1;Data Source=" & lzaklRegData
                    Dim sFilter As String = ""
                    Dim lOrderBy As String = ""

                    Using cnn As OleDb.OleDbConnection = New OleDb.OleDbConnection(lconnetionStringVFP)
                        cnn.Open()
                        ' In VFP, SET DELETED OFF makes rows marked as deleted visible, so those
                        ' companies are listed too.
                        Dim objLogCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand("Set Deleted Off", cnn)
                        objLogCommand.ExecuteNonQuery()

                        sFilter = String.Format("SELECT  Naz_firmy,Kod_firmy FROM {0} ", lDBFSubor_firma)

                        Dim daData As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(sFilter, cnn)
                        Dim dsData As DataSet = New DataSet

                        daData.Fill(dsData, "firma")
                        DTFirma = dsData.Tables("firma")

                        Dim lpocitatace As Integer = 0
                        lpocitatace = DTFirma.Rows.Count

                        ' Old rows are deleted before reloading, so pressing reload or changing
                        ' the folder does not add duplicates.
                        PomUow.Delete(xpoPomColection)

                        ' With an empty table the list stays empty and no company is selected.
                        If lpocitatace > 0 Then


                            Dim lPomTachto As tFirmaVFP = Nothing
                            Dim lString As String = ""
                            For Each lRow As DataRow In DTFirma.Rows

                                lPomTachto = New tFirmaVFP(PomUow)

                                lString = lRow("Naz_firmy").ToString.Trim

                                ' A blank name or code leaves that property at its default instead
                                ' of storing an empty string.
                                If Not String.IsNullOrEmpty(lString) Then
                                    lPomTachto.Nazov = lString
                                End If

                                lString = lRow("Kod_firmy").ToString.Trim

                                If Not String.IsNullOrEmpty(lString) Then
                                    lPomTachto.Kod = lString
                                End If
                                xpoPomColection.Add(lPomTachto)

                            Next
                            SkontrolujZavedenost()

                        End If
                    End Using
                Else
                    Info.Vystraha(My.Resources.Resources.Nastavte_pole, LayoutControlItem1.Text)
                    BButtonEditAdresarEcoSunVFPData.Select()

                End If
            End If

            Info.Cakaj(False, "Pracujem")
        End If
    End Sub
    ''' <summary>
    ''' Recomputes, for every listed company, whether a stored environment already points at its
    ''' folder, and selects the first company that has none.
    ''' </summary>
    Private Sub SkontrolujZavedenost()
        Dim lPrvyNezavedeny As tFirmaVFP = Nothing
        Dim lZakladCestaNew As String = ""

        ' The flags are reset on each pass, so a rerun after creating an environment reflects the
        ' reloaded list.
        For Each Ltfirma As tFirmaVFP In xpoPomColection
            Ltfirma.UzSuZavdene = False
            Ltfirma.NazovProstredia = ""
            Ltfirma.OIDDP = ""

            ' Expected folder of a company, for example "D:\OBNEDORW\DATA\" with Kod "01" gives
            ' "D:\OBNEDORW\DATA\FIRMA01\" after ToUpper. This relies on CestaPreSubor ending with
            ' a backslash.
            lZakladCestaNew = String.Format("{0}Firma{1}\", CestaPreSubor, Ltfirma.Kod)

            ' Both sides are uppercased and trimmed, so the folder comparison ignores case and
            ' surrounding spaces.
            lZakladCestaNew = lZakladCestaNew.Trim.ToUpper

            ' If several environments share the folder, the last match in the list supplies the
            ' name and Oid.
            For Each LDatoveProstrediePrejdenie As tDatoveProstredie In lNewXPZoznamDatovychProstredi
                If Not String.IsNullOrEmpty(LDatoveProstrediePrejdenie.VFPPath) Then
                    If LDatoveProstrediePrejdenie.VFPPath.ToUpper.Trim.Equals(lZakladCestaNew) Then
                        Ltfirma.UzSuZavdene = True
                        Ltfirma.NazovProstredia = LDatoveProstrediePrejdenie.Nazov
                        Ltfirma.OIDDP = LDatoveProstrediePrejdenie.Oid.ToString
                    End If
                End If
            Next

            ' The first unregistered company is taken in collection order, which is the order of
            ' the rows in firma.dbf.
            If Not Ltfirma.UzSuZavdene Then
                If lPrvyNezavedeny Is Nothing Then
                    lPrvyNezavedeny = Ltfirma
                End If

            End If
        Next


        ' When every company is already registered, the current selection is left as it is.
        If Not lPrvyNezavedeny Is Nothing Then


            If xpoPomColection.Count > 0 Then
                ' Setting EditValue raises EditValueChanged, which loads that company's
                ' registration through nacitaInstal.
                BGridLookUpEdit1.EditValue = lPrvyNezavedeny
            End If

        End If


    End Sub

    ''' <summary>
    ''' Lets the user pick the installation folder, normalises it to the DATA directory and loads
    ''' the company list from it.
    ''' </summary>
    Private Sub BButtonEditAdresarEcoSunVFP_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresarEcoSunVFPData.ButtonClick
        Dim lVyberPriecinku As New System.Windows.Forms.FolderBrowserDialog
        Dim lNewCesta As String
        ' Until a valid folder is accepted, CestaPreSubor stays empty while the text box keeps its
        ' previous text.
        CestaPreSubor = ""
        lVyberPriecinku.RootFolder = Environment.SpecialFolder.MyComputer

        If String.IsNullOrEmpty(lVyberPriecinku.SelectedPath) Then
            ' A rooted path without a drive refers to the current drive, and FileInfo.FullName
            ' adds that drive letter.
            If My.Computer.FileSystem.DirectoryExists("\obnedorw\data") Then
                lVyberPriecinku.SelectedPath = (New System.IO.FileInfo("\obnedorw\data")).FullName
            End If
        Else
            lVyberPriecinku.SelectedPath = BButtonEditAdresarEcoSunVFPData.Text
        End If

        Dim result = lVyberPriecinku.ShowDialog()

        If result = System.Windows.Forms.DialogResult.OK Then
            lNewCesta = lVyberPriecinku.SelectedPath
            ' Uppercasing first lets the Contains checks below match regardless of how the folder
            ' was spelled.
            Dim lNewCestaData As String = Retazce.AddBs(lNewCesta.Trim.ToUpper)

            ' Accepts the install root or its parent as well. For example "D:\" becomes
            ' "D:\OBNEDORW\DATA\".
            If Not lNewCestaData.Contains("\OBNEDORW") Then
                lNewCestaData = Retazce.AddBs(lNewCestaData) & "OBNEDORW\"
            End If
            If Not lNewCestaData.Contains("\DATA") Then
                lNewCestaData = Retazce.AddBs(lNewCestaData) & "DATA\"
            End If

            If Not My.Computer.FileSystem.DirectoryExists(lNewCestaData) Then
                Info.Zakaz(My.Resources.Resources.Vybrali_ste_nesprávny_priečino0, My.Resources.Resources.Neexistuje0 & lNewCesta)
            End If

            Dim lDBFSubor_instal As String = String.Format("{0}\firma.dbf", lNewCestaData)

            If Not My.Computer.FileSystem.FileExists(lDBFSubor_instal) Then
                Info.Zakaz(My.Resources.Resources.Vybrali_ste_nesprávny_priečino0, My.Resources.Resources.Neexistuje0 & lDBFSubor_instal)
            Else

                ' The box gets the path with a trailing backslash, and CestaPreSubor is copied
                ' from it, so later concatenations such as Firma{Kod}\ need no separator.
                BButtonEditAdresarEcoSunVFPData.Text = Retazce.AddBs(lNewCestaData)
                CestaPreSubor = BButtonEditAdresarEcoSunVFPData.Text

                NacitajFirma()
            End If

        End If

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        NacitajFirma()
    End Sub

    ''' <summary>
    ''' Shows the selected company's registration and its linked environment name; opening that
    ''' environment is allowed only when a matching Oid was found.
    ''' </summary>
    Private Sub BGridLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEdit1.EditValueChanged
        If DataSpolFun.MaHodnotu(BGridLookUpEdit1.EditValue) Then
            If TypeOf (BGridLookUpEdit1.EditValue) Is tFirmaVFP Then
                nacitaInstal(CType(BGridLookUpEdit1.EditValue, tFirmaVFP).Kod, CType(BGridLookUpEdit1.EditValue, tFirmaVFP).Nazov)

                BTextEditNazDP.EditValue = CType(BGridLookUpEdit1.EditValue, tFirmaVFP).NazovProstredia

                If Not String.IsNullOrEmpty(CType(BGridLookUpEdit1.EditValue, tFirmaVFP).OIDDP) Then

                    BSimpleButtonUkDP.Enabled = True

                Else
                    BSimpleButtonUkDP.Enabled = False


                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the first row of Firma{kod}\Obnedor\instal.dbf into lInstalVFP and updates the module
    ''' labels. Every exit path returns True.
    ''' </summary>
    Function nacitaInstal(aky_kod As String, aky_naz As String) As Boolean
        Info.Cakaj(True, "Pracujem")
        ' Fields are cleared first, so a company without instal.dbf does not keep the previous
        ' company's details; "?" marks a missing name.
        lInstalVFP.Mesto = ""
        lInstalVFP.Ulica = ""
        lInstalVFP.PSC = ""
        lInstalVFP.Ico = ""
        lInstalVFP.ICDPH = ""
        lInstalVFP.Nazov = "?"
        lInstalVFP.CestaVFP = ""

        ' Creating an environment stays disabled unless instal.dbf is read below.
        BSimpleButtonVytProst.Enabled = False

        Dim aj_poupved As Boolean = True


        ' For example "D:\OBNEDORW\DATA\" and code "01" give "D:\OBNEDORW\DATA\Firma01\"; unlike
        ' SkontrolujZavedenost, this path is not uppercased.
        Dim lzakladCesta As String = Retazce.AddBs(String.Format("{0}Firma{1}\", CestaPreSubor, aky_kod))

        If My.Computer.FileSystem.DirectoryExists(lzakladCesta) Then
            BTextEditCesta.Enabled = True
        Else
            aj_poupved = False
            BTextEditCesta.Enabled = False
        End If

        ' The registration table sits in the company folder's Obnedor subfolder.
        Dim lzakladCestaData As String = lzakladCesta & "Obnedor\"
        Dim lDBFSubor_instal As String = lzakladCestaData & String.Format("instal.dbf")

        If Not My.Computer.FileSystem.FileExists(lDBFSubor_instal) Then
            aj_poupved = False
        End If


        If aj_poupved Then
            If Not String.IsNullOrEmpty(CestaPreSubor) Then
                Dim lconnetionStringVFP = "Provider=VFPOLEDB.1;Data Source=" & lzakladCestaData
                Dim sFilter As String = ""
                Dim lOrderBy As String = ""

                Using cnn As OleDb.OleDbConnection = New OleDb.OleDbConnection(lconnetionStringVFP)
                    cnn.Open()
                    Dim objLogCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand("Set Deleted Off", cnn)
                    objLogCommand.ExecuteNonQuery()

                    sFilter = String.Format("SELECT instal.* FROM {0} ", lDBFSubor_instal)

                    ' CestaVFP is set only after a successful open. Spaces in the code and name
                    ' become underscores, for example "A 1" gives "A_1", because IDFIRMA becomes
                    ' part of the database name.
                    lInstalVFP.CestaVFP = lzakladCesta
                    lInstalVFP.IDFIRMA = aky_kod.Trim.Replace(" ", "_")

                    If String.IsNullOrEmpty(aky_naz) Then aky_naz = My.Resources.Resources.Bez_názvu
                    lInstalVFP.NazFirma = aky_naz.Trim.Replace(" ", "_")

                    Dim daData As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(sFilter, cnn)
                    Dim dsData As DataSet = New DataSet

                    daData.Fill(dsData, "instal")
                    Dim dtPoz As DataTable = dsData.Tables("instal")

                    Dim lpocitatace As Integer = 0
                    lpocitatace = dtPoz.Rows.Count

                    If lpocitatace > 0 Then


                        Dim lString As String = ""

                        ' Only the first row is used; blank fields keep the values set at the
                        ' start.
                        For Each lRow As DataRow In dtPoz.Rows

                            lString = lRow("Ifirma").ToString.Trim

                            If Not String.IsNullOrEmpty(lString) Then
                                lInstalVFP.Nazov = lString
                            End If

                            lString = lRow("Iico").ToString.Trim

                            If Not String.IsNullOrEmpty(lString) Then
                                lInstalVFP.Ico = lString
                            End If

                            lString = lRow("Regcis").ToString.Trim

                            If Not String.IsNullOrEmpty(lString) Then
                                lInstalVFP.ICDPH = lString
                            End If

                            lString = lRow("Imesto").ToString.Trim

                            If Not String.IsNullOrEmpty(lString) Then
                                lInstalVFP.Mesto = lString
                            End If

                            lString = lRow("Iulica").ToString.Trim

                            If Not String.IsNullOrEmpty(lString) Then
                                lInstalVFP.Ulica = lString
                            End If

                            lString = lRow("Ipsc").ToString.Trim

                            If Not String.IsNullOrEmpty(lString) Then
                                lInstalVFP.PSC = lString
                            End If

                            Exit For
                        Next

                    End If
                End Using

                BSimpleButtonVytProst.Enabled = True
            End If
        Else

        End If

        ' The modules are probed even when instal.dbf is missing, so the labels always match the
        ' selected company's folder.
        zapvypVisi(BLabelFenrevel, lzakladCesta, "OASISW", "SUBOR\POL.DBF")
        zapvypVisi(BLabelPU, lzakladCesta, "PUW", "SUBOR\DENNIK.DBF")
        zapvypVisi(BLabelJU, lzakladCesta, "JUW", "SUBOR\DENNIK.DBF")
        zapvypVisi(BLabelPAM, lzakladCesta, "PAMW", "SUBOR\KMEN.DBF")
        zapvypVisi(BLabelSHOP, lzakladCesta, "SHOPW", "SUBOR\PREDAJ.DBF")


        Info.Cakaj(False, "Pracujem")
        ' The warning is shown after the wait indicator closes so the two do not overlap.
        If Not aj_poupved Then
            Info.Vystraha(My.Resources.Resources.Neexistuje, lDBFSubor_instal)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Enables and checks the label when the module folder exists and holds the given marker file;
    ''' the folder goes into Tag for the click handler. For example "...\Firma01\" with "PUW" tests
    ''' "...\Firma01\PUW\SUBOR\DENNIK.DBF".
    ''' </summary>
    Private Sub zapvypVisi(lCheckEdit As bCheckEdit, cestaFirmaData As String, v2 As String, este As String)
        Dim lStav As Boolean = False
        Dim lcelacesta As String = Retazce.AddBs(cestaFirmaData & v2)

        If My.Computer.FileSystem.DirectoryExists(lcelacesta) Then

            If My.Computer.FileSystem.FileExists(lcelacesta & este) Then
                lStav = True
            Else
                lStav = False
            End If
        Else
            lStav = False
        End If

        If lStav Then
            lCheckEdit.Tag = lcelacesta

            lCheckEdit.Enabled = True
            lCheckEdit.Checked = True
        Else
            lCheckEdit.Tag = ""
            lCheckEdit.Enabled = False
            lCheckEdit.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Opens the chosen template environment for editing; nothing happens without a selection.
    ''' </summary>
    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButton4.Click
        If Not DataSpolFun.MaHodnotu(BLookUpEditVybDP.EditValue) Then
            Info.Vystraha(My.Resources.Resources.Vyberte_vzorové_dátove_prostre)
            Exit Sub
        End If
        Dim LdatoveProstredie As tDatoveProstredie = BLookUpEditVybDP.EditValue


        EditacnyFormularSpust(EditMod.Oprava, LdatoveProstredie)

    End Sub

    ''' <summary>
    ''' Creates a data environment for the loaded company unless one already matches it by folder,
    ''' database name or display name. The first hit shows a warning and stops.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVytProst.Click

        ' Uppercase with a trailing backslash, the same form SkontrolujZavedenost compares
        ' against, so the new record is recognised as registered.
        Dim lVFPCestaKU As String = Retazce.AddBs(lInstalVFP.CestaVFP.Trim.ToUpper)
        ' The database name is the drive letter plus IDFIRMA; for example
        ' "D:\OBNEDORW\DATA\FIRMA01\" with IDFIRMA "01" gives "D01".
        Dim DB_Name As String = lVFPCestaKU.Chars(0) & lInstalVFP.IDFIRMA
        Dim lDatoveProstredie As tDatoveProstredie = uowDatoveProstredia1.FindObject(Of tDatoveProstredie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("VFPPath = ?", lVFPCestaKU))

        If Not lDatoveProstredie Is Nothing Then
            Info.Vystraha(My.Resources.Resources.Dátove_prostredie_je_už_vytvor, lVFPCestaKU, lDatoveProstredie.Nazov)
        Else
            lDatoveProstredie = uowDatoveProstredia1.FindObject(Of tDatoveProstredie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Databaza = ?", DB_Name))
            If Not lDatoveProstredie Is Nothing Then
                Info.Vystraha(My.Resources.Resources.Dátove_prostredie_je_už_vytvor, DB_Name, lDatoveProstredie.Nazov)
            Else
                lDatoveProstredie = uowDatoveProstredia1.FindObject(Of tDatoveProstredie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov = ?", lInstalVFP.Nazov.Trim))
                If Not lDatoveProstredie Is Nothing Then
                    Info.Vystraha(My.Resources.Resources.Dátove_prostredie_je_už_vytvor, lInstalVFP.Nazov.Trim, lDatoveProstredie.Nazov)
                Else


                    ' The template is optional; without it only the name, database and VFP path
                    ' are preset.
                    Dim lVzorNastavenya As tDatoveProstredie = Nothing
                    If DataSpolFun.MaHodnotu(BLookUpEditVybDP.EditValue) Then
                        lVzorNastavenya = BLookUpEditVybDP.EditValue
                    End If

                    Dim LnewDatoveProstredie As New tDatoveProstredie(uowDatoveProstredia1)

                    If Not lVzorNastavenya Is Nothing Then
                        LnewDatoveProstredie.XpoProvider = lVzorNastavenya.XpoProvider
                        LnewDatoveProstredie.Server = lVzorNastavenya.Server

                        LnewDatoveProstredie.DbUzivatel = lVzorNastavenya.DbUzivatel
                        LnewDatoveProstredie.DbHeslo = lVzorNastavenya.DbHeslo
                        LnewDatoveProstredie.DalsieNastavenie = lVzorNastavenya.DalsieNastavenie

                    End If

                    If Not lVzorNastavenya Is Nothing Then
                        ' For these providers Databaza is treated as a file path: the template's
                        ' folder and extension are kept and only the file name is replaced. For
                        ' example "C:\DB\VZOR.FDB" gives "C:\DB\D01.FDB".
                        If (lVzorNastavenya.XpoProvider = eXPOProviders.MSSqlServer) Or (lVzorNastavenya.XpoProvider = eXPOProviders.MSSqlServer2012) Or (lVzorNastavenya.XpoProvider = eXPOProviders.Fb) Then

                            Dim lPom_dbms_database As String = lVzorNastavenya.Databaza
                            Dim lprDBFile As New System.IO.FileInfo(lPom_dbms_database)
                            LnewDatoveProstredie.Databaza = Retazce.AddBs(lprDBFile.DirectoryName) & DB_Name & IIf(Not String.IsNullOrEmpty(lprDBFile.Extension), lprDBFile.Extension, "").ToString

                        Else
                            LnewDatoveProstredie.Databaza = DB_Name
                        End If
                    Else
                        LnewDatoveProstredie.Databaza = DB_Name
                    End If


                    LnewDatoveProstredie.Nazov = lInstalVFP.Nazov.Trim
                    LnewDatoveProstredie.VFPPath = lVFPCestaKU

                    ' The environment list is reloaded inside EditacnyFormularSpust before the
                    ' flags are recomputed here, so the new record is matched.
                    Dim lResult = EditacnyFormularSpust(EditMod.Novy, LnewDatoveProstredie)

                    If Not lResult = DialogResult.Cancel Then
                        SkontrolujZavedenost()
                    End If

                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens EditDatoveProstredieN for one environment on the caller's unit of work, with commit
    ''' enabled, and reloads the environment list afterwards so lookups and folder matching see the
    ''' changes.
    ''' </summary>
    Private Function EditacnyFormularSpust(EditMod As EditMod, lpomtDatoveProstredie As tDatoveProstredie) As DialogResult

        Dim lNastaveniaEdit As New EditDetailParametre
        Dim pomUnitOfWork As UnitOfWorkSun = uowDatoveProstredia1
        Dim lEditObject As XPObjectBase

        If EditMod = EditMod.Oprava Then
            lEditObject = lpomtDatoveProstredie

            ' In edit mode a missing object returns Cancel without opening the dialog.
            If lEditObject Is Nothing Then
                Return Windows.Forms.DialogResult.Cancel
            End If

        Else
            lEditObject = lpomtDatoveProstredie
        End If


        ' A scratch collection holding just the edited object is passed to the edit form as its
        ' helper object.
        Dim XpoPomocna As New XPCollectionSun(pomUnitOfWork, GetType(tDatoveProstredie))
        lNastaveniaEdit.PomocnyObjekt = XpoPomocna

        lNastaveniaEdit.EditObjectType = GetType(tDatoveProstredie)

        lNastaveniaEdit.Commit = True
        lNastaveniaEdit.AplikaciaWin = AplikaciaWin
        lNastaveniaEdit.Uow = pomUnitOfWork
        lNastaveniaEdit.UseMyUow = True
        lNastaveniaEdit.EditMod = EditMod
        lNastaveniaEdit.EditObject = Nothing
        lNastaveniaEdit.ParentControl = lpomtDatoveProstredie
        lNastaveniaEdit.PomocnyPColumn = "VFP"


        XpoPomocna.Add(lpomtDatoveProstredie)

        Dim fr = New EditDatoveProstredieN(AplikaciaWin, lNastaveniaEdit) With {
            .EditObjectbase = lpomtDatoveProstredie
        }
        Dim lresult As System.Windows.Forms.DialogResult = fr.ShowDialog()
        ' The list is reloaded whatever the dialog result is.
        lNewXPZoznamDatovychProstredi.Reload()
        Return lresult
    End Function
    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the company list at startup only when configuration already holds a folder.
    ''' </summary>
    Private Sub ImportVFPDatProstredia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then
            Exit Sub
        End If

        If Not String.IsNullOrEmpty(CestaPreSubor.Trim) Then
            NacitajFirma()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the environment linked to the selected company by the Oid that SkontrolujZavedenost
    ''' stored, and opens it for editing.
    ''' </summary>
    Private Sub BSimpleButtonUkDP_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUkDP.Click
        ' The button is enabled only for a company with a linked Oid, so a company is selected
        ' here.
        If Not String.IsNullOrEmpty(CType(BGridLookUpEdit1.EditValue, tFirmaVFP).OIDDP) Then
            Dim LDP As tDatoveProstredie = uowDatoveProstredia1.FindObject(Of tDatoveProstredie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", CType(BGridLookUpEdit1.EditValue, tFirmaVFP).OIDDP))


            If Not LDP Is Nothing Then
                EditacnyFormularSpust(EditMod.Oprava, LDP)
            End If
        End If
    End Sub

    Private Sub BSimpleButton2_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        SpolFun.DetectVFPOLEDB(False)
    End Sub

    ''' <summary>
    ''' Opens the selected company's folder through the shell, using the path from the bound editor.
    ''' </summary>
    Private Sub BSimpleButton5_Click(sender As Object, e As EventArgs) Handles BSimpleButton5.Click, LayoutControlItem25.Click
        If DataSpolFun.MaHodnotu(BTextEditCesta.EditValue) Then
            Dim lurl As String = BTextEditCesta.EditValue.ToString
            If Not String.IsNullOrEmpty(lurl) Then
                SpolFun.NavigateWebURL(lurl, "default")

            End If
        End If
    End Sub

    ''' <summary>
    ''' Each module label opens the folder stored in its Tag by zapvypVisi; an empty Tag means the
    ''' module was not found, so nothing opens.
    ''' </summary>
    Private Sub BLabelFenrevel_Click(sender As Object, e As EventArgs) Handles BLabelPU.Click, BLabelPAM.Click, BLabelFenrevel.Click, BLabelJU.Click, BLabelSHOP.Click
        If sender.tag Is Nothing Then
            Exit Sub
        End If
        Dim lurl As String = sender.tag.ToString

        If String.IsNullOrEmpty(lurl) Then
            Exit Sub
        End If

        SpolFun.NavigateWebURL(lurl, "default")
    End Sub

End Class
