' Opens the settings window twice through the running application. The first pass reads the
' "Vyžadovať HS" box on the parPU page, ticks it and confirms with OK; the second reopens the
' window, reads the box and cancels. Values captured inside the handlers are asserted after the
' application closes, along with the database's PU settings record.
Option Strict Off

Imports DevExpress.Xpo

''' <summary>The settings window (issue 19, 014 frmParametre): a page changed, saved and read back.</summary>
Public Class NastaveniaTesty

    ''' <summary>
    ''' System -> Nastavenia aplikácie, the tree's "PU" page (parPU): the user ticks "Vyžadovať HS" and presses OK. The
    ''' settings window opened again shows the page's box ticked, and the database's PU settings hold it.
    ''' </summary>
    <Fact>
    Public Sub StranaPU_ZmenaUlozena_PoOtvoreniZnovaZobrazena()
        ' Filled inside the window handlers and checked after Spusti returns, so they are declared
        ' outside it.
        Dim povodne As Object = Nothing
        Dim poOtvoreni As Object = Nothing
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' The handler is registered before the menu click, so it runs on the
                        ' window that click opens; it focuses the tree node whose Tag.Index is 3,
                        ' then lets messages run before odpoved acts.
                        Dim otvor = Sub(odpoved As Action(Of frmParametre))
                                        Using KedSaOtvori(Of frmParametre)(
                                            Sub(f)
                                                Dim strom = Prvok(Of DevExpress.XtraTreeList.TreeList)(f, "TreeListSimpleParametreEcoSun")
                                                strom.SetFocusedNode(strom.FindNode(Function(n) n.Tag IsNot Nothing AndAlso n.Tag.Index = 3))
                                                Application.DoEvents()
                                                odpoved(f)
                                            End Sub)
                                            okno.BarManagerMdi.Items.First(Function(i) i.Name = "BarSYSTEMSystemNastavenieAplikacie").PerformClick()
                                        End Using
                                    End Sub
                        otvor(Sub(f)
                                  ' The page is found by type among all nested controls, and its
                                  ' box is looked up through the page's parent form.
                                  Dim strana = CrmOknaTesty.Vsetky(f).OfType(Of parPU)().First()
                                  povodne = Prvok(Of DevExpress.XtraEditors.BaseEdit)(strana.ParentForm, "BCheckEditVyzadovatHS").EditValue
                                  CrmOknaTesty.Zadaj(strana, "BCheckEditVyzadovatHS", True)
                                  Prvok(Of Button)(f, "cmdOK").PerformClick()
                              End Sub)
                        otvor(Sub(f)
                                  poOtvoreni = Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BCheckEditVyzadovatHS").EditValue
                                  Prvok(Of Button)(f, "cmdZrusit").PerformClick()
                              End Sub)
                    End Sub)
            End Using
            ' False here shows the stored True comes from this change.
            Assert.Equal(False, povodne)
            Assert.Equal(True, poOtvoreni)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' Single fails unless exactly one PU settings record exists.
                Assert.True(New XPCollection(Of tNastaveniaPuGlobal)(uow).Cast(Of tNastaveniaPuGlobal)().Single().VyzadovatHS)
            End Using
        End Using
    End Sub
End Class
