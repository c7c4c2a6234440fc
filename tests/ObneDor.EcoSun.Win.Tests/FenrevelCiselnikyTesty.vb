Option Strict Off

Imports System.ComponentModel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>The trade module's code lists (issue 23), opened from its menu (MenuOasis) in the running main window.</summary>
Public Class FenrevelCiselnikyTesty

    ''' <summary>
    ''' The code lists of MenuOasis ("Číselníky", with its discounts and deliveries, the VAT lists of "DPH" and the
    ''' accounting lists of "Účtovanie"), as 002's bridge registers them (InitMdiOkna) with their agendas on.
    ''' Left out: "Vlastná organizácia" opens the own company's quick choice, not a list; "Pripojenie FTP" is registered
    ''' by no bridge; "Požiadavky na prepravu" belong to one customer's set-up (LorreRex). Not yet in the loop:
    ''' "Tovarovo-odberateľské zľavy" (BarOASISCiselnikyTovarOdberaZlavy), whose record is chosen, not typed: an
    ''' organisation or customer group, a goods group, a category and the discount, all through lookups; "Napojenie
    ''' na webové obchody" (BarOASISCiselnikyWebObchod), a shop connection asking for its kind, warehouse and folder.
    ''' </summary>
    Private Shared ReadOnly Polozky As String() = {
        "BarOASISCiselnikyTypyDokladov", "BarOASISCisZaklTypyDokladov", "BarOASISCiselnikyCiselneRadyDokladov",
        "BarButtonItemDoprava", "BarOASISCiselnikyObratoveZlavy",
        "BarOASISCiselnikyMnozstevneZlavy", "BarOASISCiselnikMaterialoveSkupiny", "BarOASISCiselnikyMerneJednotky",
        "BarButtonItemSkladovePozicie", "BarOASISSkupinaParamer", "BarOASISCiselnikyObaloveMaterialy",
        "BarButtonItemSadzbyDSN", "BarOASISHS", "BarOASISCiselnikyColnySadzobnik", "BarOASISCiselnikyKurzovyListok",
        "BarOASISCiselnikyRozvozy", "BarOASISCiselnikyLinky", "BarOASISCiselnikySablonaMail",
        "BarOASISCiselnikySadzbaDPH", "BarOASISCiselnikyPlnenieDPH", "BarOASISCiselnikyPredkontacie",
        "BarOASISCiselnikyDruhyDokladov", "BarOASISCiselnikyOrganizacie", "BarOasisEvidenciaZakazky"}

    ''' <summary>
    ''' Further values a code list's rules ask for (a number range; a type: the first record of that type picked in
    ''' the lookup), entered into the editors bound to them.
    ''' </summary>
    Private Shared ReadOnly DalsieHodnoty As New Dictionary(Of String, Object()) From {
        {"BarOASISCiselnikyCiselneRadyDokladov", {"MinCislo", 1, "MaxCislo", 99999}},
        {"BarOASISCiselnikyTypyDokladov", {"TypPohybu", GetType(tTypPohybu)}},
        {"BarOASISCiselnikyRozvozy", {"Vozidlo", GetType(tMotoroveVozidlo), "DatumRozvoz", Date.Today}},
        {"BarOASISCiselnikySadzbaDPH", {"TypDph", eDphTyp.Základná, "Percento", 7D}},
        {"BarOASISCiselnikySablonaMail", {"CestaNazovSuboru", "Faktura.html"}}}

    ''' <summary>The properties that carry a code list record's key or name.</summary>
    Private Shared ReadOnly KlucoveVlastnosti As String() = {"Kod", "Skupina", "Druh", "Skratka", "Cislo", "Polozka", "Oznacenie", "Nazov", "Popis", "Meno"}

    ''' <summary>
    ''' The user switches the main window to the trade module (its module item "Fenrevel") and opens each code list
    ''' from MenuOasis: the list comes up; Nový opens its edit form, where the user types the record's code and name
    ''' (the empty text editors bound to the key/name properties) and presses Uložiť a zavrieť. The record is then in
    ''' the database and in the list.
    ''' </summary>
    <Fact>
    Public Sub CiselnikyZMenuOasis_NovyZaznam_UlozisaANajdeSa()
        Dim vysledky As New Dictionary(Of String, String)
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim straz = Strazca(okno)
                        ZapniAgendy(s)
                        If TypeOf okno.MenuMain IsNot MenuOasis Then
                            okno.BarManagerMdi.Items.First(Function(i) i.Name = "BarHLAVNE_OASIS").PerformClick()
                        End If
                        Assert.IsType(Of MenuOasis)(okno.MenuMain)
                        Dim poradie = 0
                        For Each polozka In Polozky
                            poradie += 1
                            Dim vysledok As String
                            Try
                                vysledok = SkusCiselnik(s, okno, polozka, poradie)
                            Catch ex As Exception
                                Dim vnutorna = ex
                                While TypeOf vnutorna Is Reflection.TargetInvocationException AndAlso vnutorna.InnerException IsNot Nothing
                                    vnutorna = vnutorna.InnerException
                                End While
                                vysledok = vnutorna.GetType.Name & ": " & vnutorna.Message
                                Console.WriteLine(ex.ToString())
                            End Try
                            vysledky(polozka) = vysledok
                            Console.WriteLine("CISELNIK " & polozka & ": " & vysledok)
                            For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) x IsNot okno AndAlso x.Visible AndAlso TypeOf x IsNot frmMDIEcoSunMain).ToList()
                                If TypeOf f Is _frmEditDetail Then DirectCast(f, _frmEditDetail).SkonciBezZmien = True
                                f.Close()
                            Next
                            Application.DoEvents()
                        Next
                        straz.Dispose()
                    End Sub)
            End Using
        End Using
        Dim chyby = vysledky.Where(Function(v) v.Value <> "OK").Select(Function(v) v.Key & ": " & v.Value).ToList()
        Assert.True(chyby.Count = 0, String.Join(Environment.NewLine, chyby))
    End Sub

    ''' <summary>
    ''' The trade module with the agendas whose code lists the menu holds, and its rights catalogue given to the users
    ''' (as in FenrevelOknaTesty), the own company entered; the module's windows registered anew by the bridge.
    ''' </summary>
    Private Shared Sub ZapniAgendy(s As EcoSunStart)
        ' The own company, as the first set-up enters it (FakturaVystavenaTesty).
        Using uow As New UnitOfWorkEcoSun(s.AppData)
            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
            uow.CommitChanges()
            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
        End Using
        ' A vehicle, which a delivery run is given.
        Using uow As New UnitOfWorkEcoSun(s.AppData)
            Dim auto As New tMotoroveVozidlo(uow)
            uow.CommitChanges()
        End Using
        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
        With s.AppData.Nastavenia.Global
            .FenrevelModulySklad = True
            .FenrevelModulyFaktury = True
            .FenrevelModulyRozvozy = True
            .FenrevelModulyWebObchod = True
            .FenrevelModulyDanSladeneNapoje = True
            .FenrevelModulyUctovanie = True
            .FenrevelModulyParametre = True
            .Zakazky = True
        End With
        OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
        Using uow As New UnitOfWorkSun(s.AppData)
            For Each u As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                Opravnenie.InicializujOpravneniaSolo(u, uow)
            Next
            uow.CommitChanges()
        End Using
        s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
        For Each k In bMDIMain.Okna.Where(Function(o) o.Value.NavBar = "FENREVEL" OrElse o.Value.NavBar = "SHOP").Select(Function(o) o.Key).ToList()
            bMDIMain.Okna.Remove(k)
        Next
        MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
    End Sub

    ''' <summary>Opens the code list of the menu item, adds a record through Nový and looks for it; "OK" or what failed.</summary>
    Private Shared Function SkusCiselnik(s As EcoSunStart, okno As frmMDIEcoSunMain, polozka As String, poradie As Integer) As String
        If Not bMDIMain.Okna.ContainsKey(polozka) Then Return "not registered by the bridge"
        Dim typOkna = bMDIMain.Okna(polozka).FormType
        okno.MenuMain.BarManager.Items.First(Function(i) i.Name = polozka).PerformClick()
        Dim grid As Form = Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType Is typOkna), 20)
        If grid Is Nothing Then Return typOkna.Name & " did not open"
        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGrid)().OrderBy(Function(p) If(p.ParentPanel Is Nothing, 0, 1)).FirstOrDefault()
        If panel Is Nothing Then Return typOkna.Name & " has no list panel"
        ' A list the program keeps read-only (no Nový) is only opened.
        If panel.NovyDisabled OrElse panel.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then Return "OK"
        Dim predtym = Application.OpenForms.OfType(Of _frmEditDetail)().ToList()
        Dim edit As _frmEditDetail = Nothing
        Dim zaznam As XPObjectObneDor = Nothing
        Dim vyplnene As New List(Of String)
        Dim pravidla As New List(Of String)
        Dim sledovac As New Timer With {.Interval = 150}
        AddHandler sledovac.Tick,
            Sub()
                If edit IsNot Nothing Then Return
                Dim f = Application.OpenForms.OfType(Of _frmEditDetail)().FirstOrDefault(Function(x) x.Visible AndAlso Not predtym.Contains(x))
                If f Is Nothing Then Return
                edit = f
                sledovac.Stop()
                zaznam = f.EditObject
                Try
                    Vypln(f, poradie, vyplnene, If(DalsieHodnoty.ContainsKey(polozka), DalsieHodnoty(polozka), {}))
                    f.BarButtonItemUlozZavri.PerformClick()
                Catch ex As Exception
                    pravidla.Add(ex.ToString())
                End Try
            End Sub
        Using ZachytPravidla(pravidla)
            Using sledovac
                sledovac.Start()
                panel.BarButtonItemNovy.PerformClick()
                Cakaj(Function() If(edit IsNot Nothing AndAlso Not edit.Visible, "zatvorene", Nothing), 20)
            End Using
        End Using
        If edit Is Nothing Then Return typOkna.Name & ": Nový opened no edit form"
        Dim popis = edit.GetType.Name & " [" & String.Join(",", vyplnene) & "]"
        If edit.Visible Then Return popis & " stayed open: " & String.Join("; ", pravidla)
        If zaznam Is Nothing Then Return popis & " had no record"
        Dim kluc = zaznam.Session.GetKeyValue(zaznam)
        Using uow As Session = DirectCast(Activator.CreateInstance(zaznam.Session.GetType(), s.AppData), Session)
            If uow.GetObjectByKey(zaznam.GetType(), kluc, True) Is Nothing Then Return popis & ": " & zaznam.GetType.Name & " " & kluc.ToString() & " is not in the database"
        End Using
        panel.RefreshGrid()
        Application.DoEvents()
        Dim vZozname = Enumerable.Range(0, panel.GridView.RowCount).Any(
            Function(i)
                Dim r = panel.GridView.GetRow(i)
                If r Is Nothing Then Return False
                Dim p = TypeDescriptor.GetProperties(r).Find("Oid", True)
                Return p IsNot Nothing AndAlso Object.Equals(p.GetValue(r)?.ToString(), kluc.ToString())
            End Function)
        If Not vZozname Then Return popis & ": the new record is not in the list (" & panel.GridView.RowCount & " rows)"
        Return "OK"
    End Function

    ''' <summary>
    ''' Types a code/name into each empty text editor of the edit form bound to a key/name property of the record (as
    ''' long as the property's column allows), and leaves it.
    ''' </summary>
    Private Shared Sub Vypln(f As _frmEditDetail, poradie As Integer, vyplnene As List(Of String), dalsie As Object())
        For Each editor In CrmOknaTesty.Vsetky(f).OfType(Of DevExpress.XtraEditors.TextEdit)()
            Dim b = editor.DataBindings.Cast(Of Binding)().FirstOrDefault()
            If b Is Nothing Then Continue For
            Dim meno = b.BindingMemberInfo.BindingField.TrimEnd("!"c)
            Dim i = Array.IndexOf(dalsie, meno)
            If i >= 0 AndAlso i Mod 2 = 0 Then
                Dim zadane = dalsie(i + 1)
                If TypeOf zadane Is Type Then zadane = New XPCollection(f.EditObject.Session, DirectCast(zadane, Type)).Cast(Of Object)().First()
                ' The editor's bound property (the template lookup binds its file name, EditValueString).
                CallByName(editor, b.PropertyName, CallType.Let, zadane)
                b.WriteValue()
                editor.DoValidate()
                vyplnene.Add(meno)
                Continue For
            End If
            If TypeOf editor Is DevExpress.XtraEditors.LookUpEditBase Then Continue For
            If Not KlucoveVlastnosti.Any(Function(k) meno.StartsWith(k)) Then Continue For
            Dim vlastnost = f.EditObject?.GetType().GetProperty(meno)
            If vlastnost Is Nothing OrElse vlastnost.PropertyType IsNot GetType(String) Then Continue For
            If editor.EditValue IsNot Nothing AndAlso Not IsDBNull(editor.EditValue) AndAlso CStr(editor.EditValue) <> "" Then Continue For
            Dim velkost = vlastnost.GetCustomAttributes(GetType(DevExpress.Xpo.SizeAttribute), True).Cast(Of DevExpress.Xpo.SizeAttribute)().FirstOrDefault()?.Size
            Dim hodnota = If(meno.StartsWith("Nazov") OrElse meno.StartsWith("Popis") OrElse meno.StartsWith("Meno"), "Test " & poradie, "T" & poradie.ToString("00"))
            If velkost IsNot Nothing AndAlso velkost > 0 AndAlso hodnota.Length > velkost Then hodnota = hodnota.Substring(hodnota.Length - velkost.Value)
            editor.EditValue = hodnota
            b.WriteValue()
            editor.DoValidate()
            vyplnene.Add(meno)
        Next
    End Sub

    ''' <summary>
    ''' A modal window that stays up over 10 seconds (an edit form its save left open, a question) is written out and
    ''' closed, as the user gives up on it, so one code list's fault does not hold up the others.
    ''' </summary>
    Private Shared Function Strazca(okno As Form) As Timer
        Dim videne As New Dictionary(Of Form, Date)
        Dim straz As New Timer With {.Interval = 1000}
        AddHandler straz.Tick,
            Sub()
                For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) x IsNot okno AndAlso x.Visible AndAlso x.Modal).ToList()
                    If Not videne.ContainsKey(f) Then videne(f) = Date.Now
                    If Date.Now - videne(f) < TimeSpan.FromSeconds(10) Then Continue For
                    Console.WriteLine("CISELNIK modal window closed: " & f.GetType.Name & " " & f.Text)
                    If TypeOf f Is _frmEditDetail Then DirectCast(f, _frmEditDetail).SkonciBezZmien = True
                    f.Close()
                Next
            End Sub
        straz.Start()
        Return straz
    End Function

    ''' <summary>Lets the window's messages run until podmienka gives something (up to sekundy seconds).</summary>
    Private Shared Function Cakaj(Of T As Class)(podmienka As Func(Of T), sekundy As Integer) As T
        Dim koniec = Date.Now.AddSeconds(sekundy)
        Do
            Dim v = podmienka()
            If v IsNot Nothing Then Return v
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop While Date.Now < koniec
        Return Nothing
    End Function
End Class
