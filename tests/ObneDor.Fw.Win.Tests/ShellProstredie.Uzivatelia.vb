''' <summary>Test helpers for users, groups and rights: the System menu's windows as the program registers them.</summary>
Partial Public NotInheritable Class ShellProstredie

    Private Shared ReadOnly systemoveOkna As String() = {"BarSYSTEMSystemUzivatelia", "BarSYSTEMSystemSkupiny", "BarButtonItemWebID"}

    ''' <summary>Registers the System menu's users, groups and external access windows in bMDIMain.Okna as the program's main window does on its start.</summary>
    Public Sub RegistrujSystemoveOkna()
        OdregistrujSystemoveOkna()
        bMDIMain.Okna.Add("BarSYSTEMSystemUzivatelia", New bMDIMain.Okno(GetType(GridUzivatel), "Používatelia", Nothing, "-", Nothing, Nothing, Nothing))
        bMDIMain.Okna.Add("BarSYSTEMSystemSkupiny", New bMDIMain.Okno(GetType(GridUzivatelSkupina), "Skupiny používateľov", Nothing, "-", Nothing, Nothing, Nothing))
        bMDIMain.Okna.Add("BarButtonItemWebID", New bMDIMain.Okno(GetType(GridExternyPristup), "Externé prístupy", Nothing, "-", Nothing, Nothing, Nothing))
    End Sub

    Public Sub OdregistrujSystemoveOkna()
        For Each k In systemoveOkna
            If bMDIMain.Okna.ContainsKey(k) Then bMDIMain.Okna.Remove(k)
        Next
    End Sub

    ''' <summary>An item of the main window's System menu by its designer name.</summary>
    Public Function PolozkaSystemu(okno As bMDIMain, meno As String) As DevExpress.XtraBars.BarItem
        Return okno.BarManagerMdi.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = meno)
    End Function

    ''' <summary>The form of type T that the main window shows in one of its tabs (its control realized).</summary>
    Public Function OtvoreneOkno(Of T As Form)(okno As bMDIMain) As T
        For i = 1 To 20
            Application.DoEvents()
            For Each d In okno.TabbedViewMain.Documents
                If TypeOf d.Form Is T Then Return DirectCast(d.Form, T)
                If TypeOf d.Control Is T Then Return DirectCast(d.Control, T)
            Next
            Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault()
            If f IsNot Nothing Then Return f
            Threading.Thread.Sleep(50)
        Next
        Return Nothing
    End Function
End Class

