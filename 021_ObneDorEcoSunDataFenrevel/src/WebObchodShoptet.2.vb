' Handles the file and status side of Shoptet order processing. It moves a processed order file
' into a success or failure folder and builds auxiliary order lines tied to a non-stock card in
' store "99". It also exports an order's status as an XML file sent by FTP. The instance export
' entry only records an event saying the export runs on its own. The shared export method finds
' the Shoptet web shop record, writes and uploads the file, and records the outcome in an event
' that is opened with Wrapper_Start and closed with Wrapper_Koniec.
Imports System.IO
Imports System.Xml.Serialization
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Dbf.Import
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Fenrevel.wrMotorista

Partial Public Class WebObchodShoptet
    Inherits WebObchodBase

    Private Function SpracujDecimal(hodnota As Decimal) As Decimal
        Return hodnota
    End Function

    ''' <summary>
    ''' Converts the text with ToDecimal and passes it to the Decimal overload, which returns the
    ''' value unchanged.
    ''' </summary>
    Private Function SpracujDecimal(hodnota As String) As Decimal
        Return SpracujDecimal(hodnota.ToDecimal)
    End Function

    ''' <summary>
    ''' pBolOK selects the OK or the failed folder. If a file with that name already exists there, a
    ''' timestamp in dd.MM.yyyy_HH-mm-ss form goes before the extension, so "a.xml" becomes
    ''' "a_&lt;timestamp&gt;.xml". The method returns the path the file was moved to.
    ''' </summary>
    Private Function ImportObjednavkyPrelozSubor(pSubor As IO.FileInfo, pBolOK As Boolean) As String
        Dim ret As IO.FileInfo

        If pBolOK = True Then
            ret = New IO.FileInfo(IO.Path.Combine(Me.CestaShoptetObjednavky_spracovaneOk, pSubor.Name))
        Else
            ret = New IO.FileInfo(IO.Path.Combine(Me.CestaShoptetObjednavky_spracovaneZle, pSubor.Name))
        End If

        If ret.Exists Then
            Dim pNew As String = ret.FullName.ReplaceLast(ret.Extension, $"_{Now.ToString("dd.MM.yyyy_HH-mm-ss")}{ret.Extension}")
            ret = New IO.FileInfo(pNew)
        End If

        pSubor.MoveTo(ret.FullName)

        Return ret.FullName
    End Function

    ''' <summary>
    ''' Builds an issue line of quantity 1 for objed. It looks up the non-stock card by catalog
    ''' number in store "99". When no card is found, it creates a catalog entry with a zero VAT rate
    ''' and the "ks" unit, plus a new card, and logs the creation.
    ''' </summary>
    Private Function DajPomocnuPolozku(cislo As String, nazov As String, uow As UnitOfWorkEcoSun, objed As OrderDocument) As tPolOPF

        Dim ret As New tPolOPF(uow)
        Const sklCislo As String = "99"

        Dim fCislo As String = cislo
        Dim fKs = uow.FindObject(Of tKartaNeskladova)(CriteriaOperator.Parse($"Katalog.Cislo= ?  and  Sklad.Cislo= ?", fCislo, sklCislo))
        Dim fCis = fKs?.Katalog
        If fKs Is Nothing AndAlso fCis Is Nothing Then
            fCis = New tKatalog(uow)
            fCis.Cislo = fCislo
            fCis.Nazov = nazov
            fCis.DphSadzba = (From s In New XPQuery(Of VatRate)(uow) Where s.Percento = 0).FirstOrDefault
            fCis.MJ = (From j In New XPQuery(Of tMJ)(uow) Where j.Kod.ToLower.Equals("ks")).FirstOrDefault
        End If


        If fKs Is Nothing Then
            fKs = New tKartaNeskladova(uow)
            fKs.ServisnaSprava = "Zavedena eshop import"
            fKs.Katalog = fCis
            fKs.Sklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"Cislo = ?", sklCislo))
            LogZapis($"Nenájdená karta {fCislo}, sklad {fKs.Sklad.Cislo}")
        End If

        ret.Vydaj = 1
        ret.DokladOPF = objed
        ret.SkladKarta = fKs
        ret.Katalog = fCis
        ' FirstOrDefault leaves the VAT rate or VAT code "N01" as Nothing when no matching record
        ' exists.
        ret.DphSadzba = (From s In New XPQuery(Of VatRate)(uow) Where s.Percento = 0).FirstOrDefault
        ret.DphPlnenie = (From p In New XPQuery(Of tDphPlnenie)(uow) Where p.Kod = "N01").FirstOrDefault

        Return ret
    End Function

    ''' <summary>
    ''' Runs no export and always returns True. It only records an event with count 0, flagged as an
    ''' error when pChyba is not empty.
    ''' </summary>
    Private Function SpracujExportStavovObj(ByRef pChyba As String) As Boolean
        Dim ret As Boolean = True

        Dim udalost As tWebObchodUdalost = tWebObchodUdalost.Wrapper_Start(ADE, WebZaznam)
        tWebObchodUdalost.Wrapper_NastavVysledok_ExportStavovObj(udalost, 0, pChyba.IsNotEmpty, "Export nie je možné spustiť - beží automaticky pri zmene stavu obj.")
        tWebObchodUdalost.Wrapper_Koniec(udalost)

        Return ret
    End Function

    Public Shared Function SpracujExportStavuObjPoZmeneStavuNaDoklade(obj As OrderDocument) As Boolean
        ' ade is taken through TryCast and ?., so it is Nothing when obj is Nothing or not an
        ' EcoSunPersistentBase. The log lambda still uses it.
        Dim ade As AplikaciaDataEcoSun = TryCast(obj, EcoSunPersistentBase)?.AplikaciaDataEcoSun

        Dim chyba As String = String.Empty
        Dim vysledok As Boolean = True

        Dim zapisLog As TextHandler(Of String) = Sub(pRadka As String)
                                                     LogZapis(ade, pRadka)
                                                 End Sub

        If obj Is Nothing Then
            zapisLog("Export stavu obj. - chýba doklad")
            Return False
        End If

        ' Only orders whose source is the e-shop are exported. All others return False without
        ' creating an event.
        If obj.Zdroj <> eZdrojOBJD.Eshop Then
            zapisLog($"Export stavu obj. ({obj.CisloOBJ}) - neodosiela sa - nie je z eshopu ")
            Return False
        End If

        Using uow As New UnitOfWorkEcoSun(ade)

            ' Uses the first Shoptet record set up for order-status processing that has
            ' export-after-status-change enabled.
            Dim objWebObchod = New XPQuery(Of tWebObchod)(uow) _
                .Where(Function(w) w.Typ = eWebObchodTyp.Shoptet AndAlso w.TypSpracovania = eWebObchodTypSpracovania.StavyObjednavok AndAlso
                        w.StavyObjExportovatPoZmeneStavuObj) _
                .FirstOrDefault

            If objWebObchod Is Nothing Then
                zapisLog($"Nie je definovaný číselník webového obchodu pre export stavov obj.")
                Return False
            End If

            Dim udalost As tWebObchodUdalost = tWebObchodUdalost.Wrapper_Start(ade, objWebObchod)

            ' tu je export stavov obj

            Dim stav As String = obj.StavOD?.Popis

            Dim objShoptet As New WebObchodShoptetStavObjednavky With {
                .oid = obj.Oid.ToString,
                .order_id = obj.VS,
                .code = obj.VS_OBJ,
                .stav = stav}

            ' The file name combines VS_OBJ with a timestamp down to the second, so repeated
            ' exports of one order produce separate files.
            Dim subor As String = IO.Path.Combine(objWebObchod.KomunikacnyAdresar, $"stav_{obj.VS_OBJ}_{Now.ToString("dd-MM-yyyy-HH-mm-ss")}.xml")

            Dim serializer As New XmlSerializer(GetType(WebObchodShoptetStavObjednavky))

            ' The Using block closes the writer before upload, so the XML is fully written when it
            ' is sent.
            Using writer As IO.StreamWriter = New IO.StreamWriter(subor)
                serializer.Serialize(writer, objShoptet)
                writer.Close()
            End Using

            ' chyba is checked after the upload to pick either the success message or the error
            ' text.
            PosliSuborNaFtpShared(objWebObchod, vysledok, chyba, subor, False)

            If chyba.IsNotEmpty Then zapisLog(chyba)

            Dim sprava As String

            If chyba.IsEmpty Then
                sprava = $"Export stavu obj prebohol úspešne (č. obj.: {obj.CisloOBJ}; VS_OBJ: {obj.VS_OBJ}; stav: {stav})"
            Else
                sprava = chyba
            End If
            zapisLog(sprava)

            ' The event gets count 1 on success and 0 with the error flag set on failure.
            tWebObchodUdalost.Wrapper_NastavVysledok_ExportStavovObj(udalost, If(chyba.IsEmpty, 1, 0), chyba.IsNotEmpty, sprava)
            tWebObchodUdalost.Wrapper_Koniec(udalost)
        End Using

        Return vysledok
    End Function

End Class
