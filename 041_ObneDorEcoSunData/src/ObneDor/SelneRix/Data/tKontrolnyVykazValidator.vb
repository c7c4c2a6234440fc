' Checks control statement records of type tKontrolnyVykaz and pre-fills a new one. Init registers
' eight rule objects with the base validator. Each rule casts the business object, resets its
' message through NastavDefaultChybu, runs its checks in order and returns False at the first
' failure, leaving the reason in Sprava. Several rules search the record's unit of work for other
' records with matching dates or period fields, excluding the record's own Oid. NovyZaznam fills
' dates, period fields and definition for a record with no start date, continuing from the latest
' stored record, then hands over to the base.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports System
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
Public Class tKontrolnyVykazValidator : Inherits ValidatorBase

#Region "Init"
    ''' <summary>
    ''' Each rule is handed to PridajPravidlo in the base class together with this validator;
    ''' PropertyName, set in each rule's constructor, is the field name the rule works with.
    ''' </summary>
    Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDatumOd(), Me)
        PridajPravidlo(New ValidaciaDatumDo(), Me)
        PridajPravidlo(New ValidaciaTypObdobia(), Me)
        PridajPravidlo(New ValidaciaDphDefinicia(), Me)
        PridajPravidlo(New ValidaciaRok(), Me)
        PridajPravidlo(New ValidaciaMesiac(), Me)
        PridajPravidlo(New ValidaciaKvartal(), Me)
        PridajPravidlo(New ValidaciaDeleteVykaz(), Me)
    End Sub
#End Region

