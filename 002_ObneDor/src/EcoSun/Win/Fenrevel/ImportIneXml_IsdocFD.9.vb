' Creates warehouse cards for items of an imported document, together with catalogue entries and
' supplier relations when they are missing, and also handles the import form's buttons for
' choosing a folder and a file and for starting the import. Each card-creating function opens its
' own unit of work on the caller's application data and builds the objects there. It commits that
' unit of work, then returns the new card reloaded by Oid into the caller's unit of work. The
' CheckEditFajkaNeskladova box decides in every path whether a non-stock or a stock card is
' created. Every decision is logged through writerTXT. Option Compare Text makes all string
' comparisons here case-insensitive, including the Select Case on lAkoZaloz and the
' catalogue-number equality checks.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pu


Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneXml_IsdocFD
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Decides by catalogue number (katcis) and catalogue Cislo (RegCis) whether to reuse a
    ''' catalogue, fill in its catalogue number, create a new one, or refuse. A Nothing result means
    ''' no card was created and the reason is in the log. A card object means a new card now exists
    ''' in contiSklad.
    ''' </summary>
    Private Function ZalozKartuXML(ByVal Uow As UnitOfWorkEcoSun, iNazov As String,
                            ByVal contiSklad As tSklad, ByVal RegCis As String, ByVal Dph_Proc As Decimal, ByVal Tj As String, katcis As String, katcis1 As String, llOasisHlavicka As tDokladFS) As tKarta

        Dim lKatalog As tKatalog
        Dim lKarta As tKarta = Nothing
        Dim lOid As Guid
        ' A separate unit of work lets the new catalogue and card be committed on their own,
        ' without committing whatever the caller holds pending in Uow.
        Dim luow1 As New UnitOfWorkEcoSun(Uow.AplikaciaData)
        Try

            lKatalog = luow1.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.KatalogoveCislo)} = ? ", katcis))
            If lKatalog IsNot Nothing Then
                writerTXT.Write("   Nasli sme v katalogu katalogove cislo : " & katcis & " - hladame kartu v skladoch. ")
                writerTXT.WriteLine()
                ' Looks the card up through the class-level luow rather than Uow, with no
                ' warehouse filter. A card with this catalogue number in any warehouse stops
                ' creation.
                lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.KatalogoveCislo)} = ? ", katcis))
                If lKarta IsNot Nothing Then
                    writerTXT.Write("      Nasli sme kartu s katalogovym cislom : " & katcis & " - karta cislo" & RegCis & " v sklade " & lKarta.Sklad.Cislo & " - nie je to sklad " & contiSklad.Cislo)
                    writerTXT.WriteLine()
                    Return Nothing
                Else
                    writerTXT.Write("      Nenasli sme kartu s katalogovym cislom : " & katcis & " - asi je iba záznam v katalógu, mozno by sme mohli zalozit ju do skladu " & contiSklad.Cislo & ". Pozor --   skontroluj cmat.")
                    writerTXT.WriteLine()
                    ' The catalogue found by katcis is replaced by the one whose Cislo is RegCis.
                    ' From here on, the card is attached to the RegCis catalogue.
                    lKatalog = luow1.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", RegCis))
                    If lKatalog IsNot Nothing Then
                        ' With an empty catalogue number the catalogue adopts katcis. When the
                        ' numbers match, which is checked case-insensitively, it is reused as is.
                        ' Any other number means the RegCis catalogue belongs to a different item,
                        ' so no card is created.
                        If lKatalog.KatalogoveCislo.IsEmpty Then
                            lKatalog.KatalogoveCislo = katcis
                            writerTXT.Write("      Nasli sme záznam v katalógu s cislom : " & RegCis & ", zapíšeme mu katalógové číslo " & lKatalog.KatalogoveCislo & ". Založíme aj kartu do skladu " & contiSklad.Cislo)
                            writerTXT.WriteLine()
                        ElseIf lKatalog.KatalogoveCislo = katcis Then
                            lKatalog.KatalogoveCislo = katcis
                            writerTXT.Write("      Nasli sme záznam v katalógu s cislom : " & RegCis & ", má aj katalógové číslo " & lKatalog.KatalogoveCislo & ". Založíme aj kartu do skladu " & contiSklad.Cislo)
                            writerTXT.WriteLine()
                        Else
                            writerTXT.Write("      Nasli sme záznam v katalógu s cislom : " & RegCis & ", ale katalógové číslo je " & lKatalog.KatalogoveCislo & ". Nepouzijeme na doklad.")
                            writerTXT.WriteLine()
                            Return Nothing
                        End If

                    Else

                    End If


                    ' The checked box yields a tKartaNeskladova typed Neskladova; otherwise a
                    ' tKartaSkladova typed Skladova is created. Both are bound to the catalogue,
                    ' the warehouse and the catalogue's VAT rate.
                    If Me.CheckEditFajkaNeskladova.Checked Then
                        lKarta = New tKartaNeskladova(luow1)
                        lKarta.Katalog = lKatalog
                        lKarta.Typ = eTypKarty.Neskladova
                        ' contiSklad belongs to another session, so it is fetched by Oid into
                        ' luow1 before it is assigned. Objects in one unit of work cannot
                        ' reference objects of another.
                        lKarta.Sklad = luow1.GetObjectByOid(Of tSklad)(contiSklad)
                        lKarta.DphSadzba = lKatalog.DphSadzba
                        lKatalog.Poznamka = "IsDoc Karta"
                        writerTXT.Write("         Dopísaná do skladu " & contiSklad.Cislo & " Neskladová : cislo " & lKatalog.Cislo & " - katal.cislo " & katcis & " - JKPOV " & katcis1)
                        writerTXT.WriteLine()
                    Else
                        lKarta = New tKartaSkladova(luow1)
                        lKarta.Katalog = lKatalog
                        lKarta.Typ = eTypKarty.Skladova
                        lKarta.Sklad = luow1.GetObjectByOid(Of tSklad)(contiSklad)
                        lKarta.DphSadzba = lKatalog.DphSadzba
                        lKatalog.Poznamka = "IsDoc Karta"
                        writerTXT.Write("         Dopísaná do skladu " & contiSklad.Cislo & " Karta : cislo " & lKatalog.Cislo & " - katal.cislo " & katcis & " - JKPOV " & katcis1)
                        writerTXT.WriteLine()
                    End If

                    ' The commit saves the catalogue change and the new card together. Only after
                    ' it does the card exist for other sessions to load by Oid.
                    luow1.CommitChanges()
                    lOid = lKarta.Oid
                    lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Oid)} = ? ", lOid))
                    ' The card is reloaded by key in the caller's Uow because the luow1 instance
                    ' becomes unusable once luow1 is disposed in Finally.
                    Return Uow.GetObjectByKey(Of tKarta)(lOid)

                End If
            Else
                writerTXT.Write("   Nenasli sme v katalogu katalogove cislo : " & katcis & " - hladame zaznam v katalogu podla cisla . ")
                writerTXT.WriteLine()
                ' If no catalogue carries katcis, Cislo must still be free. A catalogue already
                ' using RegCis under a different catalogue number blocks creation, because a
                ' duplicate Cislo would result.
                lKatalog = luow1.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", RegCis))
                If lKatalog IsNot Nothing Then
                    writerTXT.Write("      Nasli sme katalog s  cislom : " & RegCis & " - jeho katalogove cislo je " & katcis & ". Nemozeme zalozit novy katalog.")
                    writerTXT.WriteLine()
                    Return Nothing
                Else
                    writerTXT.Write("      Nenasli sme katalog s  cislom : " & RegCis & ". Mozeme zalozit novy katalog: " & RegCis & "/" & katcis)
                    writerTXT.WriteLine()
                    lKatalog = New tKatalog(luow1)
                    lKatalog.Cislo = RegCis
                    lKatalog.Nazov = iNazov
                    ' FindObject returns Nothing when no VAT rate has exactly Dph_Proc as its
                    ' percentage. In that case the catalogue, and the card copying its rate, get
                    ' no VAT rate.
                    lKatalog.DphSadzba = luow1.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", Dph_Proc))
                    ' An empty unit code falls back to "ks". An unknown code leaves MJ as Nothing.
                    lKatalog.MJ = luow1.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", If(Tj.IsEmpty, "ks", Tj)))
                    lKatalog.Poznamka = "IsDoc Katalog"
                    lKatalog.KatalogoveCislo = katcis
                    ' JKPOV is limited to 20 characters, so a 25-character katcis1 keeps only its
                    ' first 20. An empty value is stored as an empty string.
                    lKatalog.JKPOV = If(katcis1.IsEmpty, "", If(katcis1.Length > 20, katcis1.Substring(0, 20), katcis1))
                    ' A supplier relation is created and set as the main supplier only when
                    ' ObrarelCentrala is set. Otherwise the new catalogue has no main supplier from
                    ' this import.
                    If luow1.AplikaciaData.SpolocneAppData.ObrarelCentrala Then
                        Dim lRelacia As New tOrganizaciaRelacia(luow1)
                        lRelacia.Katalog = lKatalog
                        lRelacia.KatalogoveCislo = katcis
                        ' The supplier organisation is found by the Oid of the document header's
                        ' organisation, so that luow1 holds its own instance.
                        lRelacia.Organizacia = luow1.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Oid)} = ?", llOasisHlavicka.Organizacia.Oid))
                        lKatalog.HlavnyDodavatel = lRelacia
                    End If

                    ' Charakter on the new catalogue follows the same checkbox as the card type,
                    ' so catalogue and card stay consistent.
                    If Me.CheckEditFajkaNeskladova.Checked Then
                        lKatalog.Charakter = eCharakterKarty.Neskladova
                        writerTXT.Write("         Novy katalog : " & RegCis & "/" & katcis & ". Zalozime aj neskladovu.")
                        writerTXT.WriteLine()
                        lKarta = New tKartaNeskladova(luow1)
                        lKarta.Katalog = lKatalog
                        lKarta.Typ = eTypKarty.Neskladova
                        lKarta.Sklad = luow1.GetObjectByOid(Of tSklad)(contiSklad)
                        lKarta.DphSadzba = lKatalog.DphSadzba
                        ' This overwrites the "IsDoc Katalog" note set above, so a newly created
                        ' catalogue is saved with the note "IsDoc Karta". The same happens in the
                        ' stock branch.
                        lKatalog.Poznamka = "IsDoc Karta"
                        writerTXT.Write("         Dopísaná do skladu " & contiSklad.Cislo & " Neskladova : cislo " & lKatalog.Cislo & " - katal.cislo " & katcis & " - JKPOV " & katcis1)
                        writerTXT.WriteLine()
                    Else
                        lKatalog.Charakter = eCharakterKarty.Skladova
                        writerTXT.Write("         Novy katalog : " & RegCis & "/" & katcis & ". Zalozime aj kartu.")
                        writerTXT.WriteLine()
                        lKarta = New tKartaSkladova(luow1)
                        lKarta.Katalog = lKatalog
                        lKarta.Typ = eTypKarty.Skladova
                        lKarta.Sklad = luow1.GetObjectByOid(Of tSklad)(contiSklad)
                        lKarta.DphSadzba = lKatalog.DphSadzba
                        lKatalog.Poznamka = "IsDoc Karta"
                        writerTXT.Write("         Dopísaná do skladu " & contiSklad.Cislo & " Karta : cislo " & lKatalog.Cislo & " - katal.cislo " & katcis & " - JKPOV " & katcis1)
                        writerTXT.WriteLine()
                    End If
                    luow1.CommitChanges()
                    lOid = lKarta.Oid
                    lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Oid)} = ? ", lOid))
                    Return Uow.GetObjectByKey(Of tKarta)(lOid)
                End If
            End If


        Finally
            ' Runs on every return path, including the early Nothing returns, so luow1 never
            ' outlives the call.
            If luow1 IsNot Nothing Then luow1.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Creates a card according to a precomputed decision in lAkoZaloz. Either an existing
    ''' catalogue is reused, taken from llOrganizaciaRelacia or llKatalog, or a new catalogue is
    ''' created under lKartaCislo, optionally with a supplier relation. An unrecognised decision
    ''' returns Nothing without touching the database.
    ''' </summary>
    Private Function ZalozKartuXMLE(ByVal Uow As UnitOfWorkEcoSun, iNazov As String, ByVal contiSklad As tSklad, ByVal lKartaCislo As String, ByVal Dph_Proc As Decimal, ByVal Tj As String,
                                 ByVal katcis As String, ByVal lAkoZaloz As String, llOasisHlavicka As tDokladFS, llKatalog As tKatalog, llOrganizaciaRelacia As tOrganizaciaRelacia) As tKarta
        Dim lKarta As tKarta = Nothing
        Dim lOid As Guid
        Dim lKatalog As tKatalog
        ' Text comparison makes these case labels match regardless of letter case. A value outside
        ' both groups falls through to the final Return Nothing.
        Select Case lAkoZaloz
            Case "KatalogOrganizaciaExistuje_ZalozKartuDoSkladu",
                 "KatalogExistuje_ZalozKartuDoSkladu"
                Using luow1 As New UnitOfWorkEcoSun(Uow.AplikaciaData)
                    If lAkoZaloz = "KatalogOrganizaciaExistuje_ZalozKartuDoSkladu" Then
                        ' For the organisation variant the catalogue comes from the existing
                        ' supplier relation; otherwise llKatalog is used. Either way it is
                        ' re-fetched into luow1 so the new card can reference it.
                        lKatalog = luow1.GetObjectByOid(Of tKatalog)(llOrganizaciaRelacia.Katalog)
                    Else
                        lKatalog = luow1.GetObjectByOid(Of tKatalog)(llKatalog)
                    End If

                    If Me.CheckEditFajkaNeskladova.Checked Then
                        lKarta = New tKartaNeskladova(luow1)
                        lKarta.Katalog = lKatalog
                        lKarta.Typ = eTypKarty.Neskladova
                        lKarta.Sklad = luow1.GetObjectByOid(Of tSklad)(contiSklad)
                        lKarta.DphSadzba = lKatalog.DphSadzba
                        writerTXT.Write("         Dopísaná do skladu " & contiSklad.Cislo & " Neskladová : cislo " & lKatalog.Cislo & " - katal.cislo " & lKatalog.KatalogoveCislo & "/dodávateľ")
                        writerTXT.WriteLine()
                    Else
                        lKarta = New tKartaSkladova(luow1)
                        lKarta.Katalog = lKatalog
                        lKarta.Typ = eTypKarty.Skladova
                        lKarta.Sklad = luow1.GetObjectByOid(Of tSklad)(contiSklad)
                        lKarta.DphSadzba = lKatalog.DphSadzba
                        writerTXT.Write("         Dopísaná do skladu " & contiSklad.Cislo & " Skladová : cislo " & lKatalog.Cislo & " - katal.cislo " & lKatalog.KatalogoveCislo & "/dodávateľ")
                        writerTXT.WriteLine()
                    End If
                    luow1.CommitChanges()
                    lOid = lKarta.Oid
                    lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Oid)} = ? ", lOid))
                    Return Uow.GetObjectByKey(Of tKarta)(lOid)
                End Using
            ' All three decisions create a new catalogue. Only the organisation variant also
            ' creates a tOrganizaciaRelacia and makes it the main supplier.
            Case "ZalozKatalogOrganizacia_ZalozKartuDoSkladu",
                 "ZalozKatalog_ZalozKartuDoSkladu",
                 "ZalozKartuDoSkladu"
                Using luow1 As New UnitOfWorkEcoSun(Uow.AplikaciaData)

                    lKatalog = New tKatalog(luow1)
                    lKatalog.Cislo = lKartaCislo
                    lKatalog.Nazov = iNazov
                    lKatalog.DphSadzba = luow1.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", Dph_Proc))
                    lKatalog.MJ = luow1.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", If(Tj.IsEmpty, "ks", Tj)))
                    lKatalog.Poznamka = "IsDoc Katalog"
                    lKatalog.KatalogoveCislo = katcis
                    ' Unlike in ZalozKartuXML, the relation does not depend on ObrarelCentrala. It
                    ' is created whenever the caller chose the organisation variant.
                    If lAkoZaloz = "ZalozKatalogOrganizacia_ZalozKartuDoSkladu" Then
                        Dim lRelacia As New tOrganizaciaRelacia(luow1)
                        lRelacia.Katalog = lKatalog
                        lRelacia.KatalogoveCislo = katcis
                        lRelacia.Organizacia = luow1.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Oid)} = ?", llOasisHlavicka.Organizacia.Oid))

                        lKatalog.HlavnyDodavatel = lRelacia
                    End If

                    If Me.CheckEditFajkaNeskladova.Checked Then
                        lKarta = New tKartaNeskladova(luow1)
                        lKarta.Katalog = lKatalog
                        lKarta.Typ = eTypKarty.Neskladova
                        lKarta.Sklad = luow1.GetObjectByOid(Of tSklad)(contiSklad)
                        lKarta.DphSadzba = lKatalog.DphSadzba
                        writerTXT.Write("         Dopísaná do skladu " & contiSklad.Cislo & " Neskladová : cislo " & lKatalog.Cislo & " - katal.cislo " & lKatalog.KatalogoveCislo)
                        writerTXT.WriteLine()
                    Else
                        lKarta = New tKartaSkladova(luow1)
                        lKarta.Katalog = lKatalog
                        lKarta.Typ = eTypKarty.Skladova
                        lKarta.Sklad = luow1.GetObjectByOid(Of tSklad)(contiSklad)
                        lKarta.DphSadzba = lKatalog.DphSadzba
                        writerTXT.Write("         Dopísaná do skladu " & contiSklad.Cislo & " Skladová : cislo " & lKatalog.Cislo & " - katal.cislo " & lKatalog.KatalogoveCislo)
                        writerTXT.WriteLine()
                    End If
                    luow1.CommitChanges()
                    lOid = lKarta.Oid
                    lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Oid)} = ? ", lOid))
                    Return Uow.GetObjectByKey(Of tKarta)(lOid)
                End Using

        End Select
        ' Reached only when lAkoZaloz matched no case, because both Using blocks return.
        Return Nothing
    End Function

    ''' <summary>
    ''' Creates a card whose catalogue number is made unique by appending the supplier
    ''' organisation's name when the number is already taken. It then either creates a new catalogue
    ''' or reuses one found by that number, and it always adds a supplier relation marked as the
    ''' main supplier.
    ''' </summary>
    Private Function ZalozKartuXMLasas(ByVal Uow As UnitOfWorkEcoSun, iNazov As String, ByVal contiSklad As tSklad, ByVal lKatalogCislo As String, ByVal Dph_Proc As Decimal, ByVal lKartaMJ As String, llOasisHlavicka As tDokladFS,
                                   llPopis As String, zalozKatalogKartu As String) As tKarta
        Dim lKarta As tKarta = Nothing
        Dim lOid As Guid
        Dim lKatalog As tKatalog
        Dim lKartaNajdena As tKarta = Nothing
        ' Checks for a card in the target warehouse whose catalogue has lKatalogCislo as its
        ' catalogue number. The lookup runs in luow, before luow1 exists.
        lKartaNajdena = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.KatalogoveCislo)} = ? And  ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)",
                                                   lKatalogCislo, contiSklad))
        If lKartaNajdena IsNot Nothing Then
            writerTXT.Write("        V sklade " & contiSklad.Cislo + " EXISTUJE : číslo " + lKartaNajdena.Katalog.Cislo + " - katal.číslo " + lKartaNajdena.Katalog.KatalogoveCislo + ". Zmeníme číslo " + lKatalogCislo.Trim + llOasisHlavicka.Organizacia.Nazov.Trim)
            writerTXT.WriteLine()
            ' The name is appended without trimming, though the log shows trimmed parts. For
            ' example "A100" with organisation "Firma " becomes "A100Firma ", while the log prints
            ' "A100Firma".
            lKatalogCislo += llOasisHlavicka.Organizacia.Nazov
        Else
            Dim llOrganizaciaRelacia As tOrganizaciaRelacia = Nothing
            ' Searched only when no card clashed, so the suffix is appended at most once even if a
            ' relation also holds the number.
            llOrganizaciaRelacia = luow.FindObject(Of tOrganizaciaRelacia)(CriteriaOperator.Parse($"{NameOf(tOrganizaciaRelacia.KatalogoveCislo)} = ?  ", lKatalogCislo))
            If llOrganizaciaRelacia IsNot Nothing Then
                writerTXT.Write("    EXISTUJE : katal.číslo " + llOrganizaciaRelacia.KatalogoveCislo + " pre katalog " + llOrganizaciaRelacia.Katalog.Cislo + ". Zmeníme číslo " + lKatalogCislo.Trim + llOasisHlavicka.Organizacia.Nazov.Trim)
                writerTXT.WriteLine()
                lKatalogCislo += llOasisHlavicka.Organizacia.Nazov
            End If
        End If

        Dim luow1 As New UnitOfWorkEcoSun(Uow.AplikaciaData)
        Try
            ' Only the exact value "AjKatalogAjKartu", matched case-insensitively, creates a new
            ' catalogue. Its Cislo and KatalogoveCislo are both set to the possibly suffixed
            ' number.
            If zalozKatalogKartu = "AjKatalogAjKartu" Then
                lKatalog = New tKatalog(luow1)
                lKatalog.Cislo = lKatalogCislo
                lKatalog.Nazov = iNazov
                lKatalog.DphSadzba = luow1.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", Dph_Proc))
                lKatalog.MJ = luow1.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", If(lKartaMJ.IsEmpty, "ks", lKartaMJ)))
                lKatalog.Poznamka = "IsDoc Katalog"
                lKatalog.KatalogoveCislo = lKatalogCislo
                lKatalog.Popis = llPopis
            Else
                ' Any other value reuses the catalogue holding the possibly suffixed number. If
                ' none exists, lKatalog is Nothing and the relation and card assignments below
                ' depend on it.
                lKatalog = luow1.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.KatalogoveCislo)} = ? ", lKatalogCislo))
            End If

            ' A new relation is created on every call, even when the catalogue already existed,
            ' and it replaces the catalogue's main supplier.
            Dim lRelacia As New tOrganizaciaRelacia(luow1)
            lRelacia.Katalog = lKatalog
            lRelacia.KatalogoveCislo = lKatalogCislo
            lRelacia.Organizacia = luow1.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Oid)} = ?", llOasisHlavicka.Organizacia.Oid))
            lKatalog.HlavnyDodavatel = lRelacia
            ' No Poznamka is written here, so a reused catalogue keeps its note and a new one
            ' keeps "IsDoc Katalog".
            If Me.CheckEditFajkaNeskladova.Checked Then
                lKarta = New tKartaNeskladova(luow1)
                lKarta.Katalog = lKatalog
                lKarta.Typ = eTypKarty.Neskladova
                lKarta.Sklad = luow1.GetObjectByOid(Of tSklad)(contiSklad)
                lKarta.DphSadzba = lKatalog.DphSadzba
                writerTXT.Write("         Dopísaná do skladu " & contiSklad.Cislo & " Neskladová : cislo " & lKatalog.Cislo & " - katal.cislo " & lKatalog.KatalogoveCislo)
                writerTXT.WriteLine()
            Else
                lKarta = New tKartaSkladova(luow1)
                lKarta.Katalog = lKatalog
                lKarta.Typ = eTypKarty.Skladova
                lKarta.Sklad = luow1.GetObjectByOid(Of tSklad)(contiSklad)
                lKarta.DphSadzba = lKatalog.DphSadzba
                writerTXT.Write("         Dopísaná do skladu " & contiSklad.Cislo & " Skladová : cislo " & lKatalog.Cislo & " - katal.cislo " & lKatalog.KatalogoveCislo)
                writerTXT.WriteLine()
            End If


            ' The catalogue, relation and card are committed in one step, then the card is
            ' returned from the caller's Uow by its Oid.
            luow1.CommitChanges()
            lOid = lKarta.Oid
            lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Oid)} = ? ", lOid))
            Return Uow.GetObjectByKey(Of tKarta)(lOid)
        Finally
            If luow1 IsNot Nothing Then luow1.Dispose()
        End Try


    End Function

    ''' <summary>
    ''' Lets the user pick the import folder, starting from the path already typed in the box.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim pathBrowsDialog As FolderBrowserDialog = New FolderBrowserDialog()
        pathBrowsDialog.RootFolder = Environment.SpecialFolder.MyComputer
        pathBrowsDialog.ShowNewFolderButton = True
        pathBrowsDialog.Description = "Adresár pre import"
        ' Pre-selects the current text, so reopening the dialog starts where the last choice was
        ' made. The box changes only when the user confirms with OK.
        pathBrowsDialog.SelectedPath = BButtonEditAdresar.Text
        If pathBrowsDialog.ShowDialog() = DialogResult.OK Then
            BButtonEditAdresar.Text = pathBrowsDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Runs the import on the chosen folder after Validator passes. On success the message is shown
    ''' as a notice and the form closes; on failure it is shown as a prohibition and the form stays
    ''' open for correction.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lChybovalSpravy As String = String.Empty

        If Validator() = False Then Return
        ' The same message variable goes to ImportSpusti and then to the user on both outcomes, so
        ' any text it holds after the call is what the user reads.
        If ImportSpusti(Me.BButtonEditAdresar.Text, lChybovalSpravy) Then
            Info.Oznam(lChybovalSpravy)
            Me.Close()
        Else
            Info.Zakaz(lChybovalSpravy)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user choose one .txt file. Only the file's name, without its folder, is written
    ''' into BButtonEditSubor.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim openFileDialog1 As OpenFileDialog = New OpenFileDialog()
        Dim teststr As String
        Dim lSubor As IO.FileInfo = Nothing

        ' The dialog starts in the chosen import folder, or in My Documents when the folder box is
        ' empty.
        If BButtonEditAdresar.Text <> "" Then
            teststr = BButtonEditAdresar.Text
        Else
            teststr = AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        openFileDialog1.InitialDirectory = teststr
        openFileDialog1.Filter = "TXT súbor (*.txt)|*.txt"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True
        openFileDialog1.Multiselect = False
        If (openFileDialog1.ShowDialog() = DialogResult.OK) Then
            ' With Multiselect off, the count can only be one after OK, so this check always
            ' passes once a file is confirmed.
            Dim llCountSubors As Integer = openFileDialog1.FileNames.Length
            If llCountSubors = 1 Then
                Dim myStream As IO.Stream
                Try
                    ' The file is opened only as a probe. If it cannot be opened, for example
                    ' because another program holds it, the stream stays Nothing and the user is
                    ' told the file is in use.
                    myStream = openFileDialog1.OpenFile()
                Catch
                    myStream = Nothing
                End Try
                If Not (myStream Is Nothing) Then
                    Dim lFileName As String = openFileDialog1.FileName
                    lSubor = New IO.FileInfo(lFileName)

                    ' The probe stream is closed right after the name is taken, so the file is not
                    ' held open while the form is in use.
                    BButtonEditSubor.Text = lSubor.Name
                    myStream.Close()
                    myStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If
    End Sub
End Class
End Namespace