Partial Public NotInheritable Class ShellProstredie
    ''' <summary>
    ''' The data initialisation a product runs on the logged-in environment: the framework's persistent classes
    ''' registered in the data dictionary (as a product's dictionary holds them), a requested conversion (schema,
    ''' code lists, the rights catalogue), then the users' and groups' rights as a product's conversion fills them
    ''' after its data (its NaplnenieDatPoPoradi ends with PoNaplnenieDatPoPoradi; the framework's own does not),
    ''' and the logged-in user's rights read again.
    ''' </summary>
    Public Sub NaplnOpravnenia()
        For Each t In GetType(tUzivatel).Assembly.GetTypes()
            If t.IsClass AndAlso Not t.IsAbstract AndAlso Not t.IsGenericTypeDefinition AndAlso GetType(DevExpress.Xpo.PersistentBase).IsAssignableFrom(t) _
               AndAlso Not t.IsDefined(GetType(NonPersistentAttribute), False) Then
                AppData.DictionarySun.GetClassInfo(t)
            End If
        Next
        AppData.SpolocneAppData.VyziadanaKonverzia = eKonverzne.Konverzia
        AppWin.InicializujData(EcoSpustit.Startovacieparametre, False)
        AppData.SpolocneAppData.VyziadanaKonverzia = eKonverzne.Ziadna
        Dim k As New Konverzie(AppData, EcoSpustit.LenNaplnanieOpravneni)
        k.PoNaplnenieDatPoPoradi(True)
        AppData.NacitajOpravnenieAktualnehoUzivatela(True)
    End Sub
End Class

Partial Public NotInheritable Class ShellProstredie
    ''' <summary>Opens a System menu window the way the program does (its bar item) and returns its form once shown.</summary>
    Public Function OtvorZMenu(Of T As Form)(okno As bMDIMain, polozka As String) As T
        ' A wait window an earlier start in this process left behind was closed with its application: a new one is made.
        Dim cakaj = GetType(Info).GetField("_OknoCakaj", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        If TryCast(cakaj.GetValue(Nothing), Form)?.IsDisposed Then cakaj.SetValue(Nothing, Nothing)
        PolozkaSystemu(okno, polozka).PerformClick()
        Dim f = OtvoreneOkno(Of T)(okno)
        Assert.NotNull(f)
        Return f
    End Function

    ''' <summary>Runs akcia (a click that opens a form of type T, modal or not), answers the form with odpoved, and
    ''' pumps messages until the answer has run.</summary>
    Public Sub ObsluzFormu(Of T As Form)(akcia As Action, odpoved As Action(Of T))
        Dim hotovo As Boolean = False
        Dim chyba As Exception = Nothing
        Using KedSaOtvori(Of T)(Sub(f)
                                    Try
                                        odpoved(f)
                                    Catch ex As Exception
                                        chyba = ex
                                    End Try
                                    hotovo = True
                                End Sub)
            akcia()
            For i = 1 To 100
                If hotovo Then Exit For
                Application.DoEvents()
                Threading.Thread.Sleep(30)
            Next
        End Using
        If chyba IsNot Nothing Then Throw New Exception("Answering " & GetType(T).Name & " failed", chyba)
        Assert.True(hotovo, GetType(T).Name & " was not shown")
    End Sub

    ''' <summary>A bar item of a grid panel by its designer name.</summary>
    Public Function TlacidloPanela(panel As uPanelGrid, meno As String) As DevExpress.XtraBars.BarItem
        Return panel.BarManagerGrid.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(b) b.Name = meno)
    End Function
End Class

Partial Public NotInheritable Class ShellProstredie
    ''' <summary>A group of ordinary users with the rights catalogue at its defaults, and a user in it.</summary>
    Public Function VytvorSkupinuSPouzivatelom(skupina As String, pouzivatel As String, Optional heslo As String = Nothing) As tUzivatel
        Using uow As New UnitOfWorkSun(AppData)
            Dim s As New tUzivatelSkupina(uow) With {.LoginMeno = skupina, .Meno = skupina, .TypUzivatel = eTypUzivatel.UzivatelSkupinaUroven0}
            Opravnenie.InicializujOpravneniaSolo(s, uow)
            Dim u As New tUzivatel(uow) With {.LoginMeno = pouzivatel, .Skupina = s, .Heslo = heslo}
            uow.CommitChanges()
        End Using
        Return New UnitOfWorkSun(AppData).FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", pouzivatel))
    End Function

    ''' <summary>Focuses the row of a grid panel whose object passes the test.</summary>
    Public Sub ZamerajRiadok(panel As uPanelGrid, test As Func(Of Object, Boolean))
        Dim view = panel.GridView
        For i = 0 To view.RowCount - 1
            If test(view.GetRow(i)) Then
                view.FocusedRowHandle = i
                view.SelectRow(i) ' as a click on the row: selected also when it was focused already
                ' The child panels follow the row once the panel's refresh timer has ticked.
                Dim koniec = Date.Now.AddMilliseconds(700)
                While Date.Now < koniec
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                End While
                Return
            End If
        Next
        Assert.Fail("no such row in " & panel.Name)
    End Sub

    ''' <summary>The right (its type's Id) as the user reads it afresh.</summary>
    Public Function PristupPouzivatela(loginMeno As String, idOpravnenia As String) As ePristup
        Using uow As New UnitOfWorkSun(AppData)
            Return uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", loginMeno)).Pristup(idOpravnenia)
        End Using
    End Function
End Class
