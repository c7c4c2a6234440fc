Option Strict Off

Imports ObneDor.EcoSun.Win.Pu

''' <summary>The period locks (issue 21): a PU month locked in ZamkyObdobi.</summary>
Public Class ZamkyObdobiTesty

    ''' <summary>
    ''' The main window switches into the PU application of the test year. "Zamknutie mesiacov" in MenuPU (right
    ''' PU_ZamknutieObdobi, allowed to the administrators' group) opens ZamkyObdobi; March is checked and OK pressed:
    ''' the running year holds the lock "03".
    ''' </summary>
    <Fact>
    Public Sub MenuPU_ZamknutieMesiaca()
        Using s As New EcoSunStart()
            Dim otvorena As Boolean
            Dim rok As String = Nothing
            Dim zamky As String = Nothing
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = s.AppData.ROT.AppRok.Rok
                        okno.ZmenaObdobia($"{rok};1;{CInt(eAplikaciaTyp.Pu)}")
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarPUUctovneKnihyDavka") Then MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        Dim menu As New MenuPU(okno)
                        Using KedSaOtvori(Of ZamkyObdobi)(Sub(f)
                                                               otvorena = True
                                                               Dim mesiace = Prvok(Of DevExpress.XtraEditors.CheckedComboBoxEdit)(f, "BComboBoxEditObdobie")
                                                               mesiace.Properties.Items(2).CheckState = CheckState.Checked
                                                               mesiace.RefreshEditValueFromItems()
                                                               Prvok(Of Button)(f, "BSimpleButton1").PerformClick()
                                                           End Sub)
                            menu.BarManager.Items("BarButtonItemLockMesiace").PerformClick()
                        End Using
                        zamky = s.AppData.ROT.AppRok.MesiacePU
                    End Sub)
            End Using
            Assert.True(otvorena, "the period locks window did not open")
            Assert.Equal("03", zamky)
        End Using
    End Sub
End Class
