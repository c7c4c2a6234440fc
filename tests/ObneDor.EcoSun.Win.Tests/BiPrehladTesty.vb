Option Strict Off

''' <summary>014's BI overviews (issue 21): defined, refreshed and exported in the running main window.</summary>
Public Class BiPrehladTesty

    ''' <summary>
    ''' With the BI module on, the module item "BI" switches to MenuBI; its item "BI prehľady" opens GridBiPrehlady. Nový
    ''' opens NovyBiPrehlad: the user picks the overview's type and confirms; EditBiPrehlad opens, the user names the
    ''' overview, ticks "Editovať SQL", writes its SQL over the organisations and saves (Uložiť). From the form's BI bar
    ''' the overview's raw data (RawDataGridEditor) show the organisations, and its Excel export (FormExcel) writes an
    ''' .xlsx whose sheet holds the SQL's columns and rows; Uložiť a zavrieť. The overview is saved with its SQL, and the
    ''' list opened again (the trade module on, whose overviews EcoSun1 belongs to) lists it beside an own overview (of no
    ''' module) saved before.
    ''' </summary>
    <Fact>
    Public Sub BiPrehlad_NovySoSQL_ObnovenyAExportovanyDoXlsx()
        Using s As New EcoSunStart()
            Dim otvorene As New List(Of String)
            Dim pravidla As New List(Of String)
            Dim rawData As New List(Of String)
            Dim vZozname As New List(Of String)
            Dim xlsx As String = Nothing
            Dim tabulka = s.AppData.DictionarySun.GetClassInfo(GetType(tOrganizacia)).TableName
            Dim sql = "SELECT Nazov, ICO FROM " & tabulka & " WHERE ICO IN ('31333532', '35742364') ORDER BY Nazov"
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim a As New tOrganizacia(uow) With {.Nazov = "Agrofarma Hron s.r.o.", .ICO = "31333532"}
                            Dim b As New tOrganizacia(uow) With {.Nazov = "Betón Zvolen a.s.", .ICO = "35742364"}
                            ' An own overview of the organisations saved earlier (no module: stored as All).
                            Dim vlastny As New tBiPrehlad(uow) With {.Popis = "Vlastný", .Typ = eBiPrehladTyp.User, .Tabulka = GetType(tOrganizacia).FullName}
                            uow.CommitChanges()
                        End Using
                        s.AppData.SpolocneAppData.Moduly.BI = True
                        ' The trade module is on: the overviews of its kind (EcoSun1 among them) are listed.
                        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                        okno.PripravOknaNaMenu()
                        If TypeOf okno.MenuMain IsNot MenuBI Then okno.BarManagerMdi.Items.First(Function(i) i.Name = "BarHLAVNE_BI").PerformClick()
                        Assert.IsType(Of MenuBI)(okno.MenuMain)
                        okno.MenuMain.BarManager.Items.First(Function(i) i.Name = "BarButtonItemBiPrehlady").PerformClick()
                        Dim grid As Form = Cakaj(Function() Application.OpenForms.OfType(Of GridBiPrehlady)().FirstOrDefault())
                        Assert.True(grid IsNot Nothing, "GridBiPrehlady did not open")
                        CmmsOknaTesty.Krok("zoznam")
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridBI", True).First(), uPanelGridBiPrehlad)
                        ' Nový: the type of the overview, then its definition.
                        Using novy = KedSaOtvori(Of NovyBiPrehlad)(
                            Sub(f)
                                otvorene.Add(f.GetType.Name)
                                CrmOknaTesty.Zadaj(f, "BImageComboBoxEditTypBIp", eBiPrehladTyp.EcoSun1)
                                Prvok(Of Button)(f, "BSimpleButtonClose").PerformClick()
                            End Sub),
                            edit = KedSaOtvori(Of EditBiPrehlad)(
                            Sub(f)
                                otvorene.Add(f.GetType.Name)
                                CrmOknaTesty.Zadaj(f, "BTextEditNazov", "Odberatelia")
                                CrmOknaTesty.Zadaj(f, "BCheckEditEditSQL", True)
                                ' The form switches to its SQL after the tick (BeginInvoke): the SQL field becomes writable. The
                                ' user clicks the SQL tab and writes the overview's SQL there.
                                Dim pole = Prvok(Of DevExpress.XtraEditors.MemoEdit)(f, "BMemoEditSQL")
                                Cakaj(Function() If(pole.ReadOnly, Nothing, "zapisovatelne"))
                                CrmOknaTesty.Karta(f, "grpSQL")
                                CrmOknaTesty.Zadaj(f, "BMemoEditSQL", sql)
                                f.BarButtonItemUloz.PerformClick()
                                CmmsOknaTesty.Krok("ulozeny")
                                ' Its data: the raw data window of its SQL.
                                Using KedSaOtvori(Of RawDataGridEditor)(
                                    Sub(r)
                                        Dim v = DirectCast(Prvok(Of DevExpress.XtraGrid.GridControl)(r, "GridControl1").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                        For i = 0 To v.RowCount - 1
                                            rawData.Add(CStr(v.GetRowCellValue(i, "Nazov")) & "|" & CStr(v.GetRowCellValue(i, "ICO")))
                                        Next
                                        r.Close()
                                    End Sub)
                                    Klik(f.BarManager, "BarButtonItemBiRawData")
                                End Using
                                CmmsOknaTesty.Krok("data")
                                ' The export to Excel.
                                Klik(f.BarManager, "BarButtonItemExcelDx")
                                Dim excel As FormExcel = Cakaj(Function() Application.OpenForms.OfType(Of FormExcel)().FirstOrDefault(Function(x) x.Visible))
                                If excel IsNot Nothing Then
                                    xlsx = excel.SuborXls
                                    excel.Close()
                                End If
                                CmmsOknaTesty.Krok("export")
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            Cakaj(Function() If(otvorene.Contains("EditBiPrehlad") AndAlso Not Application.OpenForms.OfType(Of EditBiPrehlad)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        ' The list opened again lists the saved overview.
                        grid.Close()
                        Cakaj(Function() If(Application.OpenForms.OfType(Of GridBiPrehlady)().Any(), Nothing, "zatvoreny"))
                        okno.MenuMain.BarManager.Items.First(Function(i) i.Name = "BarButtonItemBiPrehlady").PerformClick()
                        Dim znovu As Form = Cakaj(Function() Application.OpenForms.OfType(Of GridBiPrehlady)().FirstOrDefault())
                        Assert.True(znovu IsNot Nothing, "GridBiPrehlady did not open again")
                        Dim zoznam = DirectCast(znovu.Controls.Find("UPanelGridBI", True).First(), uPanelGridBiPrehlad).GridView
                        Cakaj(Function() If(zoznam.RowCount > 0, "naplneny", Nothing))
                        For i = 0 To zoznam.RowCount - 1
                            vZozname.Add(CStr(zoznam.GetRowCellValue(i, "Popis")))
                        Next
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Assert.Equal({"NovyBiPrehlad", "EditBiPrehlad"}, otvorene)
            Assert.Equal({"Odberatelia", "Vlastný"}, vZozname.OrderBy(Function(x) x).ToArray())
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim prehlad = New XPCollection(Of tBiPrehlad)(uow).Cast(Of tBiPrehlad)().Single(Function(x) x.Popis = "Odberatelia")
                Assert.Equal(eBiPrehladTyp.EcoSun1, prehlad.Typ)
                Assert.True(prehlad.EditSQL)
                Assert.Equal(sql, prehlad.SQLvyraz)
            End Using
            Assert.Equal({"Agrofarma Hron s.r.o.|31333532", "Betón Zvolen a.s.|35742364"}, rawData)
            Assert.True(xlsx IsNot Nothing AndAlso File.Exists(xlsx), "no .xlsx was written")
            Using zosit As New ClosedXML.Excel.XLWorkbook(xlsx)
                Dim harok = zosit.Worksheets.Single()
                Dim riadky = Enumerable.Range(1, 3).Select(Function(r) harok.Cell(r, 1).GetString() & "|" & harok.Cell(r, 2).GetString()).ToArray()
                Assert.Equal({"Nazov|ICO", "Agrofarma Hron s.r.o.|31333532", "Betón Zvolen a.s.|35742364"}, riadky)
            End Using
        End Using
    End Sub

    ''' <summary>Clicks the bar item of that name, as the user clicks it in its bar.</summary>
    Private Shared Sub Klik(bar As DevExpress.XtraBars.BarManager, polozka As String)
        bar.Items.First(Function(i) i.Name = polozka).PerformClick()
    End Sub

    ''' <summary>Lets the window's messages run until podmienka gives something (up to a minute).</summary>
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
End Class
