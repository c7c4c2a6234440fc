' Validates absence records (tPamNepritomnost) through six nested rules that Init registers on the
' base validator, each tied to a property name so its error can be shown against that field. Most
' rules cast the business object to tPamNepritomnost, call NastavDefaultChybu to preset a message
' and a Critical error type, and then either return False, which leaves that error in place, or
' clear the type to None and return True. The rules read the record's dates, its employment
' relationship and its hourly flag. The duplicate rule also queries other absences in the same
' session, and the delete rule looks up a registration list.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class tPamNepritomnostValidator
    Inherits ValidatorBase


    ''' <summary>
    ''' Each rule is created fresh and bound to this validator; the rules share no state with each
    ''' other.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaObdobieOd, Me)
        PridajPravidlo(New ValidaciaDuplicita, Me)
        PridajPravidlo(New ValidaciaDeleteNepritomnost, Me)
        PridajPravidlo(New ValidaciaObdobieDo, Me)
        PridajPravidlo(New ValidaciaNeplatnaNepritomnost, Me)
        PridajPravidlo(New ValidaciaPracovnehoPomeru, Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim nep As tPamNepritomnost = BussinessObjekt

        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function


    Public Class ValidaciaPracovnehoPomeru
        Inherits ValidacnePravidlo

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Neplatný pracovný pomer!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Sub New()
            PropertyName = "PracPomer"
        End Sub

        ''' <summary>
        ''' Fails with the preset critical message when no employment relationship is attached; the
        ''' date rules below read PracPomer too but accept a record without one.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim nep As tPamNepritomnost = BussinessObjekt
            If IsNothing(nep.PracPomer) Then
                Return False
            End If
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaNeplatnaNepritomnost
        Inherits ValidacnePravidlo

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Neplatná neprítomnosť!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Sub New()
            PropertyName = "DruhNepritomnosti"
        End Sub

        ''' <summary>
        ''' A missing start date fails here as well, with the generic message, so an empty ObdobieOd
        ''' raises an error on both ObdobieOd and DruhNepritomnosti.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim nep As tPamNepritomnost = BussinessObjekt
            If nep.ObdobieOd = Date.MinValue Then Return False
            ' Ošetrovné absences that start after the hard-coded cutoff are rejected; one that
            ' starts exactly on the cutoff day still passes because the comparison is strict.
            If nep.DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné AndAlso nep.ObdobieOd > New Date(2021, 3, 31) Then Return False
            ' Only the missing-type case replaces the generic message; the two earlier failures
            ' keep it.
            If Not nep.DruhZadany Then
                Sprava = "Druh neprítomnosti musí byť zadaný!"
                Return False
            End If
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaObdobieOd
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "ObdobieOd"
        End Sub


        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Obdobie od musí byť zadané!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim nep As tPamNepritomnost = BussinessObjekt
            If nep.ObdobieOd = Date.MinValue Then Return False
            ' Without an employment relationship, only the presence of a start date is checked.
            If Not IsNothing(nep.PracPomer) Then
                Sprava = "Začiatok musí byť minimálne v deň nástupu!"
                Dim datum As Date = nep.ObdobieOd
                ' The start-versus-hire check runs only for new records whose relationship has a
                ' start date. A relationship starting on the 10th rejects a new absence from the
                ' 5th but accepts one from the 10th, and existing records skip the check when
                ' edited.
                If nep.NovyZaznam AndAlso Not IsNothing(nep.PracPomer) AndAlso nep.PracPomer.Zaciatok <> Date.MinValue Then
                    If nep.PracPomer.Zaciatok > datum Then Return False
                End If

            End If
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaObdobieDo
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "ObdobieDo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum DO musí byť rovný, alebo vyšší ako dátum OD!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim nep As tPamNepritomnost = BussinessObjekt
            ' An unset end date (Date.MinValue) means the absence is open-ended and passes.
            ' Otherwise an end before the start fails, unless the absence is hourly, which skips
            ' the ordering check.
            If nep.ObdobieDo <> Date.MinValue Then
                If nep.ObdobieDo < nep.ObdobieOd AndAlso Not nep.HodinovaNepritomnost Then Return False
            End If
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class


    Public Class ValidaciaDuplicita
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "PracPomer"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            With Me
                Dim nep As tPamNepritomnost = BussinessObjekt
                ' Hourly absences and absences without an employment relationship are never
                ' checked for overlap, and the query below also leaves out other hourly absences.
                If Not IsNothing(nep.PracPomer) AndAlso Not nep.HodinovaNepritomnost Then
                    ' kobd is the last day of the application's current period month. For month 2
                    ' of a non-leap year, the 1st of month 2 plus one month minus one day gives
                    ' the 28th. It replaces any unset end date in the overlap test.
                    Dim kobd As Date = New Date(nep.oAplikaciaData.ROT.AppRok.Rok, nep.oAplikaciaData.ROT.Obdobie, 1).AddMonths(1).AddDays(-1)
                    Dim oDotaz As New XPQuery(Of tPamNepritomnost)(nep.Session)
                    ' Loads the start and effective end of every other absence on the same
                    ' relationship; Year > 1 detects an unset (MinValue) end and uses kobd
                    ' instead. Excluding the record's own Oid keeps an edited record from clashing
                    ' with its stored row.
                    Dim qn = (From a In oDotaz Where a.PracPomer.Oid = nep.PracPomer.Oid _
                                             AndAlso a.Oid <> nep.Oid AndAlso Not a.HodinovaNepritomnost _
                              Select New With {.zac = a.ObdobieOd, .kon = IIf(a.ObdobieDo.Year > 1, a.ObdobieDo, kobd)}).ToList
                    ' Two ranges overlap when each starts no later than the other ends, with both
                    ' ends inclusive, so this 5–10 against another 10–15 collides on day 10. Take
                    ' 1 is enough because only existence matters.
                    Dim qw = (From obd In qn Where obd.zac <= CDate(IIf(nep.ObdobieDo = Date.MinValue, kobd, nep.ObdobieDo)) AndAlso CDate(obd.kon) >= nep.ObdobieOd Take 1).ToList

                    If qw.Count > 0 Then
                        ' An open end prints as a single space in the message.
                        Sprava = String.Format("V období {0} - {1} už je zadaná neprítomnosť!", nep.ObdobieOd.ToString("dd.MM.yyyy"), IIf(nep.ObdobieDo <> Date.MinValue, nep.ObdobieDo.ToString("dd.MM.yyyy"), " "))
                        Return False
                    End If
                End If

                Return True
            End With
        End Function
    End Class

    Public Class ValidaciaDeleteNepritomnost
        Inherits ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted_Nepritomnost"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim nep As tPamNepritomnost = BussinessObjekt
            ' The registration list is linked by holding the absence's Oid in Identifikator. A
            ' list that exists but has not been sent does not block deletion.
            Dim rl As tPamRegistracnyListFO = BussinessObjekt.Session.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Identifikator=?", nep.Oid))
            If Not IsNothing(rl) AndAlso rl.OdoslaneDoSP Then
                Sprava = "Na základe mazanej položky bol vygenerovaný registračný list, ktorý už bol odoslaný do sociálnej poisťovne."
                Return False
            End If
            Return True
        End Function
    End Class
End Class
