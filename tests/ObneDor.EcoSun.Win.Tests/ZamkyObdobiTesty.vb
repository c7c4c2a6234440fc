Option Strict Off

Imports ObneDor.EcoSun.Win.Pu

''' <summary>The period locks (issue 21): a PU month locked in ZamkyObdobi.</summary>
Public Class ZamkyObdobiTesty

    ''' <summary>
    ''' The main window switches into the PU application of the test year. "Zamknutie mesiacov" in MenuPU (right
    ''' PU_ZamknutieObdobi, allowed to the administrators' group) opens ZamkyObdobi; March is checked and OK pressed:
    ''' the running year holds the lock "03". The same in the trade module (MenuOasis "Zamknutie období", right
    ''' FENREVEL_ZamknutieObdobi): the window's months are enabled and March becomes the year's FENREVEL lock.
    ''' </summary>
    <Fact>
    Public Sub MenuPU_ZamknutieMesiaca()
        Using s As New EcoSunStart()
            Dim otvorena As Boolean
            Dim rok As String = Nothing
            Dim zamky As String = Nothing
            Dim zamkyFenrevel As String = Nothing
            Dim povoleneFenrevel As Boolean
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = s.AppData.ROT.AppRok.Rok
                        okno.ZmenaObdobia($"{rok};1;{CInt(eAplikaciaTyp.Pu)}")
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarPUUctovneKnihyDavka") Then MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        Dim menu As New MenuPU(okno)
                        Dim marec = Sub(f As ZamkyObdobi)
                                        otvorena = True
                                        Dim mesiace = Prvok(Of DevExpress.XtraEditors.CheckedComboBoxEdit)(f, "BComboBoxEditObdobie")
                                        povoleneFenrevel = mesiace.Enabled
                                        mesiace.Properties.Items(2).CheckState = CheckState.Checked
                                        mesiace.RefreshEditValueFromItems()
                                        Prvok(Of Button)(f, "BSimpleButton1").PerformClick()
                                    End Sub
                        Using KedSaOtvori(Of ZamkyObdobi)(marec)
                            menu.BarManager.Items("BarButtonItemLockMesiace").PerformClick()
                        End Using
                        zamky = s.AppData.ROT.AppRok.MesiacePU
                        ' The trade module: its menu's "Zamknutie období" in the same year.
                        otvorena = False
                        okno.ZmenaObdobia($"{rok};1;{CInt(eAplikaciaTyp.Fenrevel)}")
                        Using KedSaOtvori(Of ZamkyObdobi)(marec)
                            Dim menuOasis As New MenuOasis(okno)
                            menuOasis.BarManager.Items("BarButtonItemLockMesiace").PerformClick()
                        End Using
                        zamkyFenrevel = s.AppData.ROT.AppRok.MesiaceFENREVEL
                    End Sub)
            End Using
            Assert.True(otvorena, "the period locks window did not open")
            Assert.Equal("03", zamky)
            Assert.True(povoleneFenrevel, "the trade module's months are disabled for the administrator")
            Assert.Equal("03", zamkyFenrevel)
        End Using
    End Sub
End Class
