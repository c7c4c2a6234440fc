''' <summary>The MDI window's System menu (issue 4, item 2: bMDIMain) as the program's menu invokes it.</summary>
Public Class ShellMdiMenuTesty

    ''' <summary>
    ''' Vzhľad: the skin drop-down offers the registered skins and the one chosen becomes the application's
    ''' skin; Koniec ends the application: the main window closes, the user is logged out (the log-in's
    ''' lock released) and the chosen skin is kept with the user (who keeps his own skin).
    ''' </summary>
    <Fact>
    Public Sub Vzhlad_ZvolenySkinSaPouzijeAKoniecHoUlozi()
        Dim povodny = DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName
        Try
            Using p As New ShellProstredie()
                Dim zvoleny As String = Nothing
                Dim uzivatelOid As Guid
                Dim hlavne As bMDIMain = Nothing
                p.Spusti(Sub(okno)
                             hlavne = okno
                             Dim uzivatel = p.AppData.AktualnyUzivatel
                             uzivatelOid = uzivatel.Oid
                             uzivatel.VlastnySkin = True
                             uzivatel.Uow.CommitChanges()
                             Using uow As New UnitOfWorkSun(p.AppData)
                                 Assert.NotEmpty(New XPCollection(Of tZamok)(uow, CriteriaOperator.Parse("ObjektOid = ?", uzivatelOid)))
                             End Using

                             Dim tlacidlo = okno.BarSYSTEMSystemVzhlad.ItemLinks.Cast(Of DevExpress.XtraBars.BarItemLink)().Select(Function(l) l.Item).OfType(Of DevExpress.XtraBars.SkinDropDownButtonItem)().Single()
                             tlacidlo.PerformClick()
                             Dim galeria = DirectCast(tlacidlo.DropDownControl, DevExpress.XtraBars.PopupMenu)
                             Dim skin = galeria.ItemLinks.Cast(Of DevExpress.XtraBars.BarItemLink)().Select(Function(l) l.Item).First(Function(i) i.Caption <> povodny)
                             skin.PerformClick()
                             galeria.HidePopup()
                             zvoleny = skin.Caption
                             Assert.Equal(zvoleny, DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName)

                             okno.BarSYSTEMSystemKoniec.PerformClick()
                         End Sub)
                Assert.True(hlavne.IsDisposed OrElse Not hlavne.Visible)
                Using uow As New UnitOfWorkSun(p.AppData)
                    Assert.Equal(zvoleny, uow.GetObjectByKey(Of tUzivatel)(uzivatelOid).Skin)
                    Assert.Empty(New XPCollection(Of tZamok)(uow, CriteriaOperator.Parse("ObjektOid = ?", uzivatelOid)))
                End Using
            End Using
        Finally
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(povodny)
        End Try
    End Sub

    ''' <summary>Okná: the System bar's windows list names the windows open in the main window and choosing one activates it.</summary>
    <Fact>
    Public Sub Okna_ZoznamOtvorenychOkienAktivujeZvolene()
        Using p As New ShellProstredie()
            Dim texty As New List(Of String)
            Dim aktivne As Form = Nothing
            Dim prve As Form = Nothing
            p.Spusti(Sub(okno)
                         Dim okna = {"Zámky", "Prehľad"}.Select(Function(t) New bXtraForm(p.AppWin) With {.Text = t, .MdiParent = okno}).ToList()
                         okna.ForEach(Sub(f) f.Show())
                         prve = okna(0)
                         okna(1).Activate()
                         Dim polozka = ZobrazenePolozky(okno).OfType(Of ToolStripDropDownItem)().First(Function(t) t.Tag Is okno.BarSYSTEMOkna)
                         polozka.ShowDropDown()
                         texty.AddRange(polozka.DropDownItems.Cast(Of ToolStripItem)().Select(Function(t) t.Text))
                         polozka.DropDownItems(0).PerformClick()
                         polozka.HideDropDown()
                         aktivne = okno.ActiveMdiChild
                         okna.ForEach(Sub(f) f.Close())
                     End Sub)
            Assert.Equal("1 Zámky|2 Prehľad", String.Join("|", texty))
            Assert.Same(prve, aktivne)
        End Using
    End Sub

    ''' <summary>The menu and bar items a form shows (its tool strips and their drop-downs).</summary>
    Private Shared Function ZobrazenePolozky(c As Control) As IEnumerable(Of ToolStripItem)
        Dim polozky As New List(Of ToolStripItem)
        Dim pridaj As Action(Of ToolStripItemCollection) = Nothing
        pridaj = Sub(kolekcia)
                     For Each t As ToolStripItem In kolekcia
                         polozky.Add(t)
                         If TypeOf t Is ToolStripDropDownItem Then pridaj(DirectCast(t, ToolStripDropDownItem).DropDownItems)
                     Next
                 End Sub
        For Each pas In VsetkyPrvky(c).OfType(Of ToolStrip)()
            pridaj(pas.Items)
        Next
        Return polozky
    End Function

    Private Shared Function VsetkyPrvky(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(VsetkyPrvky(x)))
    End Function
End Class
