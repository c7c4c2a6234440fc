' Imports ABRA-format order XML files from a chosen folder as order documents, resolving
' customers, premises, people, addresses and contacts by find-or-create. The form binds the
' document-type and warehouse lookups, and the import button validates the inputs.
' SpustitImportObjednavky then deserializes each top-level *.xml file into the nested
' ABRADocuments classes and hands it to SpustitImportObjednavka. That method rejects orders whose
' external number already exists, builds the header and its line items, and commits once per file.
' All helpers share the form-level Uow, so everything they create is saved by that commit. Option
' Compare Text makes every string = and Select Case here case-insensitive, including LINQ Where
' clauses.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Globalization
Imports System.Xml.Serialization

Namespace EcoSun.Win.Fenrevel
Public Class ImportIneXml_ABRA
    Inherits bXtraForm

#Region " Konstruktory "

    ''' <summary>
    ''' Initializes only the designer controls. InitValues is not called, so the lookups stay
    ''' unbound and lodkial and lObjektImportu stay Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitValues must run after InitializeComponent, because it binds data into lookup controls
    ''' that InitializeComponent creates.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        lodkial = odkial
        lObjektImportu = objektImportu
        InitValues()
        Icon = AplikaciaWin.MainForm.Icon
    End Sub
#End Region
    Public lXml As XMLHelper
    Private xmlDoc, xmlDoc1 As System.Xml.XmlDocument
    Private lodkial As String
    Private lObjektImportu As XPObjectObneDor
    ''' <summary>
    ''' Shared unit of work for the whole import. Every find, every find-or-create helper and the
    ''' final CommitChanges go through it, so objects created while reading a file are persisted
    ''' together. It lives as long as the form, so anything still pending after one file goes out
    ''' with the next file's commit.
    ''' </summary>
    Private Uow As New UnitOfWorkEcoSun(AplikaciaData)

    ''' <summary>
    ''' Binds both lookups through a local unit of work that shadows the Uow field. The objects in
    ''' the lookups therefore belong to a different session than the import's, which is why the
    ''' import fetches its values again by key.
    ''' </summary>
    Private Sub InitValues()
        Dim Uow As New UnitOfWorkEcoSun(AplikaciaData)
        ' Only document types whose movement type has code 400 are offered.
        Dim lXpcTyp As XPCollectionSun = New XPCollectionSun(Uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 400"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", lXpcTyp, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

        Dim lXpc As XPCollectionSun = New XPCollectionSun(Uow, GetType(tSklad))
        SpolFun.BindXpoLookup(BLookUpEditSklad, "Cislo", lXpc, "Oid", New String() {"Cislo", "Nazov"}, Nothing, 0)

    End Sub

    ''' <summary>
    ''' Checks the inputs in a fixed order, shows the first failure and returns False. A lookup
    ''' whose text is empty or "-" counts as not selected.
    ''' </summary>
    Private Function Validator() As Boolean

        If BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If

        If BLookUpEditSklad.Text.IsEmpty Or BLookUpEditSklad.Text = "-" Then
            Info.Zakaz("Súbory nie je možné načítať, nie je zadaný sklad!")
            Return False
        End If

        If BLookUpEditTypDokladu.Text.IsEmpty Or BLookUpEditTypDokladu.Text = "-" Then
            Info.Zakaz("Súbory nie je možné načítať, nie je zadaný typ dokladu!")
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Imports every *.xml file directly in Cesta, ignoring subfolders, and counts the files that
    ''' import successfully. pChyba carries the outcome text both ways: the caller shows it as an
    ''' error when this returns False and as a notice when it returns True.
    ''' </summary>
    Private Function SpustitImportObjednavky(Cesta As String, ByRef pChyba As String) As Boolean
        Dim lImportovaneObjednavka As Boolean = False
        Dim lExisutjucovubecitiadna As Boolean = False
        Dim lDirInfo As New IO.DirectoryInfo(Cesta)
        Dim lCountSubory As Integer = 0

        For Each lFileInfo As FileInfo In lDirInfo.GetFiles("*.xml", SearchOption.TopDirectoryOnly)

            lExisutjucovubecitiadna = True
            ' A failed file does not stop the loop. Whatever text it leaves in pChyba is replaced
            ' by the summary below whenever at least one file was found.
            lImportovaneObjednavka = SpustitImportObjednavka(pChyba, lFileInfo)

            If lImportovaneObjednavka Then
                lCountSubory += 1
            End If

        Next

        If Not lExisutjucovubecitiadna Then
            pChyba = "Neexistuje žiadny súbor na import"
            Return False
        End If

        ' Slovak plural forms: 1 gives "súbor", 2 to 4 give "súbory", 5 or more give "súborov".
        ' For example, 3 imported files produce "Importované 3 súbory." Zero successes among
        ' existing files is reported as a failure.
        Select Case lCountSubory
            Case 0
                pChyba = "Importovaná objednávka alebo objednávky už existujú."
                Return False
            Case 1
                pChyba = "Importovaný 1 súbor."
            Case 2 To 4
                pChyba = "Importované " & lCountSubory.ToString & " súbory."
            Case Else
                pChyba = "Importovaných " & lCountSubory.ToString & " súborov."
        End Select


        Return True

    End Function

    ''' <summary>
    ''' Deserializes one file and turns each ABRADocument into a tDokladODPFV with tPolOPF items. It
    ''' returns False at the first order whose external number already exists, which skips
    ''' CommitChanges. Objects already created for earlier orders of that file then stay pending in
    ''' the shared Uow.
    ''' </summary>
    Private Function SpustitImportObjednavka(ByRef pChyba As String, pSubor As FileInfo) As Boolean
        Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
        Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(ABRADocuments))
        Dim importedData As ABRADocuments
        ' Open and deserialize the XML file
        Using fileStream As New FileStream(pSubor.FullName, FileMode.Open, FileAccess.Read)
            ' Whitespace nodes are skipped, so indentation between elements does not reach the
            ' serializer.
            Dim xmlReaderSettings As New System.Xml.XmlReaderSettings() With {.IgnoreWhitespace = True}

            Using xmlReader As System.Xml.XmlReader = System.Xml.XmlReader.Create(fileStream, xmlReaderSettings)
                ' Exceptions thrown by Deserialize for malformed content are not caught here and
                ' propagate up to the button handler.
                importedData = TryCast(serializer.Deserialize(xmlReader), ABRADocuments)
            End Using
        End Using

        ' Covers a root that did not map to ABRADocuments and a root with no document list read.
        If importedData Is Nothing OrElse importedData.Documents Is Nothing Then
            pChyba = "Chybný XML formát."
            Return False
        End If

        Dim PREVADZKAullica As String
        Dim PREVADZKAmesto As String
        Dim PREVADZKApsc As String
        Dim PREVADZKAstat As String
        Dim lHS As tHS
        Dim lKarta As tKarta

        Dim lobjedod As tDokladODPFV
        Dim lDokladTyp As tDokladTyp
        Dim lSklad As tSklad
        Dim lPol As tPolOPF

        For Each lDocument As ABRADocument In importedData.Documents
            ' Duplicate check: an existing order whose VS_OBJ equals the XML external number
            ' blocks the whole file.
            lobjedod = Uow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladODPFV.VS_OBJ)), lDocument.ExternalNumber))
            If lobjedod IsNot Nothing Then
                pChyba = $"Objednávka č. {lDocument.ExternalNumber} už existuje."
                Return False
            End If

            lHS = Nothing

            ' The customer's residence address is kept for the billing address built after the
            ' organization is resolved.
            If lDocument.Customer IsNot Nothing Then
                PREVADZKAullica = lDocument.Customer.ResidenceAddress.Street
                PREVADZKAmesto = lDocument.Customer.ResidenceAddress.City
                PREVADZKApsc = lDocument.Customer.ResidenceAddress.PostCode
                PREVADZKAstat = lDocument.Customer.ResidenceAddress.CountryCode
            End If

            lobjedod = New tDokladODPFV(Uow)

            lobjedod.VS_OBJ = lDocument.ExternalNumber
            lobjedod.OBJ = True
            lobjedod.Zdroj = eZdrojOBJD.ABRAobjednavk
            lobjedod.ICDPH = lDocument.Customer.VATOrgIdentNumber

            If lDocument.DocDate.IsNotEmpty Then
                ' Datum is a property passed ByRef, so VB writes the out value back even when
                ' parsing fails. An unparsable date therefore sets Datum to DateTime.MinValue.
                ' Parsing uses the current culture.
                DateTime.TryParse(lDocument.DocDate, lobjedod.Datum)
            End If

            ' The selected tDokladTyp comes from InitValues' separate session, so the same type is
            ' looked up again by Kod inside Uow before it is assigned.
            lDokladTyp = BLookUpEditTypDokladu.EditValue
            lobjedod.Typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", lDokladTyp.Kod))

            ' The organization must be resolved first, because premises, person and billing
            ' address are all found or attached under it.
            lobjedod.Organizacia = SpustitImportObjednavkaVratOrganizaciu(lDocument)
            If lobjedod.ICDPH.IsEmpty AndAlso lobjedod.Organizacia IsNot Nothing Then lobjedod.ICDPH = lobjedod.Organizacia.ICDPH
            lobjedod.Prevadzka = SpustitImportObjednavkaVratPrevadzku(lDocument, lobjedod.Organizacia)

            If lDocument.Author IsNot Nothing Then lobjedod.Osoba = SpustitImportObjednavkaVratOsobu(lobjedod.Organizacia, lDocument.Author)

            ' The billing address comes from the customer residence address. The delivery address
            ' prefers the premises' billing address and falls back to the order's billing address.
            lobjedod.FakturacnaAdresa = SpustitImportObjednavkaVratFaktAdresu(lobjedod.Organizacia, PREVADZKAullica, PREVADZKAmesto, PREVADZKApsc, PREVADZKAstat)
            If lobjedod.Prevadzka IsNot Nothing Then
                lobjedod.AdresaDorucenia = lobjedod.Prevadzka.FakturacnaAdresa
            Else
                lobjedod.AdresaDorucenia = lobjedod.FakturacnaAdresa
            End If


            If lDocument.DeliveryMethod.IsNotEmpty Then
                lobjedod.Doprava = DataSpolFun.GetObject(Of tDoprava)(NameOf(tDoprava.Nazov), lDocument.DeliveryMethod, Uow, True)
            End If

            ' The warehouse is looked up by the lookup's display text, which is its Cislo column.
            lSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tSklad.Cislo)), BLookUpEditSklad.Text))
            For Each Riadok As Row In lDocument.Rows
                Dim dcislo As Guid

                ' A row with no commodity name and zero quantity is a note row. Its Text becomes
                ' the order note, so the last such row wins. Note, place of delivery and contact
                ' person are joined into RTF and attached to lPol, the most recently created item.
                ' lPol keeps its value across rows and across orders.
                If Riadok.Commodity.Name.IsEmpty AndAlso Riadok.Quantity = 0 Then
                    If Not Riadok.Text.IsEmpty Then lobjedod.Poznamka = Riadok.Text
                    Dim lPoznamka As String = ""
                    If Not Riadok.Note.IsEmpty Then
                        lPoznamka = Retazce.Text2Rtf(Riadok.Note & Environment.NewLine & Riadok.PlaceOfDelivery & Environment.NewLine & Riadok.ContactPerson)
                    Else
                        lPoznamka = Retazce.Text2Rtf(Riadok.PlaceOfDelivery & Environment.NewLine & Riadok.ContactPerson)

                    End If
                    If lPol IsNot Nothing Then
                        lPol.Poznamka = lPoznamka
                    End If
                Else

                    ' The stock card is searched in a cascade, all within the chosen warehouse.
                    ' First: catalog number equal to the supplier code whose main supplier is the
                    ' organization. Then: the same without the supplier condition. Then: catalog
                    ' Cislo equal to the supplier code. Then: matching EAN. Last: the card whose
                    ' catalog Cislo is "." If that card is missing too, the row is skipped.
                    lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.KatalogoveCislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?  And {NameOf(tKarta.Katalog)}.{NameOf(tKatalog.HlavnyDodavatel)} = ?)", Riadok.Commodity.SupplierCode, lSklad.Cislo, lobjedod.Organizacia))
                    If lKarta Is Nothing Then
                        lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.KatalogoveCislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", Riadok.Commodity.SupplierCode, lSklad.Cislo))
                    End If
                    If lKarta Is Nothing Then
                        lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", Riadok.Commodity.SupplierCode, lSklad.Cislo))
                    End If

                    If lKarta Is Nothing Then
                        lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.EAN)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", Riadok.Commodity.EAN, lSklad.Cislo))
                    End If
                    If lKarta Is Nothing Then
                        lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?) And ({NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ?)", lSklad.Cislo, "."))
                        If lKarta Is Nothing Then
                            Continue For
                        End If
                    End If

                    ' A non-empty group Oid on the catalog triggers the name rule below and the
                    ' extra length-difference item further down.
                    dcislo = lKarta.Katalog.SkupinovaOid

                    lPol = New tPolOPF(Uow)

                    lPol.SetDokladFenrevel(lobjedod)

                    lPol.SkladKarta = lKarta
                    lPol.Vydaj = Riadok.Quantity
                    ' Both quantities start equal to the row quantity.
                    lPol.Vydaj_mj = Riadok.Quantity ' prepočet bude zmenšený o dĺžku v kartotéke
                    lPol.MJ = lKarta.Katalog.MJ
                    ' Name rule. A named row takes the card's NazovPLU when the group Oid is set,
                    ' otherwise the row's own name. An unnamed row takes the supplier code on the
                    ' "." card, otherwise the catalog name.
                    If Not Riadok.Commodity.Name.IsEmpty Then
                        If Not dcislo.IsEmpty Then
                            lPol.Nazov = lKarta.NazovPLU
                        Else
                            lPol.Nazov = Riadok.Commodity.Name
                        End If
                    Else
                        If lPol.SkladKarta.Katalog.Cislo = "." Then
                            lPol.Nazov = Riadok.Commodity.SupplierCode
                        Else
                            lPol.Nazov = lPol.SkladKarta.Katalog.Nazov
                        End If
                    End If

                    ' A zero VAT rate leaves DphSadzba unset. A non-zero rate reuses the
                    ' tDphSadzba with that percentage or creates a new one that has only Percento
                    ' filled.
                    If Riadok.VATRate <> 0 Then
                        lPol.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} =?", Riadok.VATRate))
                        If lPol.DphSadzba Is Nothing Then
                            lPol.DphSadzba = New tDphSadzba(Uow)
                            lPol.DphSadzba.Percento = Riadok.VATRate
                        End If
                    End If

                    ' Adds a second item for the length the row asks for beyond the card's own
                    ' length, rounded up. Example: card NazovPLU "Profil 2 m" and row name "Profil
                    ' 3,5 m" give 3.5 - 2 = 1.5, and Ceiling gives 2. A difference of -0.5 rounds
                    ' to 0 and adds nothing, while -1.5 rounds to -1 and adds an item with
                    ' quantity -1.
                    If Not dcislo.IsEmpty Then
                        Dim lp As Double
                        Dim lU As Double
                        Dim mj As Double

                        lp = ExtractLengthAsDouble(lKarta.NazovPLU)
                        lU = ExtractLengthAsDouble(Riadok.Commodity.Name)

                        mj = lU - lp

                        Dim multiplikator As Integer = CInt(Math.Ceiling(mj))
                        If multiplikator <> 0 Then
                            ' lPol now points to this extra item, so a note row that follows
                            ' attaches its note here rather than to the main item.
                            lPol = New tPolOPF(Uow)

                            lPol.SetDokladFenrevel(lobjedod)

                            ' Targets the card in the same warehouse whose catalog is the one
                            ' referenced by the group Oid.
                            lPol.SkladKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)} = ? AND {NameOf(tKarta.Sklad)} = ?", lKarta.Katalog.SkupinovaOid, lKarta.Sklad))
                            lPol.Vydaj = multiplikator
                            lPol.Vydaj_mj = multiplikator   ' prepočet bude zmenšený o dĺžku v kartotéke
                            lPol.MJ = lKarta.Katalog.MJ
                            If Not Riadok.Commodity.Name.IsEmpty Then
                                If Not dcislo.IsEmpty Then
                                    lPol.Nazov = lPol.SkladKarta.NazovPLU
                                Else
                                    lPol.Nazov = Riadok.Commodity.Name
                                End If
                            Else
                                If lPol.SkladKarta.Katalog.Cislo = "." Then
                                    lPol.Nazov = Riadok.Commodity.SupplierCode
                                Else
                                    lPol.Nazov = lPol.SkladKarta.Katalog.Nazov
                                End If
                            End If

                            If Riadok.VATRate <> 0 Then
                                lPol.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} =?", Riadok.VATRate))
                                If lPol.DphSadzba Is Nothing Then
                                    lPol.DphSadzba = New tDphSadzba(Uow)
                                    lPol.DphSadzba.Percento = Riadok.VATRate
                                End If
                            End If

                        End If

                    End If

                End If
            Next
        Next

        ' A single commit per file, after all its orders. It also saves any objects left pending
        ' by earlier files.
        Uow.CommitChanges()

        Return True

    End Function

    ''' <summary>
    ''' Returns the first number followed by an optional whitespace and "m", case-insensitive, with
    ''' a comma as decimal separator. Example: "Lišta 2,5 m" matches "2,5 m", then becomes "2,5",
    ''' then "2.5", giving 2.5. "12mm" matches "12m" and gives 12. A dot is not part of the pattern,
    ''' so "2.5 m" matches only "5 m" and gives 5. No match gives 0.
    ''' </summary>
    Private Function ExtractLengthAsDouble(input As String) As Double
        ' Regex to find numbers followed by " m" or "m" (with an optional space)
        Dim match As Match = Regex.Match(input, "\d+(,\d+)?\s?m", RegexOptions.IgnoreCase)

        If match.Success Then
            ' Remove spaces and 'm', then normalize decimal separator to '.'
            Dim valueString As String = match.Value.ToLower().Replace("m", "").Trim().Replace(",", ".")
            Return Convert.ToDouble(valueString, CultureInfo.InvariantCulture)
        End If

        ' Return 0 if no valid length is found
        Return 0
    End Function


    ''' <summary>
    ''' Finds or creates the premises under the organization. It returns Nothing when there is no
    ''' organization, or when the customer has no identification number, name, street or city.
    ''' Lookup order is IdPrevadzky equal to the identification number, then name, then creation.
    ''' The billing address is then set from the customer's Division address.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratPrevadzku(pOrder As ABRADocument, pOrganizacia As tOrganizacia) As tPrevadzka

        Dim pPREVADZKA As Customer = pOrder.Customer

        If pOrganizacia Is Nothing Then Return Nothing

        Dim vrat As tPrevadzka = Nothing
        Dim ICO As String
        If pPREVADZKA IsNot Nothing Then
            ICO = pPREVADZKA.OrgIdentNumber
            If ICO.IsEmpty And pPREVADZKA.Name.IsEmpty And pPREVADZKA.ResidenceAddress.Street.IsEmpty And pPREVADZKA.ResidenceAddress.City.IsEmpty Then Return Nothing
        Else
            ICO = pOrder.Customer.OrgIdentNumber
            If ICO.IsEmpty Then Return Nothing
        End If

        If ICO.IsNotEmpty Then
            vrat = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"{NameOf(tPrevadzka.IdPrevadzky)} = ? and Organizacia.Oid = ?", ICO, pOrganizacia.Oid))
        End If
        If pPREVADZKA IsNot Nothing Then
            If vrat Is Nothing AndAlso pPREVADZKA.Name.IsNotEmpty Then
                vrat = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"{NameOf(tPrevadzka.Nazov)} = ? and Organizacia.Oid = ?", pPREVADZKA.Name, pOrganizacia.Oid))
            End If

            If vrat Is Nothing Then
                vrat = SpustitImportObjednavkaVratPrevadzkuNovu(pPREVADZKA, pOrganizacia)
            End If
            ' The Division address is passed with an empty country. If its street, city and
            ' postcode are all empty, the premises keeps its current billing address.
            vrat.FakturacnaAdresa = SpustitImportObjednavkaVratFaktAdresu(vrat, pOrder.Customer.Division.Street, pOrder.Customer.Division.City, pOrder.Customer.Division.PostCode, "")


        Else
            If vrat Is Nothing Then
                vrat = SpustitImportObjednavkaVratPrevadzkuNovu(ICO, pOrganizacia)
            End If
        End If

        Return vrat

    End Function

    ''' <summary>
    ''' Finds a person under the premises by surname, compared case-insensitively, or creates one
    ''' and adds it to that premises' Osoby. An empty surname gives Nothing.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOsobu(pPrevadzka As tPrevadzka, pPriezvisko As String) As tOsoba
        If pPriezvisko.IsEmpty Then Return Nothing

        Dim vrat As tOsoba = (From oso As tOsoba In pPrevadzka.Osoby.OfType(Of tOsoba)() Where oso.Priezvisko = pPriezvisko).FirstOrDefault
        If vrat Is Nothing Then
            vrat = SpustitImportObjednavkaVratOsobuNovu(pPriezvisko)
            pPrevadzka.Osoby.Add(vrat)
        End If

        Return vrat

    End Function

    ''' <summary>
    ''' The overload used by the import: matches by surname under the organization and otherwise
    ''' creates the person and adds it to the organization's Osoby.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOsobu(pOrganizacia As tOrganizacia, pPriezvisko As String) As tOsoba

        Dim vrat As tOsoba = (From oso As tOsoba In pOrganizacia.Osoby.OfType(Of tOsoba)() Where oso.Priezvisko = pPriezvisko).FirstOrDefault
        If vrat Is Nothing Then
            vrat = SpustitImportObjednavkaVratOsobuNovu(pPriezvisko)
            pOrganizacia.Osoby.Add(vrat)
        End If

        Return vrat

    End Function

    Private Function SpustitImportObjednavkaVratOsobuNovu(pPriezvisko As String) As tOsoba

        Dim vrat As New tOsoba(Uow)
        vrat.Priezvisko = pPriezvisko

        Return vrat
    End Function

    ''' <summary>
    ''' The premises ID is the customer's identification number, or the customer's name when that
    ''' number is empty.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratPrevadzkuNovu(pPREVADZKA As Customer, pOrganizacia As tOrganizacia) As tPrevadzka

        Dim vrat As tPrevadzka = New tPrevadzka(Uow)

        vrat.Organizacia = pOrganizacia
        If pPREVADZKA.OrgIdentNumber.IsEmpty Then
            vrat.IdPrevadzky = pPREVADZKA.Name
        Else
            vrat.IdPrevadzky = pPREVADZKA.OrgIdentNumber
        End If
        vrat.Nazov = pPREVADZKA.Name

        Return vrat

    End Function

    ''' <summary>
    ''' Both the ID and the name of the new premises are the identification number.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratPrevadzkuNovu(ICO As String, pOrganizacia As tOrganizacia) As tPrevadzka

        Dim vrat As tPrevadzka = New tPrevadzka(Uow)

        vrat.Organizacia = pOrganizacia
        vrat.IdPrevadzky = ICO
        vrat.Nazov = ICO

        Return vrat

    End Function


    ''' <summary>
    ''' Works for organizations and premises alike by reading the "Adresy" collection late-bound. If
    ''' street, city and postcode are all empty, it returns the owner's current billing address,
    ''' which may be Nothing. Otherwise it reuses an address equal in street, city and postcode,
    ''' ignoring country, or creates one. A new address becomes the billing address only when none
    ''' is set yet.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratFaktAdresu(pOrganizacia As tOrganizaciaBase, pUlica As String, pMesto As String, pPSC As String, pStat As String) As tAdresa

        If pUlica.IsEmpty And pMesto.IsEmpty And pPSC.IsEmpty Then Return pOrganizacia.FakturacnaAdresa

        Dim vrat As tAdresa = (From adr As tAdresa In CType(pOrganizacia.GetMemberValue("Adresy"), XPCollectionSun).OfType(Of tAdresa)() Where adr.Ulica = pUlica And adr.Mesto = pMesto And adr.PSC = pPSC).FirstOrDefault

        If vrat Is Nothing Then
            vrat = SpustitImportObjednavkaVratAdresuNovu(pUlica, pMesto, pPSC, pStat)
            CType(pOrganizacia.GetMemberValue("Adresy"), XPCollectionSun).Add(vrat)
            If pOrganizacia.FakturacnaAdresa Is Nothing Then pOrganizacia.FakturacnaAdresa = vrat
        End If

        Return vrat

    End Function

    Private Function SpustitImportObjednavkaVratAdresuNovu(pUlica As String, pMesto As String, pPSC As String, pStat As String) As tAdresa

        Dim vrat As New tAdresa(Uow)

        vrat.Ulica = pUlica
        vrat.Mesto = pMesto
        vrat.PSC = pPSC
        ' The country is matched on tStat.Stat. An unknown or empty code leaves Stat as Nothing.
        vrat.Stat = Uow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Stat)} = ?", pStat))

        Return vrat

    End Function

    ''' <summary>
    ''' Identifiers come from Customer, or from Supplier when there is no customer. Lookup order is
    ''' IC DPH, then ICO, then name. A new organization is created when all three fail. After
    ''' resolving, each non-empty phone, email or fax is added to its contact list unless already
    ''' there.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOrganizaciu(pOrder As ABRADocument) As tOrganizacia

        Dim vrat As tOrganizacia = Nothing

        Dim ICDPH As String
        Dim ICO As String
        Dim Nazov As String
        Dim lTel1, lTel2, lEMail1, lEmail2, lFax, lFax2 As String
        Dim pOdberatel As Customer = pOrder.Customer
        If pOdberatel IsNot Nothing Then
            ICDPH = pOdberatel.VATOrgIdentNumber
            ICO = pOdberatel.OrgIdentNumber
            Nazov = pOdberatel.Name
            lEMail1 = pOdberatel.Division.CreatedBy_EMail
            lTel1 = pOdberatel.Division.CreatedBy_PhoneMumber1
        Else
            ICDPH = pOrder.Supplier.VATOrgIdentNumber
            ICO = pOrder.Supplier.OrgIdentNumber
            Nazov = pOrder.Supplier.Name
            lEMail1 = ""
            lTel1 = ""
            lTel2 = ""
            lEmail2 = ""
            lFax = ""
            lFax2 = ""

        End If
        If ICDPH.IsNotEmpty Then
            vrat = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICDPH)} = ?", ICDPH))
        End If

        If vrat Is Nothing AndAlso ICO.IsNotEmpty Then
            vrat = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ?", ICO))
        End If

        If vrat Is Nothing AndAlso Nazov.IsNotEmpty Then
            vrat = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Nazov)} = ?", Nazov))
            ' A name match is dropped when that organization already lists lEMail1 among its
            ' emails. A new organization is then created instead.
            If ZhodujeSaMail(vrat, lEMail1) Then vrat = Nothing
        End If

        If vrat Is Nothing Then
            If pOdberatel IsNot Nothing Then
                vrat = SpustitImportObjednavkaVratOrganizaciuNovu(pOdberatel)
            Else
                vrat = SpustitImportObjednavkaVratOrganizaciuNovu(pOrder)
            End If
        End If

        If lTel1.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(vrat, lTel1, eTypCisla.Telefon)
        If lTel2.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(vrat, lTel2, eTypCisla.Telefon)
        If lEMail1.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(vrat, lEMail1, eTypCisla.Email)
        If lEmail2.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(vrat, lEmail2, eTypCisla.Email)
        If lFax.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(vrat, lFax, eTypCisla.Fax)
        If lFax2.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(vrat, lFax2, eTypCisla.Fax)

        Return vrat

    End Function

    ''' <summary>
    ''' Reuses a contact of the same type and value from KomunikacnyZoznam, skipping entries without
    ''' a type. Otherwise it creates one and adds it to the list.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratKontakt(pOrganizacia As tOrganizaciaBase, pKontakt As String, pTyp As eTypCisla) As tKomunikacneCislo
        Dim vrat As tKomunikacneCislo = Nothing

        For Each lCislo As tKomunikacneCislo In CType(pOrganizacia.GetMemberValue("KomunikacnyZoznam"), XPCollectionSun)
            If lCislo.TypCisla IsNot Nothing Then
                If lCislo.TypCisla.TypID = pTyp AndAlso lCislo.Cislo = pKontakt Then
                    vrat = lCislo
                    Exit For
                End If
            End If
        Next


        If vrat Is Nothing Then
            vrat = SpustitImportObjednavkaVratKontaktNovy(pKontakt, pTyp)
            CType(pOrganizacia.GetMemberValue("KomunikacnyZoznam"), XPCollectionSun).Add(vrat)
        End If

        Return vrat

    End Function

    Private Function SpustitImportObjednavkaVratKontaktNovy(pKontakt As String, pTyp As eTypCisla) As tKomunikacneCislo

        Dim vrat As New tKomunikacneCislo(Uow)

        vrat.Cislo = pKontakt
        ' The contact type record is looked up by its enum ID. The new contact has only the value
        ' and the type set.
        vrat.TypCisla = Uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse($"{NameOf(tTypCisla.TypID)} = ?", pTyp))

        Return vrat

    End Function

    ''' <summary>
    ''' True only when the organization has an email equal to mail1 after trimming and lowercasing.
    ''' A Nothing organization or an empty mail1 gives False.
    ''' </summary>
    Private Function ZhodujeSaMail(vrat As tOrganizacia, mail1 As String) As Boolean

        If vrat Is Nothing Then Return False
        If mail1.IsEmpty Then Return False

        For Each lMail As tKomunikacneCislo In vrat.Maily
            Dim l1 As String = lMail.Cislo?.Trim.ToLower
            Dim l2 As String = mail1.Trim.ToLower
            If l1 = l2 Then Return True
        Next

        Return False

    End Function

    ''' <summary>
    ''' The DIC is the VAT number without its first two characters, for example "SK1234567890" gives
    ''' "1234567890". A value shorter than two characters leaves the DIC unset.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOrganizaciuNovu(pOdberatel As Customer) As tOrganizacia

        Dim vrat As New tOrganizacia(Uow)

        vrat.Nazov = pOdberatel.Name
        vrat.ICO = pOdberatel.OrgIdentNumber

        vrat.ICDPH = pOdberatel.VATOrgIdentNumber
        If pOdberatel.VATOrgIdentNumber IsNot Nothing AndAlso pOdberatel.VATOrgIdentNumber.Length >= 2 Then
            vrat.DIC = pOdberatel.VATOrgIdentNumber.Substring(2)
        End If

        ' Under the Kaktus setting, an undetermined legal-entity type is replaced with Ziadny.
        If Uow.AplikaciaData.SpolocneAppData.Kaktus Then
            If vrat.PravnySubjekt = EnumPravnySubjekt.Neurceny Then vrat.PravnySubjekt = EnumPravnySubjekt.Ziadny
        End If

        Return vrat

    End Function

    ''' <summary>
    ''' Builds the organization from the supplier. The name, ICO and IC DPH all take the supplier's
    ''' VAT number, and the DIC is derived from it the same way as above.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOrganizaciuNovu(pOdberatel As ABRADocument) As tOrganizacia

        Dim vrat As New tOrganizacia(Uow)

        vrat.Nazov = pOdberatel.Supplier.VATOrgIdentNumber
        vrat.ICO = pOdberatel.Supplier.VATOrgIdentNumber

        vrat.ICDPH = pOdberatel.Supplier.VATOrgIdentNumber
        If pOdberatel.Supplier.VATOrgIdentNumber IsNot Nothing AndAlso pOdberatel.Supplier.VATOrgIdentNumber.Length >= 2 Then
            vrat.DIC = pOdberatel.Supplier.VATOrgIdentNumber.Substring(2)
        End If

        If Uow.AplikaciaData.SpolocneAppData.Kaktus Then
            If vrat.PravnySubjekt = EnumPravnySubjekt.Neurceny Then vrat.PravnySubjekt = EnumPravnySubjekt.Ziadny
        End If

        Return vrat

    End Function