#Region "Validacie"
    Class ValidaciaDatumOd : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "DatumOd"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum začiatku musí byť zadaný"
            Me.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resetting first means a failure message left from an earlier run of this rule does
            ' not carry over into the next result.
            Me.NastavDefaultChybu()
            Dim PlatnyZaznam As Boolean = True
            Dim vykaz As tKontrolnyVykaz = CType(BussinessObjekt, tKontrolnyVykaz)

            ' The start must fall on the first day of a month: a start on the 1st passes, a start
            ' on the 2nd fails.
            If vykaz.DatumOd.Day = 1 Then
            Else
                Sprava = "Obdobie DpDPH musí začínať prvým dňom"
                Return False
            End If

            If (IsDBNull(vykaz.DatumOd)) Then Return Nothing
            ' A False result from the base object's ValidaciaDuplicityStlpca for this rule's
            ' PropertyName is reported as a duplicate start date.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(Me.PropertyName, Nothing, False, Nothing) Then
                Sprava = "Duplicitný začiatočný dátum DP"
                Me.TypChyby = DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' Finds another record, by differing Oid, whose DatumOd is on or after this DatumOd
            ' and whose DatumDo is on or before this DatumDo, that is, one lying inside this
            ' range. FindObject gives the first match or Nothing. Example: a new quarterly record
            ' from 1 January to 31 March matches a stored January record and fails.
            Dim iVykazDatumOdPrekryv As tKontrolnyVykaz = vykaz.Uow.FindObject(Of tKontrolnyVykaz)(CriteriaOperator.Parse(String.Format("({0} >= ? and {1} <= ?) and ({2} <> ?)", "DatumOd", "DatumDo", "Oid"), vykaz.DatumOd, vykaz.DatumDo, vykaz.Oid))
            If iVykazDatumOdPrekryv IsNot Nothing Then
                Sprava = "Dátumy DpDPH sa nesmú prekrývať"
                Me.TypChyby = DXErrorProvider.ErrorType.Critical
                Return False
            End If
            Return True
        End Function
    End Class

    Class ValidaciaDatumDo : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "DatumDo"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum konca musí byť zadaný"
            Me.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim PlatnyZaznam As Boolean = True
            Dim vykaz As tKontrolnyVykaz = CType(BussinessObjekt, tKontrolnyVykaz)
            ' Adding one day must land on the 1st, so the end must be a month's last day: 30 April
            ' plus one day is 1 May and passes, while 30 March plus one day is 31 March and fails.
            If vykaz.DatumDo.AddDays(1).Day = 1 Then
            Else
                Sprava = "Obdobie DpDPH musí končiť posledným dňom"
                Return False
            End If

            If (IsDBNull(vykaz.DatumDo)) Then Return Nothing
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(Me.PropertyName, Nothing, False, Nothing) Then
                Sprava = "Duplicitný koncový dátum DP"
                Me.TypChyby = DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' Uses the same criteria as the start date rule, so an overlap is reported on both
            ' date fields.
            Dim iVykazDatumDoPrekryv As tKontrolnyVykaz = vykaz.Uow.FindObject(Of tKontrolnyVykaz)(CriteriaOperator.Parse(String.Format("({0} >= ? and {1} <= ?) and ({2} <> ?)", "DatumOd", "DatumDo", "Oid"), vykaz.DatumOd, vykaz.DatumDo, vykaz.Oid))
            If iVykazDatumDoPrekryv IsNot Nothing Then
                Sprava = "Dátumy DpDPH sa nesmú prekrývať"
                Me.TypChyby = DXErrorProvider.ErrorType.Critical
                Return False
            End If
            Return True
        End Function
    End Class

    Class ValidaciaTypObdobia : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "TypObdobia"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Nesúlad dátumov a typu Mesačný/Kvartálny"
            Me.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim PlatnyZaznam As Boolean = True
            Dim vykaz As tKontrolnyVykaz = CType(BussinessObjekt, tKontrolnyVykaz)

            If vykaz.TypObdobia = eKontrolnyPlatca.Mesačný Then
                ' A monthly range must span exactly one calendar month. Example: a start of 1
                ' February and an end of 28 February in a non-leap year give 1 March on both sides
                ' and pass; an end of 31 March gives 1 April against 1 March and fails.
                If vykaz.DatumOd.AddMonths(1) <> vykaz.DatumDo.AddDays(1) Then
                    Sprava = "Mesačný plátca má nesprávny rozsah dátumov"
                    Return False
                End If
            ElseIf vykaz.TypObdobia = eKontrolnyPlatca.Kvartálny Then
                ' The four clauses are joined by Or, so the range passes when any one holds.
                ' Example: start month 4 and end month 6 fail the first clause because 6 is not at
                ' most 3, and pass the second. Period types other than monthly and quarterly skip
                ' the range check.
                If ((vykaz.DatumOd.Month >= 1) And (vykaz.DatumDo.Month <= 3)) Or
                        ((vykaz.DatumOd.Month >= 4) And (vykaz.DatumDo.Month <= 6)) Or
                        ((vykaz.DatumOd.Month >= 7) And (vykaz.DatumDo.Month <= 9)) Or
                        ((vykaz.DatumOd.Month >= 10) And (vykaz.DatumDo.Month <= 12)) Then
                Else
                    Sprava = "Kvartálny plátca má nesprávny rozsah dátumov"
                    Return False
                End If
            End If

            ' Runs for every period type. Another record with the same Rok, TypObdobia, Mesiac and
            ' Kvartal but a different Oid counts as a duplicate.
            Dim iVykazDuplVykaz As tKontrolnyVykaz = vykaz.Uow.FindObject(Of tKontrolnyVykaz)(CriteriaOperator.Parse(String.Format("({0} = ? and {1} = ?) and ({2}=? and {3} = ? and {4} <> ?)", "Rok", "TypObdobia", "Mesiac", "Kvartal", "Oid"), vykaz.Rok, vykaz.TypObdobia, vykaz.Mesiac, vykaz.Kvartal, vykaz.Oid))
            If iVykazDuplVykaz IsNot Nothing Then
                Sprava = "Duplicitné DpDPH - typ, obdobie a rok "
                Me.TypChyby = DXErrorProvider.ErrorType.Critical
                Return False
            End If
            Return True
        End Function
    End Class

    Class ValidaciaDphDefinicia : Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DphDefiniciaVykaz"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Neplatný výkaz pre zvolený rozsah dátumov"
            ' The second assignment replaces the first, so the default message is the one about
            ' the definition.
            Sprava = "Nesprávna definícia pre zvolený rozsah dátumov"
            Me.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim PlatnyZaznam As Boolean = True
            Dim vykaz As tKontrolnyVykaz = CType(BussinessObjekt, tKontrolnyVykaz)

            ' Finds a definition whose validity starts on or before DatumOd and either has no end
            ' or ends on or after DatumDo, so it covers the whole range. The result is stored on
            ' the record even when it is Nothing, which clears a definition left over from an
            ' earlier range.
            Dim DphDefinicia As tKontrolnyDefiniciaVykaz = vykaz.Uow.FindObject(Of tKontrolnyDefiniciaVykaz)(CriteriaOperator.Parse(String.Format("({0} <= ?) and ({1} IS Null or {2} >= ?)", "PlatnostOd", "PlatnostDo", "PlatnostDo"), vykaz.DatumOd, vykaz.DatumDo))
            vykaz.Definicia = DphDefinicia
            If DphDefinicia Is Nothing Then
                Sprava = "Nesprávna definícia pre zvolený rozsah dátumov"
                Return False
            End If
            Return True
        End Function

    End Class

    Class ValidaciaRok : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Rok"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Rok výkazu musí byť zadaný"
            Me.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim PlatnyZaznam As Boolean = True
            Dim vykaz As tKontrolnyVykaz = CType(BussinessObjekt, tKontrolnyVykaz)

            ' Both bounds are exclusive: 2001 through 2049 pass, while 2000 and 2050 fail.
            If (vykaz.Rok > 2000 And vykaz.Rok < 2050) Then
                'ok
            Else
                Sprava = "Rok DpDPH musí byť od 2000 do 2050"
                Return False
            End If

            If (IsDBNull(vykaz.Rok)) Then Return Nothing

            Return True
        End Function
    End Class

    Class ValidaciaMesiac : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Mesiac"
        End Sub
        ''' <summary>
        ''' Left empty, so this rule changes Sprava only in its failure branch.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim PlatnyZaznam As Boolean = True
            Dim vykaz As tKontrolnyVykaz = CType(BussinessObjekt, tKontrolnyVykaz)

            ' Accepts 0 through 12; NovyZaznam sets 0 for quarterly records.
            If (vykaz.Mesiac >= 0 And vykaz.Mesiac < 13) Then
                'ok
            Else
                Sprava = "Mesiac DpDPH musí byť 1-12"
                Return False
            End If

            If (IsDBNull(vykaz.Rok)) Then Return Nothing

            Return True
        End Function
    End Class

    Class ValidaciaKvartal : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Kvartal"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim PlatnyZaznam As Boolean = True
            Dim vykaz As tKontrolnyVykaz = CType(BussinessObjekt, tKontrolnyVykaz)

            ' Accepts 0 through 4; NovyZaznam sets 0 for monthly records.
            If (vykaz.Kvartal >= 0 And vykaz.Kvartal < 5) Then
                'ok
            Else
                Sprava = "Kvartál DpDPH musí byť 1-4"
                Return False
            End If

            If (IsDBNull(vykaz.Rok)) Then Return Nothing

            Return True
        End Function
    End Class

    Class ValidaciaDeleteVykaz : Inherits ValidaciaDelete
        Public Sub New()
            ' The message stays empty until a failure in Validacia sets it.
            PropertyName = "Deleted_KV"
            Sprava = ""
            Me.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim vykaz As tKontrolnyVykaz = CType(BussinessObjekt, tKontrolnyVykaz)
            ' The base delete rule runs first, and its False is reported as missing permission to
            ' delete.
            Dim TotOpravSprava As Boolean = MyBase.Validacia(BussinessObjekt)
            If TotOpravSprava = False Then
                Sprava = "Nemáte oprávnenie na výmaz KV"
                Return False
            Else
                'IsDeleted
                If vykaz.VykazDPH Is Nothing OrElse vykaz.VykazDPH.IsDeleted Then
                    Return True
                Else
                    Sprava = "KV nie je možné vymazať samostatne. KV je možné vymazať vymazaním príslušného DPH výkazu."
                    Return False
                End If
            End If
        End Function
    End Class

