' Four routines each turn one Visual FoxPro table row into cash journal objects: agendas, movement
' classes, journal documents and journal lines. Each routine reads the row into a typed record
' through DajVfpDbf and looks up its target by a business key with a parsed criteria. If the
' target is absent, it creates it in the given unit of work and registers it through
' lOrginalOID.PridelVlastnikaZaznamu, then copies fields and commits. The routines rely on each
' other's results: line rows need their parent document, and social fund rows need the social fund
' agenda number 0 with its document types set.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Dbf
Imports ObneDor.Fw.Base

Partial Public Class FixedAssetVfpImport
    Inherits ImportVfpEcosun
    ''' <summary>
    ''' Imports one social fund row as a journal line under a shared document. A row whose key
    ''' already exists as XsfZaznam is skipped without a commit, and a row with zaz_den updates an
    ''' existing line instead of creating one.
    ''' </summary>
    Private Sub ImportPenaznyDennikSocialnyFond(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim d = DajVfpDbf(Of Import.Ju_Soc_fond)(row)
        Dim a As tAgendaPenaznyDennik = Nothing
        ' The social fund agenda is expected under number 0, and its income and expense document
        ' types and number series must be set before any row can be imported.
        a = uow.FindObject(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse("Kod=? and Cislo=?", eJUagenda.SocialnyFond, 0))
        ' If any of the four settings is missing, the row only writes a separator and a message to
        ' the log, and nothing is saved.
        If a.PrijemDruhDokladu Is Nothing Or a.PrijemCiselnyRad Is Nothing Or a.VydajDruhDokladu Is Nothing Or a.VydajCiselnyRad Is Nothing Then
            zapisLogovyRiadok("*")
            InfoText = "Najprv treba dopísať druhy dokladov a číselné rady pre agendu Sociálny fond v Číselníku agiend."
            zapisLogovyRiadok(InfoText)
        Else
            If d.zaznam.IsEmpty Then
                Return
            End If
            Dim p As tPenaznyDennik = uow.FindObject(Of tPenaznyDennik)(CriteriaOperator.Parse($"{NameOf(tPenaznyDennik.XsfZaznam)}=?", d.zaznam))
            If p Is Nothing Then
                Dim d1 As tPenaznyDennikDoklad
                ' Social fund rows share one document per direction: a nonzero income picks the
                ' income document, and anything else picks the expense one.
                If d.prijem <> 0 Then
                    d1 = uow.FindObject(Of tPenaznyDennikDoklad)(CriteriaOperator.Parse("Zaznam=?", "VFPsfPRI"))
                Else
                    d1 = uow.FindObject(Of tPenaznyDennikDoklad)(CriteriaOperator.Parse("Zaznam=?", "VFPsfVYD"))
                End If
                ' The first row of a direction creates the shared document and takes its document
                ' type from the agenda. A row with both amounts zero gets PV ObalovyUcet and no
                ' document type.
                If d1 Is Nothing Then
                    d1 = New tPenaznyDennikDoklad(uow)
                    Dim a1 As tAgendaPenaznyDennik = Nothing
                    a1 = uow.FindObject(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse("Kod=? and Cislo=?", eJUagenda.SocialnyFond, 0))
                    d1.AgendaDennik = a1
                    d1.WriteLog = False
                    If d.prijem <> 0 Then
                        d1.PV = ePoklPohyb.Príjem
                        d1.DruhDokladu = a1.PrijemDruhDokladu
                        d1.Zaznam = "VFPsfPRI"
                    ElseIf d.vydaj <> 0 Then
                        d1.PV = ePoklPohyb.Výdaj
                        d1.DruhDokladu = a1.VydajDruhDokladu
                        d1.Zaznam = "VFPsfVYD"
                    Else
                        d1.PV = ePoklPohyb.ObalovyUcet
                        d1.Zaznam = "VFPsocFo"
                    End If
                    d1.Poznamka = d.poznamka
                Else
                End If
                ' This is assigned on every row, so the shared document ends up with the date of
                ' the last imported row.
                d1.Datum = CDate(d.datum)
                If d.zaz_den.IsEmpty Then
                    p = New tPenaznyDennik(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(p)
                    p.DennikDoklad = d1
                    p.Datum = CDate(d.datum)
                    p.XsfZaznam = d.zaznam
                    p.XsfPrijem = d.prijem
                    p.XsfVydaj = d.vydaj
                    p.Poznamka = d.poznamka
                    Dim p1 As tPohybCleneniePenaznyDennik = DajObjekt(Of tPohybCleneniePenaznyDennik)(NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), "SFN", uow, True)
                    p.PohybClenenie = p1
                    If d.prijem <> 0 Then
                    End If
                    If d.vydaj <> 0 Then
                    End If
                    d1.Polozky.Add(p)
                    ' Document totals add up across rows: income rows of 100 and 50 leave the
                    ' income document at Prijem 150.
                    d1.Prijem += p.XsfPrijem
                    d1.Vydaj += p.XsfVydaj
                Else
                    ' With zaz_den set, the row points to a line that already exists under that
                    ' Zaznam, and its Xsf amounts and key are overwritten. If no such line exists,
                    ' the row adds nothing.
                    Dim p1 As tPenaznyDennik = uow.FindObject(Of tPenaznyDennik)(CriteriaOperator.Parse("Zaznam=?", d.zaz_den))
                    If p1 IsNot Nothing Then
                        p1.XsfPrijem = d.prijem
                        p1.XsfVydaj = d.vydaj
                        p1.XsfZaznam = d.zaznam
                    Else
                    End If
                End If
                uow.CommitChanges()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Imports one journal line row. The row is dropped if zaz_den is empty, if no document with
    ''' that Zaznam exists yet, or if its own key is empty, so documents must be imported first.
    ''' </summary>
    Private Sub ImportPenaznyDennikPol(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim d = DajVfpDbf(Of Import.Ju_Denpol)(row)
        If d.zaz_den.IsEmpty Then
            Return
        End If
        Dim p As tPenaznyDennikDoklad = uow.FindObject(Of tPenaznyDennikDoklad)(CriteriaOperator.Parse("Zaznam=?", d.zaz_den))
        If p Is Nothing Then
            Return
        End If
        If d.zaznam.IsEmpty Then
            Return
        End If
        ' Lines are keyed by Zaznam, so importing the same row again updates that line instead of
        ' adding a duplicate.
        Dim d1 As tPenaznyDennik = uow.FindObject(Of tPenaznyDennik)(CriteriaOperator.Parse($"{NameOf(tPenaznyDennik.Zaznam)}=?", d.zaznam))
        If d1 Is Nothing Then
            d1 = New tPenaznyDennik(uow)
            lOrginalOID.PridelVlastnikaZaznamu(d1)
            d1.Zaznam = d.zaznam
            p.Polozky.Add(d1)
        End If
        Dim mena As String = d.mena
        Dim hs As String = d.hs
        Dim zak As String = d.zak
        Dim cbu As String = d.cbu
        Dim cfa As String = d.cfa
        Dim druhPoh As String = d.druhpoh
        ' The movement class is looked up by the row's druhpoh code. If that yields nothing, the
        ' line falls back to PRB for transit rows and to ROZ otherwise.
        Dim dp As tPohybCleneniePenaznyDennik = DajObjekt(Of tPohybCleneniePenaznyDennik)(NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), d.druhpoh, uow, True)
        If dp Is Nothing Then
            If d.priebezna Then
                dp = DajObjekt(Of tPohybCleneniePenaznyDennik)(NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), "PRB", uow, True)
            Else
                dp = DajObjekt(Of tPohybCleneniePenaznyDennik)(NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), "ROZ", uow, True)
            End If
        End If
        d1.WriteLog = False
        ' Convert.ToInt32 throws on text that is not a number, which stops the row before the
        ' commit.
        d1.PC = Convert.ToInt32(d.porc)
        d1.Polozka = Convert.ToInt32(d.poloz)
        d1.Zaznam = d.zaznam
        d1.PohybClenenie = dp
        ' The line takes its date from the parent document, not from the row.
        d1.Datum = p.Datum

        d1.Poznamka = d.poznamka
        ' Amount columns S014 to S032, with no 017, match the column codes 14 to 32 that
        ' ImportPohybyPenaznyDennik maps to eJUpohyb values.
        d1.S014 = d.s_014
        d1.S015 = d.s_015
        d1.S016 = d.s_016
        d1.S018 = d.s_018
        d1.S019 = d.s_019
        d1.S020 = d.s_020
        d1.S021 = d.s_021
        d1.S022 = d.s_022
        d1.S023 = d.s_023
        d1.S024 = d.s_024
        d1.S025 = d.s_025
        d1.S026 = d.s_026
        d1.S027 = d.s_027
        d1.S028 = d.s_028
        d1.S029 = d.s_029
        d1.S030 = d.s_030
        d1.S031 = d.s_031
        d1.S032 = d.s_032

        If Not String.IsNullOrEmpty(hs) Then
        End If
        If Not String.IsNullOrEmpty(zak) Then
        End If
        If Not String.IsNullOrEmpty(cbu) Then
        End If
        If Not String.IsNullOrEmpty(mena) Then
            If mena = "EUR" Then
            Else
            End If
        End If
        lOrginalOID.PridelVlastnikaZaznamu(d1)
        d1.SetModified()
        uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Imports one movement class row keyed by druh. The t_stlpec code sets its report column, and
    ''' the first letter of druh sets its income or expense direction.
    ''' </summary>
    Private Sub ImportPohybyPenaznyDennik(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim d = DajVfpDbf(Of Import.Ju_Pohyby)(row)
        Dim druh As String = d.druh
        If druh.IsEmpty Then
            Return
        End If
        Dim o As tPohybCleneniePenaznyDennik = uow.FindObject(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse($"{NameOf(tPohybCleneniePenaznyDennik.DruhPohybu)}=?", druh))
        If o Is Nothing Then
            o = New tPohybCleneniePenaznyDennik(uow)
            lOrginalOID.PridelVlastnikaZaznamu(o)
            o.DruhPohybu = druh
        End If
        o.NazovPohybu = d.nazov
        Dim s As String = d.t_stlpec

        ' A code outside 14 to 32, or 17, leaves StlpecPohybu unchanged: the earlier value on a
        ' repeat import, or the default on a new object.
        Select Case s
            Case "14"
                o.StlpecPohybu = eJUpohyb.ObecneUpravy
            Case "15"
                o.StlpecPohybu = eJUpohyb.CestovneNahrady
            Case "16"
                o.StlpecPohybu = eJUpohyb.SkolenieVyskum
            Case "18"
                o.StlpecPohybu = eJUpohyb.Reprezentacia
            Case "19"
                o.StlpecPohybu = eJUpohyb.SocialnoZdravotne
            Case "20"
                o.StlpecPohybu = eJUpohyb.ProjektoveVydavky
            Case "21"
                o.StlpecPohybu = eJUpohyb.Pristroje
            Case "22"
                o.StlpecPohybu = eJUpohyb.ZnizeniaOprav
            Case "23"
                o.StlpecPohybu = eJUpohyb.Elektrina
            Case "24"
                o.StlpecPohybu = eJUpohyb.ProjektoveSluzby
            Case "25"
                o.StlpecPohybu = eJUpohyb.ProjektoveMaterialy
            Case "26"
                o.StlpecPohybu = eJUpohyb.PodlaDohod
            Case "27"
                o.StlpecPohybu = eJUpohyb.BezneTransfery
            Case "28"
                o.StlpecPohybu = eJUpohyb.Ostatne
            Case "29"
                o.StlpecPohybu = eJUpohyb.ZivnostenskePrijmy
            Case "30"
                o.StlpecPohybu = eJUpohyb.CuzoveVydavky
            Case "31"
                o.StlpecPohybu = eJUpohyb.GrantoveVydavky
            Case "32"
                o.StlpecPohybu = eJUpohyb.AkciePodniky
            Case Else
        End Select
        o.DphPohybu = d.dph

        ' druh was checked to be non-empty above, so taking its first letter cannot fail. Letters
        ' other than the five listed leave PrijemVydaj unchanged.
        Select Case d.druh.Substring(0, 1)
            Case "N"
                o.PrijemVydaj = eJUprijmyVydavky.Prijem
            Case "O"
                o.PrijemVydaj = eJUprijmyVydavky.Vydaj
            Case "P"
                o.PrijemVydaj = eJUprijmyVydavky.PriebeznaPolozka
            Case "V"
                o.PrijemVydaj = eJUprijmyVydavky.VyrovnavaciaPolozka
            ' R overrides the column chosen above: druh R01 with t_stlpec 26 ends as
            ' Riadok41SumarPodlaDohod with direction Oboje.
            Case "R"
                o.StlpecPohybu = eJUpohyb.Riadok41SumarPodlaDohod
                o.PrijemVydaj = eJUprijmyVydavky.Oboje
            Case Else
        End Select
        uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Imports one agenda row keyed by agenda kind and number, filling in the opening balance, bank
    ''' data, closing rate and VAT settings.
    ''' </summary>
    Private Sub ImportAgendaPenaznyDennik(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim agenda As eJUagenda
        Dim d = DajVfpDbf(Of Import.Ju_Partab)(row)
        If d.agenda.IsEmpty Then
            Return
        End If
        Dim cis As Int32 = Convert.ToInt32(d.cislo)

        ' The plus and minus forms of P and S map to the same agenda, so a pair of rows merges
        ' into one record. An unlisted code leaves the enum at its default value.
        Select Case d.agenda
            Case "P"
                agenda = eJUagenda.Pokladna
            Case "B"
                agenda = eJUagenda.Banka
            Case "+P"
                agenda = eJUagenda.PriebeznaPolozka
            Case "-P"
                agenda = eJUagenda.PriebeznaPolozka
            Case "+S"
                agenda = eJUagenda.SocialnyFond
            Case "-S"
                agenda = eJUagenda.SocialnyFond
            Case Else
        End Select
        Dim a As tAgendaPenaznyDennik = uow.FindObject(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse($"{NameOf(tAgendaPenaznyDennik.Kod)}=? And {NameOf(tAgendaPenaznyDennik.Cislo)}=?", agenda, cis))
        If a Is Nothing Then
            a = New tAgendaPenaznyDennik(uow)
            lOrginalOID.PridelVlastnikaZaznamu(a)
            a.Kod = agenda
            a.Cislo = CStr(cis)
            a.Nazov = d.nazov

            a.PocStav = d.pstav_skk
            a.PocStavCM = d.pstav_zah
            If d.agenda = "+P" Then
                a.Nazov = "Priebežná položka"
            ElseIf d.agenda = "+S" Then
                a.Nazov = "Sociálny fond"
            End If
        Else
            ' A minus row subtracts only if the agenda already exists: +S 1000 followed by -S 300
            ' leaves PocStav at 700. A minus row imported first creates the agenda with its amount
            ' as a positive balance.
            If d.agenda = "-P" Or d.agenda = "-S" Then
                a.PocStav -= d.pstav_skk
            Else
                a.PocStav = d.pstav_skk
                a.PocStavCM = d.pstav_zah
            End If
        End If
        ' This import can set Devizova but never clears it.
        If d.zah_mena Then
            a.Devizova = True
        End If
        ' The opening balance date is 1 January of the import year RokImp.
        a.PocStavDatum = New Date(CInt(RokImp), 1, 1)
        a.BankaUcet = d.cbu
        a.BankaKod = d.kbu

        ' Three known bank codes fill in the SWIFT code, and fill in a default name only if the
        ' name is empty.
        Select Case a.BankaKod
            Case "0200"
                a.BankaSWIFT = "SUBASKBX"
                a.Nazov = If(a.Nazov.IsEmpty, "Všeobecná úverová banka, a.s.", a.Nazov)
            Case "0900"
                a.BankaSWIFT = "GIBASKBX"
                a.Nazov = If(a.Nazov.IsEmpty, "Slovenská sporitelna, a.s.", a.Nazov)
            Case "1100"
                a.BankaSWIFT = "TATRSKBX"
                a.Nazov = If(a.Nazov.IsEmpty, "Tatra Banka, a.s.", a.Nazov)
            Case Else
        End Select
        If d.agenda = "B" Then
            ' An IBAN is built only for bank agendas, from the account number, bank code and SWIFT
            ' code.
            a.BankaIBAN = IbanUctu.VratIbanUctuSK("000000", a.BankaUcet, a.BankaKod, False, a.BankaSWIFT)
        End If

        a.ZavKurzDatum = d.zavkr_dat
        a.ZavKurzEur = d.zavkr_skk
        ' Cash agendas lose both document types and bank agendas lose only the income one; other
        ' kinds keep theirs.
        If d.agenda = "P" Then
            a.PrijemDruhDokladu = Nothing
            a.VydajDruhDokladu = Nothing
        ElseIf d.agenda = "B" Then
            a.PrijemDruhDokladu = Nothing
        End If
        ' Cash and bank agendas get four VAT supply settings looked up by fixed codes, and a code
        ' that is not found leaves that setting as Nothing.
        If d.agenda = "P" Or d.agenda = "B" Then
            a.DphPlnenieNulovaPrijem = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse("Kod=?", "N01"))
            a.DphPlnenieNulovaVydaj = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse("Kod=?", "N02"))
            a.DphPlneniePrijem = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse("Kod=?", "VT04"))
            a.DphPlnenieVydaj = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse("Kod=?", "PT02"))
        End If
        uow.CommitChanges()
    End Sub

End Class