#Region " Udalosti "

    ''' <summary>
    ''' Opens the folder picker at the folder currently entered and writes the chosen path back only
    ''' on OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lfbd As New System.Windows.Forms.FolderBrowserDialog
        lfbd.RootFolder = System.Environment.SpecialFolder.MyComputer
        lfbd.ShowNewFolderButton = True
        lfbd.Description = "Adresár pre import"
        lfbd.SelectedPath = BButtonEditAdresar.Text
        If lfbd.ShowDialog() = DialogResult.OK Then
            BButtonEditAdresar.Text = lfbd.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' On success, the summary is shown as a notice and the form closes. On failure, the message is
    ''' shown as an error and the form stays open for another attempt.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lChyba As String = String.Empty

        If Not Validator() Then Return

        If SpustitImportObjednavky(BButtonEditAdresar.Text, lChyba) Then
            Info.Oznam(lChyba)
            Close()
        Else
            Info.Zakaz(lChyba)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Lets the user choose one .txt file, starting in the import folder or My Documents, and shows
    ''' only its name in BButtonEditSubor.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim lDialog As New OpenFileDialog
        Dim sFfile As String
        Dim lCesta As String

        If BButtonEditAdresar.Text <> "" Then
            lCesta = BButtonEditAdresar.Text
        Else
            lCesta = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        lDialog.InitialDirectory = lCesta
        lDialog.Filter = "TXT súbor (*.txt)|*.txt"
        lDialog.FilterIndex = 1
        lDialog.RestoreDirectory = True
        lDialog.Multiselect = False

        If lDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim lstream As IO.Stream
            Dim lSubor As FileInfo = Nothing
            ' With Multiselect off, OK yields exactly one name, so the 0 and Else branches do
            ' nothing.
            Select Case lDialog.FileNames.Length
                Case 0
                    Exit Sub
                Case 1
                    'Otestujeme či existuje..prilboha a neotvorene
                    lstream = Nothing
                    ' Testujem, či nie je Open             
                    Try
                        ' Opening the file tests that it can be read. A failure, for example a
                        ' file locked by another program, leaves lstream Nothing and shows the
                        ' "already open" message. The test stream is closed at once.
                        lstream = lDialog.OpenFile()
                    Catch
                        lstream = Nothing
                    End Try
                    If lstream IsNot Nothing Then
                        'OK neni Open
                        sFfile = lDialog.FileName
                        lSubor = New IO.FileInfo(sFfile)
                        BButtonEditSubor.Text = lSubor.Name
                        lstream.Close()
                        lstream.Dispose()

                    Else
                        MsgBox("Súbor má niekto otvorený ...")
                    End If
                Case Else

            End Select
        Else
            Exit Sub

        End If
    End Sub

    ''' <summary>
    ''' Same flow as BButtonEditSubor_ButtonClick, but the chosen name goes into
    ''' BButtonEditSuborPol.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick

        Dim lDialog As New OpenFileDialog
        Dim sFfile As String
        Dim lCesta As String

        If BButtonEditAdresar.Text <> "" Then
            lCesta = BButtonEditAdresar.Text
        Else
            lCesta = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        lDialog.InitialDirectory = lCesta
        lDialog.Filter = "TXT súbor (*.txt)|*.txt"
        lDialog.FilterIndex = 1
        lDialog.RestoreDirectory = True
        lDialog.Multiselect = False

        If lDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim lstream As IO.Stream
            Dim lSubor As FileInfo = Nothing
            Select Case lDialog.FileNames.Length
                Case 0
                    Exit Sub
                Case 1
                    'Otestujeme či existuje..prilboha a neotvorene
                    lstream = Nothing
                    ' Testujem, či nie je Open             
                    Try
                        lstream = lDialog.OpenFile()
                    Catch
                        lstream = Nothing
                    End Try
                    If lstream IsNot Nothing Then
                        'OK neni Open
                        sFfile = lDialog.FileName
                        lSubor = New IO.FileInfo(sFfile)
                        BButtonEditSuborPol.Text = lSubor.Name
                        lstream.Close()
                        lstream.Dispose()

                    Else
                        MsgBox("Súbor má niekto otvorený ...")
                    End If
                Case Else

            End Select
        Else
            Exit Sub

        End If
    End Sub

