' Extends the catalogue entity with picture lookup for reports and with repair of the summary-card
' link on its stock cards. Pictures come from a "Karty" folder and are matched by a shared file
' name and by the catalogue number as a prefix. The nested picture class reads bytes and images
' only on first use. The card repair walks this catalogue's cards, finds or creates the summary
' card of the parent catalogue in the same warehouse, and counts links assigned versus cards
' created through ByRef counters.
Imports System.Data.SqlTypes
Imports System.IO
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports System.Drawing.Imaging
Imports System.Drawing
Imports ObneDor.Fw.Win

Partial Public Class tKatalog
    Inherits XpoEcoSunStav
    Implements IOasisCeny, IStromKategorii

#Region "CharakterCenyZmenaDPH"
    ''' <summary>
    ''' Non-persistent holder that pairs each of eight price-character values with a Boolean flag of
    ''' the same index.
    ''' </summary>
    <NonPersistent>
    Public Class CharakterCenyZmenaDPH
        Public Property CharakterCeny1 As eCharakterCeny
        Public Property CharakterCeny2 As eCharakterCeny
        Public Property CharakterCeny3 As eCharakterCeny
        Public Property CharakterCeny4 As eCharakterCeny
        Public Property CharakterCeny5 As eCharakterCeny
        Public Property CharakterCeny6 As eCharakterCeny
        Public Property CharakterCeny7 As eCharakterCeny
        Public Property CharakterCeny8 As eCharakterCeny

        Public Property ZmenitCenu1 As Boolean
        Public Property ZmenitCenu2 As Boolean
        Public Property ZmenitCenu3 As Boolean
        Public Property ZmenitCenu4 As Boolean
        Public Property ZmenitCenu5 As Boolean
        Public Property ZmenitCenu6 As Boolean
        Public Property ZmenitCenu7 As Boolean
        Public Property ZmenitCenu8 As Boolean
    End Class