#End Region

#Region "Funkcie validatora"
    ''' <summary>
    ''' Pre-filling runs only while DatumOd still holds its default value, so a record that already
    ''' has a start date keeps its values. The base NovyZaznam runs in both cases and supplies the
    ''' result.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim iVykaz As tKontrolnyVykaz = BussinessObjekt
        If iVykaz.DatumOd = Nothing Then
            Dim vykazy As DevExpress.Xpo.XPQuery(Of tKontrolnyVykaz) = New DevExpress.Xpo.XPQuery(Of tKontrolnyVykaz)(iVykaz.Uow)
            ' Counts every record the query sees in the unit of work; the ordering has no effect
            ' on the count.
            Dim iPocet As Integer = (From vykaz In vykazy Order By vykaz.DatumDo Descending).Count

            Dim iDefinicia As tKontrolnyDefiniciaVykaz
            Dim iPoslednyKV As tKontrolnyVykaz
            If iPocet = 0 Then

                'Príklad aktuálny mesačný prvý DP
                iVykaz.DatumOd = New DateTime(Now.Year, Now.Month, 1)
                ' Builds the first day of the next month and steps back one day. In December the
                ' year rolls over: 1 January of the next year minus one day gives 31 December.
                If Now.Month = 12 Then
                    iVykaz.DatumDo = New DateTime(Now.Year + 1, 1, 1)
                Else
                    iVykaz.DatumDo = New DateTime(Now.Year, Now.Month + 1, 1)
                End If
                iVykaz.DatumDo = iVykaz.DatumDo.AddDays(-1)
                iVykaz.Mesiac = iVykaz.DatumOd.Month
                iVykaz.Kvartal = 0
                iVykaz.Rok = iVykaz.DatumOd.Year
                iVykaz.TypObdobia = eKontrolnyPlatca.Mesačný
            Else
                'Test 1 DB Mesačný
                iPoslednyKV = (From vykaz In vykazy Order By vykaz.DatumDo Descending).First
                iVykaz.Definicia = iPoslednyKV.Definicia 'Default hodnota
                iVykaz.DatumOd = iPoslednyKV.DatumDo.AddDays(1)
                iVykaz.Rok = iVykaz.DatumOd.Year
                iVykaz.TypObdobia = iPoslednyKV.TypObdobia
                If iVykaz.TypObdobia = eKontrolnyPlatca.Mesačný Then
                    iVykaz.Mesiac = iVykaz.DatumOd.Month
                    iVykaz.Kvartal = 0
                    ' Example: after a record ending 31 January, DatumOd becomes 1 February and
                    ' DatumDo becomes 1 March minus one day, the last day of February.
                    iVykaz.DatumDo = iVykaz.DatumOd.AddMonths(1).AddDays(-1)
                ElseIf iVykaz.TypObdobia = eKontrolnyPlatca.Kvartálny Then
                    ' Only Mesiac is set here; the other period fields keep their current values.
                    iVykaz.Mesiac = 0
                End If
            End If

            'Príklad DphDefiniciaVykaz
            iDefinicia = iVykaz.Uow.FindObject(Of tKontrolnyDefiniciaVykaz)(CriteriaOperator.Parse(String.Format("({0} <= ?) and ({1} IS Null or {2} >= ?)", "PlatnostOd", "PlatnostDo", "PlatnostDo"), iVykaz.DatumOd, iVykaz.DatumDo))
            iVykaz.Definicia = iDefinicia
            If iDefinicia Is Nothing Then
                ' Popis carries a notice to the user when no definition covers the range.
                iVykaz.Popis = "Pre tento rozsah datumov neexistuje definicia DpDPH."
            Else
            End If

            Dim iDuplVykaz As tKontrolnyVykaz = iVykaz.Uow.FindObject(Of tKontrolnyVykaz)(CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ? and {2}=? and {3} = ?", "Rok", "TypObdobia", "Mesiac", "Kvartal"), iVykaz.Rok, iVykaz.TypObdobia, iVykaz.Mesiac, iVykaz.Kvartal))
            If iDuplVykaz Is Nothing Then
            End If
        End If
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function
#End Region

End Class
End Namespace
