' Sets defaults on newly created contract records and validates contract fields through nested
' rule classes. NovyZaznam fills the party that stands for the own organization, a year-prefixed
' number for tZmluvaNavrh, and the start dates. It then hands the record to the base validator.
' Init attaches rule instances with PridajPravidlo. Each rule names its property through
' PropertyName and reports failure by returning False after setting Sprava and TypChyby. Many
' rules branch on the concrete subtype (tZmluva, tZmluvaNavrh, tZmluvaDodavatel), so a check can
' apply to one kind of contract and return True unconditionally for the others.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class tZmluvaBaseValidator
    Inherits Fw.Data.ValidatorBase


    ''' <summary>
    ''' The incoming object is assigned to a tZmluvaBase variable, so it has to be a tZmluvaBase or
    ''' a subtype. For tZmluva and tZmluvaNavrh the own organization becomes Dodavatel; for
    ''' tZmluvaDodavatel it becomes Odberatel. These are exactly the sides that ValidaciaDodavatel
    ''' and ValidaciaOrganizacia skip for those same types. Any other subtype gets neither party
    ''' filled here.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
        Dim ZmluvaBase As tZmluvaBase = BussinessObjekt
        If TypeOf ZmluvaBase Is tZmluva OrElse TypeOf ZmluvaBase Is tZmluvaNavrh Then
            ZmluvaBase.Dodavatel = DirectCast(BussinessObjekt.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(ZmluvaBase.Uow)
            If TypeOf ZmluvaBase Is tZmluvaNavrh Then
                ' Only tZmluvaNavrh gets an automatic number. The helper receives the type, the
                ' field name "Cislo", the last two digits of the current year as prefix, and the
                ' application data; the remaining arguments are passed as they stand.
                ZmluvaBase.Cislo = Fw.Data.DataSpolFun.GetMaxFieldValueByPrefix(GetType(tZmluvaNavrh), "Cislo", Today.ToString("yy"), BussinessObjekt.oAplikaciaData, 4, 0, Nothing, "")
            End If
        ElseIf TypeOf ZmluvaBase Is tZmluvaDodavatel Then
            ZmluvaBase.Odberatel = DirectCast(BussinessObjekt.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(ZmluvaBase.Uow)
        End If

        ' Both dates take the full current date and time, not only today's date. Because PlatnaOd
        ' is filled here, a fresh record already has a value for the check in ValidaciaPlatnaOd.
        ZmluvaBase.Datum = Now
        ZmluvaBase.PlatnaOd = Now
        ' Defaults are written before the base call, so the base validator sees the filled record;
        ' its return value becomes this method's result.
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Overrides Sub Init()
        ' Base initialisation runs first. Each PridajPravidlo call then attaches one new rule
        ' instance to this validator, with Me passed as the owner.
        MyBase.Init()
        PridajPravidlo(New ValidaciaCislo, Me)
        PridajPravidlo(New ValidaciaNazov, Me)
        PridajPravidlo(New ValidaciaOrganizacia, Me)
        PridajPravidlo(New ValidaciaDodavatel, Me)
        PridajPravidlo(New ValidaciaNadradenaZmluva, Me)
        PridajPravidlo(New ValidaciaZlucitSoZmluvami, Me)
    End Sub


    ' nesmie byt prazdne
    Public Class ValidaciaCislo
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "Cislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Číslo_nesmie_byť_prázdne
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' NastavDefaultChybu runs first, so an empty number fails with its critical message
        ''' without further setup. The duplicate branch below overwrites that message with its own.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim ZmluvaBase As tZmluvaBase = BussinessObjekt
            If Not Fw.Data.DataSpolFun.MaHodnotu(ZmluvaBase.Cislo) Then
                Return False

            ElseIf Not BussinessObjekt.ValidaciaDuplicityStlpca("Cislo", CriteriaOperator.Parse(" isnull(DodatokKuZmluve) or DodatokKuZmluve=?", ZmluvaBase.DodatokKuZmluve), False, Nothing) Then
                MyBase.Sprava = My.Resources.Resources.Duplicitný_kód
                Me.TypChyby = ErrorType.Critical
                Return False

            Else
                ' Setting the severity to None on success clears the state left by an earlier
                ' failed call of the same rule instance.
                Me.TypChyby = ErrorType.None
                Return True

            End If
        End Function

    End Class

    ' nesmie byt prazdne
    Public Class ValidaciaNazov
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Pro_tDennyPlanPolZariadenieValidator_NazovNesmieBytPrazdny
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Same pattern as ValidaciaCislo without the duplicate lookup: MaHodnotu decides whether
        ''' Nazov is empty, and success resets the severity to None.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim ZmluvaBase As tZmluvaBase = BussinessObjekt
            If Not Fw.Data.DataSpolFun.MaHodnotu(ZmluvaBase.Nazov) Then
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If
        End Function

    End Class

    ' nesmie byt prazdne
    Public Class ValidaciaTyp
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "Typ!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_TypDokladuNesmieBytPrazdny
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Fails whenever MaHodnotu reports Typ as empty, for every subtype.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim ZmluvaBase As tZmluvaBase = BussinessObjekt
            If Not Fw.Data.DataSpolFun.MaHodnotu(ZmluvaBase.Typ) Then
                Return False
            Else
                Return True
            End If
        End Function

    End Class

    ' cas odozvy musi byt vyplneny, pokial sa jedna o dokument na poruchy
    Public Class ValidaciaCasOdozvy
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "CasOdozvy"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_CasOdozvyMusiBytVyplneny
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Only tZmluvaNavrh must have CasOdozvy; every other subtype returns True without looking
        ''' at the field.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim ZmluvaBase As tZmluvaBase = BussinessObjekt
            If TypeOf ZmluvaBase Is tZmluvaNavrh Then
                If Not Fw.Data.DataSpolFun.MaHodnotu(ZmluvaBase.CasOdozvy) Then
                    Return False
                End If
            End If

            Return True
        End Function
    End Class

    ' cas opravy musi byt vyplneny, pokial sa jedna o dokument na poruchy
    Public Class ValidaciaCasOpravy
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "CasOpravy"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_CasOpravyMusiBytVyplneny
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Same shape as ValidaciaCasOdozvy, applied to CasOpravy and required only on
        ''' tZmluvaNavrh.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim ZmluvaBase As tZmluvaBase = BussinessObjekt
            If TypeOf ZmluvaBase Is tZmluvaNavrh Then
                If Not Fw.Data.DataSpolFun.MaHodnotu(ZmluvaBase.CasOpravy) Then
                    Return False
                End If
            End If

            Return True
        End Function
    End Class

    'organizacia musi byt zadana, ak typom dokumentu nie je typ "Dodávateľ"
    Public Class ValidaciaOrganizacia
        Inherits Fw.Data.ValidacnePravidlo

        ''' <summary>
        ''' Message and severity are set in the constructor instead of in an override of
        ''' NastavDefaultChybu. Each failing branch below writes its own message and severity.
        ''' </summary>
        Public Sub New()
            MyBase.PropertyName = "Odberatel!"
            MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_OdberatelMusiBytZadany
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Dim ZmluvaBase As tZmluvaBase = BussinessObjekt

            ' tZmluvaDodavatel is exempt because NovyZaznam fills its Odberatel with the own
            ' organization.
            If TypeOf ZmluvaBase Is tZmluvaDodavatel Then
                Return True
            End If
            If ZmluvaBase.Odberatel Is Nothing Then
                MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_OdberatelMusiBytZadany
                Me.TypChyby = ErrorType.Critical
                Return False
            End If
            ' odberatel nezdanitelna osoba obcan nesmie mat zaroven ICDPH
            If ZmluvaBase.Odberatel.PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan And ZmluvaBase.Odberatel.ICDPH.IsEmpty() = False Then
                MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_OdberatelNesmieBytTypuNezdanitelnaOsobaObcanAZarovenMat
                Me.TypChyby = ErrorType.Critical
                Return False
            End If

            ' The value the field had before the current edit decides the severity. If the
            ' reference is the same object (compared with Is) and the organization is Neplatny,
            ' the record gets only a Warning. If a different organization was chosen, including
            ' when the old value comes back as Nothing, an invalid one is Critical. Example: a
            ' stored record linked to X, with X later marked Neplatny, gives the warning;
            ' switching to another Neplatny organization Y gives the critical error.
            Dim OrganiazaciaOld As tOrganizacia = ZmluvaBase.GetOldValue("Odberatel", Nothing)
            If OrganiazaciaOld Is ZmluvaBase.Odberatel Then
                If ZmluvaBase.Odberatel.Neplatny = True Then
                    MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_OrganizaciaJeUzNeplatna
                    Me.TypChyby = ErrorType.Warning
                    Return False
                End If
            Else
                If ZmluvaBase.Odberatel.Neplatny = True Then
                    MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_OrganizaciaJeNeplatna
                    Me.TypChyby = ErrorType.Critical
                    Return False
                End If
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaDodavatel
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "Dodavatel!"
            MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_DodavatelMusiBytZadany
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            ' Counterpart of ValidaciaOrganizacia for the Dodavatel side. tZmluva and tZmluvaNavrh
            ' are exempt because NovyZaznam fills their Dodavatel with the own organization.
            Dim ZmluvaBase As tZmluvaBase = BussinessObjekt
            If TypeOf ZmluvaBase Is tZmluva OrElse TypeOf ZmluvaBase Is tZmluvaNavrh Then
                Return True
            End If

            If ZmluvaBase.Dodavatel Is Nothing Then
                MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_DodavatelMusiBytZadany
                Me.TypChyby = ErrorType.Critical
                Return False
            End If
            ' dodavatel nezdanitelna osoba obcan nesmie mat zaroven ICDPH
            If ZmluvaBase.Dodavatel.PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan And ZmluvaBase.Dodavatel.ICDPH.IsEmpty() = False Then
                MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_DodavatelNesmieBytTypuNezdanitelnaOsobaObcanAZarovenMat
                Me.TypChyby = ErrorType.Critical
                Return False
            End If

            ' Same old-value comparison as for Odberatel: an unchanged invalid Dodavatel is a
            ' Warning, while a newly chosen invalid one is Critical.
            Dim OrganiazaciaOld As tOrganizacia = ZmluvaBase.GetOldValue("Dodavatel", Nothing)
            If OrganiazaciaOld Is ZmluvaBase.Dodavatel Then
                If ZmluvaBase.Dodavatel.Neplatny = True Then
                    MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_OrganizaciaJeUzNeplatna
                    Me.TypChyby = ErrorType.Warning
                    Return False
                End If
            Else
                If ZmluvaBase.Dodavatel.Neplatny = True Then
                    MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_OrganizaciaJeNeplatna
                    Me.TypChyby = ErrorType.Critical
                    Return False
                End If
            End If

            Return True
        End Function
    End Class


    ' platna od
    ' nesmie byt prazdne
    Public Class ValidaciaPlatnaOd
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "PlatnaOd"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Pro_tDennyPlanValidator_DatumNesmieBytPrazdny
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' NovyZaznam fills PlatnaOd with Now, so a fresh record has a value here unless it is
        ''' cleared later.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Zmluva As tZmluvaBase = BussinessObjekt
            If Zmluva.PlatnaOd = Nothing Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class

    ' zastupeny dodavatela musi byt vyplneny, ak sa jedna o dokument na poruchy
    Public Class ValidaciaDodZastupeny
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "DodavatelZastupenyOsoba"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_ZastupenyMusiBytVyplneny
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' NastavDefaultChybu is called only on the failing path, so the message is set just when
        ''' the check fails. Only tZmluvaNavrh requires DodavatelZastupenyOsoba; other subtypes
        ''' pass.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Dim ZmluvaBase As tZmluvaBase = BussinessObjekt
            If TypeOf ZmluvaBase Is tZmluvaNavrh Then
                If Not Fw.Data.DataSpolFun.MaHodnotu(ZmluvaBase.DodavatelZastupenyOsoba) Then
                    NastavDefaultChybu()
                    Return False
                End If
            End If

            Return True
        End Function
    End Class

    ' zastupeny odberatela musi byt vyplneny, ak sa jedna o dokument na poruchy
    Public Class ValidaciaOdbZastupeny
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "OdberatelZastupenyOsoba"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_ZastupenyMusiBytVyplneny
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Same shape as ValidaciaDodZastupeny, requiring OdberatelZastupenyOsoba on tZmluvaNavrh
        ''' only.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Dim ZmluvaBase As tZmluvaBase = BussinessObjekt
            If TypeOf ZmluvaBase Is tZmluvaNavrh Then
                If Not Fw.Data.DataSpolFun.MaHodnotu(ZmluvaBase.OdberatelZastupenyOsoba) Then
                    NastavDefaultChybu()
                    Return False
                End If
            End If

            Return True
        End Function
    End Class

    'zodpovedna osoba musi byt vyplnena, pokial sa jedna o dokument na poruchy
    Public Class ValidaciaZodpovedny
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "Zodpovedny"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_ZodpovednaOsobaMusiBytVyplnena
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Same shape again, requiring Zodpovedny on tZmluvaNavrh only.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Dim ZmluvaBase As tZmluvaBase = BussinessObjekt
            If TypeOf ZmluvaBase Is tZmluvaNavrh Then
                If Not Fw.Data.DataSpolFun.MaHodnotu(ZmluvaBase.Zodpovedny) Then
                    NastavDefaultChybu()
                    Return False
                End If
            End If

            Return True
        End Function
    End Class

    ' doba platnosti zmluvy musi byt vyplneny
    Public Class ValidaciaDobaPlatnosti
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "DobaPlatnostiZmluvy"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_DobaSplatnostiNesmieBytPrazdna
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Dim ZmluvaBase As tZmluvaBase = BussinessObjekt
            If TypeOf ZmluvaBase Is tZmluvaNavrh Then
                ' doba platnosti je vyplnena
                If Not Fw.Data.DataSpolFun.MaHodnotu(DirectCast(BussinessObjekt, tZmluvaNavrh).DobaPlatnostiZmluvy) Then
                    NastavDefaultChybu()
                    Return False
                End If
            End If

            Return True
        End Function
    End Class


    Public Class ValidaciaNadradenaZmluva
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "NadradenaZmluva"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_ZlucenaZmluvaNemozeBytNadradenaZmluva
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Applies only to tZmluva. A record that has NadradenaZmluva set and also has
        ''' ZlucitSoZmluvami set fails, so one tZmluva cannot do both at once.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Dim ZmluvaBase As tZmluvaBase = BussinessObjekt
            If TypeOf ZmluvaBase Is tZmluva Then
                ' pokial zmluva je zlucena (ma prepojenie v NadradenaZmluva), tak ziadne jej zluceny zmluvy nemozu sluzit ako nadradenaZmluva
                If Not DirectCast(BussinessObjekt, tZmluva).NadradenaZmluva Is Nothing AndAlso DirectCast(BussinessObjekt, tZmluva).ZlucitSoZmluvami Then
                    NastavDefaultChybu()
                    Return False
                End If
            End If

            Return True
        End Function
    End Class


    Public Class ValidaciaZlucitSoZmluvami
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.PropertyName = "ZlucitSoZmluvami"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_NadradenaZmluvaNemozeBytZlucenaSInouZmluvou
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Dim ZmluvaBase As tZmluvaBase = BussinessObjekt
            If TypeOf ZmluvaBase Is tZmluva Then
                ' pokial zmluva je prepojena svojim polom NadradenaZmluva s inou zmluvou, tak nie je mozne ju zlucit sa zmluvami, pre ktore vystupuje ako NadradenaZmluva
                If Not DirectCast(BussinessObjekt, tZmluva).NadradenaZmluva Is Nothing AndAlso DirectCast(BussinessObjekt, tZmluva).ZlucitSoZmluvami Then
                    NastavDefaultChybu()
                    Return False
                End If

                ' pokial zmluva ma zluceny zmluvy, tak velmi zretelne musi byt nastaveny priznak ZlucitSoZmluvami
                If DirectCast(BussinessObjekt, tZmluva).ZluceneZmluvy.Count > 0 AndAlso Not DirectCast(BussinessObjekt, tZmluva).ZlucitSoZmluvami Then
                    MyBase.Sprava = My.Resources.Resources.Pro_tZmluvaBaseValidator_NadradenaZmluvaMusiMatPriznakZlucitSoZmluvami
                    Return False
                End If
            End If

            ' Other subtypes, and tZmluva records that pass both checks, end here with True.
            Return True
        End Function
    End Class

End Class
