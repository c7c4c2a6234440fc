Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider

'''<summary>
''' Validátro zverených hodnôt pre tOsoba
''' </summary>
Public Class tOsobaValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Inicializácia a pridanie pravidiel pre validátr  
    ''' </summary>
    ''' <remarks>
    ''' Musí sa nastaviť vždy pri vytvorení čo najskoršie
    ''' </remarks>
    Public Overrides Sub Init()
        ' The base setup runs before any rule is added. The rules below are added in a fixed
        ' order: organization, branch, first name, last name, login.
        MyBase.Init()

        PridajPravidlo(New ValidaciaOrganizacia, Me)
        PridajPravidlo(New ValidaciaPrevadzka, Me)
        PridajPravidlo(New ValidaciaMeno, Me)
        PridajPravidlo(New ValidaciaPriezvisko, Me)
        PridajPravidlo(New ValidaciaLoginUzivatel, Me)
    End Sub

    ''' <param name="lAplikaciaData">aplikačné dáta pre validátor  </param>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        ' Kept for NovyZaznam and for the login rule, which reads it back through
        ' Validator.oAplikaciaData.
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        ' The object must be a tOsoba, or this assignment fails at run time.
        Dim oOsoba As tOsoba = BussinessObjekt
        Dim lKod As String
        'Nastavením automatického kodu pre Bkóno
        If oAplikaciaData.SpolocneAppData.Bukna Then
            ' A code is generated only in Bukna mode, and only when a new record is created.
            ' This step never rejects the record.
            lKod = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tOsoba), "Kod", String.Empty, oAplikaciaData, 4, 0, Nothing, "")
            oOsoba.SetMemberValue("Kod", lKod)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Kontroluje či to nie je nepridelená zóna
    ''' </summary>
    Public Class ValidaciaOrganizacia
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = tOsoba.Fields.Organizacia.PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Nepridelená_organizácia_alebo_
            TypChyby = ErrorType.Warning
        End Sub

        ''' <summary>
        ''' Validacia a to že nemuže byť prázdny profil
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' The message and error type are reset on every call, because one call can change
            ' them and the rule object is used again.
            NastavDefaultChybu()
            Dim lOsoba As tOsoba = BussinessObjekt
            ' This fails only when both organization and branch are empty. The branch rule
            ' makes the same check, so the warning shows on both fields.
            If lOsoba.Organizacia Is Nothing And lOsoba.Prevadzka Is Nothing Then
                Return False
            Else
                Return True
            End If

        End Function
    End Class

    ''' <summary>
    ''' Kontroluje či to nie je nepridelená zóna
    ''' </summary>
    Public Class ValidaciaPrevadzka
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = tOsoba.Fields.Prevadzka.PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Nepridelená_prevádzka_alebo_or
            TypChyby = ErrorType.Warning
        End Sub

        ''' <summary>
        ''' Validacia a to že nemuže byť prázdny profil
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lOsoba As tOsoba = BussinessObjekt
            If lOsoba.Prevadzka Is Nothing And lOsoba.Organizacia Is Nothing Then
                Return False
            Else
                Return True
            End If

        End Function

        'Vytiahne prevádzku aj s organizáciou do OSOBY
        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            ' The base assignment runs first. Then, if the branch has an organization, that
            ' organization replaces any organization set directly on the person.
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim lOsoba As tOsoba = BussinessObjekt
            'Vytiahnutie nastavenia prevádzkarna/pobocka  pre Organizaciu do OSOBA - aby sa to zbytočne nevypytovalo pri tlačiach
            If lOsoba.Prevadzka IsNot Nothing Then
                If lOsoba.Prevadzka.Organizacia IsNot Nothing Then
                    lOsoba.Organizacia = lOsoba.Prevadzka.Organizacia
                End If

            End If

        End Sub

    End Class

    Public Class ValidaciaLoginUzivatel
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "LoginUzivatel!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            ' The message stays empty until a conflict is found, because the message has to
            ' include the other person's name.
            Sprava = String.Empty
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lOsoba As tOsoba = BussinessObjekt
            'Login nemusí byť v systéme  ECO SUn
            If lOsoba.LoginUzivatel IsNot Nothing Then
                ' A separate unit of work is used here, so the lookup reads stored persons and
                ' not the editing session.
                Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Validator.oAplikaciaData)

                ' Excluding the person's own Oid keeps a record that was already saved from
                ' matching itself.
                Dim lColekcia As XPCollectionSun = New XPCollectionSun(uow, GetType(tOsoba),
                                                              CriteriaOperator.Parse("LoginUzivatel.Oid = ? and Oid <> ?",
                                                                                     lOsoba.LoginUzivatel.Oid, lOsoba.Oid))

                If lColekcia.Count > 0 Then

                    ' Only the first person who holds this login is named in the message.
                    Sprava = My.Resources.Tento_používateľ_je_už_prirade & DirectCast(lColekcia(0), tOsoba).CeleMenoBezFunkcie
                    'šak nech je na to upozornený
                    TypChyby = ErrorType.Critical
                    ' In AsTrading mode a shared login is only a warning, so the record can
                    ' still be kept.
                    If lOsoba.AplikaciaDataEcoSun.SpolocneAppData.AsTrading Then TypChyby = ErrorType.Warning

                    Return False
                Else
                    Return True
                End If
            Else
                ' A person without a login always passes this rule.
                Return True
            End If

        End Function

        'Vytiahne prevádzku aj s organizáciou do OSOBY
        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim lOsoba As tOsoba = BussinessObjekt
            'Vytiahnutie nastavenia prevádzkarna/pobocka  pre Organizaciu do OSOBA - aby sa to zbytočne nevypytovalo pri tlačiach
            If lOsoba.Prevadzka IsNot Nothing Then
                If lOsoba.Prevadzka.Organizacia IsNot Nothing Then
                    lOsoba.Organizacia = lOsoba.Prevadzka.Organizacia
                End If

            End If

        End Sub

    End Class

    Public Class ValidaciaMeno
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = tOsoba.Fields.Meno.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.MENO_alebo_priezvisko_nesmie_b0
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Validácia mena fyzickej osoby
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lOsoba As tOsoba = BussinessObjekt
            ' The exemption applies only in Pravnik or Bukna mode, and only when the person's
            ' organization is a legal entity. In every other case at least one name is
            ' required.
            If DirectCast(DirectCast(BussinessObjekt.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or
                DirectCast(DirectCast(BussinessObjekt.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna Then
                'Ak je firma právnícky subject tak to pravidlo zahadzujem
                If Not IsNothing(lOsoba.Organizacia) Then
                    If Not IsNothing(lOsoba.Organizacia.PravnySubjekt) Then
                        If Equals(lOsoba.Organizacia.PravnySubjekt, EnumPravnySubjekt.Právnický) Then
                            ' When the exemption applies, the result is true but TypChyby
                            ' stays Critical from the reset above. This is unlike the success
                            ' path below, which sets TypChyby to None.
                            Return True
                        End If
                    End If
                End If
            End If
            'Ak je firma nie je právnícky subjekt t
            If String.IsNullOrEmpty(lOsoba.Meno) And String.IsNullOrEmpty(lOsoba.Priezvisko) Then
                ' A name that is Nothing counts as empty. The check fails only when both first
                ' and last name are empty, and the last-name rule repeats it so both fields
                ' are marked.
                Return False
            Else
                TypChyby = ErrorType.None
                Return True
            End If

        End Function

    End Class

    Public Class ValidaciaPriezvisko
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = tOsoba.Fields.Priezvisko.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Meno_alebo_priezvisko_nesmie_b
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Validácia priezviska fyzickej osoby
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lOsoba As tOsoba = BussinessObjekt
            If DirectCast(DirectCast(BussinessObjekt.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or
                DirectCast(DirectCast(BussinessObjekt.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna Then
                'Ak je firma právnícky subject tak to pravidlo zahadzujem
                If Not IsNothing(lOsoba.Organizacia) Then
                    If Not IsNothing(lOsoba.Organizacia.PravnySubjekt) Then
                        If Equals(lOsoba.Organizacia.PravnySubjekt, EnumPravnySubjekt.Právnický) Then
                            Return True
                        End If
                    End If
                End If
            End If
            'Ak je firma nie je právnícky subjekt t
            If String.IsNullOrEmpty(lOsoba.Meno) And String.IsNullOrEmpty(lOsoba.Priezvisko) Then
                Return False
            Else
                TypChyby = ErrorType.None
                Return True
            End If

        End Function

    End Class

End Class
