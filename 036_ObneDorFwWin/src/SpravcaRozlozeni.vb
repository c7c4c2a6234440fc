' Keeps the list of saved layout definition files for one panel or form and binds it to a lookup
' editor placed in a bar item. Paths are built from the form name, its TypLayout and
' NadradeneOkno, the current user or "(All)", the panel's NazovPracovnehoPrvku and
' HladanaExtension; a personal and a common directory are scanned into XmlFiles.
' NastavLookUpRozlozeni is the entry point: it reads the remembered selection through prem, makes
' sure a base layout file exists, loads the list, picks the current definition and calls the
' abstract RestoreFromXml. Changing the lookup value saves the old file through SaveToXml and
' restores the new one, while the editor's button menu drives create, save, delete, rename, backup
' and default operations. AktualnyDefinicnySubor, AktualnyXmlSubor and MenilRozlozenie are the
' state these paths share.
Option Explicit On

Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports System.IO
Imports System.Xml
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls

Partial Public MustInherit Class SpravcaRozlozeni
    Implements IDisposable

    ''' <summary>
    ''' Set to True only when the base layout file had to be created during the setup in
    ''' NastavLookUpRozlozeni.
    ''' </summary>
    Public InicializovanySubor As Boolean = False
    ''' <summary>
    ''' When True, GetSuborNazov asks for the default file without the form-name prefix for File,
    ''' Pivot and Dashboard processing as well, not only for Report and Snap.
    ''' </summary>
    Public SpecialnyDefaultNazov As Boolean = False
    ''' <summary>
    ''' Together with Report, Snap or File processing, this keeps the generated default as the
    ''' current definition, and in MenuSaveDefault it marks the default file read-only and saves a
    ''' personal copy through SaveLayout.
    ''' </summary>
    Public RobimVlastny As Boolean = False
    Private _propertyName As String

    ''' <summary>
    ''' Raised by both ZmenilRozlozenie overloads, so it fires after a switch, save, rename or
    ''' delete of a definition.
    ''' </summary>
    Public Event ZmenilRozlozenieEvent()

    ''' <summary>
    ''' For Report processing a non-empty value overrides the forced or remembered layout in
    ''' NastavLookUpRozlozeni; if no list entry matches it, the user gets a warning.
    ''' </summary>
    Public RozlozenieReportu As String
    Public TypDefaultCesty As Cesty.eTypDefault
    Public TypSpracovania As eTypSpracovania
    ''' <summary>
    ''' When True no base layout copy is created: the default file itself is used and is listed
    ''' first under the STR_DefaultRozloženie name.
    ''' </summary>
    Public NerobZakladne As Boolean = False
    ''' <summary>
    ''' Set to True by MenuRestoreDefault and MenuRestoreDefaultLenLaouyt right before the form is
    ''' closed.
    ''' </summary>
    Public neukladaj As Boolean = False
    ''' <summary>
    ''' Round-trips through prem: loaded in NastavLookUpRozlozeni and written back in
    ''' SavetoVybranuHodnotu.
    ''' </summary>
    Public ExportPath As String = ""
    Public StrDefinicia As String = My.Resources.definícia
    Public StrDefiniciu As String = My.Resources.definíciu
    Public StrDefinicie As String = My.Resources.definície
    ''' <summary>
    ''' Filled only by the AktualnyDefinicnySubor setter.
    ''' </summary>
    Public PredoslyDefinicnySubor As DefinicnySubor = Nothing
    Public _aktualnyDefinicnySubor As DefinicnySubor
    Public bMDIMain As bMDIMain

    Public JeEditOkno As Boolean = False

    Property PruhBackColor As Color = Color.Transparent

    ''' <summary>
    ''' True only while MenuSaveDefault runs its SaveToXml call; a Finally block resets it even when
    ''' the write throws.
    ''' </summary>
    Protected SaveDefault As Boolean = False
    ''' <summary>
    ''' Holds the default file path from GetSuborNazov(True); it is assigned only when the base file
    ''' is missing, and NacitajRozlozeniaZDisku reads it when NerobZakladne is set.
    ''' </summary>
    Private defaultFieldName As String
    Protected IsSaveFromMenu As Boolean = False
    ''' <summary>
    ''' Cached by GetAkyLay once a main layout control is found.
    ''' </summary>
    Dim _akyLay As bLayoutControl = Nothing
    Dim _LayNew As LayFormulara = Nothing
    ''' <summary>
    ''' Used both in the search pattern of NacitajRozlozeniaZDisku and in names built by
    ''' DajNazovSuboru and GetSuborNazov, so the two stay consistent only while they share this
    ''' value.
    ''' </summary>
    Public HladanaExtension As String = "xml"
    ''' <summary>
    ''' Data source of the lookup editor; NacitajRozlozeniaZDisku clears and refills it, and
    ''' SaveLayoutNewName appends a new entry without rescanning.
    ''' </summary>
    Public XmlFiles As New BindingList(Of DefinicnySubor)
    Private ReadOnly STR_ZakladnéRozloženie As String = My.Resources.ZakladneRozlozenie
    Private ReadOnly STR_Preddefinovane As String = My.Resources._Preddefinované
    ''' <summary>
    ''' Display name given to entries read from the default directory; ZadajNazovSuboru rejects it
    ''' as a user-typed name.
    ''' </summary>
    Private Const STR_DefaultRozloženie As String = "Základná"
    ''' <summary>
    ''' Dots in typed names are replaced by underscores, since list descriptions are taken from the
    ''' text before the first dot of a file name.
    ''' </summary>
    Private Const STR_ConstantBodka As String = "."

    ''' <summary>
    ''' The setter copies the old value into PredoslyDefinicnySubor only when it is not Nothing, so
    ''' assigning Nothing and then a new definition still leaves the definition before the Nothing
    ''' as the previous one.
    ''' </summary>
    Property AktualnyDefinicnySubor() As DefinicnySubor
        Get
            Return Me._aktualnyDefinicnySubor
        End Get
        Set(ByVal value As DefinicnySubor)
            If Not _aktualnyDefinicnySubor Is Nothing Then
                PredoslyDefinicnySubor = _aktualnyDefinicnySubor
            End If
            Me._aktualnyDefinicnySubor = value
        End Set
    End Property

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach to whichever editor
    ''' NastavLookUpRozlozeni assigns; Dispose removes those handlers.
    ''' </summary>
    Public WithEvents LookUpEditRozlozenia As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Public WithEvents BarEditItemRozlozenie As BarEditItem
    ''' <summary>
    ''' Full path handed to RestoreFromXml and SaveToXml; an empty string means no file is selected.
    ''' </summary>
    Public AktualnyXmlSubor As String = ""

    Public Panel As IPanelRozlozenia
    Public oAplikaciaWin As AplikaciaWin
    Public RRD_FORM As Boolean = True
    Dim BackColorOld As Color
    ''' <summary>
    ''' Persists the selected value, export path and stripe color in the file named by its Subor,
    ''' through Uloz and Nacitaj.
    ''' </summary>
    Dim prem As New OdkladaciObjektOkna
    ''' <summary>
    ''' Set when RozlozenieReportu forces a report layout, so SavetoVybranuHodnotu does not remember
    ''' that forced choice as the user's selection.
    ''' </summary>
    Dim NeukladajNastaveneVybraneRozlozenie As Boolean = False
    ''' <summary>
    ''' True between MenimRozlozenie and ZmenilRozlozenie, that is, while a switch of definition is
    ''' in progress.
    ''' </summary>
    Public PrebiehaPrepinaniePohladu As Boolean

    ''' <summary>
    ''' Derived classes load the given file into the panel; it is also called with an empty string
    ''' when nothing is selected.
    ''' </summary>
    Public MustOverride Sub RestoreFromXml(ByVal AktualnyXmlSubor As String)
    ''' <summary>
    ''' NaozajZapis is False when the lookup switches away from a file and True for explicit saves
    ''' and first-time creation.
    ''' </summary>
    Public MustOverride Sub SaveToXml(ByVal AktualnyXmlSubor As String, ByVal NaozajZapis As Boolean)

    Public Sub New(lPanel As IPanelRozlozenia)
        Panel = lPanel
    End Sub


    ''' <summary>
    ''' Stores the selection relative to the data root (the root is stripped with odstran True), so
    ''' a remembered value stays valid if that root changes. Without a bar item or a non-null value
    ''' nothing is stored at all, not even ExportPath or the stripe color.
    ''' </summary>
    Public Sub SavetoVybranuHodnotu()
        If Not IsNothing(BarEditItemRozlozenie) Then
            If Not BarEditItemRozlozenie.EditValue Is Nothing Then
                If Not NeukladajNastaveneVybraneRozlozenie Then
                    prem.VybranaHodnota = OdstranVlozGlobalnuCestu(Panel.oAplikaciaData, BarEditItemRozlozenie.EditValue.ToString, True)
                End If
                prem.ExportPath = ExportPath
                prem.PruhBackColor = PruhBackColor.ToArgb
                prem.Uloz()
            End If
        End If
    End Sub

    ''' <summary>
    ''' For a file named Grid.Main.xml in directory C:\D, the text before the first dot, Grid, gives
    ''' Grid_DS.XML in that same directory.
    ''' </summary>
    Public Shared Function GetLDS_FileName(AktualnyXmlSubor As String) As String
        Return AddBs(My.Computer.FileSystem.GetFileInfo(AktualnyXmlSubor).DirectoryName) & Split(My.Computer.FileSystem.GetFileInfo(AktualnyXmlSubor).Name, ".")(0) & "_DS.XML"
    End Function

    ''' <summary>
    ''' Wires the lookup editor and selects the starting definition. The order matters: remembered
    ''' values are read before the base file is ensured, the list is scanned after that so a newly
    ''' created base file appears, and RestoreFromXml runs last with whatever path was chosen.
    ''' </summary>
    Public Sub NastavLookUpRozlozeni(lRepositoryItemLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit, lBarEditItemRozlozenie As BarEditItem)
        Dim lokalny As String

        Dim extension As String = ".xml"
        Dim repx As String = ".repx"

        Dim NazovLayControlu As String = Panel.lpanelName
        Dim cestaNoveAPreddefinovaneRozlozenie As String = String.Empty 'cesta, ale nastavena tak, ze zacina od Settings
        Dim nahodilSa_vynuteneRozmiestnenie As Boolean = False
        Dim cestaVynutenehoRozsmiestenia As String = String.Empty

        ' Forms flagged Nedovolene bind nothing, so the editor, the list and AktualnyXmlSubor stay
        ' untouched.
        If TypeOf Panel Is uPanelGrid Then
            If DirectCast(DirectCast(Panel, uPanelGrid).ParentForm, bXtraForm).Nedovolene Then Exit Sub
        ElseIf TypeOf Panel Is uPanelFreeTree Then
            If DirectCast(DirectCast(Panel, uPanelFreeTree).ParentForm, bXtraForm).Nedovolene Then Exit Sub
        Else
            If TypeOf Panel Is _frmEditDetail Then
                If DirectCast(Panel, _frmEditDetail).Nedovolene Then Exit Sub
            End If
        End If

        LookUpEditRozlozenia = lRepositoryItemLookUpEdit

        'zmena vybraneho rozlozenia farba
        LookUpEditRozlozenia.Appearance.ForeColor = Color.Navy
        LookUpEditRozlozenia.Appearance.Options.UseForeColor = False

        LookUpEditRozlozenia.Appearance.Options.UseFont = False

        BarEditItemRozlozenie = lBarEditItemRozlozenie
        ' Captured before any pink marking so MenilosaRozlozenie can return the editor to its
        ' original color.
        BackColorOld = LookUpEditRozlozenia.Appearance.BackColor

        Dim vybrateRozlozenie As String = ""
        Dim lbXtraForm As bXtraForm = Panel.lparenform
        _LayNew = lbXtraForm.LayNew
        lbXtraForm.PrvyKratNacitavamRozlozenie = False
        oAplikaciaWin = lbXtraForm.AplikaciaWin

        ' Form name plus "_" and TypLayout when present; for example a form FRM_A with TypLayout X
        ' gives FRM_A_X.
        Dim newName As String = lbXtraForm.LayNew.Formular.Name.ToString
        If Not String.IsNullOrEmpty(lbXtraForm.LayNew.Formular.TypLayout) Then newName &= "_" & lbXtraForm.LayNew.Formular.TypLayout
        ' In a web app prem gets no Subor, so its Nacitaj and Uloz run without a file set here.
        If Not oAplikaciaWin.AplikaciaData.SpolocneAppData.JeWebApp Then
            prem.Subor = AddBs(lbXtraForm.LayNew.Cesta) & "Spravca_" & TypSpracovania.ToString & ".XML"
        End If

        ' Forced shared layout applies only in SkrytyRezim and only for users whose login differs
        ' from the Administrátor resource.
        If oAplikaciaWin.AplikaciaData.NastaveniaFw.Global.SkrytyRezim Then
            If Not oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno = My.Resources.Administrátor Then
                nahodilSa_vynuteneRozmiestnenie = True
            End If
        End If

        If nahodilSa_vynuteneRozmiestnenie Then
            ' The _Spoločné resource text is appended as a marker and stripped again with Replace
            ' wherever a path is built.
            lokalny = oAplikaciaWin.AplikaciaData.NastaveniaFw.Global.SpolocnaDefinicia & My.Resources._Spoločné

            Dim strFullOnlyUloz As String = "Settings\" & lbXtraForm.AplikaciaWin.AplikaciaData.SpolocneAppBase.SkratkaJazyka & "\(All)\" & newName & "\" & Replace(lokalny, My.Resources._Spoločné, "") & "." & Panel.lpanelName
            ' Keeps only the text after the first "Settings" and prefixes "Settings" again, making
            ' the path relative; for example "Settings\sk\(All)\FRM_A\Def.Grid" becomes
            ' "Settings\sk\(All)\FRM_A\Def.Grid.xml". Only the part up to a second occurrence of
            ' "Settings", if any, is kept.
            strFullOnlyUloz = "Settings" & Split(strFullOnlyUloz, "Settings").GetValue(1).ToString & extension

            strFullOnlyUloz = OdstranVlozGlobalnuCestu(Panel.oAplikaciaData, strFullOnlyUloz, False)
            Dim fi As New System.IO.FileInfo(strFullOnlyUloz)
            ' When the shared file exists, its relative path is written into prem as the
            ' remembered selection and the layout is saved into the shared directory; otherwise
            ' the application's forced layout is used instead.
            If fi.Exists Then 'podmienka, ze ak nie je globalny adresar, tak nezobrazuj preddefinovane rozlozenia
                If TypSpracovania = eTypSpracovania.Report Then
                    'ak je report, tak pridavana koncovka
                    Dim strFullOnlyUloz1 As String = DajCestuPreRepX(True) & Replace(lokalny, My.Resources._Spoločné, "") & "." & Panel.NazovPracovnehoPrvku
                    ' For reports the path is cut after "\User\", so the stored value begins with
                    ' "User\" and ends with ".repx".
                    prem.VybranaHodnota = "User\" & Split(strFullOnlyUloz1, "\User\").GetValue(1).ToString & repx
                Else
                    Dim strFullOnlyUloz1 As String = "Settings\" & lbXtraForm.AplikaciaWin.AplikaciaData.SpolocneAppBase.SkratkaJazyka & "\(All)\" & newName & "\" & Replace(lokalny, My.Resources._Spoločné, "") & "." & NazovLayControlu
                    prem.VybranaHodnota = "Settings" & Split(strFullOnlyUloz1, "Settings").GetValue(1).ToString & extension
                End If
                prem.PruhBackColor = PruhBackColor.ToArgb
                prem.Uloz()
                cestaVynutenehoRozsmiestenia = "Settings\" & lbXtraForm.AplikaciaWin.AplikaciaData.SpolocneAppBase.SkratkaJazyka & "\(All)\" & newName & "\" & Replace(lokalny, My.Resources._Spoločné, "")
                cestaVynutenehoRozsmiestenia = "Settings" & Split(cestaVynutenehoRozsmiestenia, "Settings").GetValue(1).ToString

                cestaVynutenehoRozsmiestenia = OdstranVlozGlobalnuCestu(Panel.oAplikaciaData, cestaVynutenehoRozsmiestenia, False)
                lbXtraForm.LayNew.JeSpolocny = True
                lbXtraForm.LayNew.UlozDoAdresara(cestaVynutenehoRozsmiestenia)
                ' Cleared so the later branch falls back to prem.VybranaHodnota, which was just
                ' written above and is read back by Nacitaj.
                lokalny = String.Empty
            Else
                'nemame ho tu, ideme teda vybrat ten ktory sme si zadali
                lokalny = oAplikaciaWin.VynuteneRozlozenie
            End If
        Else
            lokalny = oAplikaciaWin.VynuteneRozlozenie
        End If

        ' A report layout named by the caller takes precedence over both the forced and the
        ' remembered layout.
        If TypSpracovania = eTypSpracovania.Report Then
            If Not String.IsNullOrEmpty(RozlozenieReportu) Then
                lokalny = RozlozenieReportu
                NeukladajNastaveneVybraneRozlozenie = True
            End If
        End If

        ' Nacitaj runs after any Uloz above, so the forced selection written in hidden mode is the
        ' one read back.
        prem.Nacitaj()

        ' The forced layout is consumed once: clearing it stops the next form from picking it up.
        lbXtraForm.AplikaciaWin.VynuteneRozlozenie = String.Empty
        If Not String.IsNullOrEmpty(lokalny) Then
            If TypSpracovania = eTypSpracovania.Report Then
                Dim strFullOnlyUloz1 As String
                ' A name carrying the _Spoločné marker points into the common directory and loses
                ' the marker; any other name is looked up in the personal directory.
                If lokalny.Contains(My.Resources._Spoločné) Then
                    strFullOnlyUloz1 = DajCestuPreRepX(True) & Replace(lokalny, My.Resources._Spoločné, "") & "." & Panel.NazovPracovnehoPrvku
                Else
                    strFullOnlyUloz1 = DajCestuPreRepX(False) & lokalny & "." & Panel.NazovPracovnehoPrvku
                End If

                cestaNoveAPreddefinovaneRozlozenie = "User\" & Split(strFullOnlyUloz1, "\User\").GetValue(1).ToString & repx
            Else
                Dim strFullOnlyUloz1 As String

                If lokalny.Contains(My.Resources._Spoločné) Then
                    strFullOnlyUloz1 = oAplikaciaWin.AplikaciaData.Cesty.Settings & "(All)\" & newName & "\" & Replace(lokalny, My.Resources._Spoločné, "") & "." & NazovLayControlu
                Else
                    strFullOnlyUloz1 = lbXtraForm.LayNew.Cesta & lokalny & "." & NazovLayControlu
                End If

                cestaNoveAPreddefinovaneRozlozenie = "Settings" & Split(strFullOnlyUloz1, "Settings").GetValue(1).ToString & extension
            End If
        Else
            'vybrali rozlozenia z myspace, tak tu ho asi nemame
            cestaNoveAPreddefinovaneRozlozenie = prem.VybranaHodnota
        End If

        ExportPath = prem.ExportPath

        ' The stripe color is stored as an ARGB integer by SavetoVybranuHodnotu and rebuilt here.
        PruhBackColor = Color.FromArgb(prem.PruhBackColor)
        ' The relative remembered path gets the data root prepended so it can be compared with the
        ' absolute FileAndPath values in XmlFiles.
        vybrateRozlozenie = OdstranVlozGlobalnuCestu(Panel.oAplikaciaData, cestaNoveAPreddefinovaneRozlozenie, False)


        ' Values are full paths (FileAndPath) while the user sees only the File description, so
        ' two files with the same description stay distinct.
        lRepositoryItemLookUpEdit.DataSource = XmlFiles
        lRepositoryItemLookUpEdit.ValueMember = "FileAndPath"
        lRepositoryItemLookUpEdit.DisplayMember = "File"
        lRepositoryItemLookUpEdit.Columns.Clear()
        Dim FileColum As New LookUpColumnInfo
        FileColum.FieldName = "File"
        FileColum.Caption = My.Resources.Definícia0
        FileColum.Width = 100
        lRepositoryItemLookUpEdit.Columns.Add(FileColum)

        FileColum = New LookUpColumnInfo
        FileColum.FieldName = "SpolocneText"
        FileColum.Caption = My.Resources.Umiestnenie
        FileColum.Width = 60
        lRepositoryItemLookUpEdit.Columns.Add(FileColum)

        ' Added hidden so the type column exists in the lookup without being shown.
        FileColum = New LookUpColumnInfo
        FileColum.FieldName = "typObjektu"
        FileColum.Caption = My.Resources.typObjektu
        FileColum.Width = 10
        FileColum.Visible = False
        lRepositoryItemLookUpEdit.Columns.Add(FileColum)

        ' The full path column appears only in debug mode.
        If Systemove.IsDebugMode Then
            FileColum = New LookUpColumnInfo
            FileColum.FieldName = "FileAndPath"
            FileColum.Caption = "Path\filename"
            FileColum.Width = 200
            lRepositoryItemLookUpEdit.Columns.Add(FileColum)

        End If
        lRepositoryItemLookUpEdit.BestFitMode = BestFitMode.BestFitResizePopup

        SetRowStyle()

        ' Hidden mode uses a variant that does not set NeexistujeDefaultSubor, so a personal copy
        ' made by MenuSaveDefault prompts for a name.
        If nahodilSa_vynuteneRozmiestnenie Then
            ZisitiExistenciuZakladnehoPreSkrytyRezim()
        Else

            ZisitiExistenciuZakladneho()
        End If

        ' Must run after the base file check so a freshly created base file is included; it also
        ' resets the bar item's EditValue to Nothing.
        NacitajRozlozeniaZDisku()


        ' Exact, case-sensitive comparison with FileAndPath; a remembered path that differs only
        ' in letter case is not matched.
        If Not String.IsNullOrEmpty(vybrateRozlozenie) Then
            Dim aa As DefinicnySubor = NajdiVDefSubore(vybrateRozlozenie, eKdeHladatDefSubor.vFileAndPath)
            If Not aa Is Nothing Then
                AktualnyDefinicnySubor = aa
                BarEditItemRozlozenie.EditValue = AktualnyDefinicnySubor.FileAndPath
                AktualnyXmlSubor = AktualnyDefinicnySubor.FileAndPath

            Else
                ' The warning is shown only when the caller asked for a specific report layout;
                ' otherwise an unmatched remembered path falls through silently.
                If TypSpracovania = eTypSpracovania.Report Then
                    If Not String.IsNullOrEmpty(RozlozenieReportu) Then
                        Info.Vystraha(New String() {String.Format(My.Resources.Vybrané_rozloženie_0_nebolo_na, RozlozenieReportu)})
                    End If
                End If
            End If
        End If

        ' With no match the base definition is selected by name; if the base file check already
        ' set a current definition (own Report, Snap or File), only the editor value is synced to
        ' it.
        If AktualnyDefinicnySubor Is Nothing Then
            NastavVybranuHodnotu()
        Else
            If (TypSpracovania = eTypSpracovania.Report Or TypSpracovania = eTypSpracovania.Snap Or TypSpracovania = eTypSpracovania.File) And RobimVlastny Then
                BarEditItemRozlozenie.EditValue = AktualnyDefinicnySubor.FileAndPath
            End If
        End If

        ' Called even when AktualnyXmlSubor is empty, so derived RestoreFromXml must accept an
        ' empty path.
        RestoreFromXml(AktualnyXmlSubor)
        ZmenPrezeraciMod()
    End Sub

    ''' <summary>
    ''' Builds the report directory for the current user's login, or "(All)" when there is no user,
    ''' from the form name extended by TypLayout and NadradeneOkno; the spolocnu flag is handed to
    ''' UsersDir.
    ''' </summary>
    Private Function DajCestuPreRepX(spolocnu As Boolean) As String
        Dim cestaPreRepx As String
        Dim aky As String = ""
        If Panel.oAplikaciaData.AktualnyUzivatel Is Nothing Then
            aky = "(All)"
        Else
            aky = DataSpolFun.AktualnyUzivatelAleboSkupina(Panel.oAplikaciaData, Nothing).LoginMeno
        End If
        Dim lbXtraForm As bXtraForm = Panel.lparenform
        Dim newName, pomNAme As String
        newName = lbXtraForm.Name

        pomNAme = newName

        'poskladanie nasledujuceho retazca FRM_Uzivatel.FRM_VyberPrac_0915726705 do adresara pre export definicii
        If Not String.IsNullOrEmpty(lbXtraForm.TypLayout) Then newName = newName & "_" & lbXtraForm.TypLayout
        If Not String.IsNullOrEmpty(lbXtraForm.NadradeneOkno) Then newName = newName & "_" & lbXtraForm.NadradeneOkno

        cestaPreRepx = UsersDir(newName, spolocnu, aky)
        Return cestaPreRepx
    End Function

    ''' <summary>
    ''' Forms in Prezeranie mode get all controls of their main layout switched to read-only after
    ''' each restore.
    ''' </summary>
    Private Sub ZmenPrezeraciMod()
        If TypeOf Panel Is _frmEditDetail Then
            Dim lFrmEditDetail As _frmEditDetail = DirectCast(Panel, _frmEditDetail)
            If lFrmEditDetail.EditMod = EditMod.Prezeranie Then
                If Not lFrmEditDetail.LayNew.MainLayControl Is Nothing Then
                    lFrmEditDetail.LayNew.MainLayControl.ZmenReadOnlyAllControls(DevExpress.Utils.DefaultBoolean.True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Has no body; NastavLookUpRozlozeni calls it during setup.
    ''' </summary>
    Public Sub SetRowStyle()
    End Sub

    ''' <summary>
    ''' Picks the starting definition by its display name: Report and Snap with NerobZakladne look
    ''' for STR_DefaultRozloženie, every other listed type for the base name. An empty list or
    ''' another processing type leaves the selection unchanged.
    ''' </summary>
    Private Sub NastavVybranuHodnotu()
        If XmlFiles.Count < 1 Then Exit Sub
        If TypSpracovania = eTypSpracovania.Report Or TypSpracovania = eTypSpracovania.Snap Then
            If NerobZakladne = True Then
                NastavVybrany(STR_DefaultRozloženie, eKdeHladatDefSubor.vNazve)
            Else
                NastavVybrany(STR_ZakladnéRozloženie, eKdeHladatDefSubor.vNazve)
            End If
        ElseIf TypSpracovania = eTypSpracovania.File Then
            NastavVybrany(STR_ZakladnéRozloženie, eKdeHladatDefSubor.vNazve)
        ElseIf TypSpracovania = eTypSpracovania.Pivot Then
            NastavVybrany(STR_ZakladnéRozloženie, eKdeHladatDefSubor.vNazve)
        ElseIf TypSpracovania = eTypSpracovania.Dashboard Then
            NastavVybrany(STR_ZakladnéRozloženie, eKdeHladatDefSubor.vNazve)
        ElseIf TypSpracovania = eTypSpracovania.Pohlad Then
            NastavVybrany(STR_ZakladnéRozloženie, eKdeHladatDefSubor.vNazve)
        End If
    End Sub

    ''' <summary>
    ''' Linear scan returning the first match or Nothing; Equals is ordinal and case-sensitive, so
    ''' duplicate names resolve to the earliest entry in XmlFiles.
    ''' </summary>
    Public Function NajdiVDefSubore(ByVal CoHladam As String, ByVal KdeHldat As eKdeHladatDefSubor) As DefinicnySubor
        NajdiVDefSubore = Nothing
        For Each xm As DefinicnySubor In XmlFiles
            If KdeHldat = eKdeHladatDefSubor.vFileAndPath Then
                If xm.FileAndPath.Equals(CoHladam) Then
                    NajdiVDefSubore = xm
                    Exit For
                End If
            ElseIf KdeHldat = eKdeHladatDefSubor.vNazve Then
                If xm.File.Equals(CoHladam) Then
                    NajdiVDefSubore = xm
                    Exit For
                End If
            End If
        Next xm
    End Function

    ''' <summary>
    ''' Marks the start of a switch; the lookup handler calls it before saving and restoring.
    ''' </summary>
    Public Overridable Sub MenimRozlozenie()
        PrebiehaPrepinaniePohladu = True
    End Sub
    ''' <summary>
    ''' The name argument is not used; both overloads end the switch and raise
    ''' ZmenilRozlozenieEvent.
    ''' </summary>
    Public Overridable Sub ZmenilRozlozenie(ByVal nazov As String)
        PrebiehaPrepinaniePohladu = False
        RaiseEvent ZmenilRozlozenieEvent()
    End Sub
    Public Overridable Sub ZmenilRozlozenie()
        PrebiehaPrepinaniePohladu = False
        RaiseEvent ZmenilRozlozenieEvent()
    End Sub



    ''' <summary>
    ''' Shortcut for marking the current layout as changed.
    ''' </summary>
    Public Sub ZapniZmeniloSaRozlozenieVyfarbiNaCerveno()
        MenilosaRozlozenie(True)
    End Sub

    ''' <summary>
    ''' Changed only through MenilosaRozlozenie and SaveLayoutNewName; the save prompts read it.
    ''' </summary>
    Public Property MenilRozlozenie() As Boolean
    Public Property NenastavujMeniloSaRozlozenie() As Boolean

    ''' <summary>
    ''' A change turns the editor pink only when the current definition is common or missing;
    ''' personal definitions keep their original color. The flag is also pushed to
    ''' _LayNew.JeNutenUlozit. With NenastavujMeniloSaRozlozenie set, nothing is updated, not even
    ''' MenilRozlozenie.
    ''' </summary>
    Public Sub MenilosaRozlozenie(ByVal jeZmenene As Boolean)
        If NenastavujMeniloSaRozlozenie Then Exit Sub
        If jeZmenene Then
            If Not AktualnyDefinicnySubor Is Nothing AndAlso AktualnyDefinicnySubor.Spolocne = False Then
                LookUpEditRozlozenia.Appearance.BackColor = BackColorOld
                LookUpEditRozlozenia.Appearance.Options.UseBackColor = False
            Else
                LookUpEditRozlozenia.Appearance.BackColor = Color.Pink
                LookUpEditRozlozenia.Appearance.Options.UseBackColor = True
            End If
        Else
            LookUpEditRozlozenia.Appearance.BackColor = BackColorOld
            LookUpEditRozlozenia.Appearance.Options.UseBackColor = False
        End If

        If Not _LayNew Is Nothing Then
            _LayNew.JeNutenUlozit = jeZmenene
        End If
        MenilRozlozenie = jeZmenene
    End Sub


    ''' <summary>
    ''' Reentrancy guard: setting EditValue during a switch raises EditValueChanged again, and the
    ''' guard makes that nested call return at once.
    ''' </summary>
    Private menimHodnotuP As Boolean = False
    Private NeexistujeDefaultSubor As Boolean
    ''' <summary>
    ''' Switches definitions: the old file is saved with NaozajZapis False (skipped for Pohlad), the
    ''' new one is looked up and restored, and ZmenilRozlozenie is raised. A value that is not an
    ''' existing file only raises the event.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEditRozlozenia.EditValueChanged
        If menimHodnotuP Then Exit Sub
        AplikaciaWin.WaitCursorStart()
        menimHodnotuP = True
        MenimRozlozenie()
        Dim edit As LookUpEdit = sender
        Dim aa = edit.EditValue


        Dim nazovDefSubor As String = edit.EditValue.ToString
        If My.Computer.FileSystem.FileExists(nazovDefSubor) Then
            If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then
                If Not TypSpracovania = eTypSpracovania.Pohlad Then SaveToXml(AktualnyXmlSubor, False)
            End If

            Dim vStary As String = AktualnyDefinicnySubor.File
            ' Clearing first and then assigning the found entry leaves PredoslyDefinicnySubor at
            ' the definition being left, because the setter skips copying Nothing.
            AktualnyDefinicnySubor = Nothing
            Dim bb As DefinicnySubor = NajdiVDefSubore(nazovDefSubor, eKdeHladatDefSubor.vFileAndPath)
            If Not bb Is Nothing Then
                AktualnyDefinicnySubor = bb
            End If
            AktualnyXmlSubor = nazovDefSubor
            RestoreFromXml(AktualnyXmlSubor)
            ' For views the page caption keeps the trimmed text before its first "-" and appends
            ' the new file name unless it is the base layout; "Orders - Mine" switched to "Wide"
            ' becomes "Orders - Wide".
            If TypSpracovania = eTypSpracovania.Pohlad Then
                If Panel Is Nothing Then Exit Sub
                Dim PPv As Object = DirectCast(Panel.lparenform, bXtraForm).PageModif
                If Not PPv Is Nothing Then
                    Dim vystup() As String = PPv.Text.ToString.Split("-"c)
                    Dim strPrefix As String = Trim(vystup(0))
                    If Not String.Equals(AktualnyDefinicnySubor.File, My.Resources.ZakladneRozlozenie) Then
                        strPrefix &= " - " & AktualnyDefinicnySubor.File
                    End If

                    DirectCast(Panel.lparenform, bXtraForm).PageModif.Text = strPrefix
                End If
            End If
        End If


        ZmenilRozlozenie()
        menimHodnotuP = False
        AplikaciaWin.WaitCursorEnd()
    End Sub

    ''' <summary>
    ''' Pending changes are considered for saving before the button's action runs.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles LookUpEditRozlozenia.ButtonClick
        ZvazCiRiesitUlozenieRozlozenia(sender, e)
        LookUpEditClick(sender, e)
    End Sub


    ''' <summary>
    ''' Ensures the base layout file exists. If it is missing, the default file is located and, when
    ''' even that is missing outside Pohlad, created through MenuSaveDefault; then the default is
    ''' copied to the base name, or for Pohlad written by SaveToXml. With NerobZakladne the default
    ''' path itself is used.
    ''' </summary>
    Private Sub ZisitiExistenciuZakladneho()
        Dim aksubor = DajNazovSuboru(STR_ZakladnéRozloženie, False)

        If My.Computer.FileSystem.FileExists(aksubor) = False Then
            Dim definitnySubor As String = GetSuborNazov(True)
            defaultFieldName = definitnySubor

            If Not TypSpracovania = eTypSpracovania.Pohlad Then
                If My.Computer.FileSystem.FileExists(definitnySubor) = False Then
                    NeexistujeDefaultSubor = True
                    ' A temporary "Default" entry gives MenuSaveDefault a current definition;
                    ' NeexistujeDefaultSubor makes SaveLayout use a generated name instead of
                    ' prompting while it is True.
                    AktualnyDefinicnySubor = New DefinicnySubor("Default", definitnySubor, False, True, False)
                    MenuSaveDefault(True)
                    If (TypSpracovania = eTypSpracovania.Report Or TypSpracovania = eTypSpracovania.Snap Or TypSpracovania = eTypSpracovania.File) And RobimVlastny Then
                        definitnySubor = AktualnyDefinicnySubor.FileAndPath
                    Else
                        ' Outside the own Report, Snap or File case the temporary entry is
                        ' dropped, so selection later falls back to the list.
                        AktualnyDefinicnySubor = Nothing
                    End If
                    NeexistujeDefaultSubor = False
                End If

            End If

            If NerobZakladne = False Then
                InicializovanySubor = True
                If TypSpracovania = eTypSpracovania.Pohlad Then
                    ' jePrvy and PrvyKratNacitavamRozlozenie are raised only around this first
                    ' write so SaveToXml can tell it is creating the initial file.
                    jePrvy = True
                    DirectCast(Panel.lparenform, bXtraForm).PrvyKratNacitavamRozlozenie = True
                    SaveToXml(aksubor, True)
                    jePrvy = False
                Else
                    My.Computer.FileSystem.CopyFile(definitnySubor, aksubor) ' pohlad robi sam v sebe
                    OdstranReadOnly(aksubor)
                    ' The companion _var.xml values file, when present, is copied and made
                    ' writable together with the layout.
                    If My.Computer.FileSystem.FileExists(GetSuborHodnot(definitnySubor)) Then
                        My.Computer.FileSystem.CopyFile(GetSuborHodnot(definitnySubor), GetSuborHodnot(aksubor))
                        OdstranReadOnly(GetSuborHodnot(aksubor))
                    End If

                End If
            Else
                aksubor = definitnySubor
            End If
        End If
        ' AktualnyXmlSubor is set only if the chosen file really exists after the steps above.
        If My.Computer.FileSystem.FileExists(aksubor) Then
            AktualnyXmlSubor = aksubor
        End If
        ' Edit windows in Pohlad mode also get the predefined layout file created.
        If TypSpracovania = eTypSpracovania.Pohlad Then
            If JeEditOkno Then
                ZisitiExistenciuPreddefinovaneho()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps as ZisitiExistenciuZakladneho for hidden mode, except NeexistujeDefaultSubor is
    ''' never raised.
    ''' </summary>
    Private Sub ZisitiExistenciuZakladnehoPreSkrytyRezim()
        Dim aksubor = DajNazovSuboru(STR_ZakladnéRozloženie, False)

        If My.Computer.FileSystem.FileExists(aksubor) = False Then
            Dim definitnySubor As String = GetSuborNazov(True)
            defaultFieldName = definitnySubor

            If Not TypSpracovania = eTypSpracovania.Pohlad Then
                If My.Computer.FileSystem.FileExists(definitnySubor) = False Then
                    AktualnyDefinicnySubor = New DefinicnySubor("Default", definitnySubor, False, True, False)
                    MenuSaveDefault(True)
                    If (TypSpracovania = eTypSpracovania.Report Or TypSpracovania = eTypSpracovania.Snap Or TypSpracovania = eTypSpracovania.File) And RobimVlastny Then
                        definitnySubor = AktualnyDefinicnySubor.FileAndPath
                    Else
                        AktualnyDefinicnySubor = Nothing
                    End If
                End If

            End If

            If NerobZakladne = False Then
                InicializovanySubor = True
                If TypSpracovania = eTypSpracovania.Pohlad Then
                    jePrvy = True
                    DirectCast(Panel.lparenform, bXtraForm).PrvyKratNacitavamRozlozenie = True
                    SaveToXml(aksubor, True)
                    jePrvy = False
                Else
                    My.Computer.FileSystem.CopyFile(definitnySubor, aksubor) ' pohlad robi sam v sebe
                    OdstranReadOnly(aksubor)
                    If My.Computer.FileSystem.FileExists(GetSuborHodnot(definitnySubor)) Then
                        My.Computer.FileSystem.CopyFile(GetSuborHodnot(definitnySubor), GetSuborHodnot(aksubor))
                        OdstranReadOnly(GetSuborHodnot(aksubor))
                    End If

                End If
            Else
                aksubor = definitnySubor
            End If
        End If
        If My.Computer.FileSystem.FileExists(aksubor) Then
            AktualnyXmlSubor = aksubor
        End If
        If TypSpracovania = eTypSpracovania.Pohlad Then
            If JeEditOkno Then
                ZisitiExistenciuPreddefinovaneho()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Path of the predefined layout; NaplnColectionSuborov compares list files against it to flag
    ''' that entry.
    ''' </summary>
    Private preddefinovane As String = ""
    ''' <summary>
    ''' Writes the predefined file from the current state with the three-argument SaveToXml when it
    ''' is missing; only Pohlad does so.
    ''' </summary>
    Private Sub ZisitiExistenciuPreddefinovaneho()
        Dim apreddefinovane = DajNazovSuboru(STR_Preddefinovane, True)
        preddefinovane = apreddefinovane
        If My.Computer.FileSystem.FileExists(apreddefinovane) = False Then
            If TypSpracovania = eTypSpracovania.Pohlad Then
                jePrvy = True
                DirectCast(Panel.lparenform, bXtraForm).PrvyKratNacitavamRozlozenie = True
                SaveToXml(apreddefinovane, True, True)
                jePrvy = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' InputBox returns an empty string when cancelled, and that value is passed back unchanged.
    ''' </summary>
    Public Function ZadajPopiskuPreRozlozenie() As String
        Dim dd As String = InputBox(My.Resources.Zadajte_názov_okna, My.Resources.Názov_okna, My.Resources.Tlačová_zostava)
        Return dd
    End Function
    ''' <summary>
    ''' The incoming argument is overwritten by the prompt. An empty name after cleanup, or one
    ''' equal to either reserved name, shows an error and returns an empty string that callers treat
    ''' as cancel.
    ''' </summary>
    Private Function ZadajNazovSuboru(ByVal MyInput As String) As String
        MyInput = InputBox(My.Resources.Zadajte_názov_súboru, My.Resources.Uloženie_definičného_súboru, StrDefinicia)
        MyInput = UpravNazovSuboru(MyInput)
        If MyInput = "" Then
            XtraMessageBox.Show(My.Resources.Názov_definičného_súboru_musí_, My.Resources.Pozor, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Return String.Empty
        End If
        If MyInput.Equals(STR_ZakladnéRozloženie) Or MyInput.Equals(STR_DefaultRozloženie) Then
            XtraMessageBox.Show(My.Resources.Tento_názov_definičného_súboru, My.Resources.Pozor, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Return String.Empty
        End If
        Return MyInput
    End Function
    ''' <summary>
    ''' Trims, runs KorektnyNazovSuboru, then replaces dots with underscores; " a.b " gives "a_b"
    ''' provided KorektnyNazovSuboru keeps those characters.
    ''' </summary>
    Private Function UpravNazovSuboru(ByVal MyInput As String) As String
        MyInput = MyInput.Trim
        MyInput = KorektnyNazovSuboru(MyInput)
        MyInput = ChrTran(MyInput, STR_ConstantBodka, Replicate("_", STR_ConstantBodka.Length))
        Return MyInput
    End Function

    ''' <summary>
    ''' True only around first-time SaveToXml calls that create initial files.
    ''' </summary>
    Public jePrvy As Boolean = False
    ''' <summary>
    ''' Adds one entry per file path, described by the file name up to its first dot. Outside Pohlad
    ''' a True ldefa labels every entry STR_DefaultRozloženie; for Pohlad ldefa is recomputed per
    ''' file as whether the base name contains that description. The predefined file is flagged and
    ''' skipped when NezobrazovatPreddefinovane is set.
    ''' </summary>
    Private Sub NaplnColectionSuborov(ByVal RepxFiles As System.Collections.ObjectModel.ReadOnlyCollection(Of String), spolocna As Boolean, lSTR_ZakladnéRozloženie As String, ldefa As Boolean)
        Dim Defa As Boolean = False
        For Each jeden As String In RepxFiles
            Dim lpopis As String = My.Computer.FileSystem.GetFileInfo(jeden).Name
            lpopis = Split(lpopis, ".")(0)

            If ldefa Then
                If TypSpracovania = eTypSpracovania.Pohlad Then
                Else
                    lpopis = STR_DefaultRozloženie
                End If
            End If

            If TypSpracovania = eTypSpracovania.Pohlad Then
                If lSTR_ZakladnéRozloženie.Contains(lpopis) Then
                    ldefa = True
                Else
                    ldefa = False
                End If
            End If

            Defa = False
            If TypSpracovania = eTypSpracovania.Pohlad Then
                If JeEditOkno Then
                    ' Compared trimmed and upper-cased, so letter case in the path does not matter
                    ' here.
                    If jeden.Trim.ToUpper.Equals(preddefinovane.Trim.ToUpper) Then
                        Defa = True
                    End If
                End If
            End If

            Dim DefinicnySubor As New DefinicnySubor(lpopis, jeden, spolocna, ldefa, Defa)
            If Defa And oAplikaciaWin.AplikaciaData.NastaveniaFw.Global.NezobrazovatPreddefinovane Then
                ' nebudeme zobrazovat
            Else
                XmlFiles.Add(DefinicnySubor)
            End If

        Next jeden
    End Sub

    ''' <summary>
    ''' Rebuilds XmlFiles: default files first (only with NerobZakladne), then the personal
    ''' directory, then the common one. The pattern is "*." plus NazovPracovnehoPrvku plus "." plus
    ''' HladanaExtension, for example "*.Grid.xml", searched without subdirectories.
    ''' </summary>
    Private Sub NacitajRozlozeniaZDisku()
        XmlFiles.Clear()
        BarEditItemRozlozenie.EditValue = Nothing

        Dim patern As String
        Dim adresar As String

        If NerobZakladne Then 'definita skusobnej definicie - napriklad pri reportoch
            Dim FilesZDefin As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = FastDirectoryEnumerator.GetFiles(My.Computer.FileSystem.GetFileInfo(defaultFieldName).DirectoryName, FileIO.SearchOption.SearchTopLevelOnly, My.Computer.FileSystem.GetFileInfo(defaultFieldName).Name)
            If FilesZDefin.Count > 0 Then
                NaplnColectionSuborov(FilesZDefin, False, STR_DefaultRozloženie, True)
            End If
        End If


        patern = "*" & "." & Panel.NazovPracovnehoPrvku & "." & HladanaExtension
        Dim aky As String = ""
        ' Without a logged-in user the "(All)" folder is used.
        If Panel.oAplikaciaData.AktualnyUzivatel Is Nothing Then
            aky = "(All)"
        Else
            aky = DataSpolFun.AktualnyUzivatelAleboSkupina(Panel.oAplikaciaData, Nothing).LoginMeno
        End If
        Dim lbXtraForm As bXtraForm = Panel.lparenform
        Dim newName As String = lbXtraForm.Name
        Dim appNewName = newName
        If Not String.IsNullOrEmpty(lbXtraForm.TypLayout) Then newName = newName & "_" & lbXtraForm.TypLayout
        ' Views use SettingDir; every other type uses UsersDir with NadradeneOkno appended when
        ' set.
        If TypSpracovania = eTypSpracovania.Pohlad Then
            adresar = Panel.oAplikaciaData.Cesty.SettingDir(newName, False, aky)
        Else
            If Not String.IsNullOrEmpty(lbXtraForm.NadradeneOkno) Then newName = newName & "_" & lbXtraForm.NadradeneOkno
            adresar = UsersDir(newName, False, aky)
        End If


        Dim Files As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = FastDirectoryEnumerator.GetFiles(adresar, FileIO.SearchOption.SearchTopLevelOnly, patern)
        If Files.Count > 0 Then
            ' Personal files are marked as base candidates only for Pohlad.
            NaplnColectionSuborov(Files, False, STR_ZakladnéRozloženie, CType(IIf(TypSpracovania = eTypSpracovania.Pohlad, True, False), Boolean))
        End If

        ' Rebuilt from the plain form name because the personal pass may already have appended
        ' NadradeneOkno.
        newName = appNewName
        If Not String.IsNullOrEmpty(lbXtraForm.TypLayout) Then newName = newName & "_" & lbXtraForm.TypLayout
        If TypSpracovania = eTypSpracovania.Pohlad Then
            adresar = Panel.oAplikaciaData.Cesty.SettingDir(newName, True, aky)
        Else
            If Not String.IsNullOrEmpty(lbXtraForm.NadradeneOkno) Then newName = newName & "_" & lbXtraForm.NadradeneOkno
            adresar = UsersDir(newName, True, aky)

        End If

        Files = FastDirectoryEnumerator.GetFiles(adresar, FileIO.SearchOption.SearchTopLevelOnly, patern)

        If Files.Count > 0 Then
            ' Common files are added with spolocna True and never as base entries.
            NaplnColectionSuborov(Files, True, "", False)
        End If
    End Sub


    ''' <summary>
    ''' Sets the current definition, the file path and the editor value together; when nothing
    ''' matches, all three stay as they were.
    ''' </summary>
    Private Sub NastavVybrany(ByVal CoNajdi As String, ByVal VComHladat As eKdeHladatDefSubor)
        Dim AktualnaDefiniciaVRozbalenejPonuke As DefinicnySubor = NajdiVDefSubore(CoNajdi, VComHladat)
        If Not AktualnaDefiniciaVRozbalenejPonuke Is Nothing Then
            AktualnyDefinicnySubor = AktualnaDefiniciaVRozbalenejPonuke
            AktualnyXmlSubor = AktualnaDefiniciaVRozbalenejPonuke.FileAndPath
            BarEditItemRozlozenie.EditValue = AktualnaDefiniciaVRozbalenejPonuke.FileAndPath
        End If
    End Sub

    ''' <summary>
    ''' A read-only file gets its attributes replaced by Archive alone, which clears the other
    ''' attribute flags as well.
    ''' </summary>
    Protected Sub OdstranReadOnly(ByVal lSubor As String)
        If (File.GetAttributes(lSubor) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
            File.SetAttributes(lSubor, FileAttributes.Archive)
        End If
    End Sub

    ''' <summary>
    ''' Returns directory, name, element and extension joined with dots; in a directory ending
    ''' FRM_A\, name "Mine", element "Grid" and extension "xml" give FRM_A\Mine.Grid.xml. Views
    ''' resolve the directory with SettingDir, other types with UsersDir.
    ''' </summary>
    Public Function DajNazovSuboru(ByVal NazovSuboru As String, ByVal SpolocnyAdresar As Boolean) As String
        Dim adresarRozlozenia As String
        Dim lbXtraForm As bXtraForm = Panel.lparenform
        Dim newName As String = lbXtraForm.Name
        If Not String.IsNullOrEmpty(lbXtraForm.TypLayout) Then newName = newName & "_" & lbXtraForm.TypLayout
        If TypSpracovania = eTypSpracovania.Pohlad Then
            If Panel.oAplikaciaData.AktualnyUzivatel Is Nothing Then
                adresarRozlozenia = Panel.oAplikaciaData.Cesty.SettingDir(newName, SpolocnyAdresar, "(All)")
            Else
                adresarRozlozenia = Panel.oAplikaciaData.Cesty.SettingDir(newName, SpolocnyAdresar, DataSpolFun.AktualnyUzivatelAleboSkupina(Panel.oAplikaciaData, Nothing).LoginMeno)
            End If

        Else
            adresarRozlozenia = UsersDir(newName & "_" & lbXtraForm.NadradeneOkno, SpolocnyAdresar, DataSpolFun.AktualnyUzivatelAleboSkupina(Panel.oAplikaciaData, Nothing).LoginMeno)
        End If
        Dim Nazov As String = String.Format("{0}{1}.{2}.{3}", adresarRozlozenia, NazovSuboru, Panel.NazovPracovnehoPrvku, HladanaExtension)
        DajNazovSuboru = Nazov
    End Function

#Region "LookUpEditClick"
    ''' <summary>
    ''' Only the button with index 1 opens the menu, shown under the editor's right edge.
    ''' </summary>
    Public Sub LookUpEditClick(ByVal sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Dim lButton As DevExpress.XtraEditors.Controls.EditorButton = e.Button
        Select Case lButton.Index
            Case 1
                Dim ctrl As Windows.Forms.Control = sender
                Dim OstatneLook = CreatePopupMenu(sender)
                OstatneLook.Show(Panel.BarManager, ctrl, New Point(ctrl.Width - 20, ctrl.Height))
        End Select
    End Sub

    ''' <summary>
    ''' Builds the action menu; each item routes to OnItemClick and is told apart by its Tag. It
    ''' reads AktualnyDefinicnySubor, so a current definition must exist. Denied access to
    ''' "PovolitOpravuSpolocnychPohladov" disables editing items, and adding items too when the
    ''' current entry is Spolocny_System.
    ''' </summary>
    Private Function CreatePopupMenu(ByVal sender As Object) As DXPopupMenu
        Dim popupMenu As New DXPopupMenu()

        Dim Vystup As String = LookUpEditRozlozenia.GetDisplayText(BarEditItemRozlozenie.EditValue)

        Dim bitem As DevExpress.Utils.Menu.DXMenuItem
        Dim bPovolitPridavaniaPoloziek As Boolean = True
        Dim bPovolitOpravu As Boolean = True

        If Not Panel.oAplikaciaData.AktualnyUzivatel Is Nothing Then
            If Panel.oAplikaciaData.AktualnyUzivatel.Pristup("PovolitOpravuSpolocnychPohladov") = ePristup.Odopierame Then
                bPovolitPridavaniaPoloziek = Not AktualnyDefinicnySubor.typObjektu = eTypDefSub.Spolocny_System
                bPovolitOpravu = False
            End If
        End If

        ' A predefined current view disables save, delete, rename, restore and layout editing
        ' below.
        Dim lPreddefinovane As Boolean = False
        If TypSpracovania = eTypSpracovania.Pohlad Then
            If AktualnyDefinicnySubor.Preddefinovane Then
                lPreddefinovane = True
            End If
        End If

        ' Creating a personal definition stays enabled in every case.
        bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Nová_vlastná & StrDefinicia, AddressOf OnItemClick, My.Resources.MenuBar_New)
        bitem.Tag = "1"
        popupMenu.Items.Add(bitem)

        bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Nová_spoločná & StrDefinicia, AddressOf OnItemClick, My.Resources.MenuBar_Copy)
        bitem.Tag = "2"
        If bitem.Enabled Then bitem.Enabled = bPovolitOpravu
        popupMenu.Items.Add(bitem)

        ' Saving is blocked for Systemovy entries outside Pohlad, for predefined views and without
        ' edit rights.
        bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Uložiť_aktuálnu & StrDefiniciu, AddressOf OnItemClick, My.Resources.MenuBar_Save)
        bitem.Tag = "3"
        If lPreddefinovane Then
            bitem.Enabled = False
        End If
        If TypSpracovania = eTypSpracovania.Pohlad Then
        Else
            bitem.Enabled = Not AktualnyDefinicnySubor.typObjektu = eTypDefSub.Systemovy
        End If

        If bitem.Enabled Then bitem.Enabled = bPovolitOpravu
        popupMenu.Items.Add(bitem)
        ' Backup items exist only for views; restore is enabled when the backup file exists at the
        ' current path with "\Settings\" replaced by "\Zaloha_Settings\", e.g.
        ' D:\App\Settings\sk\x.xml maps to D:\App\Zaloha_Settings\sk\x.xml.
        If TypSpracovania = eTypSpracovania.Pohlad Then
            bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Záloha_aktuálnej_definície, AddressOf OnItemClick, My.Resources.Action_Save_Close)
            bitem.Tag = "3bak"
            popupMenu.Items.Add(bitem)

            If bitem.Enabled Then bitem.Enabled = bPovolitOpravu

            bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Obnova_zálohy_aktuálnej_definí, AddressOf OnItemClick, My.Resources.Action_Save_Close)
            bitem.Tag = "3bakObn"
            popupMenu.Items.Add(bitem)
            If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then
                Dim zalohovySubor As String = AktualnyXmlSubor.Replace("\Settings\", "\Zaloha_Settings\")
                If My.Computer.FileSystem.FileExists(zalohovySubor) Then
                    bitem.Enabled = True
                Else
                    bitem.Enabled = False
                End If
            End If

            If bitem.Enabled Then bitem.Enabled = bPovolitOpravu
        End If

        ' Deletion ends up enabled only for entries that are not Systemovy, with edit rights and
        ' no predefined view.
        bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Zmazať_aktuálnu & StrDefiniciu, AddressOf OnItemClick, My.Resources.MenuBar_Delete)
        bitem.Tag = "5"
        bitem.Enabled = Not Vystup.Equals(STR_ZakladnéRozloženie)
        bitem.Enabled = Not AktualnyDefinicnySubor.typObjektu = eTypDefSub.Systemovy
        bitem.BeginGroup = True
        If bitem.Enabled Then bitem.Enabled = bPovolitOpravu
        If lPreddefinovane Then
            bitem.Enabled = False
        End If

        popupMenu.Items.Add(bitem)

        ' The rename item is built here but added only for Report or for views in a grid panel.
        bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Premenovať & StrDefiniciu, AddressOf OnItemClick, My.Resources.Edit_16x16)
        bitem.Tag = "6" 'Pozor toto tag treba este inde
        bitem.Enabled = Not Vystup.Equals(STR_ZakladnéRozloženie)
        bitem.Enabled = Not AktualnyDefinicnySubor.typObjektu = eTypDefSub.Systemovy
        If bitem.Enabled Then bitem.Enabled = bPovolitOpravu
        If lPreddefinovane Then
            bitem.Enabled = False
        End If
        If TypSpracovania = eTypSpracovania.Report Then
            popupMenu.Items.Add(bitem)
        End If
        'pevny filter
        If TypSpracovania = eTypSpracovania.Pohlad Then
            If TypeOf Panel Is uPanelGrid Then
                popupMenu.Items.Add(bitem)

                If TypSpracovania = eTypSpracovania.Pohlad Then
                    ' Fixed filter editing is offered only for views in a grid panel and follows
                    ' the permission for adding items.
                    bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Pevný_filter & StrDefinicie, AddressOf OnItemClick, My.Resources.FixFilter)
                    bitem.Tag = "61"
                    bitem.Enabled = bPovolitPridavaniaPoloziek
                    popupMenu.Items.Add(bitem)
                End If
            End If
        End If


        ' Window title editing is offered for Report and Snap unless the entry is Systemovy, and
        ' always in debug mode.
        If TypSpracovania = eTypSpracovania.Report Or TypSpracovania = eTypSpracovania.Snap Then
            If Not AktualnyDefinicnySubor.typObjektu = eTypDefSub.Systemovy Or Systemove.IsDebugMode Then
                bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Zmeniť_názov_okna, AddressOf OnItemClick, My.Resources.MenuBar_Save)
                bitem.Tag = "8" 'Pozor toto tag treba este inde
                popupMenu.Items.Add(bitem)
            End If
        End If


        ' Restoring the default stays enabled for views; other types block it for Systemovy
        ' entries.
        bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Obnoviť_východziu & StrDefiniciu, AddressOf OnItemClick, My.Resources.db_refresh)
        bitem.Tag = "4"
        bitem.BeginGroup = True
        If TypSpracovania = eTypSpracovania.Pohlad Then
            bitem.Enabled = True
        Else
            bitem.Enabled = Not AktualnyDefinicnySubor.typObjektu = eTypDefSub.Systemovy
        End If

        If lPreddefinovane Then
            bitem.Enabled = False
        End If
        popupMenu.Items.Add(bitem)


        ' Layout customization items appear only when GetAkyLay finds a main layout control.
        If TypSpracovania = eTypSpracovania.Pohlad Then
            If Not GetAkyLay Is Nothing Then
                bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Upraviť_rozloženie_prvkov, AddressOf OnItemClick, My.Resources.CustomizeLayout)
                bitem.Tag = "a4"
                bitem.BeginGroup = True
                bitem.Enabled = True
                If lPreddefinovane Then
                    bitem.Enabled = False
                End If
                popupMenu.Items.Add(bitem)

                bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Obnoviť_rozloženie_prvkov, AddressOf OnItemClick, My.Resources.MenuBar_Refresh)
                bitem.Tag = "4oo"
                bitem.Enabled = True
                If lPreddefinovane Then
                    bitem.Enabled = False
                End If

                popupMenu.Items.Add(bitem)

                ' Saving as Default is offered in debug mode or when ZapisDefault or Kaktus is
                ' set.
                If Systemove.IsDebugMode Or Panel.oAplikaciaData.SpolocneAppData.ZapisDefault Or Panel?.oAplikaciaData?.SpolocneAppData?.Kaktus Then

                    bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Uložiť_ako_Default, AddressOf OnItemClick, My.Resources.MenuBar_Save)
                    bitem.Tag = "71"

                    popupMenu.Items.Add(bitem)
                End If

            End If
        End If


        ' Saving as the starting definition for non-view types exists only in debug mode.
        If Systemove.IsDebugMode Then
            If TypSpracovania = eTypSpracovania.Pohlad Then
            Else
                bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Uložiť_ako_východziu & StrDefiniciu, AddressOf OnItemClick, My.Resources.MenuBar_Save)
                bitem.Tag = "7"
                bitem.BeginGroup = True
                popupMenu.Items.Add(bitem)
            End If
        End If

        ' Showing the window name and opening the definition folder are always available.
        bitem = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Zobraz_názov_okna, AddressOf OnItemClick, My.Resources.Action_AboutInfo)
        bitem.Tag = "a7"
        bitem.BeginGroup = True
        popupMenu.Items.Add(bitem)

        bitem = New DevExpress.Utils.Menu.DXMenuItem("Otvoriť priečinok definície", AddressOf OnItemClick, My.Resources.loadpagesetup_16x16)
        bitem.Tag = "a8"
        popupMenu.Items.Add(bitem)

        Return popupMenu
    End Function

