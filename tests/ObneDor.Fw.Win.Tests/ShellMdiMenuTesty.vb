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
End Class