#End Region


    ' top-level wrapper
    <XmlRoot("ABRADocuments")>
    Public Class ABRADocuments
        ''' <summary>
        ''' With XmlElement, the ABRADocument elements sit directly under the root and are not
        ''' wrapped in a container element.
        ''' </summary>
        <XmlElement("ABRADocument")>
        Public Property Documents As List(Of ABRADocument)
    End Class

    ' matches <ABRADocument doctype="..." version="1" id="..." docname="...">
    Public Class ABRADocument
        <XmlAttribute("doctype")>
        Public Property DocType As String

        <XmlAttribute("version")>
        Public Property Version As Integer

        <XmlAttribute("id")>
        Public Property Id As String

        <XmlAttribute("docname")>
        Public Property DocName As String

        ''' <summary>
        ''' Properties without attributes map to child elements named exactly like the property.
        ''' </summary>
        Public Property DocDate As String
        Public Property Customer As Customer
        Public Property Supplier As Supplier
        Public Property ExternalNumber As String
        Public Property Description As String
        Public Property CustomerDelivery As String
        Public Property DeliveryMethod As String
        Public Property UnloadingType As String
        Public Property AmountWithoutVAT As Decimal
        Public Property Author As String

        ''' <summary>
        ''' Rows reads a &lt;Rows&gt; wrapper that holds one &lt;Row&gt; element per line.
        ''' </summary>
        <XmlArray("Rows"), XmlArrayItem("Row")>
        Public Property Rows As List(Of Row)
    End Class

    Public Class Customer

        Public Property Name As String
        Public Property OrgIdentNumber As String
        Public Property VATOrgIdentNumber As String
        Public Property ResidenceAddress As ResidenceAddress
        Public Property Division As Division
    End Class

    Public Class Supplier
        Public Property Name As String
        Public Property OrgIdentNumber As String
        Public Property VATOrgIdentNumber As String
        Public Property ResidenceAddress As ResidenceAddress
    End Class

    Public Class ResidenceAddress
        Public Property Street As String
        Public Property City As String
        Public Property PostCode As String
        Public Property CountryCode As String
    End Class

    Public Class Division

        ''' <summary>
        ''' Division fields are read from prefixed element names such as Division_Address_Street,
        ''' not from the property names.
        ''' </summary>
        <XmlElement("Division_Code")>
        Public Property Code As String

        <XmlElement("Division_Name")>
        Public Property Name As String

        <XmlElement("Division_Address_Street")>
        Public Property Street As String

        <XmlElement("Division_Address_PostCode")>
        Public Property PostCode As String

        <XmlElement("Division_Address_City")>
        Public Property City As String

        Public Property CreatedBy As String
        Public Property CreatedBy_PhoneMumber1 As String
        Public Property CreatedBy_EMail As String

    End Class

    Public Class Row

        Public Property PosIndex As Integer
        Public Property RowType As Integer
        Public Property Text As String
        Public Property Commodity As Commodity

        Public Property UnitRate As Decimal
        ''' <summary>
        ''' Quantity is read as an integer, so the element must hold a whole number for
        ''' deserialization to succeed.
        ''' </summary>
        Public Property Quantity As Integer
        Public Property QUnit As String
        Public Property UnitPrice As Decimal

        Public Property TotalPrice As Decimal
        Public Property TAmountWithoutVAT As Decimal
        Public Property TAmount As Decimal
        ''' <summary>
        ''' The import compares this to 0 to decide whether an item gets a VAT rate.
        ''' </summary>
        Public Property VATRate As Decimal

        Public Property DeliveryDate As String
        Public Property PlaceOfDelivery As String
        Public Property ContactPerson As String
        Public Property Note As String

    End Class

    Public Class Commodity

        Public Property EAN As String
        ''' <summary>
        ''' SupplierCode is what the import matches against the catalog number and catalog Cislo,
        ''' and the placeholder item uses it as its name.
        ''' </summary>
        Public Property SupplierCode As String
        Public Property CustomerCode As String
        Public Property Name As String
    End Class

End Class

End Namespace