#End Region


    Public Property PropertyName As String
        Get
            Return _propertyName
        End Get
        Set(value As String)
            _propertyName = value
        End Set
    End Property

    ''' <summary>
    ''' Asks LayNew to locate its main layout control only when none is set yet.
    ''' </summary>
    Private Shared Sub PreverMainLayCont(lPanelParentForm As bXtraForm)
        If lPanelParentForm.LayNew.MainLayControl Is Nothing Then
            lPanelParentForm.LayNew.NajdiMainLay()

        End If
    End Sub

    ''' <summary>
    ''' Resolves the main layout control for a panel that is itself a form, or a grid or tree panel
    ''' through its parent form, and caches it together with _LayNew. When none is found nothing is
    ''' cached, so the lookup is retried on the next access.
    ''' </summary>
    Public ReadOnly Property GetAkyLay() As bLayoutControl
        Get
            Dim p As bXtraForm
            If _akyLay Is Nothing Then
                If TypeOf Panel Is bXtraForm Then
                    p = Panel
                    PreverMainLayCont(p)
                    If Not p.LayNew.MainLayControl Is Nothing Then
                        _LayNew = p.LayNew
                        _akyLay = _LayNew.MainLayControl
                    End If
                ElseIf TypeOf Panel Is uPanelGrid Then
                    p = DirectCast(Panel, uPanelGrid).ParentForm
                    PreverMainLayCont(p)
                    If Not p.LayNew.MainLayControl Is Nothing Then
                        _LayNew = p.LayNew
                        _akyLay = _LayNew.MainLayControl
                    End If
                ElseIf TypeOf Panel Is uPanelFreeTree Then
                    p = DirectCast(Panel, uPanelFreeTree).ParentForm
                    PreverMainLayCont(p)
                    If Not p.LayNew.MainLayControl Is Nothing Then
                        _LayNew = p.LayNew
                        _akyLay = _LayNew.MainLayControl
                    End If
                End If
            End If
            Return _akyLay
        End Get
    End Property

    ''' <summary>
    ''' Opens the layout customization form, or warns when no layout control is found.
    ''' </summary>
    Private Sub ShowLayCustomization()
        If Not GetAkyLay Is Nothing Then
            GetAkyLay.ShowCustomizationForm()
        Else
            Info.Vystraha(New String() {My.Resources.Nenašiel_som_Layout})
        End If
    End Sub


    ''' <summary>
    ''' Renames the current file to a typed name in its own directory, taking only the file name
    ''' part from DajNazovSuboru; C:\S\Old.Grid.xml with input "New" becomes C:\S\New.Grid.xml. An
    ''' existing target is refused. The RenameDef hook follows the rename, then the list is reloaded
    ''' and the new path selected.
    ''' </summary>
    Private Sub PremenujDefiniciu()
        Dim aktDefinicia As String = ""

        aktDefinicia = ZadajNazovSuboru(aktDefinicia)
        If String.IsNullOrEmpty(aktDefinicia) Then Exit Sub

        Dim StaryNazov As String = AktualnyXmlSubor
        Dim newName As String = DajNazovSuboru(aktDefinicia, False)
        Dim adresar As String
        adresar = AddBs(My.Computer.FileSystem.GetFileInfo(StaryNazov).DirectoryName) & My.Computer.FileSystem.GetFileInfo(newName).Name
        Dim NazovSuboru As String = My.Computer.FileSystem.GetFileInfo(newName).Name

        ' When the old file is missing nothing is renamed, yet the list is reloaded and the
        ' selection attempt simply finds no match.
        If Not My.Computer.FileSystem.FileExists(adresar) Then
            If My.Computer.FileSystem.FileExists(StaryNazov) Then
                My.Computer.FileSystem.RenameFile(StaryNazov, NazovSuboru)
                RenameDef(StaryNazov, NazovSuboru)
                AktualnyXmlSubor = adresar
            End If
        Else
            XtraMessageBox.Show(My.Resources.Tento_názov_definičného_súboru0, My.Resources.Pozor, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Exit Sub
        End If
        NacitajRozlozeniaZDisku()
        NastavVybrany(adresar, eKdeHladatDefSubor.vFileAndPath)
        ZmenilRozlozenie(aktDefinicia)

    End Sub

    ''' <summary>
    ''' Opens the folder of the current file through the shell, so AktualnyXmlSubor must hold a
    ''' path.
    ''' </summary>
    Private Sub OtvorAdresarRozlozenia()
        Dim fi As New System.IO.FileInfo(AktualnyXmlSubor)
        System.Diagnostics.Process.Start(fi.DirectoryName, "Open")
    End Sub

    ''' <summary>
    ''' After confirmation, AktualnyXmlSubor is cleared and the zmazDef hook runs before the file is
    ''' deleted, followed by its _var companion outside Pohlad with errors ignored. The list is
    ''' reloaded and the base definition restored even if nothing was deleted.
    ''' </summary>
    Private Sub DeleteRozlozenie()
        Dim zmazSubor As String = AktualnyXmlSubor
        If My.Computer.FileSystem.FileExists(zmazSubor) Then
            If Info.Yn(String.Format(My.Resources.Naozaj_vymazať_aktuálnu_0, StrDefiniciu)) Then
                AktualnyXmlSubor = ""
                zmazDef(zmazSubor, False)

                My.Computer.FileSystem.DeleteFile(zmazSubor)
                If Not TypSpracovania = eTypSpracovania.Pohlad Then
                    Try
                        My.Computer.FileSystem.DeleteFile(GetSuborHodnot(zmazSubor))

                    Catch
                    End Try
                End If

            End If
        End If
        NacitajRozlozeniaZDisku()
        NastavVybranuHodnotu()

        RestoreFromXml(AktualnyXmlSubor)
        MenilosaRozlozenie(False)
        ZmenilRozlozenie()


    End Sub

    ''' <summary>
    ''' Empty hook that derived classes override; called before a delete and before a Pohlad default
    ''' restore with preObnovu True.
    ''' </summary>
    Public Overridable Sub zmazDef(MenoSuboru As String, preObnovu As Boolean)


    End Sub

    ''' <summary>
    ''' Empty hook run after a file rename, with the old full path and the new file name.
    ''' </summary>
    Public Overridable Sub RenameDef(OldMenoSuboru As String, NewMenoSuboru As String)


    End Sub
    ''' <summary>
    ''' Empty overridable hook.
    ''' </summary>
    Public Overridable Sub ResetDef(NewMenoSuboru As String)


    End Sub

    ''' <summary>
    ''' Empty overridable hook.
    ''' </summary>
    Public Overridable Sub zmenPopisky()


    End Sub

    ''' <summary>
    ''' Finds the default file path. daj_defa counts only for Report and Snap, or for File, Pivot
    ''' and Dashboard when SpecialnyDefaultNazov is set. With Pravnik or Bukna the local directory
    ''' is tried first. If the global file is missing outside Pohlad and a local candidate existed,
    ''' the user picks a directory; bolUzDef alternates so one answer serves two consecutive calls.
    ''' Otherwise the global path is returned even when it does not exist.
    ''' </summary>
    Public Function GetSuborNazov(ByVal daj_defa As Boolean) As String
        If TypSpracovania = eTypSpracovania.Report Or TypSpracovania = eTypSpracovania.Snap Then
        Else
            daj_defa = False
        End If


        If SpecialnyDefaultNazov And (TypSpracovania = eTypSpracovania.File Or TypSpracovania = eTypSpracovania.Pivot Or TypSpracovania = eTypSpracovania.Dashboard) Then
            daj_defa = True
        End If

        Dim lSuborNazov As String = ""
        Dim najdeny As Boolean = False
        Dim ubaky As String = Nothing


        If Panel.oAplikaciaData.SpolocneAppData.Pravnik Or Panel.oAplikaciaData.SpolocneAppData.Bukna Then
            lSuborNazov = String.Format("{0}.{1}", SuborNazovBezXml(daj_defa, EnumDefDir.LokalnyAdresar), HladanaExtension)
            If My.Computer.FileSystem.FileExists(lSuborNazov) Then
                najdeny = True
            Else
                ubaky = lSuborNazov
            End If
        End If
        If Not najdeny Then
            lSuborNazov = String.Format("{0}.{1}", SuborNazovBezXml(daj_defa, EnumDefDir.GlobalnyAdresar), HladanaExtension)
            If My.Computer.FileSystem.FileExists(lSuborNazov) = False Then
                If Not TypSpracovania = eTypSpracovania.Pohlad Then
                    If Not ubaky Is Nothing Then
                        Dim vv As EnumDefDir
                        If bolUzDef = 0 Then
                            bolUzDef = 1
                            vv = Info.VyberDirDef(Me.oAplikaciaWin)
                            Vyberal = vv

                        ElseIf bolUzDef = 1 Then
                            bolUzDef = 0
                            vv = Vyberal
                        End If


                        If vv = EnumDefDir.LokalnyAdresar Then
                            lSuborNazov = ubaky
                            vv = EnumDefDir.GlobalnyAdresar
                        End If
                    End If
                End If
            End If
        End If

        Return lSuborNazov
    End Function

    ''' <summary>
    ''' Default directory plus, unless daj_defa, the form name with TypLayout and NadradeneOkno each
    ''' prefixed by "_" and a trailing "_", then the element; form FRM_A, NadradeneOkno P, element
    ''' Grid and daj_defa False give FRM_A_P_Grid.
    ''' </summary>
    Public Function SuborNazovBezXml(daj_defa As Boolean, lEnumDefDir As EnumDefDir) As String
        Dim lbXtraForm As bXtraForm = Panel.lparenform
        Dim newName As String
        newName = Panel.lparenform.Name

        If Not String.IsNullOrEmpty(lbXtraForm.TypLayout) Then newName = newName & "_" & lbXtraForm.TypLayout
        If Not String.IsNullOrEmpty(lbXtraForm.NadradeneOkno) Then newName = newName & "_" & lbXtraForm.NadradeneOkno
        newName &= "_"

        Return String.Format("{0}{1}", Panel.oAplikaciaData.Cesty.DefaultDir(TypDefaultCesty, lEnumDefDir), IIf(daj_defa = False, newName, "").ToString & Panel.NazovPracovnehoPrvku)
    End Function

    ''' <summary>
    ''' Returns False for a read-only file (with a notice) or a missing one, and True for every
    ''' other state.
    ''' </summary>
    Public Shared Function PreverSuborReadOnly(lSubor As String) As Boolean
        PreverSuborReadOnly = True

        Dim jeReadOnly As Subory.eTypReadOnly = Subory.JeSuborReadOnly(lSubor)
        If jeReadOnly = Subory.eTypReadOnly.JeReadOnly Then
            Info.OznamSourcesafe(1, lSubor, My.Resources.Skúste_odstrániť_zámok_ReadOnl)
            PreverSuborReadOnly = False
        ElseIf jeReadOnly = Subory.eTypReadOnly.Neexistuje Then
            PreverSuborReadOnly = False
        End If

    End Function
    ''' <summary>
    ''' Returns True only for a read-only file and shows no notice.
    ''' </summary>
    Public Shared Function PreverSuborReadOnlyBezOznamu(lSubor As String) As Boolean
        PreverSuborReadOnlyBezOznamu = False

        Dim jeReadOnly As Subory.eTypReadOnly = Subory.JeSuborReadOnly(lSubor)
        If jeReadOnly = Subory.eTypReadOnly.JeReadOnly Then
            PreverSuborReadOnlyBezOznamu = True
        ElseIf jeReadOnly = Subory.eTypReadOnly.Neexistuje Then
            PreverSuborReadOnlyBezOznamu = False
        End If
    End Function

    ''' <summary>
    ''' Adds or strips the data root, which is CestaDatoveProstredia when set or else the startup
    ''' path. Inserting prefixes the root unless its text already occurs anywhere in the path;
    ''' stripping acts only when the path starts with it. With root D:\Data\, "Settings\a.xml"
    ''' becomes D:\Data\Settings\a.xml. A Nothing path is returned unchanged.
    ''' </summary>
    Public Shared Function OdstranVlozGlobalnuCestu(oAplikaciaData As AplikaciaData, CestaSubor As String, odstran As Boolean) As String
        If CestaSubor Is Nothing Then Return CestaSubor

        Dim CeknutaCesta As String = AddBs(Application.StartupPath)
        Dim upraveny As String = ""

        If Not oAplikaciaData Is Nothing Then
            If Not String.IsNullOrEmpty(oAplikaciaData.AplikaciaCfg.CestaDatoveProstredia) Then
                CeknutaCesta = oAplikaciaData.AplikaciaCfg.CestaDatoveProstredia
            End If
        End If

        Dim GlobAdresarCheck As String = AddBs(CeknutaCesta)
        Dim PosOdkial As Integer = CestaSubor.IndexOf(GlobAdresarCheck)

        If Not odstran Then 'vkladaj
            If PosOdkial = -1 Then
                upraveny = AddBs(CeknutaCesta) & CestaSubor
            Else
                upraveny = CestaSubor
            End If
        Else 'odstran
            ' For stripping, Stuff receives position PosOdkial + 1 and the root length with an
            ' empty replacement.
            If PosOdkial = 0 Then 'ten adresar sa tam znachadza
                upraveny = Stuff(CestaSubor, PosOdkial + 1, GlobAdresarCheck.Length, "")
            Else
                upraveny = CestaSubor
            End If
        End If

        Return upraveny
    End Function

    ''' <summary>
    ''' Loads the base layout by force from the default directory: the local one for Pravnik or
    ''' Bukna when it exists, otherwise the global one. Returns True only when a layout control
    ''' exists and the prepared directory is found.
    ''' </summary>
    Public Function MenuRestDefaultForm() As Boolean
        MenuRestDefaultForm = False

        If Not GetAkyLay Is Nothing Then
            Dim DirDefaultu As String = Nothing
            Dim verejnyJe As Boolean = False
            Dim declaredVar As EnumDefDir = EnumDefDir.GlobalnyAdresar

            If Panel.oAplikaciaData.SpolocneAppData.Pravnik Or Panel.oAplikaciaData.SpolocneAppData.Bukna Then
                declaredVar = EnumDefDir.LokalnyAdresar
                DirDefaultu = Panel.oAplikaciaData.Cesty.DefaultDir(TypDefaultCesty, declaredVar)
                DirDefaultu = _LayNew.PripravCestuDef(DirDefaultu)
                If My.Computer.FileSystem.DirectoryExists(DirDefaultu) Then verejnyJe = True
            End If

            If Not verejnyJe Then
                DirDefaultu = Panel.oAplikaciaData.Cesty.DefaultDir(TypDefaultCesty, EnumDefDir.GlobalnyAdresar)

                DirDefaultu = _LayNew.PripravCestuDef(DirDefaultu)
            End If

            If My.Computer.FileSystem.DirectoryExists(DirDefaultu) Then

                _LayNew.NacitajDefNasilu(DirDefaultu, STR_ZakladnéRozloženie)
                MenuRestDefaultForm = True
            End If

        End If

    End Function
    ''' <summary>
    ''' Saves the base layout by force into the default directory, letting Pravnik or Bukna users
    ''' choose local or global. Throws when the directory cannot be created.
    ''' </summary>
    Private Sub MenuSaveDefaultForm()
        If Not GetAkyLay Is Nothing Then
            Dim DirDefaultu As String = Nothing
            Dim verejnyJe As Boolean = False
            Dim declaredVar As EnumDefDir = EnumDefDir.GlobalnyAdresar

            If Panel.oAplikaciaData.SpolocneAppData.Pravnik Or Panel.oAplikaciaData.SpolocneAppData.Bukna Then
                declaredVar = Info.VyberDirDef(oAplikaciaWin)
            End If
            DirDefaultu = Panel.oAplikaciaData.Cesty.DefaultDir(TypDefaultCesty, declaredVar)
            If Not Subory.AdresarKontrolaVytvor(DirDefaultu, True) Then Throw New System.Exception(String.Concat(My.Resources.Nie_je_možné_vytvoriť_priečino, DirDefaultu))

            DirDefaultu = _LayNew.PripravCestuDef(DirDefaultu)

            _LayNew.UlozDefNasilu(DirDefaultu, STR_ZakladnéRozloženie)
        End If
    End Sub

    ''' <summary>
    ''' Writes the current state as the default file. Read-only checks only inform the user, and a
    ''' failed write shows a notice instead of throwing. For own Report, Snap or File the default is
    ''' then marked read-only (replacing its attributes) and a personal copy is saved. Always
    ''' returns False.
    ''' </summary>
    Public Function MenuSaveDefault(idemPoStarte As Boolean) As Boolean
        Dim lSubor As String = GetSuborNazov(True)
        Dim lSuborHodnot As String = GetSuborHodnot(lSubor)
        If Not TypSpracovania = eTypSpracovania.Pohlad Then
            PreverSuborReadOnly(lSubor)
            PreverSuborReadOnly(lSuborHodnot)
        End If

        Try
            Try
                SaveDefault = True
                SaveToXml(lSubor, True)
            Catch ex As Exception
                Info.OznamSourcesafe(2, lSubor, My.Resources.Nepodarilo_sa_mi_zapísať_defau)
            End Try
        Finally
            SaveDefault = False

        End Try

        If TypSpracovania = eTypSpracovania.Report Or TypSpracovania = eTypSpracovania.Snap Or TypSpracovania = eTypSpracovania.File Then
            If RobimVlastny Then
                Dim attributes As FileAttributes = FileAttributes.ReadOnly
                File.SetAttributes(lSubor, attributes)

                SaveLayout(False, False)
            End If

        End If


        Return False
    End Function
    ''' <summary>
    ''' After confirmation, resets LayNew to default and closes the form with neukladaj set and
    ''' LayNewPouzit cleared.
    ''' </summary>
    Public Sub MenuRestoreDefaultLenLaouyt()
        Dim Panel As bXtraForm = Me.Panel.lparenform

        If Not Panel Is Nothing Then
            If Info.Yn(My.Resources.Obnoviť_prednastavené_rozložen, "", My.Resources.UPOZORNENIE0, My.Resources.Všetky_užívateľské_zmeny_rozlo, My.Resources.Pred_spustením_tejto_funkcie_o) Then
                Panel.LayNew.ResetDefault()
                neukladaj = True
                Panel.LayNewPouzit = False 'aby mohol spustit SaveToXml
                Panel.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Views call zmazDef and close the form unless noClose is set, with the same flags as above;
    ''' other types restore from the default file when it exists. Always returns False.
    ''' </summary>
    Public Function MenuRestoreDefault(Optional ByVal noClose As Boolean = False) As Boolean
        If TypSpracovania = eTypSpracovania.Pohlad Then
            zmazDef(AktualnyXmlSubor, True)

            Dim Panel As bXtraForm = Me.Panel.lparenform
            If Not Panel Is Nothing Then
                neukladaj = True
                Panel.LayNewPouzit = False 'aby mohol spustit SaveToXml

                If Panel.NovyStylChildPanelov Then
                    If noClose = False Then
                        Panel.Close()
                    End If
                Else

                    If noClose = False Then
                        Panel.Close()
                    End If
                End If

            End If

        Else
            Dim lSubor As String = GetSuborNazov(True)
            If Not My.Computer.FileSystem.FileExists(lSubor) Then
                Return False
            Else
                RestoreFromXml(lSubor)

            End If

        End If
        Return False
    End Function

    ''' <summary>
    ''' Save Layout of Form
    ''' </summary>
    Public Sub SaveLayout(SpolocnyAdresar As Boolean, zNavrhara As Boolean, Optional prebiehaVytvorenieNovehoRozlozeniaKopuiouAktualneho As Boolean = False)
        ' Own Report, Snap or File with no default file get a generated name from the Vlastny
        ' resource plus "Report" or the Dokument resource; all other cases prompt the user. An
        ' empty name cancels. ZmenilRozlozenie is raised even when SaveLayoutNewName returns
        ' early.
        Dim aktDefinicia As String = ""

        'pre report, snap a pre vytvorenie definicneho suboru pre ASPX, ak existuje default, budeme davat vsetky spolocne, ale bez nazvu
        If (TypSpracovania = eTypSpracovania.Report Or TypSpracovania = eTypSpracovania.Snap Or TypSpracovania = eTypSpracovania.File) And RobimVlastny And NeexistujeDefaultSubor Then
            aktDefinicia = My.Resources.Vlastny & IIf(TypSpracovania = eTypSpracovania.Report, "Report", My.Resources.Dokument).ToString
        Else
            aktDefinicia = ZadajNazovSuboru(aktDefinicia)
        End If


        If String.IsNullOrEmpty(aktDefinicia) Then Exit Sub
        If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then
        End If
        SaveLayoutNewName(aktDefinicia, SpolocnyAdresar, zNavrhara)
        ZmenilRozlozenie()

        ' Copying into a new definition leaves a view marked as changed.
        If prebiehaVytvorenieNovehoRozlozeniaKopuiouAktualneho Then
            If TypeOf Me Is SpravcaRozlozeniPohlad Then
                MenilosaRozlozenie(True)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Creates the new file path. An existing file is silently skipped for own Report or Snap and
    ''' otherwise needs overwrite confirmation. Outside the designer, pending changes are flushed to
    ''' the old file before switching, and the current state is written into the new file after it
    ''' is selected.
    ''' </summary>
    Private Sub SaveLayoutNewName(ByVal MyInput As String, SpolocnyAdresar As Boolean, zNavrhara As Boolean)
        Dim lSubor As String = DajNazovSuboru(MyInput, SpolocnyAdresar)
        If My.Computer.FileSystem.FileExists(lSubor) Then
            If (TypSpracovania = eTypSpracovania.Report Or TypSpracovania = eTypSpracovania.Snap) And RobimVlastny Then
                'prepisujeme po prvy krat vlastny, do suboru pre konkretneho uzivatela
                Exit Sub
            End If


            If XtraMessageBox.Show(String.Format(My.Resources.Definičný_súbor_0_už_existuje_, lSubor, vbNewLine), My.Resources.Pozor, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If


        If Not zNavrhara Then
            If MenilRozlozenie Then
                SaveToXml(AktualnyXmlSubor, True)
            End If
            MenilRozlozenie = False
        End If

        ' The entry is added and selected directly without rescanning the directory.
        Dim xm As New DefinicnySubor(MyInput, lSubor, SpolocnyAdresar, False, False)
        XmlFiles.Add(xm)
        NastavVybrany(xm.FileAndPath, eKdeHladatDefSubor.vFileAndPath)
        If Not zNavrhara Then
            SaveToXml(AktualnyXmlSubor, True)
        End If

    End Sub


    ''' <summary>
    ''' Three-argument variant used for the predefined file; empty here.
    ''' </summary>
    Public Overridable Sub SaveToXml(ByVal AktualnyXmlSubor As String, ByVal NaozajZapis As Boolean, jepreddefinovany As Boolean)


    End Sub

    ''' <summary>
    ''' Empty overridable hook.
    ''' </summary>
    Public Overridable Sub SaveToXmlNaozaj(ByVal aktualnyXmlSubor1 As String, ByVal NaozajZapis As Boolean)
    End Sub

    ''' <summary>
    ''' Empty overridable hook.
    ''' </summary>
    Public Overridable Sub SaveXmlToBak(ByVal AktualnyXmlSubor As String)

    End Sub

    ''' <summary>
    ''' Empty overridable hook.
    ''' </summary>
    Public Overridable Sub RestoreXmlFromBak(ByVal aktualnyXmlSubor1 As String)

    End Sub

    ''' <summary>
    ''' Removes only the last extension, so C:\D\Mine.Grid.xml maps to C:\D\Mine.Grid_var.xml.
    ''' </summary>
    Public Function GetSuborHodnot(ByVal AkySubor As String) As String
        GetSuborHodnot = AddBs(My.Computer.FileSystem.GetFileInfo(AkySubor).DirectoryName) & Path.GetFileNameWithoutExtension(AkySubor.ToString) & "_var.xml"
    End Function

#Region "IDisposable Support"
    ''' <summary>
    ''' Guards Dispose so the cleanup runs only once.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls


    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Event handlers are removed before the editor is disposed; every reference is then
        ' cleared, and the flag is set even for a non-disposing call.
        If Not Me.disposedValue Then
            If disposing Then
                'dispose managed state (managed objects).

                If Not LookUpEditRozlozenia Is Nothing Then
                    RemoveHandler LookUpEditRozlozenia.EditValueChanged, AddressOf RepositoryItemLookUpEdit1_EditValueChanged
                    RemoveHandler LookUpEditRozlozenia.ButtonClick, AddressOf RepositoryItemLookUpEdit1_ButtonClick
                End If

                LookUpEditRozlozenia?.Dispose()
                LookUpEditRozlozenia = Nothing
                BarEditItemRozlozenie?.Dispose()
                BarEditItemRozlozenie = Nothing

                Me.bMDIMain = Nothing

                Panel = Nothing

                oAplikaciaWin = Nothing
                prem = Nothing
                _akyLay = Nothing
                _LayNew = Nothing



            End If

        End If
        Me.disposedValue = True
    End Sub


    ' Tento kód pridal Visual Basic na správne implementovanie vzoru Disposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Vložte kód pre uvoľňovanie do metódy Dispose(disposing As Boolean).
        Dispose(True)
        ' No finalizer work is needed after an explicit Dispose.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Opens the SpravujFiltre editing window for this panel.
    ''' </summary>
    Private Sub PevnyFilterPohladu()
        Dim lSpravujFiltre As New SpravujFiltre(Panel, oAplikaciaWin, 2)
        lSpravujFiltre.EdituFiltreOkno()
    End Sub
    ''' <summary>
    ''' Delegates to Cesty.UsersDir with the panel's PrefixUserDir and a fixed False last argument.
    ''' </summary>
    Public Function UsersDir(CestaFormDiru As String, SpolocnyAdresar As Boolean, AktualnyUzivatel As String) As String
        Return Panel.oAplikaciaData.Cesty.UsersDir(CestaFormDiru, SpolocnyAdresar, AktualnyUzivatel, Panel.PrefixUserDir, False)
    End Function
    ''' <summary>
    ''' Zisti, ci bolo prepnute rozlozenie Yn. yes = ulozit rozlozenie pred zmenou
    ''' </summary>
    Public Overridable Sub UlozRozlozenie(fileAndPath As String)
    End Sub
    ''' <summary>
    ''' Acts only when the layout is marked changed; a click on the button with tooltip "Sprava
    ''' pohľadov" or on a glyph button is skipped, and every other case goes to the UlozRozlozenie
    ''' hook with the current path.
    ''' </summary>
    Private Sub ZvazCiRiesitUlozenieRozlozenia(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        If MenilRozlozenie Then
            Dim naPreskumanieExistovaniaFilter As Boolean = False
            If Not e Is Nothing Then
                naPreskumanieExistovaniaFilter = CStr(e.Button.ToolTip) = "Sprava pohľadov" OrElse (e.Button.Kind = ButtonPredefines.Glyph)
            End If
            If naPreskumanieExistovaniaFilter Then
                Exit Sub
            End If
            UlozRozlozenie(AktualnyXmlSubor)
        End If
    End Sub

    ''' <summary>
    ''' Before the list drops down, pending changes are always considered, because no button
    ''' argument is passed.
    ''' </summary>
    Private Sub LookUpEditRozlozenia_QueryPopUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles LookUpEditRozlozenia.QueryPopUp
        ZvazCiRiesitUlozenieRozlozenia(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Alternates between 0 and 1 across GetSuborNazov calls; Vyberal keeps the directory the user
    ''' chose so the second call reuses it.
    ''' </summary>
    Private bolUzDef As Integer
    Private Vyberal As EnumDefDir
End Class
