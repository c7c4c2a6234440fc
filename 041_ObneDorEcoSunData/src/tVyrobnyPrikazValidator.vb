' Holds the validation rules for a production order header, tVyrobnyPrikaz: a required Datum, a
' Sklad that raises only a warning when missing, and rules that run at commit and at delete. Under
' the shared Rallevik setting, the commit rule also refuses an order with no lines and any edit of
' an existing order that has movement type 701 or is Zaradeny. Also under Rallevik, the delete
' rule refuses orders that are Zaradeny or Preneseny. In every mode, state "V" blocks both saving
' and deleting, and an order with TypKusovaVyroba may have no more than one line.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Trieda realizuje validacne pravidla pre tVyrobnyPrikaz
''' </summary>
Public Class tVyrobnyPrikazValidator : Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaDatum, Me)
        PridajPravidlo(New ValidaciaSklad, Me)
        PridajPravidlo(New ValidaciaCommitDoklad, Me)
        PridajPravidlo(New ValidaciaDeleteDoklad, Me)
    End Sub

    Private Class ValidaciaDatum : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = NameOf(tVyrobnyPrikaz.Datum)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum musí byť zadaný"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Sets the message and the Critical type before the check, so a False result always
            ' carries them.
            NastavDefaultChybu()

            Dim Objekt As tVyrobnyPrikaz = DirectCast(BussinessObjekt, tVyrobnyPrikaz)

            If Objekt.Datum.IsEmpty Then
                Return False
            End If

            Return True
        End Function
    End Class
    ''' <summary>
    ''' Validacia sklad
    ''' </summary>
    Private Class ValidaciaSklad : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = NameOf(tVyrobnyPrikaz.Sklad)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            ' The Warning type marks a missing warehouse as less severe than the Critical date
            ' rule.
            Sprava = "Sklad by mal byť zadaný"
            TypChyby = DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim Objekt As tVyrobnyPrikaz = DirectCast(BussinessObjekt, tVyrobnyPrikaz)

            If Objekt.Sklad Is Nothing Then
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaCommitDoklad : Inherits ValidaciaCommit
        Sub New()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Overridden with an empty body, so the base implementation does not run for this rule.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(Objekt As XPObjectObneDor)

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim OK As Boolean = True
            Dim vp As tVyrobnyPrikaz = DirectCast(BussinessObjekt, tVyrobnyPrikaz)

            ' The checks for empty and locked orders apply only when the shared Rallevik setting
            ' is on.
            If vp.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                ' An order with no lines fails unless ValidaciaPredEditPol is set.
                If vp.PolozkyVP.Count = 0 AndAlso
                    Not vp.ValidaciaPredEditPol Then
                    Sprava = My.Resources.Doklad_sa_nesmie_uložiť_bez_po
                    Return False
                End If

                ' The ?. lets an order with no Typ or no TypPohybu skip the edit lock. New records
                ' are never locked, because the lock applies only while NovyZaznam is False.
                If vp.Typ?.TypPohybu IsNot Nothing Then
                    If Not vp.NovyZaznam AndAlso (vp.Typ.TypPohybu.Kod = 701 OrElse vp.Zaradeny) Then
                        Sprava = $"VP z objednávky alebo zaradený VP nie je možné upraviť"
                        Return False
                    End If
                End If
            End If

            ' And evaluates both sides, so PolozkyVP.Count is read even when TypKusovaVyroba is
            ' False. With TypKusovaVyroba set, one line passes and two lines fail.
            If vp.TypKusovaVyroba And vp.PolozkyVP.Count > 1 Then
                Sprava = $"Pri kusovej výrobe (typ 702) môže mať výrobný príkaz len jeden výrobok"
                Return False
            End If

            ' The closed state "V" blocks saving in every mode. It is checked last, so the
            ' Rallevik messages take precedence.
            If vp.Stav = "V" Then
                Sprava = $"Výrobný príkaz je už uzavretý (má vygenerovaný príjem HV)!"
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Kontrola pred zmazanim riadku dokladu
    ''' </summary>
    Public Class ValidaciaDeleteDoklad : Inherits ValidaciaDelete
        Public Sub New()
            PropertyName = "Deleted_FS"
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim Objekt As tVyrobnyPrikaz = DirectCast(BussinessObjekt, tVyrobnyPrikaz)

            ' A closed order cannot be deleted in any mode. The Zaradeny and Preneseny locks apply
            ' only under Rallevik.
            If Objekt.Stav = "V" Then
                Sprava = $"Výrobný príkaz je už uzavretý (má vygenerovaný príjem HV)!"
                Return False
            End If

            If Objekt.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                ' Zaradeny is tested first, so an order that is both Zaradeny and Preneseny gets
                ' the Zaradeny message.
                If Objekt.Zaradeny Then
                    Sprava = $"Zaradený VP nie je možné odstrániť"
                    Return False
                ElseIf Objekt.Preneseny Then
                    Sprava = $"VP prenesený do ďalšieho roku nie je možné odstrániť"
                    Return False
                End If
            End If

            Return True
        End Function
    End Class
End Class
'/Validator