#End Region

    ''' <summary>
    ''' MZ1 to MZ4 ask tZlavaMnozstevna for zero-based positions 0 to 3 of this catalogue's
    ''' quantity-discount definition, so MZ1 is position 0 and MZ4 is position 3. Each read runs the
    ''' lookup again.
    ''' </summary>
    ReadOnly Property MZ1 As MnozstevnaZlava
        Get
            Return tZlavaMnozstevna.DajDetailPolozkyMnozstevnejZlavy(Uow, MnozstevnaZlavaId, 0, Me)
        End Get
    End Property
    ReadOnly Property MZ2 As MnozstevnaZlava
        Get
            Return tZlavaMnozstevna.DajDetailPolozkyMnozstevnejZlavy(Uow, MnozstevnaZlavaId, 1, Me)
        End Get
    End Property
    ReadOnly Property MZ3 As MnozstevnaZlava
        Get
            Return tZlavaMnozstevna.DajDetailPolozkyMnozstevnejZlavy(Uow, MnozstevnaZlavaId, 2, Me)
        End Get
    End Property
    ReadOnly Property MZ4 As MnozstevnaZlava
        Get
            Return tZlavaMnozstevna.DajDetailPolozkyMnozstevnejZlavy(Uow, MnozstevnaZlavaId, 3, Me)
        End Get
    End Property

    ''' <summary>
    ''' Picks one picture path for reports, preferring any non-shared file and falling back to the
    ''' shared one. With the Tormero or Teammate flag, names ending in W or w are skipped and the
    ''' first other file is taken. Otherwise the first PNG wins, and failing that the last non-PNG
    ''' seen. With no pictures the result is an empty string.
    ''' </summary>
    <VisibleForReport>
    ReadOnly Property CestaNaObrazokW As String
        Get
            Dim vCesta As String = ""
            If MaObrazky Then
                Dim vSpolocnyObrazok As String = ""
                Dim vKartaObrazok As String = ""
                For Each vObrazok In Obrazky()
                    If vObrazok.Spolocny Then
                        vSpolocnyObrazok = vObrazok.UplnyNazov
                    Else
                        If oAplikaciaData.SpolocneAppData.Tormero OrElse oAplikaciaData.SpolocneAppData.Teammate Then
                            ' Example: "A12W.png" with type ".png" becomes "A12W". Its last
                            ' character is W, so under these flags the file is skipped.
                            Dim vNazovSuboru As String = vObrazok.UplnyNazov.Replace(vObrazok.TypSuboru, "")
                            vNazovSuboru = vNazovSuboru.Trim
                            Dim vPoslenyZnak As String = vNazovSuboru.Chars(vNazovSuboru.Length - 1)
                            If vPoslenyZnak = "W" Or vPoslenyZnak = "w" Then
                                Continue For
                            ElseIf vObrazok.TypSuboru = ".PNG" Or vObrazok.TypSuboru = ".png" Then
                                vKartaObrazok = vObrazok.UplnyNazov
                                Exit For
                            ElseIf String.IsNullOrEmpty(vKartaObrazok) Then
                                vKartaObrazok = vObrazok.UplnyNazov
                                Exit For
                            End If
                        Else
                            If vObrazok.TypSuboru = ".PNG" Or vObrazok.TypSuboru = ".png" Then
                                vKartaObrazok = vObrazok.UplnyNazov
                                Exit For
                            Else
                                vKartaObrazok = vObrazok.UplnyNazov
                            End If
                        End If
                    End If
                Next

                ' The shared picture is used only when no non-shared file was chosen.
                If Not String.IsNullOrEmpty(vKartaObrazok) Then
                    vCesta = vKartaObrazok
                Else
                    vCesta = vSpolocnyObrazok
                End If
            End If

            Return vCesta
        End Get
    End Property

    ''' <summary>
    ''' Scans Obrazky in order, so a shared picture, when present, is tested first. Returns an empty
    ''' string when the flag is off or no name ends in W or w.
    ''' </summary>
    <VisibleForReport>
    ReadOnly Property CestaNaObrazokVodoznakovy As String
        Get
            Dim vCesta As String = ""
            If MaObrazky Then
                For Each vObrazok In Obrazky()
                    ' Only the Tormero flag enables watermark lookup. The first watermarked file
                    ' found is returned.
                    If oAplikaciaData.SpolocneAppData.Tormero Then
                        Dim vNazovSuboru As String = vObrazok.UplnyNazov.Replace(vObrazok.TypSuboru, "")
                        vNazovSuboru = vNazovSuboru.Trim
                        Dim vPoslenyZnak As String = vNazovSuboru.Chars(vNazovSuboru.Length - 1)
                        If vPoslenyZnak = "W" Or vPoslenyZnak = "w" Then
                            vCesta = vObrazok.UplnyNazov
                            Return vCesta
                        End If
                    End If

                Next
            End If

            Return vCesta
        End Get
    End Property

    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "SkladovanieTeplota", "Obrázky")>
    <ShowInGrid(InGrid.Visible)>
    Public ReadOnly Property MaObrazky As Boolean
        Get
            ' Builds the whole picture list, one KatalogKartaObrazok per file, just to count it.
            ' Each call therefore reads the folder again.
            Return Obrazky().Count > 0
        End Get
    End Property

#Region "KatalogKartaObrazok"
    ''' <summary>
    ''' Wraps one picture file. Metadata is taken from FileInfo in the constructor, while the raw
    ''' bytes and the decoded Image are loaded on first access and kept until Dispose.
    ''' </summary>
    Public Class KatalogKartaObrazok
        Implements IDisposable
        Private disposedValue As Boolean

        Private ReadOnly SuborInfo As FileInfo

        Private _subor As Byte()
        Public ReadOnly Property ID As Guid
        Public ReadOnly Property Spolocny As Boolean
        Public ReadOnly Property Nazov As String
        Public ReadOnly Property UplnyNazov As String
        Public ReadOnly Property DatumZmeny As Date
        Public ReadOnly Property Velkost As Long
        Public ReadOnly Property Sirka As Integer
        Public ReadOnly Property Vyska As Integer
        Public ReadOnly Property Chyba As String

        Public ReadOnly Property TypSuboru As String

        Public ReadOnly Property Subor As Byte()
            Get
                ' After the first read the cached array is returned, even if the file changes on
                ' disk later.
                If _subor Is Nothing Then
                    _subor = IO.File.ReadAllBytes(SuborInfo.FullName)
                End If
                Return _subor
            End Get
        End Property

        Private _obrazok As Image

        ''' <summary>
        ''' Decodes only the listed extensions, compared upper-cased, and only non-empty files; for
        ''' anything else it returns Nothing. Passing pDispose True never triggers loading, which
        ''' lets Dispose test for an already decoded image without decoding one.
        ''' </summary>
        Public ReadOnly Property Obrazok(Optional pDispose As Boolean = False) As Image
            Get
                If _obrazok Is Nothing Then
                    If pDispose = False Then
                        Dim vPripustnePripony As New List(Of String) From {
                            ".JPG", ".JPE", ".BMP", ".GIF", ".PNG"
                            }
                        If vPripustnePripony.Contains(SuborInfo.Extension.ToUpper) Then
                            If SuborInfo.Length > 0 Then
                                _obrazok = Graficke.ImageFromFile(SuborInfo.FullName)
                            End If
                        End If
                    End If
                End If
                Return _obrazok
            End Get
        End Property

        Public Sub New(pSubor As FileInfo, pSpolocny As Boolean)
            SuborInfo = pSubor
            _Chyba = String.Empty
            _Spolocny = pSpolocny
            _Nazov = SuborInfo.Name
            _UplnyNazov = SuborInfo.FullName
            _DatumZmeny = SuborInfo.LastWriteTime
            ' The ID depends only on the file name, so files with the same name in different
            ' folders get the same ID.
            _ID = Retazce.StringToGUID(Nazov)

            _TypSuboru = SuborInfo.Extension
            _Velkost = SuborInfo.Length
        End Sub

        ''' <summary>
        ''' Reading Width and Height decodes the file through Obrazok. An unsupported extension
        ''' makes Obrazok Nothing, and the resulting exception also lands in the Catch, which stores
        ''' the message in Chyba and zeroes size and dimensions.
        ''' </summary>
        Public Sub NacitajDimenzieObrazku()
            If SuborInfo.Exists Then
                Try
                    _Sirka = Obrazok.Width
                    _Vyska = Obrazok.Height
                Catch ex As Exception
                    _Chyba = ex.Message
                    _Velkost = 0
                    _Sirka = 0
                    _Vyska = 0
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Returns a new MemoryStream over the cached bytes on each call, so each caller gets its
        ''' own stream position.
        ''' </summary>
        Public Function VratStream() As IO.Stream
            If Subor Is Nothing Then
                _subor = IO.File.ReadAllBytes(SuborInfo.FullName)
            End If
            If Subor Is Nothing Then Return Nothing

            Dim vStream As New IO.MemoryStream(Subor)
            Return vStream
        End Function

        ''' <summary>
        ''' Always re-encodes as JPEG, whatever the source format. After Save the stream position is
        ''' at the end, so a reader must rewind it first.
        ''' </summary>
        Public Function VratObrazok() As IO.Stream
            If Obrazok Is Nothing Then Return Nothing

            Dim vStream As New IO.MemoryStream
            Obrazok.Save(vStream, Imaging.ImageFormat.Jpeg)
            Return vStream
        End Function


        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not disposedValue Then
                If disposing Then
                    ' Obrazok(True) only reports an image that was already loaded, so disposing
                    ' never decodes a file just to release it.
                    If Obrazok(True) IsNot Nothing Then Obrazok().Dispose()
                    _subor = Nothing
                End If

                disposedValue = True
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Tento kód zmeňte, aby ste sem vložili kód čistenia v predošlej metóde Dispose(disposing As Boolean).
            Dispose(disposing:=True)
            GC.SuppressFinalize(Me)
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' Aggregated, so in XPO the parameter objects are treated as owned by the catalogue and
    ''' deleted with it.
    ''' </summary>
    <Aggregated>
    <Association("Katalog-KatalogParameter", GetType(tKatalogParameter))>
    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Parametre", "Parametre")>
    Public ReadOnly Property Parametre As XPCollectionSun(Of tKatalogParameter)
        Get
            Return GetCollection(Of tKatalogParameter)("Parametre")
        End Get
    End Property

    ''' <summary>
    ''' Order is fixed: first the shared picture named by SpolocnyObrazok, flagged shared, then
    ''' files named with the cleaned catalogue number plus an underscore. For example, number "A12"
    ''' matches "A12_1.jpg" and "A12_front.png" but not "A120.jpg".
    ''' </summary>
    Public Function Obrazky(Optional ObrazkyCesta As String = "") As List(Of KatalogKartaObrazok)
        Dim vObrazky As New List(Of KatalogKartaObrazok)
        Dim vAdresar As DirectoryInfo
        If ObrazkyCesta.IsEmpty Then
            ' Without ObrazkyCesta the base is CestaPreObrazky when it is set, and the application
            ' directory otherwise.
            vAdresar = New DirectoryInfo(Path.Combine(If(AplikaciaDataEcoSun.NastaveniaFw.Global.CestaPreObrazky.IsNotEmpty, AplikaciaDataEcoSun.NastaveniaFw.Global.CestaPreObrazky, AplikaciaDataEcoSun.Cesty.Adresar), "Karty"))
        Else
            vAdresar = New DirectoryInfo(System.IO.Path.Combine(ObrazkyCesta, "Karty"))
        End If

        '' pokus o pouzitie spolocneho obrazka
        If SpolocnyObrazok.IsNotEmpty Then
            Dim vSpolocnySubor As New FileInfo(Path.Combine(vAdresar.FullName, SpolocnyObrazok))
            If vSpolocnySubor.Exists Then
                vObrazky.Add(New KatalogKartaObrazok(vSpolocnySubor, True))
            End If
        End If


        ' The shared picture is checked before this line, but with a missing folder its
        ' FileInfo.Exists is already false.
        If Not vAdresar.Exists Then Return vObrazky

        '' najskor musi najst obrazky s per variantom
        Dim vSuboryPreKartu = vAdresar.GetFiles($"{tPostfixObrazky.OdstranZleZnaky(Cislo)}_*.*", SearchOption.TopDirectoryOnly)
        For Each vSubor In vSuboryPreKartu
            If vSubor.Exists Then
                vObrazky.Add(New KatalogKartaObrazok(vSubor, False))
            End If
        Next

        If Uow.AplikaciaData.SpolocneAppData.Tormero Then
            ' The count includes the shared picture, so when one was found the CisloBezLomitka
            ' prefix is not tried.
            If vObrazky.Count = 0 Then
                vSuboryPreKartu = vAdresar.GetFiles($"{tPostfixObrazky.OdstranZleZnaky(CisloBezLomitka)}_*.*", SearchOption.TopDirectoryOnly)
                For Each vSubor In vSuboryPreKartu
                    If vSubor.Exists Then
                        vObrazky.Add(New KatalogKartaObrazok(vSubor, False))
                    End If
                Next
            End If
        End If

        Return vObrazky
    End Function

    ''' <summary>
    ''' The Oids are materialized with ToList before any card is changed, so the loop does not
    ''' enumerate a live query while repairing. Cards without a warehouse are skipped because the
    ''' summary lookup matches by warehouse.
    ''' </summary>
    Public Sub Spust_Karta_VariantRodic_Core(ByRef pPocetPriradenych As Integer, ByRef pPocetNovych As Integer)
        Dim vKarty = From k In Uow.Query(Of tKarta)()
                     Where (k.Katalog.Oid = Oid)
                     Select k.Oid

        Dim vKarta As tKarta
        For Each vOid In vKarty.ToList
            vKarta = Uow.FindObjectByOid(Of tKarta)(vOid)
            If vKarta?.Sklad Is Nothing Then
                Continue For
            End If

            OpravKartaVariantRodic(pPocetPriradenych, pPocetNovych, vKarta)
        Next
    End Sub

    Public Sub OpravKartaVariantRodic(ByRef pPocetPriradenych As Integer, ByRef pPocetNovych As Integer, Karta As tKarta)
        ' A card already linked to a parent in its own warehouse is left alone, and neither
        ' counter changes.
        If Karta.VariantRodic?.Sklad IsNot Nothing AndAlso Karta.VariantRodic.Sklad.Oid = Karta.Sklad.Oid Then Return

        Dim vKatalogSumarny As tKatalog = Nothing
        If Karta.Katalog?.VariantRodic IsNot Nothing Then
            ' InTransaction makes the lookup also see catalogue changes that are pending in the
            ' unit of work.
            vKatalogSumarny = Uow.FindObject(Of tKatalog)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(Oid)} = ?", Karta.Katalog.VariantRodic.Oid))
        End If

        ' Without a parent catalogue the card is left as is and not counted.
        If vKatalogSumarny Is Nothing Then Return

        Dim vKarta As tKarta = OpravKartaVariantRodic_VratKartaSumarna(vKatalogSumarny, Karta.Sklad)
        If vKarta Is Nothing Then
            ' Fallback for a pending card of the parent catalogue whose variant type is not yet
            ' Sumarny. Its catalogue is switched to Sumarny so it qualifies as the summary card.
            Dim vKartaBezTypu As tKarta = OpravKartaVariantRodic_VratKartaSumarna_KatalogBezTypuVariantu(vKatalogSumarny, Karta.Sklad)
            If vKartaBezTypu IsNot Nothing Then
                vKartaBezTypu.Katalog.VariantTyp = eVariantTyp.Sumarny
                vKarta = vKartaBezTypu
            End If
        End If
        If vKarta IsNot Nothing Then
            pPocetPriradenych += 1
            Karta.VariantRodic = vKarta
            ' The summary card's own parent link is cleared so it is not itself a variant.
            vKarta.VariantRodic = Nothing
        Else
            pPocetNovych += 1
            ' No existing summary card, so a new one is created from this card and counted in
            ' pPocetNovych.
            Karta.VariantRodic = VratNovaKartaRodic(vKatalogSumarny, Karta)
        End If
    End Sub

    ''' <summary>
    ''' Queries the database by catalogue, warehouse and Sumarny variant type. If that finds
    ''' nothing, it searches objects pending save in the unit of work, where the last match in the
    ''' collection wins.
    ''' </summary>
    Private Function OpravKartaVariantRodic_VratKartaSumarna(pKatalogSumarny As tKatalog, pSklad As tSklad) As tKarta
        Dim vKarta As tKarta = Nothing
        vKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"({NameOf(tKarta.Katalog)} = ?) And ({NameOf(tKarta.Sklad)} = ?) And ({NameOf(tKarta.Katalog)}.{NameOf(tKatalog.VariantTyp)} = ?)", pKatalogSumarny.Oid, pSklad.Oid, eVariantTyp.Sumarny))
        If vKarta IsNot Nothing Then Return vKarta

        ''tato cast hladania je pre situaciu, ze je vytvoreny katalog zmeneny typom variantu
        ''ale karta uz neprisla do xml a cakala v uow na commit

        Dim vObjectsToSave As ICollection = Uow.GetObjectsToSave
        For Each vObj As XPObjectObneDor In vObjectsToSave
            If TypeOf (vObj) Is tKarta Then
                Dim vKartaTest As tKarta = vObj
                If vKartaTest.Katalog IsNot Nothing Then
                    If vKartaTest.Katalog.VariantTyp = eVariantTyp.Sumarny Then
                        ' Matching uses reference identity with Is, so only instances from this
                        ' same unit of work can match.
                        If vKartaTest.Katalog Is pKatalogSumarny Then
                            If vKartaTest.Sklad Is pSklad Then
                                vKarta = vKartaTest
                            End If

                        End If

                    End If

                End If
            End If
        Next

        Return vKarta
    End Function

    ''' <summary>
    ''' Same search over pending objects as above, but it ignores the variant type and never queries
    ''' the database. The last match wins.
    ''' </summary>
    Private Function OpravKartaVariantRodic_VratKartaSumarna_KatalogBezTypuVariantu(pKatalogSumarny As tKatalog, pSklad As tSklad) As tKarta
        Dim vKarta As tKarta = Nothing
        Dim vObjectsToSave As ICollection = Uow.GetObjectsToSave
        For Each vObj As XPObjectObneDor In vObjectsToSave
            If TypeOf (vObj) Is tKarta Then
                Dim vKartaTest As tKarta = vObj
                If vKartaTest.Katalog Is pKatalogSumarny Then
                    If vKartaTest.Sklad Is pSklad Then
                        vKarta = vKartaTest
                    End If

                End If

            End If
        Next

        Return vKarta
    End Function

    ''' <summary>
    ''' The card subtype follows the parent catalogue's Charakter, defaulting to tKartaSkladova, and
    ''' is created in the variant card's unit of work. Copied properties are then overridden so that
    ''' the new card belongs to the parent catalogue and the same warehouse and has no parent of its
    ''' own.
    ''' </summary>
    Private Function VratNovaKartaRodic(pKatalogRodic As tKatalog, pKartaVariant As tKarta) As tKarta
        Dim vKarta As tKarta
        Select Case pKatalogRodic.Charakter
            Case eCharakterKarty.Skladová
                vKarta = New tKartaSkladova(pKartaVariant.Uow)
            Case eCharakterKarty.Neskladová
                vKarta = New tKartaNeskladova(pKartaVariant.Uow)
            Case eCharakterKarty.Obal
                vKarta = New tKartaObal(pKartaVariant.Uow)
            Case eCharakterKarty.Komis
                vKarta = New tKartaKomis(pKartaVariant.Uow)
            Case Else
                vKarta = New tKartaSkladova(pKartaVariant.Uow)
        End Select

        vKarta.ImportPropertyFrom(pKartaVariant, False)
        vKarta.Katalog = pKatalogRodic
        vKarta.Sklad = pKartaVariant.Sklad
        vKarta.VariantRodic = Nothing
        ' Stock, reservation and value fields are zeroed so the new summary card starts without
        ' the variant's balances.
        vKarta.VynulujStav()
        vKarta.Stav00 = 0
        vKarta.VydajDenny = 0
        vKarta.Rezervovane = 0
        vKarta.VolneObjd = 0
        vKarta.Kontrahovane = 0
        vKarta.A_Hodnota00 = 0
        vKarta.B_Hodnota00 = 0

        Return vKarta
    End Function

End Class
