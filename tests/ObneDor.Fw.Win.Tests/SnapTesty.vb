''' <summary>
''' The print choice of snap reports SnapUni (issue 5, analytics and documents), as a module's list opens it from its
''' print button (EditDetailParametre over a fresh SQL analysis, the list's grid panel): the grid's own overview
''' chosen opens the snap preview of that grid.
''' </summary>
Public Class SnapTesty

    ''' <summary>
    ''' The check runs inside the handler for the list window's opening, because SnapUni needs that
    ''' window's live grid panel; its outcome leaves the handler only through nahlad and chyba.
    ''' </summary>
    <Fact>
    Public Sub SnapUni_PrehladGriduOtvoriNahlad()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         Dim uow As New UnitOfWorkSun(p.AppData)
                         ' One stored region gives the list's grid a row.
                         Dim k As New tKraj(uow) With {.Kraj = "Nitriansky", .KrajKod = "NR"}
                         uow.CommitChanges()
                         Dim nahlad As String = Nothing
                         ' An exception inside the handler is kept here and rethrown, wrapped,
                         ' once the list has been shown.
                         Dim chyba As Exception = Nothing
                         Using KedSaOtvori(Of frmVyberZGridu)(
                             Sub(f)
                                 Try
                                     Dim grid = Prvok(Of uPanelGrid)(f, "UPanelGridVyber")
                                     Dim param As New EditDetailParametre()
                                     param.EditObject = New tAnalyzaSql(New UnitOfWorkSun(p.AppData))
                                     param.Commit = False
                                     param.EditMod = EditMod.Novy
                                     param.AplikaciaWin = p.AppWin
                                     param.PanelGrid = grid
                                     Using s As New SnapUni(param)
                                         ' Keys use underscores; the list box shows them with
                                         ' spaces, in the dictionary's order.
                                         s.CommonPrintReports = New Dictionary(Of String, ObjektTlace) From {
                                             {"Opis_prehľadu", New ObjektTlace("OpisGrid", True, True)},
                                             {"Tlačová_zostava", New ObjektTlace("rpt_Grid", True, True)},
                                             {"Karta_záznamu", New ObjektTlace("rpt_Zaznam", True, True)}}
                                         ' No module-specific reports and no edit panel are given;
                                         ' only the three common entries fill the list box.
                                         s.PrintReports = New Dictionary(Of String, ObjektTlace)
                                         s.editpanel = Nothing
                                         s.BarHlavny.Visible = False
                                         For Each kv In s.CommonPrintReports
                                             s.ListBoxField.Items.Add(kv.Key.Replace("_", " "))
                                         Next
                                         s.Show()
                                         ' Index 1 is "Tlačová zostava", whose entry names
                                         ' rpt_Grid.
                                         s.ListBoxField.SelectedIndex = 1
                                         Prvok(Of Button)(s, "BSimpleButtonOtvorit").PerformClick()
                                         ' The preview is looked up among the open forms; if none
                                         ' opened, nahlad stays Nothing and the final assertion
                                         ' fails.
                                         Dim n = Application.OpenForms.OfType(Of SnapPreview)().FirstOrDefault()
                                         If n IsNot Nothing Then
                                             nahlad = n.Text
                                             n.Close()
                                         End If
                                         s.Close()
                                     End Using
                                 Catch ex As Exception
                                     chyba = ex
                                 End Try
                                 ' The IsDisposed check keeps the close from running on a window
                                 ' already disposed.
                                 If Not f.IsDisposed Then f.Close()
                             End Sub)
                             ' This shows the tKraj grid in edit mode; the handler above runs when
                             ' its frmVyberZGridu opens.
                             AplikaciaWin.ZobrazGridZaTypTabuly(p.AppWin, GetType(tKraj), EditMod.Oprava)
                             Application.DoEvents()
                         End Using
                         If chyba IsNot Nothing Then Throw New Exception("check on the snap choice failed", chyba)
                         Assert.NotNull(nahlad)
                     End Sub)
        End Using
    End Sub
End Class
