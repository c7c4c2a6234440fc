' Checks employee master records (tPamKmen) with a set of rules and fills in the organization of a
' newly created one. tPamKmenValidator registers nested rule classes in Init. Each rule names the
' property it guards, resets its message and severity through NastavDefaultChybu at the start of
' Validacia, then returns False with an adjusted Sprava and TypChyby, or True. Several rules
' return True early when the employee's ValidujPam flag is off. The health-state rule reads the
' current processing period from application data and queries parameter and insurer records in its
' own UnitOfWorkEcoSun, using ListZdravStavy to hold the rows it compares.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
    Public Class tPamKmenValidator
        Inherits ValidatorBase

        ''' <summary>
        ''' Base initialization runs first, then nine rules are added with this validator as their
        ''' owner. The duplicate-OSC rule defined below is not among them.
        ''' </summary>
        Public Overrides Sub Init()
            MyBase.Init()
            Me.PridajPravidlo(New ValidaciaRodneCislo, Me)
            Me.PridajPravidlo(New ValidaciaPriezviskoZamestnanca, Me)
            Me.PridajPravidlo(New ValidaciaMenoZamestnanca, Me)
            Me.PridajPravidlo(New ValidaciaMiestoNarodeniaZamestnanca, Me)
            Me.PridajPravidlo(New ValidaciaDatumNarodeniaZamestnanca, Me)
            Me.PridajPravidlo(New ValidaciaSocialnaPoistovnaZamestnanca, Me)
            Me.PridajPravidlo(New ValidaciaZdravotnyStavOd, Me)
            Me.PridajPravidlo(New ValidaciaZdravotnaPoistovna, Me)
            Me.PridajPravidlo(New ValidaciaDeleteZamestnanec, Me)
        End Sub

        ''' <summary>
        ''' For a new employee, the employer organization is preset from the global settings before
        ''' the base handling runs. If no own organization is configured, Organizacia is left as it
        ''' was.
        ''' </summary>
        Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim zamestnanec As tPamKmen = BussinessObjekt
            Using uow As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                If CType(BussinessObjekt.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia IsNot Nothing Then
                    Dim oidOrganizacia As Guid = CType(BussinessObjekt.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid
                    ' The organization is looked up again in the employee's own Session by Oid, so
                    ' the assigned reference belongs to the same XPO session as the employee. If
                    ' no object with that Oid is found, Nothing is assigned.
                    Dim org As tOrganizacia = BussinessObjekt.Session.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", oidOrganizacia))
                    zamestnanec.Organizacia = org
                End If
            End Using
            Return MyBase.NovyZaznam(BussinessObjekt)
        End Function

        ''' <summary>
        ''' Delete rule for an employee. Deletion passes only when the base delete check passes and
        ''' the employee has no employment relations.
        ''' </summary>
        Public Class ValidaciaDeleteZamestnanec
            Inherits ValidaciaDelete

            Public Sub New()
                MyBase.Sprava = "Záznam mesmie byť vymazaný!"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
            End Sub

            Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
                ' The base check runs first. When it fails, the generic message is replaced by one
                ' about missing permission to delete an employee.
                Dim result As Boolean = MyBase.Validacia(BussinessObjekt)
                If Not result Then
                    MyBase.Sprava = "Nemáte oprávnenie na výmaz zamestnanca"
                    Return False
                End If

                Dim zamestnanec As tPamKmen = BussinessObjekt
                ' Any attached PracovnePomery entry blocks the delete. In that case the message
                ' from the constructor is kept.
                If zamestnanec.PracovnePomery.Count > 0 Then
                    Return False
                End If

                Return True
            End Function

        End Class

        ''' <summary>
        ''' Rule for the personal number OSC. It proposes the next free number on assignment and
        ''' rejects duplicates, negative values and zero.
        ''' </summary>
        Public Class ValidaciaOscZamastnanca
            Inherits ValidacnePravidlo

            Public Sub New()
                Me.PropertyName = "OSC"
            End Sub

            Public Overrides Sub NastavDefaultChybu()
                MyBase.Sprava = "Osobné číslo by malo byť zadané!"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning

            End Sub

            ''' <summary>
            ''' The incoming newValue is ignored and OSC is always overwritten with the highest
            ''' stored OSC plus one. Example: if the stored maximum is 41, the employee gets 42. If
            ''' Max yields Nothing, VB converts it to 0, so the first number becomes 1.
            ''' </summary>
            Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)

                If BussinessObjekt Is Nothing Then Exit Sub
                Dim zamestnanec As tPamKmen = BussinessObjekt
                Using uow As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                    Dim h As Integer = uow.Evaluate(Of tPamKmen)(CriteriaOperator.Parse("Max(OSC)"), Nothing)
                    zamestnanec.OSC = h + 1
                End Using
            End Sub

            Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
                NastavDefaultChybu()
                Dim zamestnanec As tPamKmen = BussinessObjekt

                ' The duplicate search excludes the record itself by Oid, so re-validating a saved
                ' employee does not match its own number.
                Dim existing_OSC As tPamKmen = zamestnanec.Session.FindObject(Of tPamKmen)(CriteriaOperator.Parse("OSC=? and Oid<>?", zamestnanec.OSC, zamestnanec.Oid))
                ' The duplicate check comes before the sign and zero checks. Two employees with
                ' OSC 0 therefore report "duplicate", not "not entered".
                If existing_OSC IsNot Nothing Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    Sprava = "Duplicitné osobné číslo"
                    Return False
                End If

                If zamestnanec.OSC < 0 Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    Me.Sprava = "Záporné osobné číslo!"
                    Return False
                End If

                If zamestnanec.OSC = 0 Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    Me.Sprava = "Osobné číslo nie je zadané!"
                    Return False
                End If

                Return True


            End Function

        End Class


        ''' <summary>
        ''' Rule for the birth number RodneCislo. It rejects duplicates first, then interprets the
        ''' result code of the shared check.
        ''' </summary>
        Public Class ValidaciaRodneCislo
            Inherits ValidacnePravidlo
            Public Sub New()
                Me.PropertyName = "RodneCislo"
            End Sub
            Public Overrides Sub NastavDefaultChybu()
                MyBase.Sprava = "Rodné číslo musí byť zadané!"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

            End Sub

            Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
                MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
                Dim zamestnanec As tPamKmen = BussinessObjekt
            End Sub

            Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
                NastavDefaultChybu()
                Dim zamestnanec As tPamKmen = BussinessObjekt
                ' When ValidujPam is off, every check of this rule is skipped and the record
                ' passes.
                If Not zamestnanec.ValidujPam Then
                    Return True
                End If
                Dim existujuce_rodne_cislo As tPamKmen = zamestnanec.Session.FindObject(Of tPamKmen)(
                    CriteriaOperator.Parse("RodneCislo=? and Oid<>?", zamestnanec.RodneCislo, zamestnanec.Oid))
                If existujuce_rodne_cislo IsNot Nothing Then
                    ' A duplicate is Critical, while an incorrect or uncheckable number is only a
                    ' Warning.
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Sprava = "Duplicitné rodné číslo"
                    Return False
                End If

                ' Code -1 means incorrect (warning), -2 means not entered (critical) and 0 means
                ' uncheckable (warning). Any other returned value falls through and the rule
                ' passes.
                Select Case DataSpolfunEcoSun.KontrolaRodnehoCisla(zamestnanec.RodneCislo)
                    Case -1
                        Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                        Me.Sprava = "Nekorektné rodné číslo!"
                        Return False
                    Case -2
                        Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                        Me.Sprava = "Rodné číslo nie je zadané!"
                        Return False
                    Case 0
                        Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                        Me.Sprava = "Nekontrolovateľné rodné číslo!"
                        Return False
                End Select

                Return True

            End Function

        End Class

        ''' <summary>
        ''' Surname rule. Unlike most rules here, it does not consult ValidujPam, so an empty
        ''' surname fails even when that flag is off.
        ''' </summary>
        Public Class ValidaciaPriezviskoZamestnanca
            Inherits ValidacnePravidlo
            Public Sub New()
                MyBase.PropertyName = "Priezvisko"
            End Sub
            Public Overrides Sub NastavDefaultChybu()
                MyBase.Sprava = "Priezvisko musí byť zadané!"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

            End Sub

            Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
                MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
                Dim zamestnanec As tPamKmen = BussinessObjekt
            End Sub

            Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
                NastavDefaultChybu()
                Dim zamestnanec As tPamKmen = BussinessObjekt
                ' IsNullOrEmpty treats both Nothing and an empty string as missing. A string of
                ' spaces passes.
                If String.IsNullOrEmpty(zamestnanec.Priezvisko) Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Me.Sprava = "Priezvisko nie je zadané!"
                    Return False
                End If

                Return True

            End Function

        End Class

        ''' <summary>
        ''' First-name rule. Like the surname rule, it ignores ValidujPam and fails on Nothing or an
        ''' empty string.
        ''' </summary>
        Public Class ValidaciaMenoZamestnanca
            Inherits ValidacnePravidlo
            Public Sub New()
                MyBase.PropertyName = "Meno"
            End Sub
            Public Overrides Sub NastavDefaultChybu()
                MyBase.Sprava = "Meno musí byť zadané!"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

            End Sub

            Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
                MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
                Dim zamestnanec As tPamKmen = BussinessObjekt
            End Sub

            Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
                NastavDefaultChybu()
                Dim zamestnanec As tPamKmen = BussinessObjekt
                If String.IsNullOrEmpty(zamestnanec.Meno) Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Me.Sprava = "Meno nie je zadané!"
                    Return False
                End If


                Return True

            End Function

        End Class

        ''' <summary>
        ''' Birthplace rule. Checked only when ValidujPam is on, and it fails when no birthplace
        ''' object is assigned.
        ''' </summary>
        Public Class ValidaciaMiestoNarodeniaZamestnanca
            Inherits ValidacnePravidlo
            Public Sub New()
                MyBase.PropertyName = "MiestoNarodenia!"
            End Sub
            Public Overrides Sub NastavDefaultChybu()
                MyBase.Sprava = "Miesto narodenia musí byť zadané!"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

            End Sub

            Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
                MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
                Dim zamestnanec As tPamKmen = BussinessObjekt
            End Sub

            Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
                NastavDefaultChybu()
                Dim zamestnanec As tPamKmen = BussinessObjekt
                If Not zamestnanec.ValidujPam Then
                    Return True
                End If
                If zamestnanec.MiestoNarodenia Is Nothing Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Me.Sprava = "Miesto narodenia nie je zadané!"
                    Return False
                End If
                Return True

            End Function

        End Class
        ''' <summary>
        ''' Birth-date rule. Checked only when ValidujPam is on.
        ''' </summary>
        Public Class ValidaciaDatumNarodeniaZamestnanca
            Inherits ValidacnePravidlo
            Public Sub New()
                MyBase.PropertyName = "DatumNarodenia"
            End Sub
            Public Overrides Sub NastavDefaultChybu()
                MyBase.Sprava = "Dátum narodenia musí byť zadaný!"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

            End Sub

            Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
                MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
                Dim zamestnanec As tPamKmen = BussinessObjekt
            End Sub

            Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
                NastavDefaultChybu()
                Dim zamestnanec As tPamKmen = BussinessObjekt
                If Not zamestnanec.ValidujPam Then
                    Return True
                End If
                ' New Date is the default Date value and serves as "not entered"; any other date
                ' passes.
                If zamestnanec.DatumNarodenia = New Date Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Me.Sprava = "Dátum narodenia nie je zadaný!"
                    Return False
                End If
                Return True

            End Function

        End Class

        ''' <summary>
        ''' Social insurer rule. Checked only when ValidujPam is on, and it fails when SocPoistovna
        ''' is Nothing.
        ''' </summary>
        Public Class ValidaciaSocialnaPoistovnaZamestnanca
            Inherits ValidacnePravidlo
            Public Sub New()
                MyBase.PropertyName = "SocPoistovna!"
            End Sub
            Public Overrides Sub NastavDefaultChybu()
                MyBase.Sprava = "Sociálna poisťovňa musí byť zadaná!"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

            End Sub
            Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
                MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
                Dim zamestnanec As tPamKmen = BussinessObjekt
            End Sub
            Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
                NastavDefaultChybu()
                Dim zamestnanec As tPamKmen = BussinessObjekt
                If Not zamestnanec.ValidujPam Then
                    Return True
                End If
                If zamestnanec.SocPoistovna Is Nothing Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Me.Sprava = "Sociálna poisťovňa nie je zadaná!"
                    Return False
                End If
                Return True
            End Function
        End Class
        ''' <summary>
        ''' Validates the date from which the health state holds, stored on the employee's
        ''' tPamKmenParametre. It may fill that date in and may refuse a change for an existing
        ''' record.
        ''' </summary>
        Public Class ValidaciaZdravotnyStavOd
            Inherits ValidacnePravidlo

            Public Sub New()
                MyBase.PropertyName = tPamKmenParametre.Fields.ZdravotnyStavOd.PropertyName
            End Sub

            Public Overrides Sub NastavDefaultChybu()
                MyBase.Sprava = "Dátum, od ktorého platí zdravotný stav, musí byť zadaný!"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
            End Sub

            Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
                NastavDefaultChybu()

                ' The rule works on the parameter object, and the ValidujPam flag is read back
                ' through its Rodic.
                Dim pamKmenParam As tPamKmenParametre = CType(BussinessObjekt, tPamKmen).PamKmenParametre

                If Not pamKmenParam.Rodic.ValidujPam Then
                    Return True
                End If

                ' ak je zdravotny stav "Dobry zdravotny stav" a nie je zadany zaciatok platnosti, validacia prebehne tak, ze
                ' sa Zdravotny stav od nastavi na rovnaku hodnotu kao dátum narodenia
                If pamKmenParam.ZdravotnyStavOd = New Date() AndAlso
                    pamKmenParam.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav Then
                    ' This mutates the parameter object during validation. If DatumNarodenia is
                    ' also the default Date, the field stays empty and the rule still passes.
                    pamKmenParam.ZdravotnyStavOd = CType(BussinessObjekt, tPamKmen).DatumNarodenia
                    Return True
                ElseIf pamKmenParam.ZdravotnyStavOd = New Date() Then
                    ' An empty date with any other health state fails with the default Critical
                    ' message set above.
                    Return False
                End If

                Dim nejakyDatumPlatnosti As Date = New Date()
                Dim zamestnanec_posledne_zmeny As List(Of ListZdravStavy) = Nothing

                With BussinessObjekt
                    Using uow As New UnitOfWorkEcoSun(.oAplikaciaData)
                        Dim x As XPQuery(Of tZdravPoistovnaOdvody) = New XPQuery(Of tZdravPoistovnaOdvody)(uow)
                        Dim query_param As XPQuery(Of tPamKmenParametre) = New XPQuery(Of tPamKmenParametre)(uow)
                        ' First day of the month after the current processing period, built from
                        ' the application's year and Obdobie. For example, Obdobie 12 rolls over
                        ' through AddMonths into January of the next year. Obdobie must be 1 to
                        ' 12, or the Date constructor throws.
                        Dim datum_zaciatok_spracuvania_miezd As Date = New Date(uow.AplikaciaData.ROT.AppRok.Rok,
                                                                         uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(1)
                        Dim date_od As Date = New Date(1990, 1, 1)

                        ' Posledne zmeny zdravotneho stavu zamestnanca
                        zamestnanec_posledne_zmeny = (From a In query_param
                                                      Where a.Rodic.Oid = CType(BussinessObjekt, tPamKmen).Oid AndAlso a.Od < datum_zaciatok_spracuvania_miezd
                                                      Order By a.Od Descending
                                                      Select New ListZdravStavy() With {.Rodic = a.Rodic.Oid,
                                                                                        .ZdravotnyStavOd = a.ZdravotnyStavOd}
                                                      Take 2).ToList()

                        ' Dátum platnosti zdravotného stavu zdravotnej poistovne
                        nejakyDatumPlatnosti = (From a In x
                                                Order By a.PlatnostOd
                                                Select a.PlatnostOd
                                                Take 1).ToList()(0)

                        ' Ak nie je validovanie povodneho zaznamu a dátum začiatku novej platnosti zdravotného stavu - zdravotnej
                        ' poistovne je mensi, ako dátum zmeny zdravotného stavu, potom nedovoluje upravit dátum od!
                    End Using
                    ' The date guard applies only when there are two earlier records and both have
                    ' a health-state date entered.
                    If Not IsNothing(zamestnanec_posledne_zmeny) AndAlso zamestnanec_posledne_zmeny.Count > 1 _
                            AndAlso zamestnanec_posledne_zmeny(0).ZdravotnyStavOd <> New Date() _
                            AndAlso zamestnanec_posledne_zmeny(1).ZdravotnyStavOd <> New Date() Then
                        ' Object.Equals on the boxed structures compares Rodic and ZdravotnyStavOd
                        ' field by field. Since Rodic is the same employee, only differing dates
                        ' continue to the check.
                        If Not Object.Equals(zamestnanec_posledne_zmeny(0), zamestnanec_posledne_zmeny(1)) Then
                            If Not .NovyZaznam Then
                                ' For an existing record, a health-state date earlier than the
                                ' earliest insurer validity date is refused. The severity stays
                                ' Critical from NastavDefaultChybu.
                                If nejakyDatumPlatnosti > pamKmenParam.ZdravotnyStavOd Then
                                    Me.Sprava = "Dátum zmeny zdravotného stavu nemôže byť starší ako začiatok spracúvania miezd týmto programom!"
                                    Return False
                                End If
                            End If
                        End If
                    End If
                    ' On success, the severity is cleared so that no error marker remains from the
                    ' default set at the start.
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    Return True
                End With
            End Function
        End Class

        ''' <summary>
        ''' Health insurer rule on the parameter object. It is skipped when ValidujPam is off and
        ''' fails with the default Critical message when no insurer is assigned.
        ''' </summary>
        Public Class ValidaciaZdravotnaPoistovna
            Inherits ValidacnePravidlo

            Public Sub New()
                MyBase.PropertyName = tPamKmenParametre.Fields.ZdravotnaPoist.PropertyName
            End Sub

            Public Overrides Sub NastavDefaultChybu()
                MyBase.Sprava = "Zdravotná poisťovňa musí byť zadaná!"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
            End Sub

            Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
                NastavDefaultChybu()
                Dim pamKmenParam As tPamKmenParametre = CType(BussinessObjekt, tPamKmen).PamKmenParametre
                If Not pamKmenParam.Rodic.ValidujPam Then
                    Return True
                End If
                If IsNothing(pamKmenParam.ZdravotnaPoist) Then
                    Return False
                Else
                    ' As in the health-state rule, a pass clears the severity to None.
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    Return True
                End If
            End Function
        End Class
    End Class

    ''' <summary>
    ''' Projection row for the health-state query. It is a value type, so the Object.Equals
    ''' comparison in ValidaciaZdravotnyStavOd compares its two properties.
    ''' </summary>
    Public Structure ListZdravStavy
        Public Property Rodic As Guid
        Public Property ZdravotnyStavOd As Date
    End Structure

End Namespace
