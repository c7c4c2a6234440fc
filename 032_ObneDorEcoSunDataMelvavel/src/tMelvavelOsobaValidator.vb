' Validates person records through a list of rule objects, each a nested class bound to one
' property by PropertyName. Init registers the rules with the base validator. Each rule's
' Validacia first calls NastavDefaultChybu to reset its message and severity, then may override
' Sprava and TypChyby before returning False. NovyZaznam fills a new person with defaults,
' including a registration number from the shared GetEVidCislo. The registration-number rule also
' calls GetEVidCislo to replace a duplicate number. Some rules change the record while validating:
' the surname rule can switch the sex, and the number rule can replace a duplicate number.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider


Public Class tMelvavelOsobaValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Calls the base Init first, then registers every rule for a person; each rule reads the
    ''' record independently, so no rule relies on another having run.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        ' Ak bude property Priezvisko obsahovať podmienku (okrem ValidacnePravidlo) , tak potom predefinovat NastavDefaultChybu
        ' Vo vnutri nastav : Sprava = " vsetky podmienky " 
        Me.PridajPravidlo(New ValidaciaPohlavie, Me)
        Me.PridajPravidlo(New ValidaciaEvidencneCislo, Me)
        Me.PridajPravidlo(New ValidaciaCirkevnyZbor, Me)
        Me.PridajPravidlo(New ValidaciaMeno, Me)
        Me.PridajPravidlo(New ValidaciaPriezvisko, Me)
        Me.PridajPravidlo(New ValidaciaDatumNarodenia, Me)
        Me.PridajPravidlo(New ValidaciaDatumUmrtia, Me)
        Me.PridajPravidlo(New ValidaciaDatumPohrebu, Me)
        Me.PridajPravidlo(New ValidaciaMestoNarodenia, Me)
        Me.PridajPravidlo(New ValidaciaDatumKrstu, Me)
        Me.PridajPravidlo(New ValidaciaDatumKonfirmacie, Me)
    End Sub

    ''' <summary>
    ''' Stores the application data that NovyZaznam passes to GetEVidCislo; the base class is built
    ''' through its parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' Builds a prefix from the configured prefix, the four-digit year, the month padded to two
    ''' digits and a dash, so month 3 gives "03-". It then asks DataSpolFun for the next value of
    ''' EVidCislo under that prefix. The CType throws if the application data is not an
    ''' AplikaciaDataEcosun.
    ''' </summary>
    Public Shared Function GetEVidCislo(oAplikaciaData As AplikaciaData) As String
        Return DataSpolFun.GetMaxFieldValueByPrefix(GetType(tMelvavelOsoba), "EVidCislo", CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalMelvavel.PrefixEvidCisla & Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0"c) & "-", oAplikaciaData, 4, 0)
    End Function

    ''' <summary>
    ''' Seeds a new person before the base class handles the record; the CType throws if the object
    ''' is not a tMelvavelOsoba.
    ''' </summary>
    Public Overloads Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Dim Osoba As tMelvavelOsoba = CType(BussinessObjekt, tMelvavelOsoba)
        Osoba.EVidCislo = GetEVidCislo(oAplikaciaData)
        Osoba.DatumZavedenia = Now
        Osoba.NezaplatilCrikevnyPoplatok = False
        Osoba.NezaplatilZbierku = False
        ' New persons start as church members, so the congregation and registration-number rules
        ' apply their member checks at once.
        Osoba.ClenCirkvi = True
        ' Unless -1 equals enumPohlavie.Muž or Zena, ValidaciaPohlavie fails until a sex is
        ' chosen.
        Osoba.Pohlavie = -1

        Return MyBase.NovyZaznam(BussinessObjekt)

    End Function

    Protected Friend Class ValidaciaCirkevnyZbor
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "CirkZbor!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Cirkevný zbor nesmie byť prázdny"
            TypChyby = ErrorType.Critical
        End Sub
        ''' <summary>
        ''' Only members must have a congregation; a non-member passes whatever CirkZbor holds.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            With CType(BussinessObjekt, tMelvavelOsoba)
                If .ClenCirkvi Then
                    If .CirkZbor Is Nothing Then
                        Return False
                    Else
                    End If
                End If
            End With
            Return True
        End Function
    End Class

    Public Class ValidaciaMeno
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Meno"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Meno alebo priezvisko nesmie byt prázdne"
            TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            With CType(BussinessObjekt, tMelvavelOsoba)
                ' Fails only when both names are empty, so either one alone is enough.
                ' ValidaciaPriezvisko uses the same test and message, so the error appears on both
                ' fields.
                If String.IsNullOrEmpty(.Meno) And String.IsNullOrEmpty(.Priezvisko) Then
                    Return False
                Else
                    ' Resets the severity after a pass so that the default Critical from
                    ' NastavDefaultChybu does not stay set.
                    Me.TypChyby = 0
                End If
            End With
            Return True
        End Function
    End Class

    Public Class ValidaciaPriezvisko
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Priezvisko"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Meno alebo priezvisko nesmie byt prázdne"
            TypChyby = ErrorType.Critical
        End Sub
        ''' <summary>
        ''' Besides checking the names, this rule can change Pohlavie on a record that already
        ''' exists.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            With CType(BussinessObjekt, tMelvavelOsoba)
                If String.IsNullOrEmpty(.Meno) And String.IsNullOrEmpty(.Priezvisko) Then
                    Return False
                Else
                    ' Vsetko nasledujúce je tu len preto,aby som nemusel robit UPDATE v tabulke , teda konverzia zeny=1 na zena=2 pri novom zázname sa nevykoná ale pri opraave záznamu áno
                    If Not .MenilSomUdaje Then
                        If Not String.IsNullOrEmpty(.Priezvisko) Then
                            ' Right returns the whole string when it has fewer than three
                            ' characters, so short surnames just fail the comparison. A surname
                            ' ending in "ová" in any case matches after ToUpper.
                            If Right(.Priezvisko, 3).ToUpper.Equals("OVÁ") Then
                                If .Pohlavie = enumPohlavie.Muž Then
                                    .Pohlavie = enumPohlavie.Žena
                                    ' Setting MenilSomUdaje stops the outer test from passing
                                    ' again, so the sex is switched at most once until the flag is
                                    ' cleared.
                                    .MenilSomUdaje = True
                                End If
                            End If
                        End If
                    End If
                    Me.TypChyby = 0
                End If
            End With
            Return True
        End Function
    End Class


    Public Class ValidaciaMestoNarodenia
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "MiestoNarodenia!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Mesto narodenia by nemalo byť prázdne"
            TypChyby = ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            With CType(BussinessObjekt, tMelvavelOsoba)
                ' A missing birthplace only gives a Warning, while a missing birth date is
                ' Critical.
                If .MiestoNarodenia Is Nothing Then
                    Return False
                Else
                End If
            End With
            Return True
        End Function
    End Class


    Public Class ValidaciaDatumNarodenia
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "DatumNarodenia"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum narodenia musí byť zadaný!"
            TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            With CType(BussinessObjekt, tMelvavelOsoba)
                ' Comparing with Nothing compares with the type's default value, so a date that
                ' was never set fails here.
                If .DatumNarodenia = Nothing Then
                    Return False
                Else
                End If
            End With
            Return True
        End Function
    End Class


    Public Class ValidaciaPohlavie
        Inherits ValidacnePravidlo

        Sub New()

            PropertyName = "Pohlavie"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Pohlavie osoby musí byť zadané"
            TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            With CType(BussinessObjekt, tMelvavelOsoba)
                ' Only the two enum values pass; any other stored number fails with the Critical
                ' default.
                If .Pohlavie = enumPohlavie.Muž Or .Pohlavie = enumPohlavie.Žena Then
                Else
                    Return False
                End If

            End With
            Return True
        End Function
    End Class

    Public Class ValidaciaEvidencneCislo
        Inherits ValidacnePravidlo
        Sub New()

            PropertyName = tOrganizacia.Fields.IdOrganizacie.PropertyName
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Evidenčné číslo nesmie byť prázdne"
            TypChyby = ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            With CType(BussinessObjekt, tMelvavelOsoba)
                ' A member without a number fails with a Warning. A non-member with an empty
                ' number goes on to the duplicate check.
                If .ClenCirkvi And String.IsNullOrEmpty(.EVidCislo) Then
                    Return False
                Else
                    ' Duplicates are checked only while the record is in edit mode; otherwise the
                    ' rule passes at once.
                    If Not BussinessObjekt.EditMod Then Return True
                    If Not BussinessObjekt.ValidaciaDuplicityStlpca("EVidCislo", CType(Nothing, DevExpress.Data.Filtering.CriteriaOperator)) Then

                        Sprava = "Ev.číslo bolo zmenené z dôvodu jeho duplicity"
                        TypChyby = ErrorType.Information
                        ' The duplicate number is replaced with a freshly generated one. The
                        ' Information severity and True result report the change without blocking
                        ' the save.
                        .EVidCislo = tMelvavelOsobaValidator.GetEVidCislo(Validator.oAplikaciaData)
                        Return True  '  vrátʼ True a nesprav . Validátor prepíše pravidla 
                    Else
                        TypChyby = ErrorType.None
                    End If

                End If
            End With
            Return True
        End Function
    End Class
    Public Class ValidaciaDatumPohrebu
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "DatumPohrebu"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum pohrebu musí byť zadaný!"
            TypChyby = ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            With CType(BussinessObjekt, tMelvavelOsoba)
                If .DatumPohrebu = Nothing Then
                    TypChyby = ErrorType.Warning
                    Return False
                ' If the birth date is unset it holds the default value, so any set burial date is
                ' after it and passes this test.
                ElseIf .DatumPohrebu <= .DatumNarodenia Then
                    Sprava = "Dátum pohrebu musí byť po dátume narodenia!"
                    TypChyby = ErrorType.Critical
                    Return False
                Else
                    If Not .DatumUmrtia = Nothing Then
                        ' Because the test is <=, a death and burial on the same day fail as
                        ' Critical.
                        If .DatumPohrebu <= .DatumUmrtia Then
                            Sprava = "Dátum smrti  musí byť pred  dátumom pohrebu!"
                            TypChyby = ErrorType.Critical
                            Return False
                        End If
                    End If
                End If
            End With
            Return True
        End Function

    End Class
    ' Datum umrtia po narodeni a pred pohrebom 
    Public Class ValidaciaDatumUmrtia
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "DatumUmrtia"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum pohrebu musí byť zadaný!"
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            With CType(BussinessObjekt, tMelvavelOsoba)
                ' An unset death date fails with a Warning, so this rule reports on every record
                ' without a death date.
                If .DatumUmrtia = Nothing Then
                    TypChyby = ErrorType.Warning
                    Return False
                ElseIf .DatumUmrtia <= .DatumNarodenia Then
                    Sprava = "Dátum pohrebu musí byť po dátume narodenia!"
                    TypChyby = ErrorType.Critical
                    Return False
                Else
                    If Not .DatumPohrebu = Nothing Then
                        ' Repeats the burial-after-death test from ValidaciaDatumPohrebu so that
                        ' the error also shows on the death-date field.
                        If .DatumPohrebu <= .DatumUmrtia Then TypChyby = ErrorType.Critical : Sprava = "Dátum smrti  musí byť pred  dátumom pohrebu!" : Return False
                    End If
                End If
            End With
            Return True
        End Function


    End Class

    Public Class ValidaciaDatumKrstu
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "DatumKrstu"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum krstu musí byť zadaný!"
            TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim Osoba As tMelvavelOsoba = CType(BussinessObjekt, tMelvavelOsoba)
            If Osoba.DatumKrstu = Nothing Then TypChyby = ErrorType.Warning : Return False
            ' A baptism on the birth date itself fails, because the test is <=.
            If Osoba.DatumKrstu <= Osoba.DatumNarodenia Then Sprava = "Dátum krstu musí byť po dátume narodenia!" : TypChyby = ErrorType.Critical : Return False
            Return True
        End Function
    End Class

    Public Class ValidaciaDatumKonfirmacie
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "DatumKonfirmacie"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum konfirmácie musí byť zadaný!"
            TypChyby = ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim Osoba As tMelvavelOsoba = CType(BussinessObjekt, tMelvavelOsoba)
            ' An unset confirmation date gives only a Warning, not the Critical default of the
            ' baptism rule.
            If Osoba.DatumKonfirmacie = Nothing Then TypChyby = ErrorType.Warning : Return False
            If Osoba.DatumKonfirmacie <= Osoba.DatumNarodenia Then Sprava = "Dátum konfirmácie musí byť po dátume narodenia!" : TypChyby = ErrorType.Critical : Return False
            If Not Osoba.DatumKonfirmacie = Nothing Then
                ' An unset baptism date holds the default value, so any confirmation date passes
                ' here. A confirmation on or before the baptism is only a Warning, unlike one on
                ' or before the birth date, which is Critical.
                If Osoba.DatumKonfirmacie <= Osoba.DatumKrstu Then TypChyby = ErrorType.Warning : Sprava = "Dátum konfirmácie by mal byť po dátume krstu!" : Return False
            End If
            Return True
        End Function
    End Class

End Class
