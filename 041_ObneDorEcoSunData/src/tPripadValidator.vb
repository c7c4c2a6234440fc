' Defines the validation rules for a tPripad case record and the defaults set when a new case is
' created. Init registers a base set of rule objects through PridajPravidlo, then adds more
' depending on which boolean flags of SpolocneAppData are set, and ends with the unfinished-task
' check. Each nested rule overrides Validacia, which casts the business object to tPripad and
' returns False to report the problem held in its Sprava and TypChyby fields; most rules set
' TypChyby to None before returning True. The ValidacnePravidlo rules call NastavDefaultChybu at
' the start of each call because their branches overwrite those fields. NovyZaznam fills the
' creator, the responsible person and the number before handing the record to the base class.
Imports ObneDor.Fw.Data
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Data.My.Resources

''' <summary>
''' Validator for tPripad built on ValidatorBase. The rules below read the feature flags through
''' Me.Validator.oAplikaciaData.SpolocneAppData, and several also cast that data to
''' AplikaciaDataEcosun for global settings.
''' </summary>
Public Class tPripadValidator
    Inherits ValidatorBase


    ''' <summary>
    ''' Sets no application data itself, while Init and NovyZaznam cast oAplikaciaData to read
    ''' flags, so the flag reads depend on oAplikaciaData being available by the time those run.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Passes the application data to the base constructor and also stores it in oAplikaciaData.
    ''' Init and NovyZaznam DirectCast it to AplikaciaDataEcosun, so data of another concrete type
    ''' makes those casts throw InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        Me.oAplikaciaData = lAplikaciaData

    End Sub


    ''' <summary>
    ''' MyBase.Init runs before any rule here is added. Six rules are added for every configuration:
    ''' number, description, creation date, creator, responsible person and the parent-case cycle
    ''' check. The flags are read at the moment Init runs, so the rule set reflects the
    ''' configuration at that time.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        ' Each rule object is created once per Init call and keeps its Sprava and TypChyby between
        ' validations, which is why the rules reset them at the start of Validacia.
        Me.PridajPravidlo(New ValidaciaCisloPripadu, Me)
        Me.PridajPravidlo(New ValidaciaPopis, Me)
        Me.PridajPravidlo(New ValidaciaDatumVytvorenia, Me)
        Me.PridajPravidlo(New ValidaciaVytvoril, Me)
        Me.PridajPravidlo(New ValidaciaZodpovedny, Me)

        Me.PridajPravidlo(New ValidaciaNadPripad, Me)

        ' The flag blocks are independent, so several can run for one configuration.
        ' ValidaciaKategoria and ValidaciaPodKategoria appear under both Pelnerel and Telvinor,
        ' and ValidaciaStav under both Pelnerel and AldeRix.
        If DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Cyreza Then
            Me.PridajPravidlo(New ValidaciaDatumZml, Me)
            Me.PridajPravidlo(New ValidaciaDatumVK, Me)
        End If

        If DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
            Me.PridajPravidlo(New ValidaciaDatumFaktura, Me)
            Me.PridajPravidlo(New ValidaciaDatumZalohovaFaktura, Me)
            Me.PridajPravidlo(New ValidaciaCinnostGrafika, Me)
            Me.PridajPravidlo(New ValidaciaTerminOd, Me)

        End If

        If DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pelnerel Then

            Me.PridajPravidlo(New ValidaciaOrganizacia, Me)
            Me.PridajPravidlo(New ValidaciaKategoria, Me)
            Me.PridajPravidlo(New ValidaciaPodKategoria, Me)
            Me.PridajPravidlo(New ValidaciaPodPodKategoria, Me)
            Me.PridajPravidlo(New ValidaciaStav, Me)
            Me.PridajPravidlo(New ValidaciaPriorita, Me)
        End If

        ' Obdalio adds the Critical-level ValidaciaTermin, which requires Termin to differ from
        ' DateTime.MinValue.
        If DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Obdalio Then
            Me.PridajPravidlo(New ValidaciaTermin, Me)
        End If

        If DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Telvinor Then
            ' Besides the category rules, Telvinor adds two rules that apply only once Stav is
            ' named "zmluva, objednávka", plus the ZdrojKontaktu check.
            Me.PridajPravidlo(New ValidaciaKategoria, Me)
            Me.PridajPravidlo(New ValidaciaPodKategoria, Me)

            Me.PridajPravidlo(New ValidaciaZmlDatumPodpisu, Me)
            Me.PridajPravidlo(New ValidaciaZmlTypBudovy, Me)

            Me.PridajPravidlo(New ValidaciaZdrojKontaktu, Me)

        End If

        ' Zaldera adds the duplicate check on PrioritaZaldera among open cases of the same creator
        ' and type. Alsario adds the record-number check, and AldeRix adds ValidaciaStav, which
        ' under AldeRix restricts status changes.
        If DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
            Me.PridajPravidlo(New ValidaciaCisloPriority, Me)

        End If

        If DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Alsario Then
            Me.PridajPravidlo(New ValidaciaPoradoveCisloZaznamu, Me)
        End If

        If DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.AldeRix Then
            Me.PridajPravidlo(New ValidaciaStav, Me)
        End If

        ' Added last and outside every flag block. It is the only rule here derived from
        ' ValidaciaCommit, and a global setting rather than a SpolocneAppData flag switches its
        ' check on or off.
        Me.PridajPravidlo(New ValidaciaNedokonceneUlohy, Me)

    End Sub
    ''' <summary>
    ''' Fills defaults on a new case, then returns whatever the base NovyZaznam returns. The
    ''' assignment to tPripad is an implicit narrowing conversion, so a business object of another
    ''' type fails here with InvalidCastException.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim objektPripad As tPripad = BussinessObjekt

        ' Creator and responsible person are both set to the current user as resolved in the
        ' case's own unit of work, so the reference comes from the same session as the case.
        objektPripad.Vytvoril = BussinessObjekt.oAplikaciaData.AktualnyUzivatelFromUnit(objektPripad.Uow)
        objektPripad.Zodpovedny = BussinessObjekt.oAplikaciaData.AktualnyUzivatelFromUnit(objektPripad.Uow)

        ' VygenerujCislo is called before NastavCislo. ValidaciaCisloPripadu later requires Cislo
        ' to be non-empty unless SG, CC or Telvinor is set.
        objektPripad.VygenerujCislo()
        objektPripad.NastavCislo()

        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Elvetra Then
            ' Under Elvetra the status, accounting status and category are looked up by their
            ' display names. FindObject returns Nothing when no row matches, which leaves that
            ' reference empty. The accounting status criteria accepts two spellings of the name,
            ' with and without a space after the hyphen.
            objektPripad.Stav = objektPripad.Uow.FindObject(Of tStavPripadu)(CriteriaOperator.Parse("[Stav]=?", "1-Nepridelené"))
            objektPripad.StavUctovny = objektPripad.Uow.FindObject(Of tStavUctovny)(CriteriaOperator.Parse("[Nazov]=? Or [Nazov]=?", "1-Normálna", "1- Normálna"))
            objektPripad.Kategoria = objektPripad.Uow.FindObject(Of tKategoriaPripadu)(CriteriaOperator.Parse("[Nazov]=?", "1-Pozáručná"))
            ' New cases under Elvetra get 14 days.
            objektPripad.PocetDni = 14
        End If

        ' Defaults are set before this call, so the base NovyZaznam receives the case with them
        ' already filled.
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function


    ''' <summary>
    ''' Commit-time rule: while the global setting PripadDokonceneUlohy is on, a case marked
    ''' Dokoncene may not have any task whose Dokoncene is false. Message and severity are set once
    ''' in the constructor, because Validacia never changes them.
    ''' </summary>
    Public Class ValidaciaNedokonceneUlohy
        Inherits ValidaciaCommit

        Public Sub New()
            Me.Sprava = Pro_tPripadValidator_PreDokonceniePripaduMusiMatPripadDokonceneVsetkyUlohy
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' With the setting off the rule passes at once, before the cast, so the object's type
            ' is not checked in that case.
            If Not DirectCast(BussinessObjekt.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PripadDokonceneUlohy Then Return True
            Dim objektPripad As tPripad = BussinessObjekt

            ' Example: a finished case with three tasks, one still open, returns False. The same
            ' case with Ulohy Nothing, or with every task done, returns True, and so does any case
            ' that is not finished.
            If objektPripad.Dokoncene Then
                If objektPripad.Ulohy IsNot Nothing Then
                    ' Cast(Of tUloha) throws InvalidCastException if the collection holds an
                    ' element of another type. Any stops at the first open task it finds.
                    If objektPripad.Ulohy.Cast(Of tUloha).Where(Function(ul) Not ul.Dokoncene).Any Then

                        Return False
                    End If
                End If
            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Requires a case number unless SG, CC or Telvinor is set. Only while the object is in edit
    ''' mode, it also rejects duplicate numbers under Nortevik, and under ElneNex for Zákazka cases.
    ''' </summary>
    Public Class ValidaciaCisloPripadu
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = Data.tPripad.Fields.Cislo.PropertyName


        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = Číslo_prípadu_nesmie_byť_prázd
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets message and severity first, because the duplicate branches replace both and
            ' the instance keeps them from the previous call.
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            ' The number may be empty only when SG, CC or Telvinor is set.
            If Not Me.Validator.oAplikaciaData.SpolocneAppData.SG AndAlso Not Me.Validator.oAplikaciaData.SpolocneAppData.CC AndAlso Not Me.Validator.oAplikaciaData.SpolocneAppData.Telvinor Then
                If String.IsNullOrEmpty(objektPripad.Cislo) Then
                    Return False
                End If
            End If

            ' Outside edit mode the duplicate checks are skipped, so only the empty-number check
            ' applies.
            If Not BussinessObjekt.EditMod Then
                Return True
            End If


            If Me.Validator.oAplikaciaData.SpolocneAppData.Nortevik Then
                ' Under Nortevik the number must be unique across all cases, whatever their type.
                If Not BussinessObjekt.ValidaciaDuplicityStlpca("Cislo", Nothing, False, Nothing) Then
                    Me.Sprava = Duplicitné_číslo_reklamácie
                    Me.TypChyby = ErrorType.Critical
                    Return False
                End If
            End If

            ' Independent of the Nortevik block. With both flags set, a duplicate is caught by the
            ' Nortevik check first and returns with its message, so the ElneNex check is not
            ' reached for it.
            If Me.Validator.oAplikaciaData.SpolocneAppData.ElneNex Then
                ' Under ElneNex only cases of type Zákazka are checked for a duplicate number.
                If objektPripad.Typ = eTypPripadu.Zákazka Then
                    If Not BussinessObjekt.ValidaciaDuplicityStlpca("Cislo", Nothing, False, Nothing) Then
                        Me.Sprava = Pro_tPripadValidator_DuplicitneCisloZakazky
                        Me.TypChyby = ErrorType.Critical
                        Return False
                    End If
                End If
            End If

            Me.TypChyby = ErrorType.None
            Return True
        End Function
    End Class


    ''' <summary>
    ''' Requires a non-empty description and, under AldeRix, limits its length with a value taken
    ''' from the global settings.
    ''' </summary>
    Public Class ValidaciaPopis
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = Data.tPripad.Fields.Popis.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Popis_nesmie_byť_prázdny
            Me.TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            ' Under Pelnerel or Nortevik the description is never required and its length is not
            ' checked.
            If Me.Validator.oAplikaciaData.SpolocneAppData.Pelnerel Or Me.Validator.oAplikaciaData.SpolocneAppData.Nortevik Then
                Me.TypChyby = ErrorType.None
                Return True
            End If


            Dim objektPripad As tPripad = BussinessObjekt

            If String.IsNullOrEmpty(objektPripad.Popis) Then
                Return False
            Else

                ' Example: with MaxVelkostNosicPopis 200, a 250-character description fails with a
                ' message quoting 200, and TypChyby stays Critical from the default. A limit of 0
                ' or less turns the length check off.
                If Me.Validator.oAplikaciaData.SpolocneAppData.AldeRix Then
                    Dim maxdlzka As Integer = DirectCast(Me.Validator.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.MaxVelkostNosicPopis

                    If maxdlzka > 0 AndAlso objektPripad.Popis.Length > maxdlzka Then
                        Me.Sprava = $"Dĺžka popisu nosiča je nad povolený limit ({maxdlzka} znakov)"

                        Return False
                    End If
                End If


                Me.TypChyby = ErrorType.None
                Return True
            End If


        End Function
    End Class

    ''' <summary>
    ''' Checks that Datum is set. The severity of a missing date depends on Telvinor.
    ''' </summary>
    Public Class ValidaciaDatumVytvorenia
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = Data.tPripad.Fields.Datum.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Dátum_vytvorenia_by_nemal_byť_
            Me.TypChyby = ErrorType.Warning
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            If (objektPripad.Datum = DateTime.MinValue) Then
                ' A missing date is a Warning by default and Critical under Telvinor.
                ' DateTime.MinValue stands for an unset date.
                If Me.Validator.oAplikaciaData.SpolocneAppData.Telvinor Then

                    Me.Sprava = Dátum_vzniku_OP_nesmie_byť_prá
                    Me.TypChyby = ErrorType.Critical
                End If
                ' Returns False in both cases; only the message and the severity differ.
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class

    ''' <summary>
    ''' Checks the DatumVkZaciatok and DatumVkKoniec pair through the validator's
    ''' KontrolaHranicDatumov. Init adds it only under Cyreza.
    ''' </summary>
    Public Class ValidaciaDatumVK
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumVkZaciatok"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Dátum_zač_výber_konania_musi_b
            Me.TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            ' Both values are read by name through GetMemberValue as Object, so the compiler
            ' cannot catch a misspelled member name.
            Dim koniec = objektPripad.GetMemberValue("DatumVkKoniec")
            Dim zaciatok = objektPripad.GetMemberValue("DatumVkZaciatok")
            ' Error is a Visual Basic keyword, so the name is bracketed. The flag starts as False
            ' and is read back after the helper call, which is how a bad range is reported.
            Dim [error] As Boolean

            ' The end date is passed first and the start date second. ValidaciaDatumZml and
            ' ValidaciaTerminOd use the same argument order.
            Me.Validator.KontrolaHranicDatumov(koniec, zaciatok, [error])

            If [error] Then
                Return False
            End If

            Me.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Same pattern as ValidaciaDatumVK, applied to the DatumZmlZaciatok and DatumZmlKoniec pair,
    ''' and also added under Cyreza. ValidaciaZmlDatumPodpisu reports against the same
    ''' DatumZmlZaciatok property.
    ''' </summary>
    Public Class ValidaciaDatumZml
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumZmlZaciatok"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Dátum_zač_zmluvy_musi_byť_menš
            Me.TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            Dim koniec = objektPripad.GetMemberValue("DatumZmlKoniec")
            Dim zaciatok = objektPripad.GetMemberValue("DatumZmlZaciatok")
            Dim [error] As Boolean

            Me.Validator.KontrolaHranicDatumov(koniec, zaciatok, [error])

            If [error] Then
                Return False
            End If

            Me.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Warns when Vytvoril is empty. NovyZaznam fills this field, so it is normally set on cases
    ''' created through that method.
    ''' </summary>
    Public Class ValidaciaVytvoril
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = Data.tPripad.Fields.Vytvoril.PropertyName + "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Meno_vytvoril_by_nemal_byť_prá
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            If (objektPripad.Vytvoril Is Nothing) Then
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class

    ''' <summary>
    ''' Warning-level rule for DatumFaktura, read by name, with DateTime.MinValue standing for an
    ''' unset date. Init adds it under Brarotor along with three other rules.
    ''' </summary>
    Public Class ValidaciaDatumFaktura
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumFaktura"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Dátum_vystavenia_faktúry_by_ne
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            Dim datumfaktura = objektPripad.GetMemberValue("DatumFaktura")

            If datumfaktura = DateTime.MinValue Then
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class

    ''' <summary>
    ''' Same check as ValidaciaDatumFaktura, applied to DatumZalohovaFaktura, also at Warning level.
    ''' </summary>
    Public Class ValidaciaDatumZalohovaFaktura
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumZalohovaFaktura"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Dátum_vystavenia_zálohovej_faktúry_by_nemal_byť_prázdny
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            Dim datumfaktura = objektPripad.GetMemberValue("DatumZalohovaFaktura")

            If datumfaktura = DateTime.MinValue Then
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class

    ''' <summary>
    ''' Critical when DataSpolFun.MaHodnotu reports that CinnostGrafika holds no value. That helper
    ''' decides what counts as a value.
    ''' </summary>
    Public Class ValidaciaCinnostGrafika
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "CinnostGrafika"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Cinnost_grafika_musi_byt_zadana
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            Dim grafik = objektPripad.GetMemberValue("CinnostGrafika")

            If Not DataSpolFun.MaHodnotu(grafik) Then
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class

    ''' <summary>
    ''' Attached to DatumOtvorenia. Checks it against DatumUzavretia through KontrolaHranicDatumov,
    ''' passing the end date first as the other range rules do.
    ''' </summary>
    Public Class ValidaciaTerminOd
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumOtvorenia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Termin_od_musí_byť_menší_alebo
            Me.TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            Dim datumUzavretia = objektPripad.GetMemberValue("DatumUzavretia")
            Dim datumOtvorenia = objektPripad.GetMemberValue("DatumOtvorenia")
            Dim [error] As Boolean

            Me.Validator.KontrolaHranicDatumov(datumUzavretia, datumOtvorenia, [error])

            If [error] Then
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class

    ''' <summary>
    ''' Warning-level check that Termin differs from DateTime.MinValue. ValidaciaTermin runs the
    ''' same test on the same property at Critical level.
    ''' </summary>
    Public Class ValidaciaTerminDokoncenia

        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = Data.tPripad.Fields.Termin.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Termín_dokončenia_by_nemal_byť
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt


            If (objektPripad.Termin = DateTime.MinValue) Then
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If


        End Function
    End Class

    ''' <summary>
    ''' The AldeRix flag picks between two policies. One restricts status changes under
    ''' responsible-person access. The other requires a non-empty status.
    ''' </summary>
    Public Class ValidaciaStav
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = tPripad.Fields.Stav.PropertyName + "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Stav_prípadu_nesmie_byť_prázdn
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            If DirectCast(BussinessObjekt.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.AldeRix Then
                ' Under AldeRix only a change of Stav made with responsible-person access is
                ' restricted. IsNot compares object identity, so a different instance counts as a
                ' change.
                If objektPripad.TypPristupu = eTypPristupuZodpovedny.Zodpovedný AndAlso objektPripad.GetOldValue("Stav", Nothing) IsNot objektPripad.Stav Then
                    ' The new status must match one of three names exactly, including case and
                    ' spacing, or the change is Critical. Example: a responsible user changing
                    ' Stav to "V riešení" passes, while any other name fails.
                    If Not (objektPripad.Stav.Stav = "Na schválenie" Or objektPripad.Stav.Stav = "Súrne na schválenie" Or objektPripad.Stav.Stav = "V riešení") Then
                        Me.Sprava = Pro_tPripadValidator_ZodpovednyMozeZmenitStavLenNaVRieseniNaSchvalenie
                        Me.TypChyby = ErrorType.Critical
                        Return False
                    End If
                End If
            Else
                ' Outside AldeRix an empty Stav is always Critical.
                If IsNothing(objektPripad.Stav) Then
                    Me.Sprava = Stav_prípadu_nesmie_byť_prázdn
                    Me.TypChyby = ErrorType.Critical
                    Return False
                End If
            End If


            ' Under AldeRix, a status that is unchanged, or changed without responsible-person
            ' access, reaches this point and passes, even when Stav is empty.
            Me.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Priorita must be set and must not be Nízka. Every failing branch sets Critical, so the
    ''' default Warning is never the severity reported.
    ''' </summary>
    Public Class ValidaciaPriorita
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = tPripad.Fields.Priorita.PropertyName + "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Priorita_nesmie_byť_prázdna
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            If IsNothing(objektPripad.Priorita) Then
                Me.Sprava = Priorita_nesmie_byť_prázdna
                Me.TypChyby = ErrorType.Critical
                Return False
            ElseIf objektPripad.Priorita = EnumPriorita.Nízka Then
                Me.Sprava = Priorita_Nízka_nie_je_povolená
                Me.TypChyby = ErrorType.Critical
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class


    ''' <summary>
    ''' Requires Organizacia. As in ValidaciaPriorita, a failure always raises the severity to
    ''' Critical.
    ''' </summary>
    Public Class ValidaciaOrganizacia
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = Data.tPripad.Fields.Organizacia.PropertyName + "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Organizácia_nesmie_byť_prázdna
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            If IsNothing(objektPripad.Organizacia) Then
                Me.Sprava = Organizácia_nesmie_byť_prázdna
                Me.TypChyby = ErrorType.Critical
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class

    ''' <summary>
    ''' Requires Kategoria for every case type. Only the message depends on the flags, and Obdalio
    ''' takes precedence over Telvinor when both are set.
    ''' </summary>
    Public Class ValidaciaKategoria
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = tPripad.Fields.Kategoria.PropertyName + "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Produkt_nesmie_byť_prázdny_Kat
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            If IsNothing(objektPripad.Kategoria) Then
                If Me.Validator.oAplikaciaData.SpolocneAppData.Obdalio Then
                    Me.Sprava = Kategória_nesmie_byť_prázdna
                ElseIf Me.Validator.oAplikaciaData.SpolocneAppData.Telvinor Then
                    Me.Sprava = Produktová_skupina_nesmie_byť_
                Else
                    Me.Sprava = Produkt_nesmie_byť_prázdny_Kat
                End If

                Me.TypChyby = ErrorType.Critical
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class

    Public Class ValidaciaPodKategoria
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = tPripad.Fields.PodKategoria.PropertyName + "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = PodKategória_nesmie_byť_prázdn
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            ' Only Obchod and Zákazka cases need PodKategoria; any other type passes without it
            ' being read. Example: a Zákazka case with no PodKategoria under Telvinor fails with
            ' the Telvinor message.
            If objektPripad.Typ = eTypPripadu.Obchod Or objektPripad.Typ = eTypPripadu.Zákazka Then
                If IsNothing(objektPripad.PodKategoria) Then
                    If Me.Validator.oAplikaciaData.SpolocneAppData.Obdalio Then
                        Me.Sprava = PodKategória_nesmie_byť_prázdn
                    ElseIf Me.Validator.oAplikaciaData.SpolocneAppData.Telvinor Then
                        Me.Sprava = Produkt_nesmie_byť_prázdny_Pod
                    Else
                        Me.Sprava = Nový_obchod_nesmie_byť_prázdny
                    End If

                    Me.TypChyby = ErrorType.Critical
                    Return False
                End If
            End If

            Me.TypChyby = ErrorType.None
            Return True
        End Function
    End Class
    Public Class ValidaciaPodPodKategoria
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = tPripad.Fields.PodPodKategoria.PropertyName + "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Typ_klienta_nesmie_byť_prázdny
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            ' Narrower than ValidaciaPodKategoria: only Obchod cases need PodPodKategoria, so a
            ' Zákazka case without it passes.
            If objektPripad.Typ = eTypPripadu.Obchod Then
                If IsNothing(objektPripad.PodPodKategoria) Then
                    Me.Sprava = Typ_klienta_nesmie_byť_prázdny
                    Me.TypChyby = ErrorType.Critical
                    Return False
                End If

            End If

            Me.TypChyby = ErrorType.None
            Return True
        End Function

    End Class


    ''' <summary>
    ''' Requires Popis2 to be non-empty. String.IsNullOrEmpty treats Nothing and "" the same way,
    ''' while a string of spaces passes.
    ''' </summary>
    Public Class ValidaciaPopis2
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = Data.tPripad.Fields.Popis2.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = IČO_nesmie_byť_prázdne_Popis2
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            If String.IsNullOrEmpty(objektPripad.Popis2) Then
                Me.Sprava = IČO_nesmie_byť_prázdne_Popis2
                Me.TypChyby = ErrorType.Critical
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class

    Public Class ValidaciaZodpovedny
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = Data.tPripad.Fields.Zodpovedny.PropertyName + "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Meno_zodpovednej_osoby_by_nema
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            ' NovyZaznam fills this field, so it is empty only if cleared later. It is a Warning
            ' unless Pelnerel is set, where it is Critical.
            If (objektPripad.Zodpovedny Is Nothing) Then
                If Me.Validator.oAplikaciaData.SpolocneAppData.Pelnerel Then
                    Me.Sprava = Zodpovedný_nesmie_byť_prázdny
                    Me.TypChyby = ErrorType.Critical
                End If

                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class

    ''' <summary>
    ''' Critical counterpart of ValidaciaTerminDokoncenia for the same Termin property. Init adds
    ''' this rule under Obdalio.
    ''' </summary>
    Public Class ValidaciaTermin
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = Data.tPripad.Fields.Termin.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Termín_nesmie_byť_prázdny
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt


            If (objektPripad.Termin = DateTime.MinValue) Then
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If


        End Function
    End Class

    ''' <summary>
    ''' Fails only when GetMemberValue returns Nothing for Rozmer. Any non-null value passes,
    ''' including zero or an empty string.
    ''' </summary>
    Public Class ValidaciaRozmer
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Rozmer"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Rozmer_nesmie_byť_prázdny
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            If (objektPripad.GetMemberValue("Rozmer") Is Nothing) Then
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class

    ''' <summary>
    ''' Same null-only test, applied to Mnozstvo. A stored 0 counts as present.
    ''' </summary>
    Public Class ValidaciaMnozstvo
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Mnozstvo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Množstvo_nesmie_byť_prázdne
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            If (objektPripad.GetMemberValue("Mnozstvo") Is Nothing) Then
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class

    ''' <summary>
    ''' Farebnost is required only for the three printing categories listed here by exact name.
    ''' Kategoria is checked for Nothing first, so Nazov is never read from an empty category.
    ''' </summary>
    Public Class ValidaciaFarebnost
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Farebnost"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Farebnosť_nesmie_byť_prázdna
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt
            ' Example: a Kategoria named "Sieťotlač" with Farebnost Nothing fails. The same case
            ' passes with any other category name or with no category at all.
            If objektPripad.Kategoria IsNot Nothing _
                     AndAlso (objektPripad.Kategoria.Nazov = "Digitálna tlač" Or objektPripad.Kategoria.Nazov = "Ofsetová tlač" Or objektPripad.Kategoria.Nazov = "Sieťotlač") _
                     AndAlso objektPripad.GetMemberValue("Farebnost") Is Nothing Then
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class


    ''' <summary>
    ''' Requires DatumZmlZaciatok only once the status is named exactly "zmluva, objednávka". Cases
    ''' in earlier statuses pass with the date empty.
    ''' </summary>
    Public Class ValidaciaZmlDatumPodpisu
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumZmlZaciatok"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Dátum_podpisu_zmluvy_nesmie_by
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            Dim datumZacDoNapr = objektPripad.GetMemberValue("DatumZmlZaciatok")
            ' Stav is checked for Nothing first, so a case without a status passes instead of
            ' throwing.
            If objektPripad.Stav IsNot Nothing AndAlso objektPripad.Stav.Stav = "zmluva, objednávka" _
                     AndAlso datumZacDoNapr = DateTime.MinValue Then
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If


        End Function
    End Class

    ''' <summary>
    ''' Uses the same status condition as ValidaciaZmlDatumPodpisu and requires KategoriaZariadenia
    ''' to be non-null.
    ''' </summary>
    Public Class ValidaciaZmlTypBudovy
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "KategoriaZariadenia!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Typ_stavby_nesmie_byť_prázdny
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            If objektPripad.Stav IsNot Nothing AndAlso objektPripad.Stav.Stav = "zmluva, objednávka" _
                 AndAlso objektPripad.GetMemberValue("KategoriaZariadenia") Is Nothing Then
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If


        End Function
    End Class

    ''' <summary>
    ''' Stops a case from becoming its own ancestor through the Pripad parent link. The parent, the
    ''' grandparent and the great-grandparent are each compared with the case by Oid.
    ''' </summary>
    Public Class ValidaciaNadPripad
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = Data.tPripad.Fields.Pripad.PropertyName + "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Nie_je_možné_vybrať_nadprípad_
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt
            Dim objektNadPripad As tPripad = objektPripad.Pripad
            ' Example: A.Pripad = A fails in this branch. With A.Pripad = B and B.Pripad = A, the
            ' second branch fails, and with A to B to C to A, the third branch fails. Each branch
            ' sets its own message.
            If objektNadPripad IsNot Nothing _
                         AndAlso objektPripad.Pripad.Oid = objektPripad.Oid Then
                Me.Sprava = Nie_je_možné_vybrať_nadprípad_
                Return False
            ElseIf objektNadPripad IsNot Nothing AndAlso objektNadPripad.Pripad IsNot Nothing _
            AndAlso objektPripad.Oid = objektNadPripad.Pripad.Oid Then

                Me.Sprava = Nie_je_možné_vybrať_nadprípad_0
                Return False
            ElseIf objektNadPripad IsNot Nothing AndAlso objektNadPripad.Pripad IsNot Nothing _
            AndAlso objektNadPripad.Pripad.Pripad IsNot Nothing _
            AndAlso objektPripad.Oid = objektNadPripad.Pripad.Pripad.Oid Then

                Me.Sprava = Nie_je_možné_vybrať_nadprípad_1
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If


        End Function
    End Class

    ''' <summary>
    ''' Reads ZdrojKontaktu by name and requires it to be non-null. Init adds this rule under
    ''' Telvinor.
    ''' </summary>
    Public Class ValidaciaZdrojKontaktu
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "ZdrojKontaktu!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = ZdrojKontaktu_nesmie_byť_prázd
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            ' Under Telvinor the same empty field is reported with a different message.
            If (objektPripad.GetMemberValue("ZdrojKontaktu") Is Nothing) Then
                If Me.Validator.oAplikaciaData.SpolocneAppData.Telvinor Then
                    Me.Sprava = Priradená_k_dcérskej_spoločnos
                Else
                    Me.Sprava = ZdrojKontaktu_nesmie_byť_prázd
                End If
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If

        End Function
    End Class


    ''' <summary>
    ''' Rejects a PrioritaZaldera value that another unfinished case already uses. Finished cases
    ''' are exempt.
    ''' </summary>
    Public Class ValidaciaCisloPriority
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "PrioritaZaldera"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Duplicitné_číslo_priority
            Me.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            ' A finished case passes at once. The duplicate search also filters on Dokoncene =
            ' False, so finished cases are not counted against open ones.
            If objektPripad.Dokoncene Then
                Me.TypChyby = ErrorType.None
                Return True
            End If


            ' Duplicates are looked for only among unfinished cases with the same Vytvoril and the
            ' same Typ, and only values from 2 to 19 are rejected. Example: two open cases of one
            ' user with PrioritaZaldera 5 fail; with 1 or 20 they pass.
            If Not objektPripad.Dokoncene AndAlso Not BussinessObjekt.ValidaciaDuplicityStlpca("PrioritaZaldera", CriteriaOperator.Parse("Vytvoril = ? And Dokoncene = ? And Typ = ?", objektPripad.Vytvoril, False, objektPripad.Typ), False, Nothing) _
                AndAlso objektPripad.PrioritaZaldera > 1 AndAlso objektPripad.PrioritaZaldera < 20 Then
                Me.Sprava = Duplicitné_číslo_priority
                Me.TypChyby = ErrorType.Critical
                Return False
            Else
                Me.TypChyby = ErrorType.None
                Return True
            End If


        End Function
    End Class

    ''' <summary>
    ''' For Reklamácia cases under Alsario, rejects a PoradoveCisloZaznamu that another tPripad
    ''' record, matched by the Datum criterion, already uses.
    ''' </summary>
    Public Class ValidaciaPoradoveCisloZaznamu
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "PoradoveCisloZaznamu"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = Pro_tPripadValidator_ZadanePoradoveCisloZaznamuUzExistuje
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim objektPripad As tPripad = BussinessObjekt

            ' The Alsario flag is read from the unit of work's AplikaciaDataEcoSun rather than
            ' through Validator. Cases of any other type pass.
            If objektPripad.Typ = eTypPripadu.Reklamácia AndAlso objektPripad.Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Alsario = True Then
                Dim filterProperty As String = "PoradoveCisloZaznamu"
                Dim filterValue = objektPripad.GetMemberValue(filterProperty)
                ' Oid<>? leaves the case itself out, so re-saving an existing record does not
                ' count it as its own duplicate. The year of Datum is the value passed to contains
                ' on Datum.
                Dim filter As CriteriaOperator = CriteriaOperator.Parse($"{filterProperty}=? and contains(Datum, ?) and Oid<>?", filterValue, objektPripad.Datum.Year, objektPripad.Oid)

                filter = CriteriaOperator.And(filter)

                ' Evaluates Pocet over the tPripad records in the case's unit of work that match
                ' the filter. Any result above zero fails the rule. Example: one other matching
                ' record gives 1 and the rule returns False.
                Dim pocetZaznamov As Integer = objektPripad.Uow.Evaluate(GetType(tPripad), CriteriaOperator.Parse("Pocet"), filter)

                If pocetZaznamov > 0 Then
                    Return False
                End If
            End If

            Me.TypChyby = ErrorType.None
            Return True
        End Function
    End Class

End Class
