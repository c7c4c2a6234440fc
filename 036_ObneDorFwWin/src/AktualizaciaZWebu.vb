' Checks the download server for a newer program version by reading version strings from three XML
' files, and shows the user the result. KontrolaAktualizacie calls NacitajWebVerziu, which fills
' the shared WebVerzia object with either a computed update state or the caught exception in
' Chyba. ZobrazFormAktualizacie only reads that state, so it must run after a load.
' KontrolaAktualizacieZobrazForm runs both steps in that order, with windows shown.
Imports System.Xml

Public Class AktualizaciaZWebu
    Implements IDisposable

    Public WebVerzia As Data.WebVerzia = New Data.WebVerzia
    Private oAplikaciaWin As AplikaciaWin

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        oAplikaciaWin = lAplikaciaWin
    End Sub

    Private Sub WebServiceZapis()
    End Sub


    Public Sub KontrolaAktualizacie(ZobrazOkno As Boolean)
        WebServiceZapis()
        NacitajWebVerziu()

        ' A load error is reported only when ZobrazOkno is true; otherwise it just stays in Chyba,
        ' and ZobrazFormAktualizacie then exits silently.
        If ZobrazOkno And Not WebVerzia.Chyba Is Nothing Then
            Info.Vystraha(New String() {My.Resources.Vyskytla_sa_chyba_pri_načítaní, WebVerzia.Chyba.Message})
        End If
    End Sub
    Public Sub ZobrazFormAktualizacie(ByVal ZobrazOkno As Boolean)
        ' When Melvavel is set, nothing is shown at all.
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.Melvavel Then
            Exit Sub
        End If
        If Not WebVerzia.Chyba Is Nothing Then
            Exit Sub
        End If
        Dim KontrolaPozadovana As Boolean = oAplikaciaWin.AplikaciaData.NastaveniaFw.Uzivatel.KontrolovatAktualizacie
        ' The update window opens when the web version is higher or when the user asked
        ' explicitly. It still requires customer verification: Item1 is the pass flag and Item2
        ' the reason shown on refusal.
        If WebVerzia.VyssiaVerziaAkoAktualna Or ZobrazOkno Then
            Dim ZakaznikOverenie = oAplikaciaWin.AplikaciaData.OverZakaznika()
            If Not ZakaznikOverenie.Item1 Then
                Info.Zakaz(New String() {"Nemáte prístup k aktualizáciám EcoSun.", ZakaznikOverenie.Item2})
            Else
                Dim oOkno As New Aktualizacia(WebVerzia, oAplikaciaWin)
                oOkno.Show()
            End If
        Else
            ' With no newer version, only an explicit request gets a message stating the version
            ' in use.
            If ZobrazOkno Then
                Info.Oznam(New String() {String.Format(My.Resources.Používaná_verzia_programu_0_1_, oAplikaciaWin.AplikaciaData.SpolocneAppData.NazovAplikacie, Data.AplikaciaData.Verzia.Projekt)})
            End If
        End If
    End Sub
    Public Sub KontrolaAktualizacieZobrazForm()
        KontrolaAktualizacie(True)
        ZobrazFormAktualizacie(True)
    End Sub


    Public Sub NacitajWebVerziu()
        Dim xmlRead = New XmlDocument
        Try
            ' Each file reloads the same XmlDocument and takes the first verzia node. If that node
            ' is missing, Item(0) returns Nothing and InnerText throws, which lands in the Catch.
            xmlRead.Load($"{oAplikaciaWin.AplikaciaData.SpolocneAppData.wwwDownload}/{oAplikaciaWin.AplikaciaData.SpolocneAppData.UpgradeXml}")
            Dim nodeList As XmlNodeList = xmlRead.SelectNodes("/VFPData/sw_download/verzia")
            Dim strVerziaUpgrade = nodeList.Item(0).InnerText.Trim()

            xmlRead.Load($"{oAplikaciaWin.AplikaciaData.SpolocneAppData.wwwDownload}/{oAplikaciaWin.AplikaciaData.SpolocneAppData.UpdateXml}")
            nodeList = xmlRead.SelectNodes("/VFPData/sw_download/verzia")
            Dim strVerzia = nodeList.Item(0).InnerText.Trim()

            xmlRead.Load($"{oAplikaciaWin.AplikaciaData.SpolocneAppData.wwwDownload}/{oAplikaciaWin.AplikaciaData.SpolocneAppData.UpgradeXmlBeta}")
            nodeList = xmlRead.SelectNodes("/VFPData/sw_download/verzia")
            Dim strVerziaUpgradeBeta = nodeList.Item(0).InnerText.Trim()

            Dim ePotrebnaVerzia As Data.AplikaciaData.ePotrebnaVerzia
            ' Development builds compare the beta upgrade against the release upgrade, and a
            ' VtomtoUpgrade result is promoted to VNajblizsomUpgrade.
            If Data.Konstanty.VyvojovaVerziaBase Then
                ePotrebnaVerzia = WebVerzia.NastavVyssiuVerziu(strVerziaUpgradeBeta, strVerziaUpgrade)
                ePotrebnaVerzia = If(ePotrebnaVerzia = Data.AplikaciaData.ePotrebnaVerzia.VtomtoUpgrade, Data.AplikaciaData.ePotrebnaVerzia.VNajblizsomUpgrade, ePotrebnaVerzia)
            Else
                ePotrebnaVerzia = WebVerzia.NastavVyssiuVerziu(strVerzia, strVerziaUpgrade)
            End If

            WebVerzia.NastavAktualizaciu(ePotrebnaVerzia)
        Catch ex As Exception
            ' NastavAktualizaciu is skipped on any load or parse failure.
            WebVerzia.Chyba = ex
        Finally
            xmlRead = Nothing
        End Try
    End Sub


#Region "lD"


    Private disposedValue As Boolean

    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The flag makes repeated Dispose calls do nothing after the first.
        If Not Me.disposedValue Then
            If disposing Then
                oAplikaciaWin = Nothing
                WebVerzia = Nothing
            End If

            Me.disposedValue = True
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' usporiadajte si tu svoj kód čistenia v metóde Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
