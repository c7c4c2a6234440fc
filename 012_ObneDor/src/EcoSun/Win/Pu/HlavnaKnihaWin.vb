' Connects HlavnaKnihaData to the user interface. The constructor builds the data object from the
' same AplikaciaData. Generuj refuses to run until GlobalPu.UcetHV is set, and the
' ImportPriebehEvent handler turns the data object's callbacks into messages or progress updates.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu
''' <summary>
''' winový objekt pre generovanie hlavne knihy
''' </summary>
Public Class HlavnaKnihaWin
    Private WithEvents oHlavnaKnihaData As HlavnaKnihaData
    Private oAplikaciaData As AplikaciaData


    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
        oHlavnaKnihaData = New HlavnaKnihaData(oAplikaciaData)
    End Sub

    ''' <summary>
    ''' Default dates and the Priebezne flag are passed through unchanged. The settings cast
    ''' requires oAplikaciaData to be an AplikaciaDataEcosun.
    ''' </summary>
    Public Sub Generuj(Optional OdDatumu As Date = Nothing, Optional DoDatumu As Date = Nothing, Optional Priebezne As Boolean = False)
        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.UcetHV Is Nothing Then
            Info.Zakaz("Nemáte vyplnený účet hospodárskeho výsledku v nastaveniach PU")
            Return
        End If
        oHlavnaKnihaData.Generuj(OdDatumu, DoDatumu, Priebezne)
    End Sub

    Private Sub oHlavnaKnihaData_ImportPriebehEvent(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean) Handles oHlavnaKnihaData.ImportPriebehEvent

        ' -6 shows a warning and -5 a notice, each between SplashShownHiden(True) and
        ' SplashShownHiden(False). Any other value is passed to AktualizujProgress along with all
        ' the other arguments.
        Select Case infoValue
            Case -6
                AplikaciaWin.SplashShownHiden(True)
                Info.Vystraha(info1, info2, info3)
                AplikaciaWin.SplashShownHiden(False)
            Case -5
                AplikaciaWin.SplashShownHiden(True)
                Info.Oznam(info1, info2, info3)
                AplikaciaWin.SplashShownHiden(False)
            Case Else
                AplikaciaWin.AktualizujProgress(info1, info2, info3, infoValue, Cancel, Progress2)
        End Select

    End Sub
End Class
End Namespace
