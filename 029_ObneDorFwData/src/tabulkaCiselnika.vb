' Fills and updates a code-list table of XPO persistent objects from string values, one row per
' call, inside a caller-supplied unit of work. The constructor fixes the row type, the ordered
' field list Polia and whether existing rows are overwritten. PridajRiadok then finds a row by one
' or two key fields (or by Oid), creates it if missing, converts each string to its member type
' and commits. PridajEnum and PridajVazba then set an integer or a reference member on a row, each
' committing at once. NovyZaznam carries state between calls: PridajRiadok sets it, and the
' row-based PridajEnum and the field loop read it.
Imports System.Collections.Concurrent
Imports System.Collections.Generic
Imports System.Reflection
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient
Imports Npgsql
Imports System.Reflection.Emit
Imports DevExpress.Xpo.Logger
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.Utils.StructXML
Imports System.ComponentModel
Imports ObneDor.Fw.Base

Public Class TabulkaCiselnika
    ''' <summary>
    ''' Member names in the order of the value arrays. Index 0 is the main key and index 1 the
    ''' secondary key. A leading "$" marks a string field that is written only while empty, and an
    ''' "oid" entry (any case) enables lookup by Oid.
    ''' </summary>
    Private Polia As String()
    ''' <summary>
    ''' When False, PridajRiadok returns a row it found without changing any field.
    ''' </summary>
    Private Prepisovat As Boolean
    Public uow As UnitOfWorkSun
    Private TypCislenik As Type
    Private lClassInfo As DevExpress.Xpo.Metadata.XPClassInfo
    Public HladajPodlaKluca As Boolean = True
    ''' <summary>
    ''' True only when the last PridajRiadok call created a new row.
    ''' </summary>
    Public NovyZaznam As Boolean = False
    ''' <summary>
    ''' Fields that PridajRiadok skips on existing rows; names are compared without the "$" prefix.
    ''' </summary>
    Public PoliaIbaPreNoveZaznamy As String()
    Private Zoznam As XPCollectionSun

    Private PouzivaDeferedDeletion As Boolean
    ''' <summary>
    ''' Rows already marked deleted (GCRecord set), loaded only when the type uses deferred
    ''' deletion. Used to detect an Oid that would clash with one of them.
    ''' </summary>
    Private ZoznamOdstranenych As XPCollectionSun

    Private ReadOnly AplikaciaData As AplikaciaData
    Private ReadOnly SQLEngine As eSQLEngineType

    ''' <summary>
    ''' Blocks filling only when the table is empty, neither ResetFENREVEL nor ResetPU is set and no
    ''' forced fill is requested. For example, a count of 0 with both resets False returns False,
    ''' while a count of 3 returns True.
    ''' </summary>
    Public Shared Function PreverCiMozemKoliRocnejRobit(lAplikaciaData As AplikaciaData, ltypcoho As Type, lUnitOfWorkSun As UnitOfWorkSun, Optional naplnenieCiselnikov As eNaplnenieCiselnikov = eNaplnenieCiselnikov.Klasicke) As Boolean
        Dim lReturn As Boolean = False

        ' The first year or a repeated fill allows filling without counting the rows.
        If lAplikaciaData.SpolocneAppData.PreverCiJeRokPrvy() OrElse naplnenieCiselnikov = eNaplnenieCiselnikov.Opakovane Then
            lReturn = True
        Else
            ' Count() is evaluated through the unit of work with no filter criteria.
            Dim lPocet = CType(lUnitOfWorkSun.Evaluate(ltypcoho, CriteriaOperator.Parse("Count()"), Nothing), Integer)
            If Not (lPocet <= 0 AndAlso Not lAplikaciaData.ROT.AppRok.ResetFENREVEL AndAlso Not lAplikaciaData.ROT.AppRok.ResetPU) OrElse lAplikaciaData.VynuteneNaplnenieRocnychCiselnikov Then
                lReturn = True
            End If
        End If

        Return lReturn
    End Function

    Public Sub New(lAplikaciaData As AplikaciaData, lPrepisovat As Boolean, lPolia As String(), ltabulka As Type, lUnitOfWorkSun As UnitOfWorkSun)
        Me.AplikaciaData = lAplikaciaData
        SQLEngine = Me.AplikaciaData.SQLEngine

        Prepisovat = lPrepisovat
        Polia = lPolia

        uow = lUnitOfWorkSun

        TypCislenik = ltabulka
        Zoznam = New XPCollectionSun(uow, TypCislenik)
        lClassInfo = uow.Dictionary.GetClassInfo(ltabulka)

        ' PouzivaDeferredDeletion is read from the Type itself, so ZoznamOdstranenych is created
        ' only for such types and stays Nothing otherwise.
        PouzivaDeferedDeletion = TypCislenik.PouzivaDeferredDeletion
        If PouzivaDeferedDeletion Then
            ZoznamOdstranenych = New XPCollectionSun(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, lClassInfo, CriteriaOperator.Parse("not isnull(GCRecord)"), True)
        End If

    End Sub

    Public Sub PridajEnum(ByVal Riadok As XPObjectObneDor, lpole As String, lenum As Integer, Optional prepisat As Boolean = True)
        ' On a row that PridajRiadok did not just create, the value is written only when prepisat
        ' is True; new rows are always written.
        If Not NovyZaznam And Not prepisat Then Exit Sub

        If Riadok Is Nothing Then
            Throw New Exception("Nepodarilo sa pridať enum " & lpole & " do tabuľky " & TypCislenik.ToString)
        End If

        Riadok.SetMemberValue(lpole, lenum)

        uow.CommitChanges()

    End Sub

    Public Sub PridajEnum(ByVal lKodHlavny As String, lKodVedlajsi As String, lpole As String, lenum As Integer)
        Dim lciselnik As XPObjectObneDor = Nothing
        ' Polia(0) and Polia(1) are both read up front, so this overload needs at least two
        ' entries in Polia even for a single-key call.
        Dim lKodHlavnyNazov As String = Polia(0)
        Dim lTyphlavny As Type = lClassInfo.GetMember(lKodHlavnyNazov).MemberType
        Dim lKodHodnotaHlavny As Object
        Dim lKodVedlajsiNazov As String = Polia(1)
        Dim lTypVedlajsi As Type = lClassInfo.GetMember(lKodVedlajsiNazov).MemberType
        Dim lKodHodnotaVedlajsi As Object

        ' načítanie číselníka na základe kódu hlavného a ak je zadaný aj kódu vedľajšieho
        If String.IsNullOrEmpty(lKodVedlajsi) Then
            ' Keys arrive as strings and dajtyp converts them to the member types, so e.g. "7"
            ' matches an Integer key as 7.
            lKodHodnotaHlavny = dajtyp(lTyphlavny, lKodHlavny)

            lciselnik = Zoznam.NajdiObjekt(CriteriaOperator.Parse(lKodHlavnyNazov & "=?", lKodHodnotaHlavny))
        Else
            lKodHodnotaHlavny = dajtyp(lTyphlavny, lKodHlavny)
            lKodHodnotaVedlajsi = dajtyp(lTypVedlajsi, lKodVedlajsi)

            lciselnik = Zoznam.NajdiObjekt(CriteriaOperator.Parse(lKodHlavnyNazov & "=? And " & lKodVedlajsiNazov & "=? ", lKodHodnotaHlavny, lKodHodnotaVedlajsi))
        End If

        If lciselnik Is Nothing Then
            ' ak sa nepodarilo načítať ciselnik, tak skúsim najprv natiahnuť jeho dáta z db na prípadny koniectransakcie nech nemám nejaké zmeny
            If String.IsNullOrEmpty(lKodVedlajsi) Then
                lciselnik = uow.FindObject(TypCislenik, CriteriaOperator.Parse(lKodHlavnyNazov & "=?", lKodHodnotaHlavny))
            Else
                lciselnik = uow.FindObject(TypCislenik, CriteriaOperator.Parse(lKodHlavnyNazov & "=? And " & lKodVedlajsiNazov & "=? ", lKodHodnotaHlavny, lKodHodnotaVedlajsi))
            End If

            If lciselnik Is Nothing Then
                ' Throws only when neither the collection nor the unit of work holds a row with
                ' the given key.
                Throw New Exception(String.Format(My.Resources.Resources.Nepodarilo_sa_pridať_enum_0_do, lpole, TypCislenik.ToString))
            End If
        End If


        ' The value is written as an Integer and committed immediately, whether or not the row was
        ' new.
        lciselnik.SetMemberValue(lpole, lenum)
        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Delegates with an empty secondary key, so only Polia(0) is matched.
    ''' </summary>
    Public Sub PridajEnum(ByVal lKodHlavny As String, lpole As String, lenum As Integer)
        PridajEnum(lKodHlavny, String.Empty, lpole, lenum)
    End Sub

    ''' <summary>
    ''' Finds the row by the main key only, converting lKodHlavny to the key's member type. String
    ''' and Guid keys are compared as the raw string. Key types not listed, such as Int64, leave the
    ''' row Nothing and throw. PridajVazbuCommit resolves and sets the reference itself.
    ''' </summary>
    Public Sub PridajVazbu(ByVal zoznamv As XPCollectionSun, ByVal lKodHlavny As String, ByVal lpole As String, ByVal lKodZretazene As String, ByVal lhodnota As String, Optional prepisat As Boolean = True)

        Dim lClassInfoTabulky As DevExpress.Xpo.Metadata.XPClassInfo = uow.Dictionary.GetClassInfo(TypCislenik)

        Dim lKodHlavnyNazov As String = Polia(0)

        Dim lciselnik As XPObjectObneDor = Nothing

        Dim lTyphlavny As Type = lClassInfo.GetMember(lKodHlavnyNazov).MemberType

        If lTyphlavny Is GetType(String) Then
            lciselnik = Zoznam.NajdiObjekt(CriteriaOperator.Parse(lKodHlavnyNazov & "=?", lKodHlavny))
        ElseIf lTyphlavny Is GetType(Guid) Then
            lciselnik = Zoznam.NajdiObjekt(CriteriaOperator.Parse(lKodHlavnyNazov & "=?", lKodHlavny))
        ElseIf lTyphlavny Is GetType(Date) Then
            lciselnik = Zoznam.NajdiObjekt(CriteriaOperator.Parse(lKodHlavnyNazov & "=?", CDate(lKodHlavny)))
        ElseIf lTyphlavny Is GetType(Integer) Then
            lciselnik = Zoznam.NajdiObjekt(CriteriaOperator.Parse(lKodHlavnyNazov & "=?", CInt(lKodHlavny)))
        ElseIf lTyphlavny Is GetType(Decimal) Then
            lciselnik = Zoznam.NajdiObjekt(CriteriaOperator.Parse(lKodHlavnyNazov & "=?", CDec(lKodHlavny)))
        ElseIf lTyphlavny Is GetType(Boolean) Then
            lciselnik = Zoznam.NajdiObjekt(CriteriaOperator.Parse(lKodHlavnyNazov & "=?", CBool(lKodHlavny)))
        End If

        If lciselnik Is Nothing Then
            Throw New Exception(String.Format(My.Resources.Resources.Nepodarilo_sa_pridať_väzbu_0_d, lpole, TypCislenik.ToString))
        End If

        PridajVazbuCommit(zoznamv, lciselnik, lpole, lKodZretazene, lhodnota, prepisat)

    End Sub

    ''' <summary>
    ''' Variant for callers that already hold the row; a Nothing row throws the same error as a
    ''' failed lookup.
    ''' </summary>
    Public Sub PridajVazbu(ByVal zoznamv As XPCollectionSun, ByVal lCiselnik As XPObjectObneDor, ByVal lpole As String, ByVal lKodZretazene As String, ByVal lhodnota As String, Optional prepisat As Boolean = True)
        If lCiselnik Is Nothing Then
            Throw New Exception(String.Format(My.Resources.Resources.Nepodarilo_sa_pridať_väzbu_0_d, lpole, TypCislenik.ToString))
        End If

        PridajVazbuCommit(zoznamv, lCiselnik, lpole, lKodZretazene, lhodnota, prepisat)
    End Sub

    ''' <summary>
    ''' Sets reference member lpole to the object of the referenced type whose member lKodZretazene
    ''' equals lHodnota. It searches zoznamv when given and the unit of work otherwise. For an
    ''' Integer key, lHodnota "42" becomes 42 before the search. Key types not listed, such as Guid,
    ''' and a missing target both leave the row untouched without an error.
    ''' </summary>
    Private Sub PridajVazbuCommit(ByVal zoznamv As XPCollectionSun, ByVal lCiselnik As XPObjectObneDor, ByVal lpole As String, ByVal lKodZretazene As String, ByVal lHodnota As String, prepisat As Boolean)
        Dim lClassInfoTabulky As DevExpress.Xpo.Metadata.XPClassInfo = uow.Dictionary.GetClassInfo(TypCislenik)
        Dim odkazovanytyp As System.Type = lClassInfoTabulky.GetMember(lpole).MemberType

        Dim lclassinfo2 As DevExpress.Xpo.Metadata.XPClassInfo = uow.Dictionary.GetClassInfo(odkazovanytyp)
        Dim lTypKluca As Type = lclassinfo2.GetMember(lKodZretazene).MemberType

        Dim lvazba As XPObjectObneDor = Nothing

        If lTypKluca Is GetType(String) Then
            If zoznamv Is Nothing Then
                lvazba = uow.FindObject(odkazovanytyp, CriteriaOperator.Parse(lKodZretazene & "=?", lHodnota))
            Else
                lvazba = zoznamv.NajdiObjekt(CriteriaOperator.Parse(lKodZretazene & "=?", lHodnota))
            End If
        ElseIf lTypKluca Is GetType(Date) Then
            If zoznamv Is Nothing Then
                lvazba = uow.FindObject(odkazovanytyp, CriteriaOperator.Parse(lKodZretazene & "=?", CDate(lHodnota)))
            Else
                lvazba = zoznamv.NajdiObjekt(CriteriaOperator.Parse(lKodZretazene & "=?", CDate(lHodnota)))
            End If
        ElseIf lTypKluca Is GetType(Integer) Then
            If zoznamv Is Nothing Then
                lvazba = uow.FindObject(odkazovanytyp, CriteriaOperator.Parse(lKodZretazene & "=?", CInt(lHodnota)))
            Else
                lvazba = zoznamv.NajdiObjekt(CriteriaOperator.Parse(lKodZretazene & "=?", CInt(lHodnota)))
            End If
        ElseIf lTypKluca Is GetType(Decimal) Then
            If zoznamv Is Nothing Then
                lvazba = uow.FindObject(odkazovanytyp, CriteriaOperator.Parse(lKodZretazene & "=?", CDec(lHodnota)))
            Else
                lvazba = zoznamv.NajdiObjekt(CriteriaOperator.Parse(lKodZretazene & "=?", CDec(lHodnota)))
            End If
        ElseIf lTypKluca Is GetType(Boolean) Then
            If zoznamv Is Nothing Then
                lvazba = uow.FindObject(odkazovanytyp, CriteriaOperator.Parse(lKodZretazene & "=?", CBool(lHodnota)))
            Else
                lvazba = zoznamv.NajdiObjekt(CriteriaOperator.Parse(lKodZretazene & "=?", CBool(lHodnota)))
            End If
        End If

        If lvazba IsNot Nothing Then
            Dim hodnota As Object
            hodnota = lCiselnik.GetMemberValue(lpole)
            ' An already set reference is replaced only when prepisat is True; an empty one is
            ' always filled.
            If hodnota IsNot Nothing Then
                If prepisat = True Then
                    lCiselnik.SetMemberValue(lpole, lvazba)
                    uow.CommitChanges()
                End If
            Else
                lCiselnik.SetMemberValue(lpole, lvazba)
                uow.CommitChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' For the Firebird engine, every value is cut to pDlzka characters in the caller's own array
    ''' before the row is added, e.g. pDlzka 10 turns "ABCDEFGHIJKL" into "ABCDEFGHIJ". Other
    ''' engines pass the values unchanged.
    ''' </summary>
    Public Function PridajRiadokFDB(lHodnoty As String(), lpocet As Integer, pDlzka As Integer) As XPObjectObneDor
        If Me.SQLEngine = eSQLEngineType.Firebird Then
            For i As Integer = 0 To lHodnoty.Length - 1
                lHodnoty(i) = Left(lHodnoty(i), pDlzka)
            Next
        End If

        Return PridajRiadok(lHodnoty, lpocet)
    End Function
    ''' <summary>
    ''' Single-key form: only Polia(0) is matched.
    ''' </summary>
    Public Function PridajRiadok(ByVal lHodnoty As String()) As XPObjectObneDor
        Return PridajRiadok(lHodnoty, 1)
    End Function

    ''' <summary>
    ''' lpocet is the number of leading key fields to match, 1 or 2. Any other value skips the key
    ''' lookup and relies on the Oid fallback. The row is committed unless it was found and
    ''' Prepisovat is False.
    ''' </summary>
    Public Function PridajRiadok(ByVal lHodnoty As String(), ByVal lpocet As Integer) As XPObjectObneDor
        Dim lciselnik As XPObjectObneDor = Nothing
        Dim lTypHlavny As Type
        Dim lKodHlavnyNazov As String = Polia(0)

        ' The "$" marker is stripped so the key maps to the real member name.
        If Not lKodHlavnyNazov.IsEmpty() AndAlso lKodHlavnyNazov.Chars(0) = "$"c Then
            lKodHlavnyNazov = lKodHlavnyNazov.Substring(1)
        End If

        ' načítanie typov používaných kľúčov
        lTypHlavny = lClassInfo.GetMember(lKodHlavnyNazov).MemberType
        ' pre štandardný typ je možné načítať číselník do BO už z databázy
        If lpocet = 1 Then
            Dim lKodHodnotaHlavny As Object

            lKodHodnotaHlavny = dajtyp(lTypHlavny, lHodnoty(0))

            ' natiahnutie číselníka z db
            lciselnik = Zoznam.NajdiObjekt(CriteriaOperator.Parse(lKodHlavnyNazov & "=?", lKodHodnotaHlavny))
        ElseIf lpocet = 2 Then
            Dim lTypVedlajsi As Type
            Dim lKodHodnotaHlavny As Object
            Dim lKodHodnotaVedlajsi As Object
            Dim lKodVedlajsiNazov As String = Polia(1)

            If Not lKodVedlajsiNazov.IsEmpty() AndAlso lKodVedlajsiNazov.Chars(0) = "$"c Then
                lKodVedlajsiNazov = lKodVedlajsiNazov.Substring(1)
            End If


            lTypVedlajsi = lClassInfo.GetMember(lKodVedlajsiNazov).MemberType
            lKodHodnotaHlavny = dajtyp(lTypHlavny, lHodnoty(0))
            lKodHodnotaVedlajsi = dajtyp(lTypVedlajsi, lHodnoty(1))

            ' natiahnutie číselníka z db
            lciselnik = Zoznam.NajdiObjekt(CriteriaOperator.Parse(lKodHlavnyNazov & "=? And " & lKodVedlajsiNazov & "=? ", lKodHodnotaHlavny, lKodHodnotaVedlajsi))
        End If

        ' Cleared here so a found row never keeps the flag from an earlier call.
        NovyZaznam = False
        ' ak sa nepodarí nájsť číselník v databáze pre daný kľúč
        If lciselnik Is Nothing Then

            ' Ak sa nepodarilo nájsť riadok na základe klúča, tak skusim na základe ID
            For i = 0 To Polia.Length - 1
                If Polia(i).ToLower = "oid" Then
                    ' The value at the same index as the first "oid" entry must parse as a GUID,
                    ' otherwise Guid.Parse throws.
                    lciselnik = Zoznam.NajdiObjekt(CriteriaOperator.Parse("Oid=?", Guid.Parse(lHodnoty(i))))
                    Exit For
                End If
            Next

        End If

        ' ak sa našiel a číselník sa nemá preplácať, tak ho vrátim
        If lciselnik IsNot Nothing And Not Me.Prepisovat Then
            Return lciselnik
        End If

        ' -----------------------------------------------------------------
        Dim lKontrolovatKolidujuceOID As Boolean = False
        If lciselnik Is Nothing Then
            ' Only a new row with an Oid in the field list, on a type with deferred deletion, is
            ' checked against deleted rows.
            If Polia.Any(Function(x) x.ToLower = "oid") AndAlso PouzivaDeferedDeletion Then
                lKontrolovatKolidujuceOID = True
            End If
        End If

        If lKontrolovatKolidujuceOID Then
            Dim lOidCiselnika As Guid = Guid.Parse(lHodnoty(Array.FindIndex(Polia, Function(x) x.ToLower = "oid")))
            ' An empty Guid skips the check. A deleted row with the same Oid still holds that
            ' primary key, so an insert would fail. The error is raised here instead, with a
            ' duplicate-key style message.
            If lOidCiselnika <> Guid.Empty Then
                Dim lZaznam = ZoznamOdstranenych.NajdiObjekt(CriteriaOperator.Parse("Oid=?", lOidCiselnika))
                If lZaznam IsNot Nothing Then
                    Dim lChyba = String.Format("Duplicate entry '{0}' for key 'PRIMARY' - {1}", lOidCiselnika, TypCislenik.Name)
                    Throw New Exception(String.Format("Error pri aktualizovaní/dopĺňaní číselníkov ({0}) - databáza má odstránené základné číselníky a ich aktualizácia nie je možná (dvojstupňové odstraňovanie zabraňuje ich vytvoreniu nanovo)", lChyba))
                End If
            End If
        End If
        ' -----------------------------------------------------------------

        If lciselnik Is Nothing Then
            ' Vytvorím nový prázdny riadok v tabuľke
            NovyZaznam = True
            ' The row type must have a constructor taking the unit of work, which
            ' Activator.CreateInstance calls.
            lciselnik = Activator.CreateInstance(Me.TypCislenik, uow)
        End If

        Dim pole As String = ""
        Dim testcibulky As Boolean = False
        Dim lAktualnaHodnota As String = ""

        For i As Integer = 0 To Polia.Length - 1
            ' nastavim ciselne hodnoty
            Dim typ As Type

            testcibulky = False
            pole = Polia(i)
            ' ak je prvy znak cibulka tak nastavujem len ak je prazdny
            If Not pole.IsEmpty AndAlso pole.Chars(0) = "$"c Then
                pole = pole.Substring(1)
                testcibulky = True
            End If

            ' On existing rows, fields listed in PoliaIbaPreNoveZaznamy are left as they are; the
            ' check uses the name after the "$" is removed.
            If Not NovyZaznam AndAlso Me.PoliaIbaPreNoveZaznamy IsNot Nothing AndAlso Me.PoliaIbaPreNoveZaznamy.Contains(pole) Then
                Continue For
            End If

            typ = lClassInfo.GetMember(pole).MemberType

            If typ Is GetType(String) Then
                If testcibulky Then
                    ' A "$" string field keeps any value it already has and is written only when
                    ' empty.
                    lAktualnaHodnota = CType(lciselnik.GetMemberValue(pole), String)
                    If lAktualnaHodnota.IsEmpty() Then
                        lciselnik.SetMemberValue(pole, lHodnoty(i))
                    End If
                Else
                    lciselnik.SetMemberValue(pole, lHodnoty(i))
                End If
            ElseIf typ.BaseType Is GetType([Enum]) Then
                ' ak je navrátená hodnota stĺpca enumeračného typu
                lciselnik.SetMemberValue(pole, CInt(lHodnoty(i)))
            ElseIf typ Is GetType(Guid) Then
                ' Guid members, including Oid, are set only on new rows, so an existing row's
                ' identity is never changed.
                If NovyZaznam Then
                    lciselnik.SetMemberValue(pole, Guid.Parse(lHodnoty(i)))
                End If
            ElseIf typ Is GetType(Date) Then
                ' Dates and decimals are parsed with the current culture; member types not covered
                ' here are skipped silently.
                lciselnik.SetMemberValue(pole, Convert.ToDateTime(lHodnoty(i)))
            ElseIf typ Is GetType(Boolean) Then
                lciselnik.SetMemberValue(pole, Convert.ToBoolean(lHodnoty(i)))
            ElseIf typ Is GetType(Int16) Then
                lciselnik.SetMemberValue(pole, Convert.ToInt16(lHodnoty(i)))
            ElseIf typ Is GetType(Integer) Then
                lciselnik.SetMemberValue(pole, Convert.ToInt32(lHodnoty(i)))
            ElseIf typ Is GetType(Int64) Then
                lciselnik.SetMemberValue(pole, Convert.ToInt64(lHodnoty(i)))
            ElseIf typ Is GetType(Decimal) Then
                lciselnik.SetMemberValue(pole, CDec(lHodnoty(i)))
            End If
        Next
        ' A single commit saves the new or changed row after all fields are set.
        uow.CommitChanges()

        Return lciselnik
    End Function

    ''' <summary>
    ''' Converts a string key to the member's type for use as a criteria parameter. Enums become
    ''' Integer, e.g. "3" gives 3. Types not listed, such as Guid or Int64, are returned as the
    ''' unchanged string.
    ''' </summary>
    Private Function dajtyp(lpropertytyp As Type, lhladam As String) As Object
        If lpropertytyp Is GetType(String) Then
            Return lhladam
        ElseIf lpropertytyp.BaseType Is GetType([Enum]) Then
            Return CInt(lhladam)
        ElseIf lpropertytyp Is GetType(Date) Then
            Return Convert.ToDateTime(lhladam)
        ElseIf lpropertytyp Is GetType(Integer) Then
            Return Convert.ToInt32(lhladam)
        ElseIf lpropertytyp Is GetType(Decimal) Then
            Return lhladam.ToDecimal
        ElseIf lpropertytyp Is GetType(Boolean) Then
            Return Convert.ToBoolean(lhladam)
        Else
            Return lhladam
        End If
    End Function


End Class
