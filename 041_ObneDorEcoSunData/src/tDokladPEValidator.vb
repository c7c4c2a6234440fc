' Adds validation rules for tDokladPE documents on top of those added by tDokladPEVEValidator.
' Each rule is a nested ValidacnePravidlo or ValidaciaDelete subclass: it casts the business
' object to tDokladPE and returns False, with Sprava and TypChyby set, when the check fails. Three
' rules look for other records of the same type and Organizacia that share CisloKV, VS or VS_DL,
' counting them through the object's Uow. Other rules block deleting a ZbernyDL that has a
' ZbernaFa, and block edits in central mode once GeneratorFaOid is set. ValidaciaDatumVykaz checks
' DatumVykaz against DatumDanPln and DatumP and may overwrite it. The rules are only attached when
' Init runs.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class tDokladPEValidator
    Inherits tDokladPEVEValidator

    ''' <summary>
    ''' Passes lakytyp straight to the base validator and adds nothing of its own.
    ''' </summary>
    Public Sub New(lakytyp As Type)
        MyBase.New(lakytyp)
    End Sub

    ''' <summary>
    ''' The base Init runs first, so the inherited rules are registered before the ones added here.
    ''' Each rule is registered with this validator as the second argument.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()


        'Duplicita csilo kolky .. napr. csio dodacieho listu
        Me.PridajPravidlo(New ValidaciaCisloKV, Me)

        'Duplicita VS
        Me.PridajPravidlo(New ValidaciaCisloVS, Me)

        'Duplicita VS odberatela (vyplnuje sa automaticky)
        Me.PridajPravidlo(New ValidaciaCisloVSDL, Me)


        Me.PridajPravidlo(New ValidaciaDeleteZbernehoDL, Me)

        Me.PridajPravidlo(New ValidaciaDatumVykaz, Me)

        Me.PridajPravidlo(New ValidaciaGeneratorFaOid, Me)

    End Sub

    ''' <summary>
    ''' Runs only for JeFA documents. Its default severity is Warning, so when it returns False
    ''' after changing DatumVykaz, the message reports the change rather than rejecting the
    ''' document.
    ''' </summary>
    Public Class ValidaciaDatumVykaz
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumVykaz"
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim doklad = DirectCast(BussinessObjekt, tDokladPE)

            ' Documents that are not JeFA pass without any date checks.
            If doklad.JeFA = False Then Return True

            'Zistim ci je to vo volnych terminoch
            Dim PosledneDatum As Date = New Date(doklad.DatumDanPln.AddMonths(1).Year, doklad.DatumDanPln.AddMonths(1).Month, 25)
            ' PosledneDatum is the 25th of the month after DatumDanPln. PrveDatum is the first day
            ' of DatumP's month, found by shifting DatumDanPln by the month difference. Example:
            ' DatumDanPln = 10 Mar and DatumP = 20 Jun give PosledneDatum = 25 Apr and PrveDatum =
            ' 1 Jun.
            Dim PrveDatum As Date = New Date(doklad.DatumDanPln.AddMonths(doklad.DatumP.Month - doklad.DatumDanPln.Month).Year, doklad.DatumDanPln.AddMonths(doklad.DatumP.Month - doklad.DatumDanPln.Month).Month, 1)

            ' Dobropis is checked before the category and window checks, so it takes precedence. A
            ' DatumVykaz later than DatumP is flagged without change; otherwise DatumVykaz is
            ' forced to DatumP.
            If doklad.Dobropis = True Then
                If doklad.DatumVykaz > doklad.DatumP Then
                    Sprava = "Zadali ste vyšší dátum pre výkaz ako dátum príchodu"
                    Return False
                Else
                    doklad.DatumVykaz = doklad.DatumP
                    Sprava = String.Format("Dátum výkazu je nastavený na dátum prijatia {0}", doklad.DatumP.ToShortDateString)
                    Return False
                End If
            End If

            ' ObjednavkaC and ObjednavkaV documents always take DatumP as DatumVykaz, whatever the
            ' window.
            If (doklad.TypKategInt = eTypKategInt.ObjednavkaC Or doklad.TypKategInt = eTypKategInt.ObjednavkaV) Then
                doklad.DatumVykaz = doklad.DatumP
                Sprava = String.Format("Dátum výkazu je nastavený na dátum prijatia {0}", doklad.DatumP.ToShortDateString)
                Return False
            End If

            'Do 25 (mesiace >0 tolko o kolko mesiacov a do 25-teho) 
            If (doklad.DatumP.Date > PosledneDatum And doklad.DatumP > doklad.DatumVykaz) = True AndAlso doklad.DatumP.Month - doklad.DatumDanPln.Month >= 1 And doklad.DatumP.Day <= 25 Then
                doklad.DatumVykaz = PrveDatum.AddDays(-1)
                Sprava = String.Format("Príchod do 25-teho o {0} mesiac-e-ov , dátum výkazu je nastavený {1}", (doklad.DatumP.Month - doklad.DatumDanPln.Month).ToString, doklad.DatumVykaz.ToShortDateString)
                Return False
                'Po 25 (mesiace >0 tolko o kolko mesiacov a po 25-teho) 
            ElseIf (doklad.DatumP.Date > PosledneDatum And doklad.DatumP > doklad.DatumVykaz) = True AndAlso doklad.DatumP.Month - doklad.DatumDanPln.Month >= 1 And doklad.DatumP.Day > 25 Then
                doklad.DatumVykaz = PrveDatum.AddMonths(1).AddDays(-1)
                Sprava = String.Format("Príchod po 25-tom o {0} mesiac-e-ov, dátum výkazu je nastavený {1}", (doklad.DatumP.Month - doklad.DatumDanPln.Month).ToString, doklad.DatumVykaz.ToShortDateString)
                Return False
                'Ak chce dat vyssi datum DPH nez datum prijatia
            ElseIf (doklad.DatumP.Date > PosledneDatum And doklad.DatumVykaz > doklad.DatumP) = True Then
                doklad.DatumVykaz = doklad.DatumVykaz
                Sprava = "Zadali ste vyšší dátum pre výkaz ako dátum príchodu!"
                Return False
                'ak chce dat vyssi datum DPH nez datum zdanliveho plnenia
            ElseIf (doklad.DatumVykaz > doklad.DatumDanPln And doklad.DatumVykaz > doklad.DatumP) = True Then
                doklad.DatumVykaz = doklad.DatumVykaz
                Sprava = "Zadali ste vyšší dátum pre výkaz ako dátum zdaniteľného plnenia!"
                Return False
            End If

            ' Reached when no branch applies, that is, when DatumVykaz stays within the allowed
            ' window.
            Return True
        End Function
    End Class

    Public Class ValidaciaGeneratorFaOid
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "GeneratorFaOid"
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Uses the Critical severity set in the constructor. Outside central mode, this rule
        ''' always passes.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim doklad = DirectCast(BussinessObjekt, tDokladPE)

            ' This check applies only in central mode. Users with the FENREVEL_OpravaFDakVygenerovanaFV
            ' permission may still edit.
            If CType(doklad, XPObjectBase).oAplikaciaData.SpolocneAppData.ObrarelCentrala = True Then

                If doklad.AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("FENREVEL_OpravaFDakVygenerovanaFV") = ePristup.Ano Then
                    Return True
                End If

                If doklad.GeneratorFaOid <> Guid.Empty Then
                    Me.Sprava = "Z dokladu už bola vygenerovaná faktúra vystavená."
                    Return False
                End If
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Returns False for any duplicate. When the partner's PovolitDuplicitnyVS is set, the failure
    ''' is only lowered to a Warning.
    ''' </summary>
    Private Class ValidaciaCisloKV
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "CisloKV"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Duplicitné číslo za dodávateľa (číslo KV)"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Sprava and TypChyby are reset on every call because the branches below change them,
            ' and the rule instance is reused for later validations.
            NastavDefaultChybu()

            Dim doklad As tDokladPE = BussinessObjekt

            If Me.ValidaciaDuplicity_CisloKV(doklad) = False Then

                If doklad.Organizacia?.PovolitDuplicitnyVS Then
                    Me.TypChyby = ErrorType.Warning
                Else
                    Me.Sprava = "Duplicitné číslo za dodávateľa (číslo KV)." & vbNewLine &
                                "Ak chcete zadávať duplicitné čísla, povoľte to na karte" & vbNewLine &
                                "obchodného partnera."
                End If

                Return False
            End If

            Return True
        End Function

        Private Function ValidaciaDuplicity_CisloKV(ByVal lDoklad As tDokladPE) As Boolean

            ' Documents not in EditMod are skipped, and so is an empty CisloKV.
            If lDoklad.EditMod = False Then Return True

            'Ak rozporkovat podla org jednotky tak tu dat org jednotku
            If DataSpolFun.MaHodnotu(lDoklad.CisloKV) = False Then Return True

            Dim pocet As Integer
            ' Counts objects of the document's own runtime type in the same Organizacia with the
            ' same CisloKV, excluding the document itself by Oid. Any count above zero means a
            ' duplicate.
            pocet = CInt(lDoklad.Uow.Evaluate(lDoklad.GetType, DevExpress.Data.Filtering.CriteriaOperator.Parse("Count()"), DevExpress.Data.Filtering.CriteriaOperator.Parse("CisloKV = ? And Oid <> ? and Organizacia=?", lDoklad.CisloKV, CType(lDoklad, XPObjectBase).Oid, lDoklad.Organizacia)))
            If pocet > 0 Then Return False

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Blocks deletion only for a ZbernyDL that is still linked to a ZbernaFa. All other documents
    ''' can be deleted.
    ''' </summary>
    Public Class ValidaciaDeleteZbernehoDL
        Inherits ValidaciaDelete

        Public Sub New()
            Me.PropertyName = "Deleted_ZberDL"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim lDoklad = DirectCast(BussinessObjekt, tDokladPE)

            ' The message is set before the checks so that the ZbernaFa's CisloFa can be appended
            ' to it when deletion is refused.
            Sprava = "Zberný dodací list nemožno vymazať lebo je použitý na zbernej faktúre "

            If lDoklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL Then
                If lDoklad.ZbernaFa IsNot Nothing Then
                    Sprava = Sprava & lDoklad.ZbernaFa.CisloFa.ToString
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If
        End Function
    End Class

    Private Class ValidaciaCisloVS
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "VS"
            ' ValidovatVzdy is set only on this rule, so the VS check is requested even when other
            ' rules may be skipped.
            Me.ValidovatVzdy = True
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Duplicitné číslo za dodávateľa (VS)"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim doklad As tDokladPE = BussinessObjekt

            ' Non-JeFA documents and documents whose movement type code is VyhradnyZakaznik_114
            ' skip every VS check.
            If Not doklad.JeFA Then Return True
            If doklad.Typ?.TypPohybu?.Kod = eTypPohybu.VyhradnyZakaznik_114 Then Return True

            ' A missing VS on a document with a nonzero CisloFa is Critical when the
            ' VSNaFakturachDoslych setting is on, and a Warning otherwise. In either case the
            ' duplicate search is not reached.
            If doklad.CisloFa <> 0 And Not DataSpolFun.MaHodnotu(doklad.VS) Then
                If doklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VSNaFakturachDoslych Then
                    Sprava = "Variabilný symbol musí byť vyplnený"
                    Me.TypChyby = ErrorType.Critical
                    Return False
                Else
                    Sprava = "Variabilný symbol by mal byť vyplnený"
                    Me.TypChyby = ErrorType.Warning
                    Return False
                End If

            End If

            'Vrati zaznamy ktore maju hodnotu vyplnene a nie su nova
            'pre nove sa predalej does save vrati 1
            If doklad.MaZmeny = False Then Return True

            Dim pocet As Integer
            ' Uses the same Count() query as the CisloKV rule but compares VS within the same
            ' Organizacia. As there, PovolitDuplicitnyVS below only lowers the severity; it does
            ' not make the rule pass.
            pocet = CInt(doklad.Uow.Evaluate(doklad.GetType, DevExpress.Data.Filtering.CriteriaOperator.Parse("Count()"), DevExpress.Data.Filtering.CriteriaOperator.Parse("VS = ? And Oid <> ? and Organizacia=?", doklad.VS, doklad.Oid, doklad.Organizacia)))

            If pocet > 0 Then

                If doklad.Organizacia?.PovolitDuplicitnyVS Then
                    Me.TypChyby = ErrorType.Warning
                Else
                    Me.Sprava = "Duplicitné číslo dokladu dodávateľa (VS)." & vbNewLine &
                                "Ak chcete zadávať duplicitné čísla, povoľte to na karte" & vbNewLine &
                                "obchodného partnera."
                End If

                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Its default severity is Warning and is never raised, so a duplicate VS_DL only warns.
    ''' </summary>
    Private Class ValidaciaCisloVSDL
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "VS_DL"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Duplicitné číslo za dodávateľa (VS_DL)"
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim doklad As tDokladPE = BussinessObjekt

            If doklad.EditMod = False Then Return True

            'Vrati zaznamy ktore maju hodnotu vyplnene a nie su nova
            'pre nove sa predalej does save vrati 1
            If DataSpolFun.MaHodnotu(doklad.VS_DL) = False Then Return True

            Dim pocet As Integer
            ' Counts other records of the same type and Organizacia with the same VS_DL. Any match
            ' fails the rule with the Warning set by NastavDefaultChybu.
            pocet = CInt(doklad.Uow.Evaluate(doklad.GetType, DevExpress.Data.Filtering.CriteriaOperator.Parse("Count()"), DevExpress.Data.Filtering.CriteriaOperator.Parse("VS_DL = ? And Oid <> ? and Organizacia=?", doklad.VS_DL, CType(doklad, XPObjectBase).Oid, doklad.Organizacia)))

            If pocet > 0 Then Return False

            Return True

        End Function
    End Class

End Class
