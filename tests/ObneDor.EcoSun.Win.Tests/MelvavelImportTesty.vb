Option Strict Off

Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Win.Melvavel
Imports ObneDor.SelneRix.Win.Melvavel

''' <summary>
''' The 020 Melvavel windows (issue 26): baptisms imported from an Excel file through the module's menu, and a baptism
''' certificate printed to PDF from "Výstupy a tlače". Both run in one start of the program (one process per class),
''' MelvavelImportBeh; each job is its own test.
''' </summary>
Public Class MelvavelImportTesty
    Implements IClassFixture(Of MelvavelImportBeh)

    Private ReadOnly beh As MelvavelImportBeh

    Public Sub New(b As MelvavelImportBeh)
        beh = b
    End Sub

    ''' <summary>
    ''' The user keeps the import's definition (ImportMelvavelXls.cfg, ImportXLS/Krst: sheet, first row, columns) beside
    ''' the program and writes the register's baptisms into an .xlsx (ClosedXML, as the spreadsheet stand-in reads it):
    ''' two rows. Menu MELVAVEL > Import (bridge option 1, MelvavelImport), Krsty, the file picked in the open dialog,
    ''' the question answered Yes (ImportEcmzXls.ImportXlsMelvavelKrst). Both are stored as persons with their
    ''' baptisms, and the members' grid ("Členovia cirkvi") lists them with their names and dates.
    ''' </summary>
    <Fact>
    Public Sub ImportXlsKrsty_OsobyVGridePokrstenych()
        Assert.True(beh.Chyba Is Nothing, If(beh.Chyba Is Nothing, "", beh.Chyba.ToString()))
        Assert.Contains(beh.Hlasky, Function(h) h.Contains("Importovať Krsty zo súboru:"))
        Assert.Equal({"Hronec Ján 04.05.2024", "Kmeťová Mária 10.01.2024"}, beh.RiadkyGridu.OrderBy(Function(r) r))
        Using uow As New UnitOfWorkEcoSun(beh.Start.AppData)
            Dim krst = New XPCollection(Of tMelvavelKrst)(uow).Single(Function(k) k.Osoba.Priezvisko = "Hronec")
            Assert.Equal(New Date(2024, 6, 9), krst.DatumKrstu)
            Assert.Equal("Zvolen", krst.CirkZbor.Nazov)
            Assert.Equal("Peter", krst.Osoba.Meno2)
        End Using
    End Sub

    ''' <summary>
    ''' "Výstupy a tlače" (MenuMELVAVEL), the tab of all prints, "Svedectvo o krste svätom" (print tree 130,
    ''' TlacakKazualii): the baptism of Ján Hronec picked and Tlačiť pressed. The certificate's form data
    ''' (ExportToFdfMelvavel: the field Osoba, named after the baptism's person, gets his full name) is written beside a
    ''' copy of the PDF form the user keeps in the FDF folder, in the user's Kazualie/Krsty folder. Read back through the
    ''' stand-in's FDF reader (PdfDocumentProcessor.Import), the field holds his name. The print then opens the FDF in
    ''' the desktop's viewer (none here: Mono has no file association) and merges it into the PDF: the merged certificate's
    ''' field holds his name.
    ''' </summary>
    <Fact>
    Public Sub SvedectvoOKrste_Tlac_ZapiseFormularSMenom()
        Assert.True(beh.Chyba Is Nothing, If(beh.Chyba Is Nothing, "", beh.Chyba.ToString()))
        Dim fdf = Path.Combine(beh.Vystup, "Svedectvo o krste svätom_data.fdf")
        Assert.True(File.Exists(fdf), fdf)
        Assert.Equal(File.ReadAllBytes(Path.Combine(beh.Vzory, "Svedectvo o krste svätom.pdf")), File.ReadAllBytes(Path.Combine(beh.Vystup, "Svedectvo o krste svätom.pdf")))
        Dim citac As New DevExpress.Pdf.PdfDocumentProcessor()
        citac.Import(fdf, DevExpress.Pdf.PdfFormDataFormat.Fdf)
        Assert.Contains("Ján", citac.FormData("Osoba"))
        Assert.Contains("Hronec", citac.FormData("Osoba"))
        Using d = UglyToad.PdfPig.PdfDocument.Open(Path.Combine(beh.Vystup, "Svedectvo o krste svätom_data_merged.pdf"))
            Dim formular As UglyToad.PdfPig.AcroForms.AcroForm = Nothing
            Assert.True(d.TryGetForm(formular))
            Dim pole = formular.Fields.OfType(Of UglyToad.PdfPig.AcroForms.Fields.AcroTextField)().Single()
            Assert.Equal(citac.FormData("Osoba"), pole.Value)
        End Using
    End Sub
End Class

Public NotInheritable Class MelvavelImportBeh
    Implements IDisposable

    Public ReadOnly Start As New EcoSunStart()
    Public ReadOnly RiadkyGridu As New List(Of String)
    Public ReadOnly Hlasky As New List(Of String)
    Public Chyba As Exception
    Public Vzory As String
    ''' <summary>The user's folder of baptism certificates, where the print writes (Cesty.UsersDir without diacritics, as TlacakBase.TlacPolozkuFdf).</summary>
    Public Vystup As String

    Public Sub New()
        Start.AppData.SpolocneAppData.Melvavel = True
        Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
            Try
                Start.Spusti(AddressOf Beh)
            Catch ex As Exception
                Chyba = ex
            End Try
        End Using
        Hlasky.AddRange(Start.Hlasky)
    End Sub

    Private Sub Beh(okno As frmMDIEcoSunMain)
        ' The Melvavel tables, made as 029 Konverzie.AktualizujStrukturu makes them (see MelvavelOknaTesty).
        Start.AppData.NastavDefaultDataLayerSun(Start.AppData.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
        Call New DatabaseSchemaFunctions(Start.AppData).UpdateDatabaseSchema(Start.AppData)
        ' The module on, its menu opened from the main window as the user clicks it.
        Start.AppData.SpolocneAppData.Moduly.MELVAVEL = True
        MostikyWinEcosun.Instance.MostikMelvavel.InicializujEditForm()
        If Not bMDIMain.Okna.ContainsKey("BarMELVAVELEvidenciaOsobyMelvavel") Then MostikyWinEcosun.Instance.MostikMelvavel.InitMdiOkna(Start.AppWin)
        okno.PripravOknaNaMenu()
        okno.BarManagerMdi.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarHLAVNE_MELVAVEL").PerformClick()
        Dim menu = Cakaj(Function() TryCast(okno.MenuMain, MenuMELVAVEL))
        Assert.NotNull(menu)
        Dim polozka = Function(meno As String) menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = meno)

        ' The import's definition and the register's sheet.
        File.WriteAllText(Path.Combine(Start.Adresar, "ImportMelvavelXls.cfg"),
            "<ImportXLS><Krst><List>Krsty</List><MaxPocetZaznamov>10</MaxPocetZaznamov><PrvyRiadokDat>2</PrvyRiadokDat><Stlpce>" &
            "<Zbor>A</Zbor><PC>B</PC><Rok>C</Rok><DatNar>D</DatNar><DatKrstu>E</DatKrstu><PriezPokrsteneho>F</PriezPokrsteneho>" &
            "<MenoPokrsteneho>G</MenoPokrsteneho><Pohlavie>H</Pohlavie><TBmesto>I</TBmesto></Stlpce></Krst></ImportXLS>")
        Dim xlsx = Path.Combine(Start.Adresar, "krsty.xlsx")
        Using kniha As New ClosedXML.Excel.XLWorkbook()
            Dim h = kniha.Worksheets.Add("Krsty")
            Dim riadok = Sub(r As Integer, hodnoty As Object())
                             For c = 0 To hodnoty.Length - 1
                                 h.Cell(r, c + 1).Value = hodnoty(c)
                             Next
                         End Sub
            riadok(1, {"Zbor", "PC", "Rok", "Narodený", "Krst", "Priezvisko", "Meno", "Pohlavie", "Bydlisko"})
            riadok(2, {"Zvolen", 12, 2024, New Date(2024, 5, 4), New Date(2024, 6, 9), "Hronec", "Ján Peter", "muž", "Zvolen"})
            riadok(3, {"Zvolen", 13, 2024, New Date(2024, 1, 10), New Date(2024, 2, 25), "Kmeťová", "Mária", "žena", "Zvolen"})
            kniha.SaveAs(xlsx)
        End Using
        Using KedSaOtvori(Of MelvavelImport)(
            Sub(f)
                Using SuborVDialogu(xlsx)
                    Prvok(Of Button)(f, "SimpleButton1").PerformClick()
                End Using
                f.Close()
            End Sub)
            polozka("BarButtonItemImportMelvavel").PerformClick()
        End Using

        ' The members' window, as its menu item opens it; the rows as the grid shows them.
        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(polozka("BarMELVAVELEvidenciaOsobyMelvavel"), Nothing))
        Dim grid = Cakaj(Function() Application.OpenForms.OfType(Of GridMelvavelOsoba)().FirstOrDefault())
        Assert.NotNull(grid)
        Dim osoby = Prvok(Of uPanelGrid)(grid, "uPanelGridOsoby")
        For i = 0 To osoby.GridView.RowCount - 1
            Dim o = CType(osoby.GridView.GetRow(i), tMelvavelOsoba)
            RiadkyGridu.Add(String.Format("{0} {1} {2:dd.MM.yyyy}", o.Priezvisko, o.Meno, o.DatumNarodenia))
        Next
        grid.Close()

        ' The certificate's PDF form and its form data, which the user keeps in the FDF folder.
        Vzory = Start.AppData.Cesty.DefaultDir(Cesty.eTypDefault.tmpFDF, EnumDefDir.Predvoleny)
        Directory.CreateDirectory(Vzory)
        File.WriteAllBytes(Path.Combine(Vzory, "Svedectvo o krste svätom.pdf"), FormularPdf("Osoba"))
        File.WriteAllLines(Path.Combine(Vzory, "Svedectvo o krste svätom_data.fdf"),
            {"%FDF-1.2", "1 0 obj", "<</FDF<</Fields[", "<</T(Osoba)/V()>>", "]>>>>", "endobj", "trailer", "<</Root 1 0 R>>", "%%EOF"},
            Text.Encoding.GetEncoding("windows-1250"))
        Vystup = Retazce.OdstranDiakritiku(Start.AppData.Cesty.UsersDir("Kazualie\Krsty\", False, CType(Start.AppData.AktualnyUzivatel, tUzivatelBase).LoginMeno)).Replace("\", "/")
        If Directory.Exists(Vystup) Then Directory.Delete(Vystup, True)
        Dim krstOid As Guid
        Using uow As New UnitOfWorkEcoSun(Start.AppData)
            krstOid = New XPCollection(Of tMelvavelKrst)(uow).Single(Function(k) k.Osoba.Priezvisko = "Hronec").Oid
        End Using
        Using KedSaOtvori(Of TlacakForm)(
            Sub(f)
                ' The tab of all prints picked, and its item focused, as the user clicks them.
                Dim vlastnost = Function(meno As String) f.GetType().GetProperty(meno, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(f)
                vlastnost("GroupTreeListy").SelectedTabPage = vlastnost("GroupAktualne")
                vlastnost("GroupTreeListy").SelectedTabPage = vlastnost("GroupVsetky")
                Dim p = Cakaj(Function()
                                  f.PrepniNod(130)
                                  Return Vsetky(f).OfType(Of TlacakKazualii)().FirstOrDefault()
                              End Function)
                CType(p.Controls.Find("BGridLookUpEditRegistracnyList", True).First(), Object).EditValue = p.Uow.GetObjectByKey(Of tMelvavelKrst)(krstOid)
                ' Tlačiť (the window keeps the button locked after the switch of panels (ZamkniOkno): its click).
                Try
                    GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Prvok(Of Button)(f, "cmdTlacimTlacakom"), {EventArgs.Empty})
                Catch ex As Reflection.TargetInvocationException
                    Console.WriteLine("Tlač: " & ex.GetBaseException().ToString())
                End Try
                Application.DoEvents()
                f.Close()
            End Sub)
            polozka("BarMELVAVELVystupy").PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' While it runs, the next file dialog shown is answered as the user does: the file's path typed into its name box
    ''' and Open pressed.
    ''' </summary>
    Private Shared Function SuborVDialogu(subor As String) As Timer
        Dim sledovac As New Timer With {.Interval = 150}
        AddHandler sledovac.Tick,
            Sub()
                Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = "DialogForm")
                If f Is Nothing Then Return
                sledovac.Stop()
                Vsetky(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = subor
                Vsetky(f).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
            End Sub
        sledovac.Start()
        Return sledovac
    End Function

    ''' <summary>A one-page PDF with one text field, written as a plain PDF writer does (objects, cross-reference table).</summary>
    Private Shared Function FormularPdf(pole As String) As Byte()
        Dim obsah = "BT /Helv 14 Tf 72 760 Td (Svedectvo o krste) Tj ET"
        Dim objekty = {
            "<</Type/Catalog/Pages 2 0 R/AcroForm<</Fields[4 0 R]/DA(/Helv 12 Tf 0 g)/DR<</Font<</Helv 5 0 R>>>>>>>>",
            "<</Type/Pages/Kids[3 0 R]/Count 1>>",
            "<</Type/Page/Parent 2 0 R/MediaBox[0 0 595 842]/Annots[4 0 R]/Resources<</Font<</Helv 5 0 R>>>>/Contents 6 0 R>>",
            "<</Type/Annot/Subtype/Widget/FT/Tx/T(" & pole & ")/Rect[72 700 400 720]/P 3 0 R/DA(/Helv 12 Tf 0 g)/F 4>>",
            "<</Type/Font/Subtype/Type1/BaseFont/Helvetica/Encoding/WinAnsiEncoding>>",
            "<</Length " & obsah.Length & ">>" & vbLf & "stream" & vbLf & obsah & vbLf & "endstream"}
        Dim sb As New Text.StringBuilder("%PDF-1.4" & vbLf)
        Dim pozicie As New List(Of Integer)
        For i = 0 To objekty.Length - 1
            pozicie.Add(sb.Length)
            sb.Append(i + 1).Append(" 0 obj" & vbLf).Append(objekty(i)).Append(vbLf & "endobj" & vbLf)
        Next
        Dim xref = sb.Length
        sb.Append("xref" & vbLf & "0 " & (objekty.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
        For Each p In pozicie
            sb.Append(p.ToString("0000000000")).Append(" 00000 n " & vbLf)
        Next
        sb.Append("trailer" & vbLf & "<</Size " & (objekty.Length + 1) & "/Root 1 0 R>>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF")
        Return Text.Encoding.ASCII.GetBytes(sb.ToString())
    End Function

    Private Shared Function Vsetky(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Vsetky(x)))
    End Function

    Private Shared Function Cakaj(Of T As Class)(podmienka As Func(Of T)) As T
        Dim koniec = Date.Now.AddSeconds(60)
        Do
            Dim v = podmienka()
            If v IsNot Nothing Then Return v
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop While Date.Now < koniec
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Start.Dispose()
    End Sub
End Class
