' Validates certificate records (tOsvedcenie) through five rules that Init registers on this
' validator. The training type and kind must be set, an owner must be set and hold no other
' certificate with the same four classifiers, the validity start must not follow its end, and the
' certificate number must not repeat. Every rule follows one pattern: it first loads its default
' message and a Critical error type, returns False at the first failed check, and switches the
' error type to None only just before returning True. PropertyName ties each rule to the property
' its error belongs to.
Imports Fw = ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.My.Resources
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class tOsvedcenieValidator
    Inherits ValidatorBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' Base initialisation runs first, then the rules are added in this order, each one passed this
    ''' validator as well.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        Me.PridajPravidlo(New ValidaciaTypSkolenia(), Me)
        Me.PridajPravidlo(New ValidaciaDruhSkolenia(), Me)
        Me.PridajPravidlo(New ValidaciaVlastnik(), Me)
        Me.PridajPravidlo(New ValidaciaPlatnosti(), Me)
        Me.PridajPravidlo(New ValidaciaCisloZaznamu(), Me)
    End Sub


    Public Class ValidaciaTypSkolenia
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "TypSkolenia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = Pro_tOsvedcenieValidator_MusiBytZadanyTypSkolenia
            MyBase.TypChyby = ErrorType.Critical
        End Sub
        ''' <summary>
        ''' DirectCast throws if the object is not a tOsvedcenie, so this rule fits only
        ''' certificates. A missing training type leaves the Critical error set by
        ''' NastavDefaultChybu.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim osvedcenie As tOsvedcenie = DirectCast(BussinessObjekt, tOsvedcenie)

            If osvedcenie.TypSkolenia Is Nothing Then Return False

            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaDruhSkolenia
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "DruhSkolenia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = Pro_tOsvedcenieValidator_MusiBytZadanyDruhSkolenia
            MyBase.TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim osvedcenie As tOsvedcenie = DirectCast(BussinessObjekt, tOsvedcenie)

            If osvedcenie.DruhSkolenia Is Nothing Then Return False

            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaVlastnik
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "Osoba"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = Pro_tOsvedcenieValidator_MusiBytZadanyVlastnikZaznamu
            MyBase.TypChyby = ErrorType.Critical
        End Sub
        ''' <summary>
        ''' Fails when no owner is set. Otherwise it scans the owner's certificates for another one
        ''' matching on all four classifier names, and a match replaces the message with the
        ''' duplicate text while the type stays Critical.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lOsvedcenie As tOsvedcenie = DirectCast(BussinessObjekt, tOsvedcenie)
            Dim lOsoba As tOsoba = DirectCast(BussinessObjekt, tOsvedcenie).Osoba
            Dim lTypSkolSet, lDruhSkol, lTypOsvet, lKatOsvet As String


            ' Checked before lOsoba is used below, since lOsoba is this same owner.
            If lOsvedcenie.Osoba Is Nothing Then Return False

            If lOsvedcenie IsNot Nothing Then
                lTypSkolSet = lOsvedcenie.TypSkolenia?.Nazov
                lDruhSkol = lOsvedcenie.DruhSkolenia?.Nazov
                lTypOsvet = lOsvedcenie.TypOsvedcenia?.Nazov
                lKatOsvet = lOsvedcenie.KategoriaOsvedcenia?.Nazov

                'aby som lokalne nenacitaval objekt do PM, tak iterujem cez XPCollection Osoby a nie novy XPCollection
                If lOsoba.Osvedcenia.Count > 0 Then
                    For Each Osvedcenie As tOsvedcenie In lOsoba.Osvedcenia
                        ' The Is test keeps the record from matching itself when it is in the
                        ' owner's collection.
                        If DuplicitaOsvedceni(lOsvedcenie, Osvedcenie) And Not lOsvedcenie Is Osvedcenie Then
                            MyBase.Sprava = Pro_tOsvedcenieValidator_DuplicitaNaTutoOsobuUzExistujeZaznamSTymtoTypom
                            Return False
                        End If
                    Next
                End If
            End If

            MyBase.TypChyby = ErrorType.None
            Return True
        End Function

        ''' <summary>
        ''' Compares the names of training type, training kind, certificate type and certificate
        ''' category, and any difference means no duplicate. A missing reference yields Nothing, and
        ''' VB string comparison treats Nothing like an empty string, so two records lacking the
        ''' same classifier still match. For example, type "A", kind "B" and no certificate type or
        ''' category on both records gives True.
        ''' </summary>
        Public Function DuplicitaOsvedceni(ByVal prveOsvedcenie As tOsvedcenie, ByVal druheOsvedcenie As tOsvedcenie) As Boolean
            Dim lVysledok As Boolean = True
            If prveOsvedcenie.TypSkolenia?.Nazov <> druheOsvedcenie.TypSkolenia?.Nazov Then Return False
            If prveOsvedcenie.DruhSkolenia?.Nazov <> druheOsvedcenie.DruhSkolenia?.Nazov Then Return False
            If prveOsvedcenie.TypOsvedcenia?.Nazov <> druheOsvedcenie.TypOsvedcenia?.Nazov Then Return False
            If prveOsvedcenie.KategoriaOsvedcenia?.Nazov <> druheOsvedcenie.KategoriaOsvedcenia?.Nazov Then Return False
            Return lVysledok
        End Function
    End Class


    Public Class ValidaciaPlatnosti
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "PlatnostOd"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = Pro_tOsvedcenieValidator_DatumPrideleniaZaznamuNesmieBytMensiAkoDatumUkonceniaJeho
            MyBase.TypChyby = ErrorType.Critical
        End Sub
        ''' <summary>
        ''' A date left at Nothing on either end passes, so only a fully set range is checked. Equal
        ''' dates pass, while a start of 10 March with an end of 1 March fails.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim osvedcenie As tOsvedcenie = DirectCast(BussinessObjekt, tOsvedcenie)

            If osvedcenie.PlatnostOd = Nothing Then
                MyBase.TypChyby = ErrorType.None
                Return True
            End If

            If osvedcenie.PlatnostDo = Nothing Then
                MyBase.TypChyby = ErrorType.None
                Return True
            End If

            If osvedcenie.PlatnostOd > osvedcenie.PlatnostDo Then Return False
            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaCisloZaznamu
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "CisloOsvedcenia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = Pro_tOsvedcenieValidator_DuplicitaZaznamSTakymtoCislomOsvedceniaUzExistuje
            MyBase.TypChyby = ErrorType.Critical
        End Sub
        ''' <summary>
        ''' Delegates to the inherited ValidaciaDuplicity and hands it the current message. A False
        ''' result keeps the Critical error.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            If Me.ValidaciaDuplicity(BussinessObjekt, Sprava) = False Then Return False

            MyBase.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

End Class
