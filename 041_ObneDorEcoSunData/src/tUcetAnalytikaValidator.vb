' Validates the account field of an analytic account record through one rule class that the
' validator registers in Init. Each run resets the message to an informational default and then
' checks the account in order: it must not be empty, a new record must match its synthetic
' account, and a changed record must be unique and within the configured maximum length. The first
' failing check sets the message and severity and returns False.
#Region "Imports"

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Data.My.Resources
Imports ObneDor.Fw.Data

#End Region
Public Class tUcetAnalytikaValidator
    Inherits ValidatorBase

    Public ucetodloz As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The base initialisation runs first, then the single account rule is registered against this
    ''' validator.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaUcetA, Me)

    End Sub

    Public Class ValidaciaUcetA
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            ' Binds the rule's messages to the Ucet property.
            PropertyName = "Ucet"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.NastavDefaultChybu()
            Sprava = Analytický_účet
            TypChyby = ErrorType.Information
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Called first so no message or severity from an earlier run survives into this one.
            NastavDefaultChybu()
            Dim lUcetA As tUcetAnalytika = BussinessObjekt

            If String.IsNullOrEmpty(lUcetA.Ucet) Then
                Sprava = Analytika_musí_byť_vyplnená
                TypChyby = ErrorType.Critical
                Return False
            Else
                ' The synthetic-account match is checked only for new records.
                If lUcetA.NovyZaznam Then
                    ' pri vkladani ked mam aj syntetiku zistujem ci cislo patri k syntetike
                    If lUcetA.Syntetika Is Nothing OrElse (Not lUcetA.Syntetika Is Nothing And Len(lUcetA.Syntetika.Ucet) < 3) Then
                        Sprava = Syntetický_účet
                        TypChyby = ErrorType.Warning
                        Return False
                    Else
                        ' Accounts starting with "789" skip the synthetic prefix comparison.
                        If Left(lUcetA.Ucet, 3) = "789" Then
                            'neviem co to je ale pusti to
                        Else
                            ' For example, account "311100" passes with synthetic "311" but is
                            ' Critical with "321". A synthetic account longer than three
                            ' characters gives a Warning.
                            If Not lUcetA.Syntetika Is Nothing And Len(lUcetA.Syntetika.Ucet) = 3 Then
                                If Left(lUcetA.Ucet, 3) <> lUcetA.Syntetika.Ucet Then
                                    Sprava = Účet_patrí_inej_syntetike
                                    TypChyby = ErrorType.Critical
                                    Return False
                                End If
                            Else
                                Sprava = Syntetický_účet
                                TypChyby = ErrorType.Warning
                                Return False
                            End If
                        End If
                    End If
                Else
                    'pri zmene nemenim syntetiku mimo editace v gride
                End If
                ' Unchanged existing records skip the duplicity and length checks.
                If lUcetA.MaZmeny Then
                    Dim lUnit As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)

                    If Not BussinessObjekt.ValidaciaDuplicityStlpca("Ucet", Nothing, False, Nothing) Then
                        Sprava = Duplicitná_analytika
                        TypChyby = ErrorType.Critical
                        Return False
                    End If

                    ' — OVERENIE MAX. DĹŽKY ÚČTU z nastavení
                    Dim maxLen As Integer = lUcetA.AplikaciaDataEcoSun.Nastavenia.GlobalPu.UcetAnalytikaMaxSize
                    ' With a limit of 10, an 11-character account fails.
                    If lUcetA.Ucet.Length > maxLen Then
                        Sprava = String.Format("Účet má maximálnu povolenú veľkosť nastavenú na {0} znakov. Systém -> Nastavenia aplikácie -> PU -> Špeciálne -> ""Maximálny počet znakov účtu v tabuľke analytických účtov (min. 3, max. 100)""", maxLen)
                        TypChyby = ErrorType.Critical
                        Return False
                    End If
                End If
                Sprava = Analytika_OK
                TypChyby = ErrorType.Default
                Return True
            End If
        End Function
    End Class
End Class

#Region "Rozšírenia"

#End Region
