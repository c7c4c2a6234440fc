' Maps rows from legacy table imports onto persistent objects in a DevExpress XPO unit of work:
' stock movement records, settlement links, extra EAN codes, customer cards and their holders,
' card movements and card discount groups. Each import method turns the row into a typed record
' with DajVfpDbf, skips rows whose key field is empty, and then finds or creates the target
' object. New objects get their owner from lOrginalOID.PridelVlastnikaZaznamu before fields are
' filled in. Most methods end with uow.CommitChanges, so each row is saved on its own.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.Fenrevel.ImportVfp.DbfEcoFenrevelBase
Imports ObneDor.EcoSun.Data.Fenrevel.ImportVfp
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun


    ''' <summary>
    ''' Creates one tPomFifoP per source row, keyed by the row's zaznam, and copies the movement
    ''' fields across. A row with an empty zaznam is skipped and nothing is created. The same lookup
    ''' and field mapping is repeated in ImportFifoV and ImportFifoF, so a change to one usually has
    ''' to be made in all three.
    ''' </summary>
    Protected Sub ImportFifoP(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)

        Dim lPol = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Pol)(row)
        Dim lPomFifoPData As tPomFifoP
        Dim lKarta As tKarta

        If lPol.zaznam.IsEmpty = True Then Exit Sub

        lPomFifoPData = New tPomFifoP(uow)
        lOrginalOID.PridelVlastnikaZaznamu(lPomFifoPData)
        lPomFifoPData.Zaznam = lPol.zaznam

        ' Finds the stock card by catalog number (cmat) and warehouse number (sklad) through the
        ' Katalog and Sklad references. When no card matches, KartaOID keeps its default and the
        ' record is still imported.
        lKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse(($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And {NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)}=?"), lPol.cmat, lPol.sklad))

        If lKarta Is Nothing Then

        Else
            lPomFifoPData.KartaOID = lKarta.Oid
        End If
        lPomFifoPData.Tpoh = lPol.tpoh
        lPomFifoPData.Cmat = lPol.cmat
        lPomFifoPData.Nazov = lPol.nazov
        lPomFifoPData.Jkpov = lPol.vc
        lPomFifoPData.Sklad = lPol.sklad
        lPomFifoPData.CenaBez = lPol.cena_bez
        lPomFifoPData.CenaDph = lPol.cena_dph
        lPomFifoPData.CenaUct = lPol.cena_uct
        lPomFifoPData.Kusy = lPol.kusy
        lPomFifoPData.Kusy_p = lPol.kusy_p
        ' In this variant the source kusy_f goes into Kusy_fo and Kusy_f starts at zero.
        ' ImportFifoV copies kusy_f straight into Kusy_f, and ImportFifoF zeroes Kusy_f and sets
        ' no Kusy_fo.
        lPomFifoPData.Kusy_f = 0D
        lPomFifoPData.Kusy_fo = lPol.kusy_f
        lPomFifoPData.Kusy_xmj2 = lPol.kusy_xmj2
        Dim lObdobie As Integer
        ' With a calendar accounting year the period is the month of the date, so a date in March
        ' gives 3. Otherwise AppRok maps the date to a period, and a date it cannot map stores
        ' period 0 while the date is still kept.
        If uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            lPomFifoPData.ObdobieMesiac = lPol.datum.Month
            lPomFifoPData.Datum = lPol.datum
        Else
            lPomFifoPData.Datum = lPol.datum
            If uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(lPol.datum, lObdobie) Then
                lPomFifoPData.ObdobieMesiac = lObdobie
            Else
                lPomFifoPData.ObdobieMesiac = 0
            End If
        End If

        lPomFifoPData.Dat_vrat = lPol.dat_vrat
        lPomFifoPData.Pocet_b = lPol.pocet_b
        lPomFifoPData.Num1 = lPol.num1
        lPomFifoPData.Num2 = lPol.num2
        lPomFifoPData.Hs_ax = lPol.hs_ax
        lPomFifoPData.Zaz_sz = lPol.zaz_sz

        ' The FIFO year comes from the source z_cm2 column, and the counter-document fields that
        ' follow come from zaznam2, zaznam4 and cm2.
        lPomFifoPData.RokFifo = lPol.z_cm2

        lPomFifoPData.TypPopis = lPol.doln_x1
        lPomFifoPData.TypProtiPopis = lPol.ucet_ax

        lPomFifoPData.Cisdok = lPol.cisdok
        lPomFifoPData.Cisdok1 = lPol.cisdok1

        lPomFifoPData.CisdokProtiS = lPol.zaznam2
        lPomFifoPData.Cisdok1ProtiS = lPol.zaznam4

        lPomFifoPData.TpohProti = lPol.cm2

        ' The fixed marker "importFOX" in RokSpracovania tags every record created by this import
        ' path.
        lPomFifoPData.RokSpracovania = "importFOX"

        uow.CommitChanges()

    End Sub


    ''' <summary>
    ''' Same flow as ImportFifoP, producing a tPomFifoV record. Here the source kusy_f is copied
    ''' unchanged into Kusy_f.
    ''' </summary>
    Protected Sub ImportFifoV(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)

        Dim lPol = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Pol)(row)
        Dim lPomFifoVData As tPomFifoV
        Dim lKarta As tKarta

        If lPol.zaznam.IsEmpty = True Then Exit Sub

        lPomFifoVData = New tPomFifoV(uow)
        lOrginalOID.PridelVlastnikaZaznamu(lPomFifoVData)
        lPomFifoVData.Zaznam = lPol.zaznam

        lKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse(($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And {NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)}=?"), lPol.cmat, lPol.sklad))

        If lKarta Is Nothing Then

        Else
            lPomFifoVData.KartaOID = lKarta.Oid
        End If
        lPomFifoVData.Tpoh = lPol.tpoh
        lPomFifoVData.Cmat = lPol.cmat
        lPomFifoVData.Nazov = lPol.nazov
        lPomFifoVData.Jkpov = lPol.vc
        lPomFifoVData.Sklad = lPol.sklad
        lPomFifoVData.CenaBez = lPol.cena_bez
        lPomFifoVData.CenaDph = lPol.cena_dph
        lPomFifoVData.CenaUct = lPol.cena_uct
        lPomFifoVData.Kusy = lPol.kusy
        lPomFifoVData.Kusy_p = lPol.kusy_p
        lPomFifoVData.Kusy_f = lPol.kusy_f
        lPomFifoVData.Kusy_xmj2 = lPol.kusy_xmj2
        Dim lObdobie As Integer
        ' The period rule is the same as in ImportFifoP: the month for a calendar year, otherwise
        ' the AppRok mapping, falling back to 0.
        If uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            lPomFifoVData.ObdobieMesiac = lPol.datum.Month
            lPomFifoVData.Datum = lPol.datum
        Else
            lPomFifoVData.Datum = lPol.datum
            If uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(lPol.datum, lObdobie) Then
                lPomFifoVData.ObdobieMesiac = lObdobie
            Else
                lPomFifoVData.ObdobieMesiac = 0
            End If
        End If

        lPomFifoVData.Dat_vrat = lPol.dat_vrat
        lPomFifoVData.Pocet_b = lPol.pocet_b
        lPomFifoVData.Num1 = lPol.num1
        lPomFifoVData.Num2 = lPol.num2
        lPomFifoVData.Hs_ax = lPol.hs_ax
        lPomFifoVData.Zaz_sz = lPol.zaz_sz

        lPomFifoVData.RokFifo = lPol.z_cm2

        lPomFifoVData.TypPopis = lPol.doln_x1
        lPomFifoVData.TypProtiPopis = lPol.ucet_ax

        lPomFifoVData.Cisdok = lPol.cisdok
        lPomFifoVData.Cisdok1 = lPol.cisdok1

        lPomFifoVData.CisdokProtiS = lPol.zaznam2
        lPomFifoVData.Cisdok1ProtiS = lPol.zaznam4

        lPomFifoVData.TpohProti = lPol.cm2

        lPomFifoVData.RokSpracovania = "importFOX"
        uow.CommitChanges()

    End Sub


    ''' <summary>
    ''' Same flow as ImportFifoP, producing a tPomFifoF record. Kusy_f is forced to zero and no
    ''' Kusy_fo value is set.
    ''' </summary>
    Protected Sub ImportFifoF(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)

        Dim lPol = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Pol)(row)
        Dim lPomFifoFData As tPomFifoF
        Dim lKarta As tKarta

        If lPol.zaznam.IsEmpty = True Then Exit Sub

        lPomFifoFData = New tPomFifoF(uow)
        lOrginalOID.PridelVlastnikaZaznamu(lPomFifoFData)
        lPomFifoFData.Zaznam = lPol.zaznam

        lKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse(($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And {NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)}=?"), lPol.cmat, lPol.sklad))

        If lKarta Is Nothing Then

        Else
            lPomFifoFData.KartaOID = lKarta.Oid
        End If
        lPomFifoFData.Tpoh = lPol.tpoh
        lPomFifoFData.Cmat = lPol.cmat
        lPomFifoFData.Nazov = lPol.nazov
        lPomFifoFData.Jkpov = lPol.vc
        lPomFifoFData.Sklad = lPol.sklad
        lPomFifoFData.CenaBez = lPol.cena_bez
        lPomFifoFData.CenaDph = lPol.cena_dph
        lPomFifoFData.CenaUct = lPol.cena_uct
        lPomFifoFData.Kusy = lPol.kusy
        lPomFifoFData.Kusy_p = lPol.kusy_p
        lPomFifoFData.Kusy_f = 0D
        lPomFifoFData.Kusy_xmj2 = lPol.kusy_xmj2
        Dim lObdobie As Integer
        ' The period rule is the same as in the other two FIFO imports.
        If uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            lPomFifoFData.ObdobieMesiac = lPol.datum.Month
            lPomFifoFData.Datum = lPol.datum
        Else
            lPomFifoFData.Datum = lPol.datum
            If uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(lPol.datum, lObdobie) Then
                lPomFifoFData.ObdobieMesiac = lObdobie
            Else
                lPomFifoFData.ObdobieMesiac = 0
            End If
        End If

        lPomFifoFData.Dat_vrat = lPol.dat_vrat
        lPomFifoFData.Pocet_b = lPol.pocet_b
        lPomFifoFData.Num1 = lPol.num1
        lPomFifoFData.Num2 = lPol.num2
        lPomFifoFData.Hs_ax = lPol.hs_ax
        lPomFifoFData.Zaz_sz = lPol.zaz_sz

        lPomFifoFData.RokFifo = lPol.z_cm2

        lPomFifoFData.TypPopis = lPol.doln_x1
        lPomFifoFData.TypProtiPopis = lPol.ucet_ax

        lPomFifoFData.Cisdok = lPol.cisdok
        lPomFifoFData.Cisdok1 = lPol.cisdok1

        lPomFifoFData.CisdokProtiS = lPol.zaznam2
        lPomFifoFData.Cisdok1ProtiS = lPol.zaznam4

        lPomFifoFData.TpohProti = lPol.cm2

        lPomFifoFData.RokSpracovania = "importFOX"
        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Links settlement items to the payment they came from. It finds the tSaldoPol whose Zaznam
    ''' equals the row's zaznam, then loads every tSaldoPol whose VfpZaznam1 points at that Zaznam.
    ''' It marks each of them as coming from an advance invoice and copies the advance data over.
    ''' Nothing changes when the source payment is not found, but the commit still runs.
    ''' </summary>
    Protected Sub ImportFifoUhrada(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)
        Dim lUhra = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Ve_Uhra)(row)
        Dim lSaldoPol As tSaldoPol
        Dim lObjectList As XPCollection(Of tSaldoPol)


        If lUhra.zaznam.IsEmpty = True Then Exit Sub

        lSaldoPol = uow.FindObject(Of tSaldoPol)(CriteriaOperator.Parse(($"Zaznam=?"), lUhra.zaznam))
        If lSaldoPol IsNot Nothing Then
            ' The collection is queried through the unit of work, so the changes made in the loop
            ' are saved by the CommitChanges below.
            lObjectList = New XPCollection(Of tSaldoPol)(uow, CriteriaOperator.Parse(($"{NameOf(tSaldoPol.VfpZaznam1)} = ?"), lSaldoPol.Zaznam))
            For Each lfifo In lObjectList
                lfifo.zPreddavku = lSaldoPol.Preddavok
                lfifo.zPredfaktury = True
                lfifo.PreddavokOid = lSaldoPol.PreddavokOid
                lfifo.PreddavokRok = lSaldoPol.PreddavokRok
                ' ZdrojovaUhradaPF keeps a reference back to the source payment, while Preddavok,
                ' PreddavokOid and PreddavokRok are copied as values.
                lfifo.ZdrojovaUhradaPF = lSaldoPol
            Next
        End If

        uow.CommitChanges()
    End Sub


    ''' <summary>
    ''' Adds an extra EAN code to a catalog item found by its Z_cmat value. Rows with an empty EAN,
    ''' or with no matching catalog item, are skipped.
    ''' </summary>
    Protected Sub ImportKartaViacEAN(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)
        Dim lEKar = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.extra_cmat)(row)
        Dim lKatalog As tKatalog
        Dim EANKarty As tEANKarty


        If lEKar.extra_eck.IsEmpty = True Then Exit Sub

        lKatalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse((NameOf(tKatalog.Z_cmat) & " = ?"), lEKar.z_cmat_eck))
        If lKatalog Is Nothing Then Exit Sub

        ' It looks for an existing (Katalog, Ean) pair first. Importing the same row twice
        ' therefore updates the existing tEANKarty instead of adding a duplicate code.
        EANKarty = uow.FindObject(Of tEANKarty)(CriteriaOperator.Parse(("(" & NameOf(tEANKarty.Katalog) & " = ?" & ") AND (" & NameOf(tEANKarty.Ean) & " = ?" & ")"), lKatalog.Oid, lEKar.extra_eck))
        If EANKarty Is Nothing Then
            EANKarty = New tEANKarty(uow)
            lOrginalOID.PridelVlastnikaZaznamu(EANKarty)
        End If
        EANKarty.Ean = lEKar.extra_eck
        EANKarty.Katalog = lKatalog

        uow.CommitChanges()
    End Sub


    ''' <summary>
    ''' Finds a customer card by its number (the row's EAN) or creates one, fills in its data and
    ''' type, and then attaches it to either a person or an organization.
    ''' </summary>
    Protected Sub ImportZakaznickaKarta(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)

        Dim lEKar = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Zakaznik)(row)
        Dim lZakaznickaKarta As tZakaznickaKarta
        Dim lZakaznickaKartaTyp As tZakaznickaKartaTyp
        Dim lNoveData As Boolean = False

        If lEKar.ean.IsEmpty = True Then Exit Sub

        lZakaznickaKarta = uow.FindObject(Of tZakaznickaKarta)(CriteriaOperator.Parse(($"{NameOf(tZakaznickaKarta.Cislo)} = ?  "), lEKar.ean))
        If lZakaznickaKarta Is Nothing Then
            lZakaznickaKarta = New tZakaznickaKarta(uow)
            lOrginalOID.PridelVlastnikaZaznamu(lZakaznickaKarta)
            lNoveData = True
        End If

        lZakaznickaKarta.Cislo = lEKar.ean
        lZakaznickaKarta.DatumVystavenia = lEKar.datum_vs
        lZakaznickaKarta.Neplatna = Convert.ToBoolean(lEKar.neplatny)
        ' When inf_text is empty, the description is built from first name and surname, for
        ' example "Jan" and "Novak" give "Jan Novak".
        If lEKar.inf_text.IsEmpty = True Then
            lZakaznickaKarta.Popis = lEKar.meno + " " + lEKar.priez
        Else
            lZakaznickaKarta.Popis = lEKar.inf_text
        End If

        ' Card types are shared by discount percentage. A missing type is created with a
        ' description built from the percentage, and a percentage of 0 gets the basic-card text.
        lZakaznickaKartaTyp = DajObjekt(Of tZakaznickaKartaTyp)(NameOf(tZakaznickaKartaTyp.Percento), lEKar.perc, uow, False)
        If lZakaznickaKartaTyp Is Nothing Then
            lZakaznickaKartaTyp = New tZakaznickaKartaTyp(uow)
            lZakaznickaKartaTyp.Percento = lEKar.perc
            If lEKar.perc = 0 Then
                lZakaznickaKartaTyp.Popis = "Zľavová karta základná"
            Else
                lZakaznickaKartaTyp.Popis = $"Zľavová karta {lEKar.perc}%"
            End If
        End If

        lZakaznickaKarta.Typ = lZakaznickaKartaTyp

        ' The holder counts as a person only when the rodne_c value passes KontrolaRodnehoCisla
        ' with result 1 and its text is longer than 9 characters. A 10-digit number that passes
        ' the check goes to PriradZkOsoba. A shorter number, or one that fails the check, makes
        ' the holder an organization.
        If (DataSpolfunEcoSun.KontrolaRodnehoCisla(lEKar.rodne_c.ToString()) = 1 And lEKar.rodne_c.ToString().Length > 9) Then
            PriradZkOsoba(uow, lEKar, lZakaznickaKarta)
        Else
            PriradZkOrganizacia(uow, lEKar, lZakaznickaKarta)

        End If

        uow.CommitChanges()
    End Sub


    ''' <summary>
    ''' Second pass over the customer table that only fills in postal codes for cards that already
    ''' exist. Rows with an empty EAN or sidlisko, or with no matching card, are skipped.
    ''' </summary>
    Protected Sub ImportZakaznickaKartaPSC(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)

        Dim lEKar = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Zakaznik)(row)
        Dim lZakaznickaKarta As tZakaznickaKarta
        Dim lPSC As String

        If lEKar.ean.IsEmpty = True Then Exit Sub
        If lEKar.sidlisko.IsEmpty = True Then Exit Sub

        ' Spaces are removed from the postal code, so "811 01" becomes "81101".
        lPSC = Retazce.ChrTran(lEKar.sidlisko, " ", "")

        lZakaznickaKarta = uow.FindObject(Of tZakaznickaKarta)(CriteriaOperator.Parse(($"{NameOf(tZakaznickaKarta.Cislo)} = ?  "), lEKar.ean))
        If lZakaznickaKarta Is Nothing Then
            Exit Sub
        End If

        Dim lAdresa As tAdresa = Nothing

        If Not lZakaznickaKarta.Osoba Is Nothing Then lAdresa = lZakaznickaKarta.Osoba.DomacaAdresa

        ' When a card has both a person and an organization, the organization's billing address
        ' wins because it is checked second.
        If Not lZakaznickaKarta.Organizacia Is Nothing Then lAdresa = lZakaznickaKarta.Organizacia.FakturacnaAdresa

        If Not lAdresa Is Nothing Then
            ' A postal code already stored on the address is never overwritten; only empty ones
            ' are filled.
            If lAdresa.PSC.IsEmpty Then
                lAdresa.PSC = lPSC
            End If
        End If

        uow.CommitChanges()
    End Sub


    ''' <summary>
    ''' Resolves the card's person in three steps: the person already on the card, then a person
    ''' with the same birth number, then a new person. The name, birth number, birth date, home
    ''' address and contact entries are then overwritten from the row.
    ''' </summary>
    Private Sub PriradZkOsoba(ByVal uow As UnitOfWorkEcoSun, ByVal lZakaznik As ObneDor.EcoSun.Dbf.Import.Zakaznik, ByVal ltZakaznickaKarta As tZakaznickaKarta)

        Dim lData As tOsoba
        Dim lAdresa As tAdresa

        lData = ltZakaznickaKarta.Osoba
        If lData Is Nothing Then lData = uow.FindObject(Of tOsoba)(CriteriaOperator.Parse((NameOf(tOsoba.RodneCislo) & " = ?"), lZakaznik.rodne_c.ToString()))
        If lData Is Nothing Then
            lData = New tOsoba(uow)
            lOrginalOID.PridelVlastnikaZaznamu(lData)
        End If

        ltZakaznickaKarta.Osoba = lData
        lData.Meno = lZakaznik.meno
        lData.Priezvisko = lZakaznik.priez
        lData.RodneCislo = lZakaznik.rodne_c.ToString()
        lData.DatumNarodenia = lZakaznik.dat_nar_z

        ' A missing home address is created, set as DomacaAdresa and also added to the Adresy
        ' collection. Both links are made so the address shows up in both places.
        lAdresa = lData.DomacaAdresa
        If lAdresa Is Nothing Then
            lAdresa = New tAdresa(uow)
            lOrginalOID.PridelVlastnikaZaznamu(lAdresa)
            ltZakaznickaKarta.Osoba.DomacaAdresa = lAdresa
            ltZakaznickaKarta.Osoba.Adresy.Add(lAdresa)
        End If
        lAdresa.Mesto = lZakaznik.mesto
        lAdresa.Ulica = lZakaznik.ulica

        ' The phone and e-mail entries are touched only when the row has a value, so an empty
        ' source field leaves any stored contact as it is. New entries get type ID 1 for the phone
        ' and type ID 4 for the e-mail.
        If lZakaznik.tel.IsEmpty = False Then
            Dim lTelefon As tKomunikacneCislo
            lTelefon = ltZakaznickaKarta.Osoba.Telefon

            If lTelefon Is Nothing Then
                lTelefon = New tKomunikacneCislo(uow)
                ltZakaznickaKarta.Osoba.Telefon = lTelefon
                ltZakaznickaKarta.Osoba.KomunikacnyZoznam.Add(lTelefon)
                lTelefon.TypCisla = DatoveFunkcieEcosun.GetTypCislaByID(1, uow, False)
            End If
            lTelefon.Cislo = lZakaznik.tel
        End If

        If lZakaznik.email.IsEmpty = False Then
            Dim lEMail As tKomunikacneCislo
            lEMail = ltZakaznickaKarta.Osoba.Mail

            If lEMail Is Nothing Then
                lEMail = New tKomunikacneCislo(uow)
                lOrginalOID.PridelVlastnikaZaznamu(lEMail)
                ltZakaznickaKarta.Osoba.Mail = lEMail
                ltZakaznickaKarta.Osoba.KomunikacnyZoznam.Add(lEMail)
                lEMail.TypCisla = DatoveFunkcieEcosun.GetTypCislaByID(4, uow, False)
            End If
            lEMail.Cislo = lZakaznik.email
        End If

    End Sub

    ''' <summary>
    ''' Resolves the card's organization: the one already on the card, then one with the same EAN,
    ''' then a new one. The name, identifier and EAN are always refreshed from the row.
    ''' </summary>
    Private Sub PriradZkOrganizacia(ByVal uow As UnitOfWorkEcoSun, ByVal lZakaznik As ObneDor.EcoSun.Dbf.Import.Zakaznik, ByVal ltZakaznickaKarta As tZakaznickaKarta)

        Dim lData As tOrganizacia
        Dim lAdresa As tAdresa
        Dim lNoveData As Boolean = False

        lData = ltZakaznickaKarta.Organizacia
        If lData Is Nothing Then lData = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse((NameOf(tOrganizacia.EAN) & " = ?"), lZakaznik.ean))
        If lData Is Nothing Then
            lData = New tOrganizacia(uow)
            lOrginalOID.PridelVlastnikaZaznamu(lData)
            lNoveData = True
        End If

        ltZakaznickaKarta.Organizacia = lData
        lData.Nazov = lZakaznik.meno + " " + lZakaznik.priez
        lData.IdOrganizacie = lZakaznik.ean
        lData.EAN = lZakaznik.ean

        ' A birth-number value of 0 leaves ICO untouched. Any other value is stored as text in
        ' ICO.
        If Not lZakaznik.rodne_c = 0 Then
            lData.ICO = lZakaznik.rodne_c.ToString()
        End If

        ' The address, phone and e-mail are filled only for an organization created in this call.
        ' Re-importing a row never changes the contact data of an organization that already
        ' existed.
        If lNoveData = True Then
            lAdresa = lData.FakturacnaAdresa
            If lAdresa Is Nothing Then
                lAdresa = New tAdresa(uow)
                lOrginalOID.PridelVlastnikaZaznamu(lAdresa)
                ltZakaznickaKarta.Organizacia.FakturacnaAdresa = lAdresa
                ltZakaznickaKarta.Organizacia.Adresy.Add(lAdresa)
            End If
            lAdresa.Mesto = lZakaznik.mesto
            lAdresa.Ulica = lZakaznik.ulica

            If lZakaznik.tel.IsEmpty = False Then
                Dim lTelefon As tKomunikacneCislo
                lTelefon = ltZakaznickaKarta.Organizacia.Telefon

                If lTelefon Is Nothing Then
                    lTelefon = New tKomunikacneCislo(uow)
                    ltZakaznickaKarta.Organizacia.Telefon = lTelefon
                    ltZakaznickaKarta.Organizacia.KomunikacnyZoznam.Add(lTelefon)
                    lTelefon.TypCisla = DatoveFunkcieEcosun.GetTypCislaByID(1, uow, False)
                End If
                lTelefon.Cislo = lZakaznik.tel
            End If

            If lZakaznik.email.IsEmpty = False Then
                Dim lEMail As tKomunikacneCislo
                lEMail = ltZakaznickaKarta.Organizacia.Mail

                If lEMail Is Nothing Then
                    lEMail = New tKomunikacneCislo(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(lEMail)
                    ltZakaznickaKarta.Organizacia.Mail = lEMail
                    ltZakaznickaKarta.Organizacia.KomunikacnyZoznam.Add(lEMail)
                    lEMail.TypCisla = DatoveFunkcieEcosun.GetTypCislaByID(4, uow, False)
                End If
                lEMail.Cislo = lZakaznik.email
            End If
        End If

    End Sub

    ''' <summary>
    ''' Imports one card movement (a receipt) for a customer card. An existing movement is matched
    ''' on zaz_hpr, EAN, sum and calendar date, with GetDate dropping the time part of the stored
    ''' Datum. A matching row updates that movement instead of adding a second one.
    ''' </summary>
    Private Sub ImportAllBlok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)

        Dim lBlok = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.All_Blok)(row)
        Dim lZK As tZakaznickaKartaPohyb
        Dim lZakaznickaKarta As tZakaznickaKarta
        Dim lNoveData As Boolean = False

        If lBlok.ean.IsEmpty = True Then Exit Sub


        lZK = uow.FindObject(Of tZakaznickaKartaPohyb)(CriteriaOperator.Parse(($"({NameOf(tZakaznickaKartaPohyb.Zaz_hpr)} = ?) And ({NameOf(tZakaznickaKartaPohyb.EAN)} = ?) And ({NameOf(tZakaznickaKartaPohyb.Suma)} = ?) And (GetDate({NameOf(tZakaznickaKartaPohyb.Datum)}) = ?)"), lBlok.zaz_hpr, lBlok.ean, lBlok.suma_s, lBlok.datum))

        If lZK Is Nothing Then
            lZK = New tZakaznickaKartaPohyb(uow)
            lOrginalOID.PridelVlastnikaZaznamu(lZK)
            lNoveData = True
        End If

        lZK.EAN = lBlok.ean
        lZakaznickaKarta = uow.FindObject(Of tZakaznickaKarta)(CriteriaOperator.Parse(($"{NameOf(tZakaznickaKarta.Cislo)} = ?  "), lBlok.ean))
        lZK.ZakaznickaKarta = lZakaznickaKarta

        ' When the card does not exist yet, EAN_ZK on the helper is set to this EAN and the shop
        ' customer-card import is run. The card is then looked up again. EAN_ZK is cleared
        ' afterwards so later calls to that import are not limited to this EAN.
        If lZK.ZakaznickaKarta Is Nothing Then
            ImportHelper.EAN_ZK = lBlok.ean
            DbfImportShopZakaznikeKarty(ImportHelper)
            lZK.ZakaznickaKarta = uow.FindObject(Of tZakaznickaKarta)(CriteriaOperator.Parse(($"{NameOf(tZakaznickaKarta.Cislo)} = ? "), lBlok.ean))
            ImportHelper.EAN_ZK = String.Empty
        End If

        lZK.Zaz_hpr = lBlok.zaz_hpr
        lZK.Datum = lBlok.datum
        ' Document and closing numbers are converted to Int32 from the source cisdok and uzav
        ' columns.
        lZK.CisloDokladu = Convert.ToInt32(lBlok.cisdok)
        lZK.CisloUzavierky = Convert.ToInt32(lBlok.uzav)

        lZK.SumaBez = lBlok.suma_b
        lZK.Suma = lBlok.suma_s
        lZK.ObratBez = lBlok.suma_bo
        lZK.Obrat = lBlok.suma_so
        ' The movement year comes from Parametre.RokAppData, not from the receipt date.
        lZK.ROK = Parametre.RokAppData

    End Sub

    ''' <summary>
    ''' Variant of ImportAllBlok for another data set. It uses the same duplicate match, but it does
    ''' not import missing cards: a movement whose card is not found is not filled in. Its sums are
    ''' divided by the fixed ratio rat.
    ''' </summary>
    Private Sub ImportAllBlokBAZ(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)

        Dim lBlok = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.All_Blok)(row)
        Dim lZk As tZakaznickaKartaPohyb
        Dim lZakaznickaKarta As tZakaznickaKarta
        Dim rat As Decimal = 33.332857142857142857142857143D


        If lBlok.ean.IsEmpty = True Then Exit Sub

        lZK = uow.FindObject(Of tZakaznickaKartaPohyb)(CriteriaOperator.Parse(($"({NameOf(tZakaznickaKartaPohyb.Zaz_hpr)} = ?) And ({NameOf(tZakaznickaKartaPohyb.EAN)} = ?) And ({NameOf(tZakaznickaKartaPohyb.Suma)} = ?) And (GetDate({NameOf(tZakaznickaKartaPohyb.Datum)}) = ?)"), lBlok.zaz_hpr, lBlok.ean, lBlok.suma_s, lBlok.datum))

        If lZK Is Nothing Then
            lZK = New tZakaznickaKartaPohyb(uow)
            lOrginalOID.PridelVlastnikaZaznamu(lZk)
        End If


        lZakaznickaKarta = uow.FindObject(Of tZakaznickaKarta)(CriteriaOperator.Parse(($"{NameOf(tZakaznickaKarta.Cislo)} = ?  "), lBlok.ean))

        If lZakaznickaKarta Is Nothing Then
            Exit Sub
        End If

        lZK.ZakaznickaKarta = lZakaznickaKarta
        lZK.EAN = lBlok.ean
        lZK.Zaz_hpr = lBlok.zaz_hpr
        lZK.Datum = lBlok.datum
        lZK.CisloDokladu = Convert.ToInt32(lBlok.cisdok)
        lZK.CisloUzavierky = Convert.ToInt32(lBlok.uzav)
        lZK.ROK = Parametre.RokAppData

        ' Sums are divided by rat and rounded to 2 decimals away from zero. For example, a suma_s
        ' of 100 gives about 3.0000428, which is stored as 3.00.
        Dim lcSuma As Decimal = Math.Round(lBlok.suma_s / rat, 2, MidpointRounding.AwayFromZero)
        Dim lcSumabez As Decimal = Math.Round(lBlok.suma_b / rat, 2, MidpointRounding.AwayFromZero)

        ' Receipts whose sn text contains "POUKÁŽKY" count with zero turnover but keep the
        ' converted sums. All other receipts keep the unconverted source sums as turnover.
        If lBlok.sn.IsNotEmpty AndAlso lBlok.sn.Contains("POUKÁŽKY") Then
            lZK.ObratBez = 0D
            lZK.Obrat = 0D
            lZK.SumaBez = lcSumabez
            lZK.Suma = lcSuma

        Else
            lZK.ObratBez = lBlok.suma_b
            lZK.Obrat = lBlok.suma_s
            lZK.SumaBez = lcSumabez
            lZK.Suma = lcSuma
        End If


    End Sub

    ''' <summary>
    ''' Sets the discount for one product group on the type of an existing customer card. The method
    ''' stops when the EAN, card, card type, group code or group is missing. A link is matched on
    ''' card type plus group Oid, so re-imports update it instead of duplicating it.
    ''' </summary>
    Private Sub ImportShopCisKar(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)
        Dim lCKar = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Cis_Kar)(row)
        Dim lZakaznickaKarta As tZakaznickaKarta
        Dim lSkupina As tKartaSkupina

        If lCKar.ean.IsEmpty = True Then Exit Sub

        lZakaznickaKarta = DajObjekt(Of tZakaznickaKarta)(NameOf(tZakaznickaKarta.Cislo), lCKar.ean, uow, False)
        If lZakaznickaKarta Is Nothing Then Exit Sub

        If lZakaznickaKarta.Typ Is Nothing Then Exit Sub

        If lCKar.matskup.IsEmpty = True Then Exit Sub
        lSkupina = DajObjekt(Of tKartaSkupina)(NameOf(tKartaSkupina.Skupina), lCKar.matskup, uow, True)

        If lSkupina Is Nothing Then Exit Sub

        Dim lZakaznickaKartaTypSkupina As tZakaznickaKartaTypSkupina
        lZakaznickaKartaTypSkupina = uow.FindObject(Of tZakaznickaKartaTypSkupina)(CriteriaOperator.Parse(($"{NameOf(tZakaznickaKartaTypSkupina.ZakaznickaKartaTyp)} = ? and {NameOf(tZakaznickaKartaTypSkupina.SkupinaOid)} = ?"), lZakaznickaKarta.Typ, lSkupina.Oid))

        If lZakaznickaKartaTypSkupina Is Nothing Then
            lZakaznickaKartaTypSkupina = New tZakaznickaKartaTypSkupina(uow)
            lOrginalOID.PridelVlastnikaZaznamu(lZakaznickaKartaTypSkupina)
        End If

        lZakaznickaKartaTypSkupina.ZakaznickaKartaTyp = lZakaznickaKarta.Typ
        ' The stored group type is the source Typ minus one, so a source value of 1 becomes enum
        ' value 0 and 2 becomes 1.
        lZakaznickaKartaTypSkupina.Typ = CType(Convert.ToInt32(lCKar.Typ) - 1, tZakaznickaKartaTypSkupina.eTypSkupina)
        lZakaznickaKartaTypSkupina.Percento = lCKar.percento
        lZakaznickaKartaTypSkupina.SkupinaOid = lSkupina.Oid
        lZakaznickaKartaTypSkupina.SkupinaStr = lSkupina.Skupina

        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' The base note import runs only for a new organization, for one whose note is still empty, or
    ''' when FenrevelParametre.PrepisatPoznamkyOrganizacii allows notes to be overwritten. An
    ''' existing, non-empty note is kept otherwise.
    ''' </summary>
    Protected Overrides Sub ImportPoznamkyOrganizacie(NovaOrganizacia As tOrganizacia, lDodod As ObneDor.EcoSun.Dbf.Import.Dodod)
        If NovaOrganizacia.NovyZaznam Or NovaOrganizacia.PoznamkaText.IsEmpty = True Or FenrevelParametre.PrepisatPoznamkyOrganizacii Then
            MyBase.ImportPoznamkyOrganizacie(NovaOrganizacia, lDodod)
        End If
    End Sub

End Class
