Imports System.IO

''' <summary>
''' Picture viewer of an object: the files of the pictures folder (VyslednyAdresar) whose names start with
''' the object's prefix ("PREFIX_name.jpg"), and its shared picture (the universal name) when the object has
''' one. Pictures are added through NovyObrazok, opened in an external editor, shown in PictureEditor,
''' deleted, and the changes are written to the audit log. Zoom and size mode are kept in ObrazkyParametre.
''' </summary>
Public Class UpanelObrazky
    Inherits bXtraUserControl

    ''' <summary>Viewer settings shared by all viewers (zoom, size mode, last folder, postfix).</summary>
    Public Shared ObrazkyParametre As New ObrazkyParametre

    Private Shared ReadOnly PriponyObrazkov As String() = {".JPG", ".JPEG", ".PNG", ".BMP", ".GIF", ".TIF", ".TIFF", ".ICO"}

    Private oAplikaciaWin As AplikaciaWin
    Private oFwObrazkovyHelper As FwObrazkovyHelper
    Private mamUniversal As Boolean
    Private KomuToZobrazujem As String
    Private ExternyEditorHTML As String
    Private universalName As String
    Private editObject As XPObjectObneDor
    Private odpojene As Boolean

    ''' <summary>The folder of the pictures, ending with a separator.</summary>
    Public VyslednyAdresar As String = ""
    ''' <summary>The object's prefix of picture names.</summary>
    Public prefixNazov As String = ""
    Public FileListN As New FileList

    Private ReadOnly zoznam As New ListView With {.Dock = DockStyle.Fill, .View = View.LargeIcon, .MultiSelect = False, .HideSelection = False}
    Private ReadOnly obrazky As New ImageList With {.ImageSize = New Size(96, 96), .ColorDepth = ColorDepth.Depth32Bit}
    Private ReadOnly lista As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
    Private ReadOnly nadpis As New ToolStripLabel

    Public Sub New()
        MyBase.New()
        zoznam.LargeImageList = obrazky
        Controls.Add(zoznam)
        Controls.Add(lista)
        lista.Items.Add(nadpis)
        lista.Items.Add(New ToolStripButton("Pridať", Nothing, Sub() Pridaj()))
        lista.Items.Add(New ToolStripButton("Otvoriť", Nothing, Sub() SpravujZaznam(True, True, 0)))
        lista.Items.Add(New ToolStripButton("Zobraziť", Nothing, Sub() ZobrazVybrany()))
        lista.Items.Add(New ToolStripButton("Vymazať", Nothing, Sub() VymazVybrany()))
        lista.Items.Add(New ToolStripButton("Info", Nothing, Sub() InfoSuboru()))
        AddHandler zoznam.ItemActivate, Sub() ZobrazVybrany()
    End Sub

    Public Sub Inicializacia(ByVal lAplikaciaWin As AplikaciaWin, ByVal lCestaPreObrazky As String, ByVal lakysubdir As String, ByVal lKomuToZobrazujem As String,
                             ByVal lmamUniversal As Boolean, ByVal lFwObrazkovyHelper As FwObrazkovyHelper, ByVal lExternyEditorHTML As String)
        oAplikaciaWin = lAplikaciaWin
        oFwObrazkovyHelper = lFwObrazkovyHelper
        mamUniversal = lmamUniversal
        KomuToZobrazujem = lKomuToZobrazujem
        ExternyEditorHTML = lExternyEditorHTML
        Dim zaklad As String = lCestaPreObrazky
        If String.IsNullOrEmpty(zaklad) AndAlso lAplikaciaWin IsNot Nothing Then zaklad = lAplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky
        VyslednyAdresar = Retazce.AddBs(If(String.IsNullOrEmpty(lakysubdir), zaklad, Path.Combine(zaklad, lakysubdir)))
        nadpis.Text = lKomuToZobrazujem
    End Sub

    ''' <summary>Shows the pictures of another object.</summary>
    Public Sub ReInicializacia(ByVal lprefixNazov As String, ByVal DoplnkovyNazov As String, ByVal luniveresName As String, ByVal leditObject As XPObjectObneDor)
        prefixNazov = DajFormatovanyPrefixNazvu(lprefixNazov)
        universalName = luniveresName
        editObject = leditObject
        nadpis.Text = String.Join(" ", {KomuToZobrazujem, lprefixNazov, DoplnkovyNazov}.Where(Function(s) Not String.IsNullOrEmpty(s)))
        Nacitaj()
    End Sub

    ''' <summary>The prefix as it stands in file names: characters not allowed in names and "_" (the separator) become "-".</summary>
    Public Shared Function DajFormatovanyPrefixNazvu(ByVal prefix As String) As String
        If prefix Is Nothing Then Return ""
        Dim zle = Path.GetInvalidFileNameChars().Concat({"_"c}).ToArray()
        Dim sb As New System.Text.StringBuilder
        For Each c In prefix.Trim()
            sb.Append(If(zle.Contains(c), "-"c, c))
        Next
        Return sb.ToString()
    End Function

    Public Shared Function JeObrazok(ByVal info As FileInfo) As Boolean
        Return info IsNot Nothing AndAlso PriponyObrazkov.Contains(info.Extension.ToUpperInvariant())
    End Function

    ''' <summary>The picture in the file (read into memory, so the file stays free), or Nothing when it is none.</summary>
    Public Shared Function GetImageForFile(ByVal info As FileInfo) As Image
        If Not JeObrazok(info) OrElse Not info.Exists Then Return Nothing
        Try
            Using ms As New MemoryStream(File.ReadAllBytes(info.FullName))
                Using img = Image.FromStream(ms)
                    Return New Bitmap(img)
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>The icon the system shows for the file.</summary>
    Public Shared Function GetIconForFile(ByVal info As FileInfo) As Image
        Try
            If info IsNot Nothing AndAlso info.Exists Then
                Using ic = Icon.ExtractAssociatedIcon(info.FullName)
                    If ic IsNot Nothing Then Return ic.ToBitmap()
                End Using
            End If
        Catch ex As Exception
        End Try
        Return SystemIcons.WinLogo.ToBitmap()
    End Function

    ''' <summary>An entry of the list for the file; lNahlad is its thumbnail (made from the file when Nothing).</summary>
    Public Function ConvertToExplorerFile(ByVal info As FileInfo, ByVal lNahlad As Image) As ExplorerFile
        If Not info.Exists Then Throw New FileNotFoundException(info.FullName)
        Dim ef As New ExplorerFile
        ef.Text = info.Name
        ef.Description = info.FullName
        ef.Group = If(Not String.IsNullOrEmpty(universalName) AndAlso info.Name.Equals(universalName, StringComparison.OrdinalIgnoreCase), "Spoločný", prefixNazov)
        ef.JeObrazok = JeObrazok(info)
        ef.Image = If(lNahlad, If(ef.JeObrazok, GetImageForFile(info), Nothing))
        ef.Ikonka = If(ef.Image Is Nothing, GetIconForFile(info), Nothing)
        ef.InStock = True
        Return ef
    End Function

    Private Function SuboryObjektu() As List(Of FileInfo)
        Dim vysledok As New List(Of FileInfo)
        If String.IsNullOrEmpty(VyslednyAdresar) OrElse Not Directory.Exists(VyslednyAdresar) Then Return vysledok
        If Not String.IsNullOrEmpty(prefixNazov) Then
            vysledok.AddRange(New DirectoryInfo(VyslednyAdresar).GetFiles(prefixNazov & "_*").OrderBy(Function(f) f.Name))
        End If
        If mamUniversal AndAlso Not String.IsNullOrEmpty(universalName) Then
            Dim u As New FileInfo(Path.Combine(VyslednyAdresar, universalName))
            If u.Exists AndAlso Not vysledok.Any(Function(f) f.FullName = u.FullName) Then vysledok.Insert(0, u)
        End If
        Return vysledok
    End Function

    Private Sub Nacitaj()
        UvolniZoznam()
        If odpojene Then Return
        For Each f In SuboryObjektu()
            Try
                FileListN.Add(ConvertToExplorerFile(f, Nothing))
            Catch ex As FileNotFoundException
            End Try
        Next
        ZobrazZoznam()
    End Sub

    Private Sub ZobrazZoznam()
        zoznam.BeginUpdate()
        zoznam.Items.Clear()
        obrazky.Images.Clear()
        For Each ef In FileListN
            Dim obr = If(ef.Image, ef.Ikonka)
            If obr IsNot Nothing Then obrazky.Images.Add(ef.Text, New Bitmap(obr, obrazky.ImageSize))
            zoznam.Items.Add(New ListViewItem(ef.Text, ef.Text) With {.Tag = ef, .ToolTipText = ef.Description})
        Next
        zoznam.EndUpdate()
    End Sub

    Private Sub UvolniZoznam()
        zoznam.Items.Clear()
        obrazky.Images.Clear()
        For Each ef In FileListN
            ef.Dispose()
        Next
        FileListN.Clear()
    End Sub

    ''' <summary>Lets go of the picture of a file before it is replaced or deleted (False), or shows it again (True).</summary>
    Public Sub VypniZapniObrazok(ByVal nazovSuboru As String, ByVal zapni As Boolean)
        If zapni Then
            ZobrazZoznam()
            Return
        End If
        For Each ef In FileListN.Where(Function(x) x.Text.ToUpper() = nazovSuboru.ToUpper()).ToList()
            ef.Dispose()
            FileListN.Remove(ef)
        Next
        ZobrazZoznam()
    End Sub

    ''' <summary>True: the viewer lets go of all files and shows none; False: it reads them again.</summary>
    Public Sub OdpojPripojObrazky(ByVal Odpoj As Boolean)
        odpojene = Odpoj
        If Odpoj Then UvolniZoznam() Else Nacitaj()
    End Sub

    ''' <summary>A new shared picture name: stored by the helper, then the list is read again.</summary>
    Public Sub MenimUniverzalnyNazov(ByVal noveMeno As String)
        universalName = noveMeno
        If oFwObrazkovyHelper IsNot Nothing Then oFwObrazkovyHelper.ZapisUniNameObrazku(editObject, noveMeno)
        Nacitaj()
    End Sub

    ''' <summary>Writes the change of the object's pictures to the audit log.</summary>
    Public Sub AktualizujObjektLog()
        If oAplikaciaWin Is Nothing Then Return
        Try
            DataSpolFun.ZapisLog(oAplikaciaWin.AplikaciaData, "Obrázky", If(editObject Is Nothing, "", editObject.GetType().Name),
                                 $"Zmena obrázkov {prefixNazov}", VyslednyAdresar, If(editObject Is Nothing, Guid.Empty, CType(editObject, XPObjectBase).Oid))
        Catch ex As Exception
            Debug.WriteLine(ex.ToString())
        End Try
    End Sub

    Private Function Vybrany() As ExplorerFile
        If zoznam.SelectedItems.Count = 0 Then Return If(FileListN.Count > 0, FileListN(0), Nothing)
        Return TryCast(zoznam.SelectedItems(0).Tag, ExplorerFile)
    End Function

    ''' <summary>Works on the chosen picture: opens it (in the external editor when lExterne).</summary>
    Public Sub SpravujZaznam(ByVal lOtvorit As Boolean, ByVal lExterne As Boolean, ByVal lIndex As Integer)
        Dim ef = Vybrany()
        If ef Is Nothing OrElse Not lOtvorit Then Return
        If lExterne Then
            OtvorSuborExternomEditore(ef.Description)
        Else
            ZobrazVybrany()
        End If
    End Sub

    ''' <summary>Opens the file in the editor set for HTML/pictures, else in the system's program for it.</summary>
    Public Sub OtvorSuborExternomEditore(ByVal cestaSuboru As String)
        If String.IsNullOrEmpty(cestaSuboru) OrElse Not File.Exists(cestaSuboru) Then Return
        VypniZapniObrazok(Path.GetFileName(cestaSuboru), False)
        Try
            Dim p As Process
            If Not String.IsNullOrEmpty(ExternyEditorHTML) AndAlso File.Exists(ExternyEditorHTML) Then
                p = Process.Start(ExternyEditorHTML, """" & cestaSuboru & """")
            Else
                p = Process.Start(cestaSuboru)
            End If
            If p IsNot Nothing Then p.WaitForExit()
            AktualizujObjektLog()
        Catch ex As Exception
            Info.Vystraha(ex.Message, cestaSuboru)
        End Try
        Nacitaj()
    End Sub

    Private Sub ZobrazVybrany()
        Dim ef = Vybrany()
        If ef Is Nothing Then Return
        Using f As New PictureEditor(oAplikaciaWin, Me, ef)
            f.ShowDialog()
        End Using
    End Sub

    Private Sub Pridaj()
        Using f As New NovyObrazok(oAplikaciaWin, Me, False, universalName)
            f.editobject = editObject
            f.ShowDialog()
        End Using
        Nacitaj()
    End Sub

    Private Sub VymazVybrany()
        Dim ef = Vybrany()
        If ef Is Nothing Then Return
        If Not Info.Yn("Vymazať obrázok?", ef.Text) Then Return
        Dim cesta = ef.Description
        Dim jeSpolocny = Not String.IsNullOrEmpty(universalName) AndAlso ef.Text.Equals(universalName, StringComparison.OrdinalIgnoreCase)
        VypniZapniObrazok(ef.Text, False)
        Try
            File.Delete(cesta)
            If jeSpolocny AndAlso oFwObrazkovyHelper IsNot Nothing Then oFwObrazkovyHelper.VymazSpolocnyObrazok(editObject, ef.Text)
            AktualizujObjektLog()
        Catch ex As Exception
            Info.Vystraha(ex.Message, cesta)
        End Try
        Nacitaj()
    End Sub

    ''' <summary>Shows name, folder, size, dates (and the picture's dimensions) of the file.</summary>
    Public Sub InfooSubore(ByVal cestaSuboru As String)
        If String.IsNullOrEmpty(cestaSuboru) Then Return
        Dim fi As New FileInfo(cestaSuboru)
        If Not fi.Exists Then Return
        Dim riadky As New List(Of String) From {
            "Názov: " & fi.Name, "Cesta: " & fi.DirectoryName, $"Veľkosť: {fi.Length:n0} B",
            "Vytvorený: " & fi.CreationTime.ToString(), "Zmenený: " & fi.LastWriteTime.ToString()}
        Using img = GetImageForFile(fi)
            If img IsNot Nothing Then riadky.Add($"Rozmer: {img.Width} x {img.Height}")
        End Using
        Info.ZobrazitText("Informácie o súbore", String.Join(Environment.NewLine, riadky), True, False)
    End Sub

    Public Sub InfoSuboru()
        Dim ef = Vybrany()
        If ef IsNot Nothing Then InfooSubore(ef.Description)
    End Sub

    ''' <summary>The viewer closes: every picture is let go.</summary>
    Public Sub Koniec()
        UvolniZoznam()
    End Sub
End Class
