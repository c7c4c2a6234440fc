' WebObchodBase: written from its callers (WebObchodDravaren, WebObchodQuatavia, WebObchodShoptet, WebObchodSpecialized,
' WebObchodTecDoc, WebObchodVFP, WebObchodSpracovanie); no copy of it exists in any part.
Imports System.IO

''' <summary>
''' Spoločný základ spracovania jedného webového obchodu (záznam tWebObchod): export kariet/stavov a import objednávok.
''' </summary>
Public MustInherit Class WebObchodBase

    Public Event Zaciatok(pCelkom As Integer)
    Public Event Priebeh(pText As String, pAktualny As Integer)
    Public Event Koniec()

    ''' <summary>Dáta aplikácie.</summary>
    Public ReadOnly Property ADE As AplikaciaDataEcosun

    ''' <summary>Záznam webového obchodu, ktorý sa spracúva.</summary>
    Public ReadOnly Property WebZaznam As tWebObchod

    ''' <summary>Vlastná pracovná jednotka spracovania (objekty z nej sa ukladajú spolu).</summary>
    Public ReadOnly Property Uow As UnitOfWorkEcoSun

    ''' <summary>Predpona každého riadku logu (kód obchodu).</summary>
    Public Property LogRiadokPrefix As String = String.Empty

    Public Sub New(pAplikaciaData As AplikaciaDataEcosun, pWebZaznam As tWebObchod)
        ADE = pAplikaciaData
        WebZaznam = pWebZaznam
        Uow = New UnitOfWorkEcoSun(pAplikaciaData)
    End Sub

    ''' <summary>Zápis riadku do logu webových obchodov (WebObchod.log v adresári logov).</summary>
    Public Sub LogZapis(pText As String)
        Try
            Dim subor As String = Path.Combine(ADE.Cesty.LogDir, "WebObchod.log")
            File.AppendAllText(subor, $"{Now:yyyy-MM-dd HH:mm:ss} {LogRiadokPrefix} {pText}{Environment.NewLine}")
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>The same log line without a shop instance (WebObchodShoptet's Shared state export after a document's
    ''' state changes writes through it); the line has no shop-code prefix. s14g021e</summary>
    Public Shared Sub LogZapis(pAde As AplikaciaDataEcosun, pText As String)
        Try
            Dim subor As String = Path.Combine(pAde.Cesty.LogDir, "WebObchod.log")
            File.AppendAllText(subor, $"{Now:yyyy-MM-dd HH:mm:ss} {pText}{Environment.NewLine}")
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Protected Sub VyvolajUdalostZaciatok(pCelkom As Integer)
        RaiseEvent Zaciatok(pCelkom)
    End Sub

    Protected Sub VyvolajUdalostPriebeh(pText As String, pAktualny As Integer)
        RaiseEvent Priebeh(pText, pAktualny)
    End Sub

    Protected Sub VyvolajUdalostKoniec()
        RaiseEvent Koniec()
    End Sub

    ''' <summary>Kontrola, či sa dá spustiť export; pri chybe vráti False a text v pChyba.</summary>
    Public Overridable Function ValidaciaExport(ByRef pChyba As String) As Boolean
        If WebZaznam Is Nothing Then
            pChyba = "Nie je zadaný webový obchod."
            Return False
        End If
        Return True
    End Function

    ''' <summary>Kontrola, či sa dá spustiť import; pri chybe vráti False a text v pChyba.</summary>
    Public Overridable Function ValidaciaImport(ByRef pChyba As String) As Boolean
        If WebZaznam Is Nothing Then
            pChyba = "Nie je zadaný webový obchod."
            Return False
        End If
        Return True
    End Function

    ''' <summary>Export do webového obchodu; základ overí, či sa dá spustiť.</summary>
    Public Overridable Function SpustitExport(ByRef pChyba As String) As Boolean
        Return ValidaciaExport(pChyba)
    End Function

    ''' <summary>Import z webového obchodu; základ overí, či sa dá spustiť.</summary>
    Public Overridable Function SpustitImport(ByRef pChyba As String) As Boolean
        Return ValidaciaImport(pChyba)
    End Function

    ''' <summary>
    ''' Presunie spracovaný súbor objednávok do podadresára komunikačného adresára obchodu: WEB_ZALOHA (spracovaný dobre)
    ''' alebo ZLE (ako WebObchodQuatavia); ak tam súbor s tým menom už je, pred príponu pridá čas. Vráti novú cestu.
    ''' </summary>
    Protected Overridable Function ImportObjednavkyPrelozSubor(pSubor As FileInfo, pBolOK As Boolean) As String
        Dim cesta As String = Path.Combine(If(WebZaznam.KomunikacnyAdresar, String.Empty), If(pBolOK, "WEB_ZALOHA", "ZLE"))
        Directory.CreateDirectory(cesta)
        Dim ret As New FileInfo(Path.Combine(cesta, pSubor.Name))
        If ret.Exists Then
            ret = New FileInfo(Path.Combine(cesta, $"{Path.GetFileNameWithoutExtension(pSubor.Name)}_{Now.ToString("dd.MM.yyyy_HH-mm-ss")}{pSubor.Extension}"))
        End If
        pSubor.MoveTo(ret.FullName)
        Return ret.FullName
    End Function

End Class
