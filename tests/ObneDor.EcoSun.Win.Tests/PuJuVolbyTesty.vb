Option Strict Off

Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Win.Pu

''' <summary>
''' The numbered options of 012's bridges (issue 22) that the PU and JU menus call (MostikWinPuDll and MostikWinJuDll
''' VolajVolbu), each clicked once in its menu as the user does: the window the option opens comes up.
''' </summary>
Public Class PuJuVolbyTesty

    ''' <summary>
    ''' MenuPU: Import z VFP (1), Výstupy a tlače (2, the print tree), Uzatváracia dávka (13), Import z Excelu (14, caller
    ''' 10), Generovanie dávky majetku (15), Výpočet KK (16), Generovanie dávky pokladne (17) and banky (18), the three
    ''' other imports (19), and in the cash desk's and bank's closing exchange differences the posting settings button
    ''' (20 the cash desks, 21 the bank accounts).
    ''' </summary>
    <Fact>
    Public Sub MenuPU_VolbyMostika_OtvoriaOkna()
        Using s As New EcoSunStart()
            Dim otvorene As New List(Of String)
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarPUUctovneKnihyDavka") Then MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        Dim menu As New MenuPU(okno)
                        For Each v In {"BarButtonItemImpVfpPU ImportWinPU2", "BarPUVystupy TlacakForm", "BarButtonItemUzatvaraciaDavka GridUzatvaraciaDavka",
                                       "BarButtonItemXLS2Pu GridImportXLSNovy", "BarPUMajetokGenDavky FormGenerovanieUctDavkyMajetok",
                                       "BarPUDPHVypocetKK FormGenerDokladKK", "BarPUPokladnaGenDavky FormGenerovanieUctDavkyPu",
                                       "BarPUBankaGenDavky FormGenerovanieUctDavkyPu"}
                            otvorene.Add(Otvor(menu.BarManager.Items(v.Split(" "c)(0)), v.Split(" "c)(1)))
                        Next
                        ' The other imports need a file: in each, the file field's button opens the file dialog.
                        For Each v In {"BarButtonItemIneImportyPokladnaXml ImportIneXml_LorvezoPok", "BarButtonItemIneImportyDennikXML ImportIneXml_LorvezoDen",
                                       "BarButtonItemIneImportyDennikCSV ImportIneXstation_Den"}
                            otvorene.Add(Otvor(Sub() menu.BarManager.Items(v.Split(" "c)(0)).PerformClick(), v.Split(" "c)(1),
                                               Sub(f)
                                                   Dim subor = Prvok(Of DevExpress.XtraEditors.ButtonEdit)(f, "BButtonEditSubor")
                                                   subor.PerformClick(subor.Properties.Buttons(0))
                                               End Sub))
                        Next
                        ' The closing exchange differences' window, its posting settings button (options 20 and 21).
                        For Each v In {"BarButtonItemZKRpokladne GridPokladna", "BarButtonItemZKRbanky GridBanka"}
                            Dim typ = v.Split(" "c)(1)
                            Using KedSaOtvori(Of Global.ObneDor.SelneRix.Win.FormZavierkoveKrPU)(
                                Sub(f)
                                    otvorene.Add(Otvor(Sub() Prvok(Of Button)(f, "BSimpleButtonParUct").PerformClick(), typ))
                                    f.Close()
                                End Sub)
                                menu.BarManager.Items(v.Split(" "c)(0)).PerformClick()
                            End Using
                        Next
                    End Sub)
            End Using
            Assert.Equal({"ImportWinPU2", "TlacakForm", "GridUzatvaraciaDavka", "GridImportXLSNovy", "FormGenerovanieUctDavkyMajetok",
                          "FormGenerDokladKK", "FormGenerovanieUctDavkyPu", "FormGenerovanieUctDavkyPu", "ImportIneXml_LorvezoPok + súbor",
                          "ImportIneXml_LorvezoDen + súbor", "ImportIneXstation_Den + súbor", "GridPokladna", "GridBanka"}, otvorene)
        End Using
    End Sub

    ''' <summary>Clicks the menu item; the window of type typ that comes up is closed and named (or what went wrong).</summary>
    Friend Shared Function Otvor(polozka As BarItem, typ As String) As String
        Return Otvor(Sub() polozka.PerformClick(), typ)
    End Function

    ''' <summary>As above; dalej (when given) runs in the window first, and a file dialog it opens is named and cancelled.</summary>
    Friend Shared Function Otvor(klik As Action, typ As String, Optional dalej As Action(Of Form) = Nothing) As String
        Dim vysledok As String = Nothing
        Dim sledovac As New Timer With {.Interval = 200}
        AddHandler sledovac.Tick,
            Sub()
                Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = typ)
                If f Is Nothing Then Return
                sledovac.Stop()
                vysledok = typ
                Console.WriteLine("Okno: " & typ & " """ & f.Text & """")
                If dalej IsNot Nothing Then
                    Using dialog As New Timer With {.Interval = 200}
                        AddHandler dialog.Tick,
                            Sub()
                                Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = "DialogForm")
                                If d Is Nothing Then Return
                                dialog.Stop()
                                vysledok &= " + súbor"
                                Console.WriteLine("Dialóg: """ & d.Text & """")
                                d.Close()
                            End Sub
                        dialog.Start()
                        dalej(f)
                    End Using
                End If
                f.Close()
            End Sub
        sledovac.Start()
        Try
            klik()
            PuDennikTesty.Cakaj(Function() vysledok)
        Catch ex As Exception
            Dim x = If(TypeOf ex Is Reflection.TargetInvocationException, ex.InnerException, ex)
            Console.WriteLine(typ & ": " & x.ToString())
            vysledok = typ & ": " & x.GetType().Name & " " & x.Message
        Finally
            sledovac.Dispose()
        End Try
        Return If(vysledok, typ & ": no window")
    End Function
End Class
