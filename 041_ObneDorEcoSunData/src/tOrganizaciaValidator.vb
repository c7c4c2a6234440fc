' Validates organization (partner) records of type tOrganizacia and fills defaults when one is
' created. Init registers rule objects through PridajPravidlo, passing Me with each one, and adds
' further rules only when the Brarotor or Evvevio flag of SpolocneAppData is set when Init runs.
' Each nested rule casts the business object to tOrganizacia and usually calls NastavDefaultChybu
' to restore its default message and severity. It then returns True or False and leaves Sprava and
' TypChyby describing the outcome. A False result is not always a hard error: some rules return
' False with only Warning or Information severity, and some return True with Warning, so callers
' must read TypChyby as well. Init, NovyZaznam and many rules read the application data that the
' constructor stores in oAplikaciaData, while several rules read settings through the
' organization's own AplikaciaDataEcoSun instead.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Public Class tOrganizaciaValidator
    Inherits ValidatorBase
    ''' <summary>
    ''' The rules depend on the flags in SpolocneAppData, so the same record can pass under one flag
    ''' set and fail under another. The blocks below add rules only for the Brarotor or Evvevio
    ''' flag.
    ''' </summary>
    Public Overrides Sub Init()
        ' Base initialization runs before any organization rule is added, so whatever it sets up
        ' is in place when PridajPravidlo is called below.
        MyBase.Init()


        ' Every rule is registered with Me as the second argument. The rules registered outside
        ' the flag blocks decide for themselves, from flags and global settings, whether they
        ' apply, so they are added for every flag combination.
        PridajPravidlo(New ValidaciaZ_R1(), Me)

        ' Field rules. Several of them return True at once when EditMod is False, so a record can
        ' pass them outside edit mode where editing would fail.
        PridajPravidlo(New ValidaciaNazov, Me)
        PridajPravidlo(New ValidaciaIco, Me)
        PridajPravidlo(New ValidaciaDolezitost, Me)
        PridajPravidlo(New ValidaciaHlavnaOsoba, Me)
        PridajPravidlo(New ValidaciaHlavnaOsobaMeno, Me)
        PridajPravidlo(New ValidaciaHlavnaOsobaPriezvisko, Me)
        PridajPravidlo(New ValidaciaFyzickaOsoba, Me)
        PridajPravidlo(New ValidaciaSkratenyNazov, Me)
        PridajPravidlo(New ValidaciaZdrojKontaktu, Me)
        PridajPravidlo(New ValidaciaPravnySubjekt, Me)
        PridajPravidlo(New ValidaciaTypPartnera, Me)

        ' Telephone, mobile and mail rules are always registered, but they pass at once unless
        ' their own global setting (TelCisloPovinneNaOrg, MobilCisloPovinneNaOrg,
        ' MailAdresaPovinnaNaOrg) or Brarotor is set.
        PridajPravidlo(New ValidaciaTelefon, Me)
        PridajPravidlo(New ValidaciaMobil, Me)
        PridajPravidlo(New ValidaciaMail, Me)


        ' Checks for a duplicate name together with a billing address; it does nothing unless the
        ' DuplicitaOrganizaciaAdresa setting is on.
        PridajPravidlo(New ValidaciaDuplicitaNazovAdresa, Me)

        PridajPravidlo(New ValidaciaHlavnyUcet, Me)

        ' These two derive from ValidaciaCommit and ValidaciaDelete rather than ValidacnePravidlo.
        ' ValidaciaDeleteOrganizacie runs several document and saldo queries, so it is the
        ' costliest rule registered here.
        PridajPravidlo(New ValidaciaCommitZaznam, Me)
        PridajPravidlo(New ValidaciaDeleteOrganizacie, Me)


        ' ValidaciaDIC, ValidaciaKategoria1/2, ValidaciaPostovaAdresa, ValidaciaPriradeny and
        ' ValidaciaWeb are registered only here. Their checks run only when Brarotor is set.
        If Me.oAplikaciaData.SpolocneAppData.Brarotor Then
            PridajPravidlo(New ValidaciaDIC, Me)
            PridajPravidlo(New ValidaciaKategoria1, Me)
            PridajPravidlo(New ValidaciaKategoria2, Me)
            PridajPravidlo(New ValidaciaPostovaAdresa, Me)
            PridajPravidlo(New ValidaciaPriradeny, Me)
            PridajPravidlo(New ValidaciaWeb, Me)
        End If

        ' Independent of the Brarotor block: when both flags are set, both sets of rules are
        ' added. The flags are read when Init runs, so changing them afterwards does not add or
        ' remove rules from this validator.
        If Me.oAplikaciaData.SpolocneAppData.Evvevio Then
            PridajPravidlo(New ValidaciaEDIFakturacneMiesto, Me)
        End If
    End Sub

    ''' <summary>
    ''' Fills defaults on a new partner before the base method runs. The IdOrganizacie assignments
    ''' are not exclusive. When several flags are set, the last matching block wins: ElneNex
    ''' overrides Welnedor, which overrides the CrmCislovatIdOrganizacie numbering.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean

        ' The cast throws if the object is not a tOrganizacia. Every rule below relies on the same
        ' cast.
        Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
        ' This numbering setting is read from the organization's own AplikaciaDataEcoSun, while
        ' the flags below come from the validator's oAplikaciaData.
        If laOrganizacia.AplikaciaDataEcoSun.Nastavenia.Global.CrmCislovatIdOrganizacie Then
            laOrganizacia.IdOrganizacie = GetMaxStringByPrefix(GetType(tOrganizacia), "IdOrganizacie", "IdOrganizacieSort", String.Empty, Me.oAplikaciaData)
        End If

        If Me.oAplikaciaData.SpolocneAppData.Welnedor Then
            ' Under Welnedor the ID is taken with a prefix made of the current year number and a
            ' hyphen, so IDs created in different years fall under different prefixes. The last
            ' argument is passed to GetMaxFieldValueByPrefix as it stands.
            laOrganizacia.IdOrganizacie = GetMaxFieldValueByPrefix(GetType(tOrganizacia), "IdOrganizacie", Now.Year.ToString & "-", oAplikaciaData, 4)
        End If

        If Me.oAplikaciaData.SpolocneAppData.ElneNex Then
            laOrganizacia.IdOrganizacie = GetMaxString4(GetType(tOrganizacia), "IdOrganizacie", "IdOrganizacieSort", Me.oAplikaciaData)
        End If

        ' Or evaluates both flags, and either one assigns the current user. The user is looked up
        ' in the organization's own unit of work, so the assigned object comes from the same Uow
        ' as the record.
        If Me.oAplikaciaData.SpolocneAppData.Pelnerel Or Me.oAplikaciaData.SpolocneAppData.Brarotor Then
            laOrganizacia.Priradeny = laOrganizacia.oAplikaciaData.AktualnyUzivatelFromUnit(laOrganizacia.Uow)
        End If

        ' These are plain assignments made only when a new record is created. No rule in this
        ' class checks the credit fields later.
        If Me.oAplikaciaData.SpolocneAppData.Welbenex Then
            laOrganizacia.IndividualnyKredit = True
            laOrganizacia.Kredit = 2000D
            laOrganizacia.PrekrocenyKredit = 200D
            laOrganizacia.PrekrocenyODni = 7
            laOrganizacia.KreditObmedzenieFA = eKreditObmedzenie.NedovolVystavit
            laOrganizacia.KreditObmedzenieOBJ = eKreditObmedzenie.VystavitLenHotovostne
        End If

        ' The defaults are filled before the base method runs, so the base logic already sees the
        ' numbered ID and the default values. Its result is returned unchanged.
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Stores the application data that Init, NovyZaznam and the rules reading
    ''' Validator.oAplikaciaData depend on. Init reads it, so it must be assigned before Init runs.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData

    End Sub

    ''' <summary>
    ''' Rule checked through the ValidaciaCommit base. It overrides neither PropertyName nor
    ''' NastavDefaultChybu, so it sets only Sprava, and only on failure.
    ''' </summary>
    Public Class ValidaciaCommitZaznam
        Inherits ValidaciaCommit

        Public Sub New()
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            ' And does not short-circuit, so ICDPH.IsEmpty is evaluated even when the legal
            ' subject differs. Example: PravnySubjekt NezdanOsoba_Obcan with any IČDPH filled
            ' fails, while the same IČDPH on any other subject type passes.
            If laOrganizacia.PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan And Not laOrganizacia.ICDPH.IsEmpty Then
                Me.Sprava = "Organizácia nesmie byť typu Nezdaniteľná osoba - občan a zároveň mať zadané IČDPH"
                Return False
            End If
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Main-contact first name is required only for Pravnik or Welnedor. A missing HlavnaOsoba
    ''' passes here; ValidaciaHlavnaOsoba decides whether the contact itself is required.
    ''' </summary>
    Public Class ValidaciaHlavnaOsobaMeno
        Inherits ValidacnePravidlo

        Public Sub New()
            ' PropertyName is the nested HlavnaOsoba.Meno path taken from the Fields metadata, not
            ' a direct field of the organization.
            MyBase.PropertyName = tOrganizacia.Fields.HlavnaOsoba.Meno.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Meno_nesmie_byť_prázdne
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Restores the message and Critical severity on each call, so a False return below
            ' always reports Critical, even when an earlier run left None.
            NastavDefaultChybu()


            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            With Validator.oAplikaciaData.SpolocneAppData

                ' Or evaluates both flags; without either flag the first name is never checked.
                If .Pravnik Or .Welnedor Then
                    ' AndAlso stops before reading Meno when there is no main contact. A Nothing
                    ' Meno and an empty Meno both fail.
                    If Not IsNothing(laOrganizacia.HlavnaOsoba) AndAlso String.IsNullOrEmpty(laOrganizacia.HlavnaOsoba.Meno) Then
                        Return False
                    End If
                End If
            End With
            ' Reached on every passing path, including the case where the rule does not apply.
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class
    Public Class ValidaciaHlavnaOsobaPriezvisko
        Inherits ValidacnePravidlo

        Public Sub New()
            ' Same structure as ValidaciaHlavnaOsobaMeno, but with the extra Obvofen and WebObchod
            ' condition below.
            MyBase.PropertyName = tOrganizacia.Fields.HlavnaOsoba.Priezvisko.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Priezvisko_nesmie_byť_prázdne
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            With Validator.oAplikaciaData.SpolocneAppData
                ' In VB, And binds tighter than Or, so this reads (Obvofen And WebObchod) Or
                ' Pravnik Or Welnedor. WebObchod matters only under Obvofen.
                If .Obvofen And laOrganizacia.WebObchod Or .Pravnik Or .Welnedor Then
                    ' A missing contact passes; Priezvisko that is Nothing or empty fails.
                    If Not IsNothing(laOrganizacia.HlavnaOsoba) AndAlso String.IsNullOrEmpty(laOrganizacia.HlavnaOsoba.Priezvisko) Then
                        Return False
                    End If
                End If
            End With
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class


    ''' <summary>
    ''' IČO rule: presence depends on flags, the format check applies under Pelnerel, and the
    ''' duplicate check runs in edit mode.
    ''' </summary>
    Public Class ValidaciaIco
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = tOrganizacia.Fields.ICO.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            ' The default message is the duplicate one because the duplicate branch below returns
            ' without setting Sprava. Every other failing branch overwrites it.
            MyBase.Sprava = My.Resources.Resources.Duplicitné_IČO
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            With Validator.oAplikaciaData.SpolocneAppData
                If String.IsNullOrEmpty(laOrganizacia.ICO) Then
                    ' An empty IČO passes for Pravnik or Welnedor and is critical for Brarotor.
                    ' Otherwise it returns False with only Information severity, so the result is
                    ' not True even though it is only a hint.
                    If .Pravnik Or .Welnedor Then
                        Return True
                    ElseIf .Brarotor Then
                        MyBase.Sprava = My.Resources.Resources.IČO_nesmie_byť_prázdne
                        MyBase.TypChyby = ErrorType.Critical
                        Return False
                    Else
                        MyBase.Sprava = My.Resources.Resources.IČO_by_malo_byť_vyplnené
                        MyBase.TypChyby = ErrorType.Information
                        Return False
                    End If
                Else
                    ' Under Pelnerel, the IsNumeric test runs before the length test. An
                    ' 8-character value must pass both.
                    If .Pelnerel Then
                        ' Example under Pelnerel: '12345678' passes both checks, '1234567' passes
                        ' IsNumeric and then fails on length, and '1234567A' fails IsNumeric
                        ' first.
                        If Not IsNumeric(laOrganizacia.ICO) Then
                            MyBase.Sprava = My.Resources.Resources.IČO_musí_obsahovať_len_číslice
                            MyBase.TypChyby = ErrorType.Critical
                            Return False
                        End If

                        If laOrganizacia.ICO.Length <> 8 Then
                            MyBase.Sprava = My.Resources.Resources.IČO_musí_obsahovať_presne_8_čí
                            MyBase.TypChyby = ErrorType.Critical
                            Return False
                        End If
                    End If

                    ' Outside edit mode, a filled IČO that passed the format checks is accepted
                    ' without any duplicate lookup.
                    If Not BussinessObjekt.EditMod Then
                        Return True
                    End If
                    ' ValidaciaDuplicityStlpca returns False when the IČO already exists, and the
                    ' message is then the default duplicate text.
                    If Not BussinessObjekt.ValidaciaDuplicityStlpca(tOrganizacia.Fields.ICO.PropertyName) Then

                        ' Or evaluates every operand. The per-record NekotrolovatDuplicituICO or
                        ' any of these flags lowers the severity to Warning, but both branches
                        ' still return False. Callers must inspect TypChyby to tell a duplicate
                        ' warning from a blocking duplicate.
                        If laOrganizacia.NekotrolovatDuplicituICO Or .Cyreza Or .Welbenex Or .Telvinor Or .Dorlerix Then
                            MyBase.TypChyby = ErrorType.Warning
                            Return False
                        Else
                            MyBase.TypChyby = ErrorType.Critical
                            Return False
                        End If

                    End If
                End If
            End With
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Refuses to delete an organization that is still referenced. Severity is set to Critical once
    ''' in the constructor, and Validacia never changes it.
    ''' </summary>
    Public Class ValidaciaDeleteOrganizacie

        Inherits ValidaciaDelete
        Public Sub New()
            MyBase.PropertyName = "Deleted_Organizacia"
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim UpravovanyZaznam As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            ' The base delete check runs first; if it fails, none of the queries below are
            ' executed.
            Dim vysledokValidacie As Boolean = MyBase.Validacia(BussinessObjekt)
            If vysledokValidacie = False Then Return False
            Dim UoR As UnitOfWorkSun

            Dim viacMesiacov As Boolean = False
            ' viacMesiacov is True when Aplikacia is AT, pzp4, PELNEREL4ALL or EcoSunWeb, and
            ' False for every other application type.
            If Not (UpravovanyZaznam.Uow.AplikaciaData.ROT.Aplikacia <> eAplikaciaTyp.AT AndAlso UpravovanyZaznam.Uow.AplikaciaData.ROT.Aplikacia <> eAplikaciaTyp.pzp4 AndAlso UpravovanyZaznam.Uow.AplikaciaData.ROT.Aplikacia <> eAplikaciaTyp.PELNEREL4ALL) OrElse UpravovanyZaznam.Uow.AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.EcoSunWeb Then
                viacMesiacov = True
            End If

            ' And does not short-circuit, so both sides are evaluated. For a non-calendar fiscal
            ' year on those application types, the year is found through ROTDict for the date one
            ' year ago. If no AppRok covers that date, that date's calendar year number is used.
            If Not UpravovanyZaznam.Uow.AplikaciaData.ROT.AppRok.JeKalendarny And viacMesiacov Then
                Dim datumPred1Rokom As Date = Now.AddYears(-1)
                Dim appRokPred1Rokom As AppRok = UpravovanyZaznam.Uow.AplikaciaData.ROTDict.RokPreDatum(datumPred1Rokom)
                Dim retez As String = If(appRokPred1Rokom Is Nothing, datumPred1Rokom.Year.ToString, appRokPred1Rokom.Rok)
                UoR = DatoveFunkcieEcosun.DajUowRoka(retez, UpravovanyZaznam.Uow, False, "1")
            Else
                ' Otherwise the previous calendar year is used: for current year N, the string
                ' passed is N-1. The False and "1" arguments are passed to DajUowRoka as they
                ' stand.
                UoR = DatoveFunkcieEcosun.DajUowRoka(CStr(Now.Year - 1), UpravovanyZaznam.Uow, False, "1")
            End If

            ' These four queries run against UoR, the unit of work of the selected earlier year,
            ' not against the record's own Uow.
            Dim dokumentyQFS As XPQuery(Of tDokladFS) = New XPQuery(Of tDokladFS)(UoR)
            Dim dokumentyQOPF As XPQuery(Of tDokladOPF) = New XPQuery(Of tDokladOPF)(UoR)
            Dim dokumentyQCPCD As XPQuery(Of tDokladCPCD) = New XPQuery(Of tDokladCPCD)(UoR)
            Dim relaciaQ As XPQuery(Of tOrganizaciaRelacia) = New XPQuery(Of tOrganizaciaRelacia)(UoR)

            ' Checks run in this order: invoice or stock documents, OBJ/PF, CP/CD, catalogue
            ' relations, then saldo. The first hit returns False with a message naming the first
            ' matching document. First repeats the same filter, once for the Oid and once for
            ' Typ.Kod.
            If dokumentyQFS.Any(Function(x) x.Organizacia.Oid = UpravovanyZaznam.Oid) Then
                MyBase.Sprava = "Organizácia bola použitá ako referenciana na doklade Faktúry/skladového pohybu, nie je možné ju vymazať!" & String.Format(" Prvý nájdený takýto doklad: {0}, typ: {1}",
                    dokumentyQFS.First(Function(x) x.Organizacia.Oid = UpravovanyZaznam.Oid).Oid, dokumentyQFS.First(Function(x) x.Organizacia.Oid = UpravovanyZaznam.Oid).Typ.Kod)
                Return False
            End If
            If dokumentyQOPF.Any(Function(x) x.Organizacia.Oid = UpravovanyZaznam.Oid) Then
                MyBase.Sprava = "Organizácia bola použitá ako referencia na doklade OBJ/PF, nie je možné ju vymazať!" & String.Format(" Prvý nájdený takýto doklad: {0}", dokumentyQOPF.First(Function(x) x.Organizacia.Oid = UpravovanyZaznam.Oid).Oid)
                Return False
            End If
            If dokumentyQCPCD.Any(Function(x) x.Organizacia.Oid = UpravovanyZaznam.Oid) Then
                MyBase.Sprava = "Organizácia bola použitá ako referencia na doklade CP/CD, nie je možné ju vymazať!" & String.Format(" Prvý nájdený takýto doklad: {0}", dokumentyQCPCD.First(Function(x) x.Organizacia.Oid = UpravovanyZaznam.Oid).Oid)
                Return False
            End If
            If relaciaQ.Any(Function(x) x.Organizacia.Oid = UpravovanyZaznam.Oid) Then
                MyBase.Sprava = "Organizácia bola použitá ako referencia na kartách (dodávateľ/vedľajší dodávateľ), nie je možné ju vymazať!" & String.Format(" Prvý nájdený takýto katalóg: {0}",
                relaciaQ.First(Function(x) x.Organizacia.Oid = UpravovanyZaznam.Oid).Katalog?.Oid)
                Return False
            End If
            ' Unlike the checks above, the saldo check queries the record's own Uow and matches by
            ' object reference with Is.
            If DevExpress.Xpo.XPQueryExtensions.Query(Of tSaldo)(BussinessObjekt.Uow).Where(Function(s) s.Organizacia Is UpravovanyZaznam).Any Then
                MyBase.Sprava = "Organizácia má záznamy v salde, nie je možné ju vymazať!"
                Return False
            End If
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Dôležitosť is required only under Pelnerel and only in edit mode.
    ''' </summary>
    Public Class ValidaciaDolezitost
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = CType(tOrganizacia.Fields.Dolezitost, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Dôležitosť_kontaktu_nesmie_byť
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            ' Outside edit mode the rule always passes.
            If Not BussinessObjekt.EditMod Then
                Return True
            End If
            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            ' A missing value fails only under Pelnerel; in every other configuration the field
            ' may stay empty.
            If IsNothing(laOrganizacia.Dolezitost) Then
                If Validator.oAplikaciaData.SpolocneAppData.Pelnerel Then
                    MyBase.Sprava = My.Resources.Resources.Dôležitosť_kontaktu_nesmie_byť
                    MyBase.TypChyby = ErrorType.Critical
                    Return False
                End If

            End If
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Default message and Critical severity are restored first, but every path that finds the
    ''' problem lowers the severity to Warning.
    ''' </summary>
    Public Class ValidaciaFyzickaOsoba
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = tOrganizacia.Fields.FyzickaOsoba.PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Fyzická_osoba_by_nemala_byť_pr
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            ' Applies only to a Fyzický subject without FyzickaOsoba. In the desktop app it
            ' returns False with Warning. In a web app it returns True with Warning for both new
            ' and existing records, so the two inner branches give the same result.
            If laOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický AndAlso
               IsNothing(laOrganizacia.FyzickaOsoba) Then
                If Not Validator.oAplikaciaData.SpolocneAppData.JeWebApp Then
                    MyBase.TypChyby = ErrorType.Warning
                    Return False
                Else
                    If Not laOrganizacia.NovyZaznam Then
                        MyBase.TypChyby = ErrorType.Warning
                        Return True
                    Else
                        MyBase.TypChyby = ErrorType.Warning 'slovne nie ErrorType.None len v zahlaví
                        Return True
                    End If
                End If

            End If
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Name rule. For Pravnik or Welnedor it may fill the name before checking it, and it allows an
    ''' empty name.
    ''' </summary>
    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = tOrganizacia.Fields.Nazov.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Názov_nesmie_byť_prázdny
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            ' Outside edit mode the name is not checked at all.
            If Not BussinessObjekt.EditMod Then
                Return True
            End If
            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            With Validator.oAplikaciaData.SpolocneAppData

                ' For a new Fyzický record under Pravnik or Welnedor whose main contact has
                ' CeleMenoBezFunkcie filled, SetNazov changes the record during validation. This
                ' happens before the emptiness test, so the derived name is what gets tested
                ' below.
                If (.Pravnik Or .Welnedor) AndAlso BussinessObjekt.NovyZaznam Then
                    If laOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický AndAlso laOrganizacia.HlavnaOsoba IsNot Nothing Then
                        If Not String.IsNullOrEmpty(laOrganizacia.HlavnaOsoba.CeleMenoBezFunkcie) Then
                            laOrganizacia.SetNazov()
                        End If
                    End If
                End If
                ' An empty name fails with the default Critical message only when neither Pravnik
                ' nor Welnedor is set.
                If String.IsNullOrEmpty(laOrganizacia.Nazov) Then
                    If Not .Pravnik AndAlso Not .Welnedor Then
                        Return False
                    End If
                End If

                ' Name uniqueness is checked only when there is no IČO. With an IČO filled, two
                ' organizations may share a name.
                If String.IsNullOrEmpty(laOrganizacia.ICO) Then
                    If Not BussinessObjekt.ValidaciaDuplicityStlpca(tOrganizacia.Fields.Nazov.PropertyName) Then
                        MyBase.Sprava = My.Resources.Resources.Duplicitný_názov_organizácie
                        ' Both branches set Warning and return False, so a duplicate name is never
                        ' Critical, whatever Dorlerix is.
                        If .Dorlerix Then
                            MyBase.TypChyby = ErrorType.Warning
                            Return False
                        Else
                            MyBase.TypChyby = ErrorType.Warning
                            Return False
                        End If
                    End If
                End If
            End With
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Uniqueness check for z_r1, active only when the VfpEcoSunAktualizovatDodod setting is on.
    ''' Unlike the other rules, its default severity is None.
    ''' </summary>
    Public Class ValidaciaZ_R1
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = tOrganizacia.Fields.z_r1.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Z_r1_môže_byť_prázdne
            MyBase.TypChyby = ErrorType.None
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            If Not laOrganizacia.AplikaciaDataEcoSun.Nastavenia.Global.VfpEcoSunAktualizovatDodod Then
                Return True
            End If

            ' An empty z_r1 is never checked for duplicates.
            If String.IsNullOrEmpty(laOrganizacia.z_r1) Then
                MyBase.TypChyby = ErrorType.None
                Return True
            End If
            ' Outside edit mode the duplicate lookup still runs when Systemove.IsDebugMode is set;
            ' otherwise the rule passes.
            If Not BussinessObjekt.EditMod Then
                If Not Systemove.IsDebugMode Then
                    Return True
                End If
            End If
            ' A duplicate sets its own message and Critical severity, replacing the None default.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(tOrganizacia.Fields.z_r1.PropertyName) Then
                MyBase.Sprava = "Duplicitné z_r1"
                MyBase.TypChyby = ErrorType.Critical
                Return False
            End If
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class
    Public Class ValidaciaHlavnyUcet
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "HlavnyUcet"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Hlavný bankový účet nesmie byť neplatný"
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()


            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            ' No main account passes; only an account marked Neplatny fails, and it fails in every
            ' configuration.
            If laOrganizacia.HlavnyUcet IsNot Nothing Then
                If laOrganizacia.HlavnyUcet.Neplatny = True Then
                    Return False
                End If

            End If

            ' Unlike most rules, a pass here also clears Sprava.
            MyBase.Sprava = ""
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Registered only in the Brarotor block of Init, where a missing DIČ fails with Critical
    ''' severity.
    ''' </summary>
    Public Class ValidaciaDIC
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = tOrganizacia.Fields.DIC.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.DIČ_nesmie_byť_prázdne
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            ' Nothing and an empty string both fail with the default message.
            If String.IsNullOrEmpty(laOrganizacia.DIC) Then
                Return False
            End If

            With Validator.oAplikaciaData.SpolocneAppData
                ' Under Brarotor a filled DIČ passes without the duplicate lookup.
                If .Brarotor Then
                    Return True
                End If
                If Not BussinessObjekt.ValidaciaDuplicityStlpca(tOrganizacia.Fields.DIC.PropertyName) Then
                    MyBase.Sprava = My.Resources.Resources.Duplicitné_DIČ
                    MyBase.TypChyby = ErrorType.Critical
                    Return False
                End If

            End With
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaKategoria1
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = CType(tOrganizacia.Fields.Kategoria1, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Kategória_nesmie_byť_prázdna
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            ' Nothing fails with the default Critical message; any assigned category passes.
            If IsNothing(laOrganizacia.Kategoria1) Then
                Return False
            End If
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaPostovaAdresa
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = CType(tOrganizacia.Fields.PostovaAdresa, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Pošt_adresa_nesmie_byť_prázdna
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            If IsNothing(laOrganizacia.PostovaAdresa) Then
                Return False
            End If
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class
    Public Class ValidaciaKategoria2
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = CType(tOrganizacia.Fields.Kategoria2, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Kategória2_nesmie_byť_prázdna
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            If IsNothing(laOrganizacia.Kategoria2) Then
                ' Under Brarotor the same empty-field failure is reported with the Funkcia message
                ' instead of the Kategória2 one.
                If Validator.oAplikaciaData.SpolocneAppData.Brarotor Then
                    MyBase.Sprava = My.Resources.Resources.Funkcia_nesmie_byť_prázdna
                End If
                Return False
            End If
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Mobile is required when MobilCisloPovinneNaOrg is set or under Brarotor. Only Nothing fails;
    ''' an empty string is not Nothing and passes.
    ''' </summary>
    Public Class ValidaciaMobil
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = CType(tOrganizacia.Fields.Mobil, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Mobil_nesmie_byť_prázdny
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            ' The setting comes from the organization's AplikaciaDataEcoSun and the flag from the
            ' organization's oAplikaciaData, not from Validator.
            If Not laOrganizacia.AplikaciaDataEcoSun.Nastavenia.Global.MobilCisloPovinneNaOrg AndAlso
               Not laOrganizacia.oAplikaciaData.SpolocneAppData.Brarotor Then
                Return True
            End If

            If IsNothing(laOrganizacia.Mobil) Then
                Return False
            End If
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaPriradeny
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = CType(tOrganizacia.Fields.Priradeny, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Priradený_nesmie_byť_prázdne
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            If IsNothing(laOrganizacia.Priradeny) Then
                ' Under Brarotor the failure uses the Obchodník message.
                If Validator.oAplikaciaData.SpolocneAppData.Brarotor Then
                    MyBase.Sprava = My.Resources.Resources.Obchodník_nesmie_byť_prázdny
                End If
                Return False
            End If
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class
    Public Class ValidaciaWeb
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = tOrganizacia.Fields.Web.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Web_nesmie_byť_prázdny
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            ' Unlike the phone, mobile and mail rules, an empty string fails here as well as
            ' Nothing.
            If String.IsNullOrEmpty(laOrganizacia.Web) Then
                Return False
            End If
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class


    ''' <summary>
    ''' The main contact is required when Obvofen is set with WebObchod, or under
    ''' KontaktOsobaPovinnaNaOrg, Brarotor or Pelnerel.
    ''' </summary>
    Public Class ValidaciaHlavnaOsoba
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = CType(tOrganizacia.Fields.HlavnaOsoba, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Kontakt_osoba_nesmie_byť_prázd
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            With Validator.oAplikaciaData.SpolocneAppData
                ' Returns True only when none of those conditions holds. The Obvofen pair is
                ' tested with non-short-circuit And.
                If Not (.Obvofen And laOrganizacia.WebObchod) _
                 And
                        (Not laOrganizacia.AplikaciaDataEcoSun.Nastavenia.Global.KontaktOsobaPovinnaNaOrg AndAlso
                        Not .Brarotor AndAlso
                        Not .Pelnerel) Then

                    Return True
                End If

            End With
            ' When the contact is required and missing, the desktop app returns False with
            ' Critical. In a web app an existing record also returns False with Critical, while a
            ' new record returns True with Warning, so a new web record passes this rule.
            If IsNothing(laOrganizacia.HlavnaOsoba) Then
                MyBase.Sprava = My.Resources.Resources.Kontakt_osoba_nesmie_byť_prázd
                If Not Validator.oAplikaciaData.SpolocneAppData.JeWebApp Then
                    MyBase.TypChyby = ErrorType.Critical
                    Return False
                Else
                    If Not laOrganizacia.NovyZaznam Then
                        MyBase.TypChyby = ErrorType.Critical
                        Return False
                    Else
                        MyBase.TypChyby = ErrorType.Warning 'slovne nie ErrorType.None
                        Return True
                    End If
                End If

            End If

            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class


    ''' <summary>
    ''' Mail rule with an extra case for the RALRAREX flag.
    ''' </summary>
    Public Class ValidaciaMail
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = CType(tOrganizacia.Fields.Mail, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Mail_nesmie_byť_prázdny
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            ' Under RALRAREX, when mail is not otherwise mandatory, a Dodavatel partner still needs a
            ' mail address.
            If laOrganizacia.oAplikaciaData.SpolocneAppData.RALRAREX Then
                If Not laOrganizacia.AplikaciaDataEcoSun.Nastavenia.Global.MailAdresaPovinnaNaOrg Then

                    ' And does not short-circuit, so both TypPartnera and Mail are read. Example:
                    ' with RALRAREX, without MailAdresaPovinnaNaOrg and without Brarotor, a
                    ' Dodavatel without mail fails here, and any other partner type passes at the
                    ' next check.
                    If laOrganizacia.TypPartnera = EnumTypPartnera.Dodavatel And IsNothing(laOrganizacia.Mail) Then
                        Return False
                    End If
                End If

            End If
            ' In general, mail is required when MailAdresaPovinnaNaOrg is set or under Brarotor.
            ' Only Nothing fails, not an empty string.
            If Not laOrganizacia.AplikaciaDataEcoSun.Nastavenia.Global.MailAdresaPovinnaNaOrg AndAlso
               Not laOrganizacia.oAplikaciaData.SpolocneAppData.Brarotor Then
                Return True
            End If

            If IsNothing(laOrganizacia.Mail) Then
                Return False
            End If
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class


    Public Class ValidaciaTelefon
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = CType(tOrganizacia.Fields.Telefon, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Telefón_nesmie_byť_prázdny
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            ' Phone is required when TelCisloPovinneNaOrg is set or under Brarotor. Only Nothing
            ' fails.
            If Not laOrganizacia.AplikaciaDataEcoSun.Nastavenia.Global.TelCisloPovinneNaOrg AndAlso
                Not laOrganizacia.oAplikaciaData.SpolocneAppData.Brarotor Then
                Return True
            End If

            If IsNothing(laOrganizacia.Telefon) Then
                Return False
            End If
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Private, so only this validator can create it; Init registers it unconditionally.
    ''' </summary>
    Private Class ValidaciaZdrojKontaktu
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "ZdrojKontaktu!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Zdroj kontaktu musí byť zadaný"
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)

            ' OrElse stops before reading the setting when not in edit mode, so outside edit mode
            ' the rule always passes. Only Nothing fails below.
            If Not laOrganizacia.EditMod OrElse Not laOrganizacia.AplikaciaDataEcoSun.Nastavenia.Global.ZdrojKontaktuPovinnyNaOrg Then
                Return True
            End If
            If IsNothing(laOrganizacia.ZdrojKontaktu) Then Return False

            Return True
        End Function
    End Class

    Private Class ValidaciaPravnySubjekt
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "PravnySubjekt"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Právny subjekt musí byť zadaný"
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)

            ' Same gating as ValidaciaZdrojKontaktu: both edit mode and PravnySubjektPovinnyNaOrg
            ' must hold before the value is checked.
            If Not laOrganizacia.EditMod OrElse Not laOrganizacia.AplikaciaDataEcoSun.Nastavenia.Global.PravnySubjektPovinnyNaOrg Then
                Return True
            End If

            ' Only Nezaradený counts as missing; any other enum value passes.
            If laOrganizacia.PravnySubjekt = EnumPravnySubjekt.Nezaradený Then
                Return False
            End If

            Return True
        End Function
    End Class
    Private Class ValidaciaTypPartnera
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "TypPartnera"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Typ partnera musí byť zadaný"
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)

            If Not laOrganizacia.EditMod OrElse Not laOrganizacia.AplikaciaDataEcoSun.Nastavenia.Global.TypPartneraPovinnyNaOrg Then
                Return True
            End If

            ' As with the legal subject, only Nezaradený fails once TypPartneraPovinnyNaOrg
            ' applies in edit mode.
            If laOrganizacia.TypPartnera = EnumTypPartnera.Nezaradený Then
                Return False
            End If

            Return True
        End Function
    End Class
    Private Class ValidaciaSkratenyNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "SkratenyNazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Skrátený_názov_nesmie_byť_práz
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)

            If Not laOrganizacia.EditMod OrElse Not laOrganizacia.AplikaciaDataEcoSun.Nastavenia.Global.SkratNazovPovinnyNaOrg Then
                Return True
            End If

            ' Only Nothing fails; an empty string passes.
            If IsNothing(laOrganizacia.SkratenyNazov) Then Return False

            Return True
        End Function
    End Class

    Public Class ValidaciaDuplicitaNazovAdresa
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "FakturacnaAdresa!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            ' No default message is set: Sprava is assigned only when a duplicate is found.
            MyBase.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim laOrganizacia As tOrganizacia = CType(BussinessObjekt, tOrganizacia)
            ' Without the setting, or without a billing address, there is nothing to compare, so
            ' the rule passes.
            If Not laOrganizacia.AplikaciaDataEcoSun.Nastavenia.Global.DuplicitaOrganizaciaAdresa Then Return True
            If laOrganizacia.FakturacnaAdresa Is Nothing Then Return True

            ' Loads every other organization whose trimmed, lower-cased name equals this one's.
            ' The stored side is normalized in the query and the parameter in .NET, and Oid <> ?
            ' excludes the record itself. If Nazov is Nothing, the parameter is Nothing.
            Dim rovnakeAdresy As New XPCollectionSun(Of tOrganizacia)(laOrganizacia.Uow, CriteriaOperator.Parse($"(Trim(Lower({NameOf(tOrganizacia.Nazov)})) = ?) And (Oid <> ?)",
                                                                          laOrganizacia.Nazov?.ToLower.Trim(),
                                                                          laOrganizacia.Oid))

            ' Candidates without a billing address are skipped. The first candidate whose address
            ' matches makes the rule fail.
            For Each org As tOrganizacia In rovnakeAdresy
                If org.FakturacnaAdresa Is Nothing Then Continue For

                ' Porovnanie konkrétnych hodnôt adresy
                If SuAdresyRovnake(laOrganizacia.FakturacnaAdresa, org.FakturacnaAdresa) Then
                    MyBase.Sprava = "Duplicitný názov organizácie a fakturačná adresa"
                    Return False
                End If
            Next

            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
        ''' <summary>
        ''' Compares only Ulica and Mesto, lower-cased and trimmed. Example: Ulica 'ABC 1 ' and 'abc
        ''' 1' with an equal Mesto count as the same address. The VB string = operator treats
        ''' Nothing like an empty string, so a missing street matches an empty one.
        ''' </summary>
        Private Function SuAdresyRovnake(pAdresa1 As tAdresa, pAdresa2 As tAdresa) As Boolean
            ' Or evaluates both tests; if either address is missing, the addresses are not equal.
            If pAdresa1 Is Nothing Or pAdresa2 Is Nothing Then Return False
            Return (pAdresa1.Ulica?.ToLower.Trim() = pAdresa2.Ulica?.ToLower.Trim()) AndAlso
               (pAdresa1.Mesto?.ToLower.Trim() = pAdresa2.Mesto?.ToLower.Trim())
        End Function
    End Class

    ''' <summary>
    ''' Uniqueness of EDIFakturacneMiesto via the base duplicate check. It is registered only under
    ''' Evvevio.
    ''' </summary>
    Public Class ValidaciaEDIFakturacneMiesto
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "EDIFakturacneMiesto"
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Delegates entirely to the base ValidaciaDuplicity with a fixed message; this rule
            ' does not override NastavDefaultChybu.
            Return MyBase.ValidaciaDuplicity(BussinessObjekt, "Duplicitné EDI fakturačné miesto")
        End Function
    End Class

End Class
