' Holds the validation rules for a production order line, tVyrobnyPrikazPol. Init registers a
' property rule for DatumExpedicie and one rule each for commit and delete, all owned by this
' validator. Both the commit and delete rules refuse any change once the parent order is in state
' "V". Under the shared Rallevik setting, the commit rule also caps the received quantity of a
' line linked to an order line. Each rule reports failure by returning False after Sprava is set.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Trieda realizuje validacne pravidla pre tVyrobnyPrikazPol
''' </summary>
Public Class tVyrobnyPrikazPolValidator : Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaDatumExpedicie, Me)
        PridajPravidlo(New ValidaciaCommitDoklad, Me)
        PridajPravidlo(New ValidaciaDeleteDoklad, Me)
    End Sub


    Private Class ValidaciaDatumExpedicie : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = NameOf(tVyrobnyPrikazPol.DatumExpedicie)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum expedície musí byť zadaný"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Called at the start of every check, so Sprava and TypChyby hold this rule's message
            ' before any False is returned.
            NastavDefaultChybu()

            Dim Objekt As tVyrobnyPrikazPol = DirectCast(BussinessObjekt, tVyrobnyPrikazPol)
            ' The global setting NevyzadovatDatumExpedicieNaPolVP turns the rule off entirely. An
            ' empty DatumExpedicie fails only while that setting is False.
            If Not Objekt.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NevyzadovatDatumExpedicieNaPolVP Then
                If Objekt.DatumExpedicie.IsEmpty Then
                    Return False
                End If
            End If
            Return True
        End Function
    End Class


    Public Class ValidaciaCommitDoklad : Inherits ValidaciaCommit
        Sub New()
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim OK As Boolean = True
            Dim Objekt As tVyrobnyPrikazPol = DirectCast(BussinessObjekt, tVyrobnyPrikazPol)

            ' A line of a closed order cannot be saved. This returns before the Rallevik check, so
            ' the closed-order message wins.
            If Objekt.VyrobnyPrikaz.Stav = "V" Then
                Sprava = $"Výrobný príkaz je už uzavretý (má vygenerovaný príjem HV)!"
                Return False
            End If

            ' ak je priradeny aj do objednavky je mnozstvo obmedzene mnozstovom na objednavke
            If Objekt.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                ' Unlike the header rule, this line reads Typ.TypPohybu with no null guard. Under
                ' Rallevik a line's order must therefore have a type with a movement type.
                If Objekt.VyrobnyPrikaz.Typ.TypPohybu.Kod = 701 AndAlso Objekt.ObjednavkaPol IsNot Nothing Then
                    Dim ponukatNaVPzOBJ As Decimal = Objekt.ObjednavkaPol.PonukatNaVPzOBJ
                    ' The check fails only when Prijem is strictly greater. With PonukatNaVPzOBJ
                    ' at 5, a Prijem of 5 passes, and a Prijem of 7 fails with a message naming 5
                    ' as the amount still missing.
                    If Objekt.Prijem > ponukatNaVPzOBJ Then
                        Sprava = $"Množstvo pre VP nemôže byť vyššie ako je objednané/v už existujúcich VP. Položke ""{Objekt.ObjednavkaPol.Katalog.CisloNazov}"" chýba len: {ponukatNaVPzOBJ}"
                        ' The message is also copied to CommitSprava, so it can be read from the
                        ' line itself and not only from the rule.
                        Objekt.CommitSprava = Sprava
                        Return False
                    End If
                End If
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Kontrola pred zmazanim riadku dokladu
    ''' </summary>
    Public Class ValidaciaDeleteDoklad : Inherits ValidaciaDelete
        Public Sub New()
            ' The rule is bound to the name Deleted_FS rather than to a data property.
            PropertyName = "Deleted_FS"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim Objekt As tVyrobnyPrikazPol = DirectCast(BussinessObjekt, tVyrobnyPrikazPol)

            ' A line cannot be deleted from a closed order; no other condition is checked.
            If Objekt.VyrobnyPrikaz.Stav = "V" Then
                Sprava = $"Výrobný príkaz je už uzavretý (má vygenerovaný príjem HV)!"
                Return False
            End If

            Return True
        End Function
    End Class
End Class
'/Validator
