' Persists and restores an ASPxGridView's column layout as XML files under App_Data, with one file
' per user and one shared base copy. Each file name is built from the page's app-relative path,
' the grid ID and the optional Param request value, and must stay inside its folder. The layout is
' loaded on the first data bind and when the grid restores its client layout, and it is saved when
' the grid saves its layout. Custom callbacks can also load or save the base copy, hide all
' columns, or toggle word wrap and preview; each toggle saves and then reloads. Client state
' travels in JSProperties keys such as cpPreview and cpWrapWordColumns.
Imports DevExpress.Web.ASPxGridView
Imports System.Web.UI
Imports System.Web
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports DevExpress.Web.ASPxClasses
Imports ObneDor.Fw.Base
Imports System.Drawing
Imports DevExpress.XtraScheduler
Imports DevExpress.Web.ASPxScheduler
Imports System.Web.UI.WebControls

Namespace EcoSun.Web
Public Class bASPxGridView
    Inherits DevExpress.Web.ASPxGridView.ASPxGridView

    Public EditPage As String = ""
    Public IconGrid As String = ""
    Public DetailPage As String = ""
    Public menuPoloziek As menuDefault
    Public JeDetail As Integer = 0

    ''' <summary>
    ''' Holds the layout most recently deserialized or built for saving. StlpecByFieldName reads it,
    ''' so it has to be set before that call, which CelyGridNacitaj does right after deserializing.
    ''' </summary>
    Private LayoutGrid As AspxGridLayout
    ''' <summary>
    ''' On load this value is copied into the CellStyle.Wrap of each matched column, and on save it
    ''' is stored as WordWrapColumns.
    ''' </summary>
    Public WrapWordColumns As DevExpress.Utils.DefaultBoolean = 2
    ''' <summary>
    ''' Holds the lock message from a refused save, and is cleared at the start of each save.
    ''' CustomCallback returns it to the client in cpOdpovedCallBacku.
    ''' </summary>
    Private Odpoved_Callbacku As String = ""

    ''' <summary>
    ''' Saved state of one column, matched back to a grid column by FieldName on load. SortOrder
    ''' holds the ColumnSortOrder value as an integer.
    ''' </summary>
    Public Class AspxGridStlpecLayout


        Public FieldName As String
        Public Width As Integer
        Public VisibleIndex As Integer
        Public Visible As Boolean
        Public SortOrder As Integer

    End Class
    ''' <summary>
    ''' Root of each layout file. A saved file must use this root name and namespace to deserialize,
    ''' and the columns are written inside an Items element.
    ''' </summary>
    <XmlRoot("AspxGridLayout", Namespace:="http://www.obnedor.sk", IsNullable:=False)> _
    Public Class AspxGridLayout
        ''' <summary>
        ''' Counts all grid columns including band columns, although only data columns get entries
        ''' in Stlpce.
        ''' </summary>
        Public ColumnsCount As Integer
        Public FilterExpression As String
        Public WordWrapColumns As Integer = 0
        ''' <summary>
        ''' Stored as the text of Settings.ShowPreview and turned back into a Boolean with CBool on
        ''' load.
        ''' </summary>
        Public ShowPreview As String = "True"
        Public PageIndex As Integer
        <XmlArrayAttribute("Items")> _
        Public Stlpce As AspxGridStlpecLayout()
    End Class

    ''' <summary>
    ''' Uzivatel selects the per-user folder App_Data/&lt;user Oid&gt;, and Zakladna selects the
    ''' shared App_Data/(All) folder.
    ''' </summary>
    Private Enum eStlpceCesta
        Uzivatel = 0
        Zakladna = 1

    End Enum
    ''' <summary>
    ''' When False, ClientLayout neither saves nor loads, but the data-bind load and the custom
    ''' callbacks still run.
    ''' </summary>
    Public Property LayoutZapamatat() As Boolean = True


    Public Sub New()
        MyBase.New()

        ' Returns before any session, skin or JSProperties setup, so the designer gets a plain
        ' grid.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Return
        End If
        menuPoloziek = New menuDefault(False, Nothing)
        SettingsBehavior.AllowFocusedRow = True
        Settings.ShowFilterBar = DevExpress.Web.ASPxGridView.GridViewStatusBarMode.Auto
        SettingsBehavior.AllowGroup = True
        Settings.ShowTitlePanel = True
        SettingsText.Title = "Zoznam"
        Styles.AlternatingRow.Enabled = DevExpress.Utils.DefaultBoolean.True
        AutoGenerateColumns = False
        ' The cp keys are sent to client script. cpUzBolDataBound starts at 0 so that the first
        ' DataBound loads the saved layout, and cpPreview and cpWrapWordColumns hold the starting
        ' values of the two toggles.
        JSProperties.Add("cpTab", New String() {"-1"})
        JSProperties.Add("cpNovyZaznam", Integer.Parse("0"))
        JSProperties.Add("cpEditPage", "")
        JSProperties.Add("cpNoveOid", "")
        JSProperties.Add("cpNovy", Integer.Parse("0"))
        JSProperties.Add("cpUzBolDataBound", Integer.Parse("0"))
        JSProperties.Add("cpWrapWordColumns", DevExpress.Utils.DefaultBoolean.True)
        JSProperties.Add("cpTypDat", "")
        JSProperties.Add("cpMinWidth", Integer.Parse("0"))
        JSProperties.Add("cpPreview", True)
        JSProperties.Add("cpAktualnaDemo", False)
        JSProperties.Add("cpOdpovedCallBacku", "")
        JSProperties.Add("cpStrankaPoKoniec", "../default.aspx")
        Me.Width = Unit.Percentage(100)
        Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)

        Return

    End Sub
    ''' <summary>
    ''' Searches linearly for an exact, case-sensitive FieldName and returns Nothing when no entry
    ''' matches. Null slots are skipped because CelyGridUloz leaves trailing array slots empty when
    ''' band columns are present.
    ''' </summary>
    Private Function StlpecByFieldName(ByVal CoHladame As String) As AspxGridStlpecLayout


        For Each stl As AspxGridStlpecLayout In LayoutGrid.Stlpce

            If Not stl Is Nothing Then
                If stl.FieldName.Equals(CoHladame) Then
                    Return stl
                End If
            End If
        Next

        Return Nothing

    End Function


    ''' <summary>
    ''' Builds a file-name suffix from a request value: Param=5 gives "_5", and a missing or empty
    ''' value gives an empty string.
    ''' </summary>
    Private Function VratRequestParams(ByVal Aky As String) As String


        Dim nazovxml As String = ""
        Dim par As String = HttpContext.Current.Request.Params(Aky)
        If Not String.IsNullOrEmpty(par) Then
            nazovxml = String.Format("_{0}", par)
        End If


        Return nazovxml

    End Function
    ''' <summary>
    ''' Turns the app-relative page path into a single file-name part. For example,
    ''' ~/Sklad/Zoznam.aspx is trimmed to /Sklad/Zoznam.aspx, becomes ~Sklad~Zoznam.aspx, and is
    ''' trimmed again to Sklad~Zoznam.aspx.
    ''' </summary>
    Private Function VratServerAdresar() As String

        Dim urlstranky As String = Page.Request.AppRelativeCurrentExecutionFilePath
        Return urlstranky.Trim("~"c).Replace("/", "~").Trim("~"c)
    End Function


    ''' <summary>
    ''' Gives the per-user layout path, e.g. App_Data/&lt;Oid&gt;/Sklad~Zoznam.aspx_grid1_5.xml for
    ''' grid ID grid1 and Param=5.
    ''' </summary>
    Private Function VratSuborUzivatel() As String

        Dim nazovsuboru As String = ""
        nazovsuboru = VratSuborVAdresari( _
                        String.Format("~/App_Data/{0}", SessionEcoSun.Aktualna.UzivatelWeb.Uzivatel.Oid), _
                        String.Format("{0}_{1}{2}.xml", VratServerAdresar, Me.ID, VratRequestParams("Param")))
        Return nazovsuboru

    End Function

    ''' <summary>
    ''' Uses the same name as the user file but in the shared (All) folder, so both copies of one
    ''' grid stay paired.
    ''' </summary>
    Private Function VratSuborZakladny() As String

        Dim nazovsuboru As String = ""
        nazovsuboru = VratSuborVAdresari( _
                        "~/App_Data/(All)", _
                        String.Format("{0}_{1}{2}.xml", VratServerAdresar, Me.ID, VratRequestParams("Param")))
        Return nazovsuboru

    End Function

    ''' <summary>
    ''' Resolves the name against the mapped folder and throws HTTP 400 unless the result lies
    ''' directly in that folder. A name that contains a separator or .. (for example through Param)
    ''' resolves elsewhere and is rejected; the folder comparison ignores case.
    ''' </summary>
    Private Function VratSuborVAdresari(ByVal adresar As String, ByVal nazov As String) As String

        Dim zaklad As String = Path.GetFullPath(HttpContext.Current.Server.MapPath(adresar)).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)
        Dim nazovsuboru As String = Path.GetFullPath(Path.Combine(zaklad, nazov))
        If Not String.Equals(Path.GetDirectoryName(nazovsuboru), zaklad, StringComparison.OrdinalIgnoreCase) Then
            Throw New HttpException(400, "Neplatný názov súboru.")
        End If
        Return nazovsuboru

    End Function

    'nacita zakladne stlpce, tie nemeni
    Private Sub ZakladneStlpceNacitaj()

        CelyGridNacitaj(eStlpceCesta.Zakladna)

    End Sub
    'uklada len zakladne 
    Private Sub ZakladneStlpceUloz()

        ' Promotes the user's saved layout to the shared base by copying the user file over the
        ' base file. Nothing happens when the user has no file.
        Dim priadresareUz As FileInfo
        Dim priadresareZak As FileInfo
        priadresareUz = New FileInfo(VratSuborUzivatel)
        priadresareZak = New FileInfo(VratSuborZakladny)
        If priadresareUz.Exists Then
            If Not My.Computer.FileSystem.DirectoryExists(priadresareZak.DirectoryName) Then
                My.Computer.FileSystem.CreateDirectory(priadresareZak.DirectoryName)
            End If
            priadresareUz.CopyTo(priadresareZak.FullName, True)
        End If


    End Sub
    ''' <summary>
    ''' Hides every column, band columns included. CelyGridNacitaj calls this first, so any column
    ''' absent from the file stays hidden.
    ''' </summary>
    Private Sub VymazatVsetkyStlpce()
        'skryje a odstrani vsetko
        For Each bcol As DevExpress.Web.ASPxGridView.GridViewColumn In Me.Columns
            bcol.VisibleIndex = -1
            bcol.Visible = False
        Next

    End Sub

    Protected Sub grid_DataBound(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DataBound

        ' Loads the user's layout only on a DataBound where the flag still reads 0, then sets it
        ' to 1 so that later rebinds keep the current columns.
        If CInt(JSProperties("cpUzBolDataBound")) = 0 Then
            CelyGridNacitaj(eStlpceCesta.Uzivatel)
            JSProperties("cpUzBolDataBound") = Integer.Parse("1")
        End If


    End Sub

    Private Sub bASPxGridView_ClientLayout(ByVal sender As Object, ByVal e As DevExpress.Web.ASPxClasses.ASPxClientLayoutArgs) Handles Me.ClientLayout
        ''Nacita vsetky vlastnosti 
        ''ked zacinas
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Return
        End If

        If Not Me.LayoutZapamatat Then
            Return
        End If

        ' Saving writes the per-user file; any other mode restores from it, falling back to the
        ' base file.
        If e.LayoutMode = DevExpress.Web.ASPxClasses.ClientLayoutMode.Saving Then
            CelyGridUloz(eStlpceCesta.Uzivatel) 'zapamatane do users
        Else

            CelyGridNacitaj(eStlpceCesta.Uzivatel)
        End If
    End Sub

    Private Sub bASPxGridView_CustomCallback(ByVal sender As Object, ByVal e As DevExpress.Web.ASPxGridView.ASPxGridViewCustomCallbackEventArgs) Handles Me.CustomCallback

        ' Parameters must match these strings exactly. Any other value only returns the current
        ' message.
        Select Case e.Parameters
            Case "NacitatZakladneStlpce"
                CelyGridNacitaj(eStlpceCesta.Zakladna)
            Case "UlozitZakladneStlpce"
                CelyGridUloz(eStlpceCesta.Zakladna)
            Case "VymazatVsetkyStlpce"
                VymazatVsetkyStlpce()
            Case "NazalamujText"
                NezalamujStlpce(True)
            Case "PreviewText"
                NezalamujStlpce(False)
        End Select

        ' The message is set only by CelyGridUloz, so it carries the lock notice when a save was
        ' refused.
        JSProperties("cpOdpovedCallBacku") = Odpoved_Callbacku

    End Sub
    ''' <summary>
    ''' With True it toggles cpWrapWordColumns: a False value becomes True, and any other value
    ''' becomes False. With False it flips cpPreview instead. Saving and then reloading writes the
    ''' new value to the user file and applies it to the columns.
    ''' </summary>
    Private Sub NezalamujStlpce(ByVal ako As Boolean)

        If ako Then
            If CInt(JSProperties("cpWrapWordColumns")) = DevExpress.Utils.DefaultBoolean.False Then
                JSProperties("cpWrapWordColumns") = DevExpress.Utils.DefaultBoolean.True
            Else
                JSProperties("cpWrapWordColumns") = DevExpress.Utils.DefaultBoolean.False
            End If
        Else
            JSProperties("cpPreview") = Not CBool(JSProperties("cpPreview"))
        End If
        CelyGridUloz(eStlpceCesta.Uzivatel) 'zapamatane do users
        CelyGridNacitaj(eStlpceCesta.Uzivatel)

    End Sub
    Private Sub CelyGridUloz(ByVal Ako As eStlpceCesta)
        ' Cleared first so that an earlier lock message is not returned after this save.
        Odpoved_Callbacku = ""
        If Not SessionEcoSun.Aktualna.UzivatelWeb.JePrihlaseny Then
            Return
        End If
        ' Sized for all columns, but band columns are skipped without advancing poradie. For
        ' example, 5 columns with 1 band leave slot 4 set to Nothing.
        Dim stlacepom(Me.Columns.Count - 1) As AspxGridStlpecLayout
        LayoutGrid = Nothing
        LayoutGrid = New AspxGridLayout
        ' Client toggles are copied onto the grid first so that the file records what the user
        ' last chose.
        Me.Settings.ShowPreview = JSProperties("cpPreview")
        Me.WrapWordColumns = JSProperties("cpWrapWordColumns")
        Dim poradie As Integer
        For Each bcol As DevExpress.Web.ASPxGridView.GridViewColumn In Me.Columns

            Dim stlpec As AspxGridStlpecLayout = New AspxGridStlpecLayout

            If bcol.GetType.Equals(GetType(DevExpress.Web.ASPxGridView.GridViewBandColumn)) Then
                Continue For
            End If
            ' Non-band columns are expected to be data columns. FieldName is the key used to match
            ' columns on load.
            stlpec.FieldName = DirectCast(bcol, DevExpress.Web.ASPxGridView.GridViewDataColumn).FieldName
            stlpec.Width = CInt(bcol.Width.Value)
            stlpec.VisibleIndex = bcol.VisibleIndex
            stlpec.Visible = bcol.Visible
            stlpec.SortOrder = CType(DirectCast(bcol, DevExpress.Web.ASPxGridView.GridViewDataColumn).SortOrder, Integer)
            stlacepom(poradie) = stlpec
            poradie += 1
        Next
        LayoutGrid.ColumnsCount = Me.Columns.Count
        LayoutGrid.FilterExpression = Me.FilterExpression
        LayoutGrid.WordWrapColumns = Me.WrapWordColumns
        LayoutGrid.ShowPreview = Me.Settings.ShowPreview.ToString
        LayoutGrid.PageIndex = Me.PageIndex
        LayoutGrid.Stlpce = stlacepom


        Dim priadresare As FileInfo
        ' Uzivatel writes the per-user file; any other value writes the shared base file.
        If Ako = eStlpceCesta.Uzivatel Then
            priadresare = New FileInfo(VratSuborUzivatel)
        Else
            priadresare = New FileInfo(VratSuborZakladny)
        End If


        ' Creates the target folder on the first save.
        If Not My.Computer.FileSystem.DirectoryExists(priadresare.DirectoryName) Then
            My.Computer.FileSystem.CreateDirectory(priadresare.DirectoryName)
        End If

        Dim res As ObneDor.Fw.Base.Subory.eTypReadOnly = ObneDor.Fw.Base.Subory.JeSuborReadOnly(priadresare.FullName)
        ' A result of 1 stops the save and reports the file as locked. The new layout stays in
        ' LayoutGrid but is not written.
        If res = 1 Then
            Odpoved_Callbacku = "Súbor je zamknutý : " + vbNewLine + priadresare.Name
            Return
        End If
        Dim ser As New System.Xml.Serialization.XmlSerializer(GetType(AspxGridLayout))
        ' FileMode.Create truncates an existing file, so the whole layout is replaced each time.
        Dim Stream As New FileStream(priadresare.FullName, FileMode.Create)
        Dim writer As New XmlTextWriter(Stream, Nothing)
        ser.Serialize(writer, LayoutGrid)
        writer.Close()
        Stream.Close()
        Stream.Dispose()
        Stream = Nothing

    End Sub

    Private Sub CelyGridNacitaj(ByVal Ako As eStlpceCesta)

        If Not SessionEcoSun.Aktualna.UzivatelWeb.JePrihlaseny Then
            Return
        End If

        Dim konski As FileInfo
        konski = New FileInfo(VratSuborUzivatel)
        Dim priadresareZak As FileInfo
        priadresareZak = New FileInfo(VratSuborZakladny)
        Dim kdeJe As String = ""
        ' User mode prefers the user file and falls back to the base file; base mode reads only
        ' the base file.
        If Ako = eStlpceCesta.Uzivatel Then
            If konski.Exists Then
                kdeJe = konski.FullName
            ElseIf priadresareZak.Exists Then
                kdeJe = priadresareZak.FullName
            End If
        Else
            If priadresareZak.Exists Then
                kdeJe = priadresareZak.FullName
            End If
        End If

        ' When no file is found, kdeJe stays empty and the grid keeps its current columns.
        If Not My.Computer.FileSystem.FileExists(kdeJe) Then

            Return
        End If


        Dim ser As New System.Xml.Serialization.XmlSerializer(GetType(AspxGridLayout))
        Dim Stream As New FileStream(kdeJe, FileMode.Open, FileAccess.Read)
        Dim reader As New XmlTextReader(Stream)
        ' With no resolver set, the reader fetches no external DTDs or entities.
        reader.XmlResolver = Nothing
        LayoutGrid = Nothing
        LayoutGrid = CType(ser.Deserialize(reader), AspxGridLayout)
        ' All columns are hidden inside the update batch and then those named in the file are
        ' restored, so a column missing from the file stays hidden.
        Me.BeginUpdate()
        Me.VymazatVsetkyStlpce()

        ' cpWrapWordColumns is synced here so that the next toggle starts from the loaded value.
        JSProperties("cpWrapWordColumns") = LayoutGrid.WordWrapColumns
        Me.WrapWordColumns = LayoutGrid.WordWrapColumns

        For Each bcol As DevExpress.Web.ASPxGridView.GridViewColumn In Me.Columns
            If bcol.GetType.Equals(GetType(DevExpress.Web.ASPxGridView.GridViewBandColumn)) Then
                Continue For
            End If
            Dim gcol As DevExpress.Web.ASPxGridView.GridViewDataColumn = DirectCast(bcol, DevExpress.Web.ASPxGridView.GridViewDataColumn)
            Dim stlpec As AspxGridStlpecLayout = StlpecByFieldName(gcol.FieldName)
            If Not stlpec Is Nothing Then
                bcol.Width = stlpec.Width
                bcol.VisibleIndex = stlpec.VisibleIndex
                bcol.Visible = stlpec.Visible
                ' Wrap is applied only to columns found in the file.
                bcol.CellStyle.Wrap = Me.WrapWordColumns
                gcol.SortOrder = CType(stlpec.SortOrder, DevExpress.Data.ColumnSortOrder)
            End If
            ' Any width of 0 or less, whether saved or default, is replaced by 100.
            If bcol.Width.Value <= 0 Then
                'aby nahodou nebola nula 
                bcol.Width = 100
            End If
        Next
        Me.EndUpdate()
        Me.FilterExpression = LayoutGrid.FilterExpression
        ' Preview is forced off when the grid has no PreviewFieldName, whatever the file says, and
        ' cpPreview then mirrors the result.
        If String.IsNullOrEmpty(Me.PreviewFieldName) Then
            Settings.ShowPreview = False
        Else
            Settings.ShowPreview = CBool(LayoutGrid.ShowPreview)
        End If
        JSProperties("cpPreview") = Settings.ShowPreview
        Me.PageIndex = LayoutGrid.PageIndex

        reader.Close()
        Stream.Close()
        Stream.Dispose()
        Stream = Nothing

    End Sub

End Class
End Namespace
