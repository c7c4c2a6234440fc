' Validates cash documents (tPokladnicnyDoklad): Init registers a fixed set of rule objects once,
' each tied to a property name, and every rule signals failure by returning False with Sprava
' holding the message and TypChyby its severity. Most field rules first call NastavDefaultChybu
' and return True at once when the document has no pending changes. The commit rule checks items,
' closed VAT reports, posting locks and closing exchange differences. The delete rule relies on
' the base permission check, then blocks deletion of documents created from DokladFS and of
' documents in a cash desk that has a closing exchange difference.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class tPokladnicnyDokladValidator
    Inherits ObneDor.Fw.Data.ValidatorBase
    Public Overrides Sub Init()
        mybase.Init()

        ' The count guard keeps a repeated Init from adding the same rules twice; the rules are
        ' added in the order of the calls below.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New ValidaciaVyberPokladne(), Me)
            PridajPravidlo(New ValidaciaKurz(), Me)
            PridajPravidlo(New ValidaciaDatumDokladu(), Me)
            PridajPravidlo(New ValidaciaDruhDokladu(), Me)
            PridajPravidlo(New ValidaciaCisloDokladu(), Me)
            PridajPravidlo(New ValidaciaVydaj(), Me)
            PridajPravidlo(New ValidaciaCommitDoklad(), Me)
            PridajPravidlo(New ValidaciaDeleteDoklad(), Me)
        End If
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean

    End Function

#Region "PokladnicnyDoklad"
    Class ValidaciaVyberPokladne
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "Pokladna"
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' NastavDefaultChybu runs before any check, so the Sprava and TypChyby set later in
            ' this call are the ones this run reports.
            NastavDefaultChybu()
            Dim obj As tPokladnicnyDoklad = CType(BussinessObjekt, tPokladnicnyDoklad)


            ' A document without pending changes passes immediately; only an edited or new
            ' document is checked for a missing cash desk.
            If Not obj.MaZmeny Then Return True
            If obj.Pokladna Is Nothing Then
                Me.Sprava = "Pokladňa musí byť vyplnená"
                Me.TypChyby = ErrorType.Critical
                Return False
            End If
            Return True


        End Function
    End Class

    Class ValidaciaDatumDokladu
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "Datum"
        End Sub


        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim obj As tPokladnicnyDoklad = CType(BussinessObjekt, tPokladnicnyDoklad)
            If Not obj.MaZmeny Then Return True

            ' For a Date, Nothing is the default value (year 1), so an unset date fails here.
            If obj.Datum = Nothing Then
                Me.Sprava = "Dátum musí byť vyplnený"
                Me.TypChyby = ErrorType.Critical
                Return False
            End If
            With obj.AplikaciaDataEcoSun

                ' In a calendar accounting year only the year is compared, e.g. with Rok N any
                ' date whose Year is not N fails; otherwise the full start-to-end range is checked
                ' and the message shows both bounds in short date format.
                If .ROT.AppRok.JeKalendarny Then
                    If Not (obj.Datum.Year = CInt(.ROT.AppRok.Rok)) Then
                        Me.Sprava = My.Resources.Dátum_na_doklade_musí_byť_z_ak
                        Me.TypChyby = ErrorType.Critical
                        Return False
                    End If
                Else
                    If Not .ROT.AppRok.ObsahujeDatum(obj.Datum) Then
                        Me.Sprava = $"Dátum musí byť v rozsahu {.ROT.AppRok.RokuZaciatok:d} - {.ROT.AppRok.RokuKoniec:d}"
                        Me.TypChyby = ErrorType.Critical
                        Return False
                    End If
                End If
            End With


            Return True


        End Function

    End Class

    Class ValidaciaKurz
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "Kurz"
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim objKH As tPokladnicnyDoklad = CType(BussinessObjekt, tPokladnicnyDoklad)
            If Not objKH.MaZmeny Then Return True

            Return True

        End Function

        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim objKH As tPokladnicnyDoklad = CType(BussinessObjekt, tPokladnicnyDoklad)

        End Sub
    End Class

    Class ValidaciaCisloDokladu
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "CisloDokladu"
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)

        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim obj As tPokladnicnyDoklad = CType(BussinessObjekt, tPokladnicnyDoklad)
            If Not obj.MaZmeny Then Return True

            ' Zero and negative numbers are both rejected before the duplicate lookup runs.
            If obj.CisloDokladu < 1 Then
                Me.Sprava = "Číslo dokladu nesmie byť menšie ako 1"
                Me.TypChyby = ErrorType.Critical
                Return False
            End If

            ' The duplicate check is delegated to the object with this rule's property and
            ' "DruhDokladu"; a False result is reported as a duplicate number.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(PropertyName, "DruhDokladu", Nothing) Then
                Me.Sprava = "Duplicitné číslo dokladu!"
                Me.TypChyby = ErrorType.Critical
                Return False
            Else

                Return True
            End If


        End Function


    End Class

    Class ValidaciaVydaj
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "Vydaj"
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            ' This rule has no MaZmeny guard, so it also evaluates documents without pending
            ' changes.
            Dim bolaSadzbaDPH As Boolean = False
            Dim objPD As tPokladnicnyDoklad = CType(BussinessObjekt, tPokladnicnyDoklad)
            ' The item scan runs only when Vydaj is strictly above 400 (exactly 400 skips it) and
            ' stops at the first item whose VAT rate percent is nonzero.
            If objPD.Vydaj > 400 Then
                For Each pol As tPokladnicnyDokladPol In objPD.Polozky
                    If pol.DphSadzba.Percento <> 0 Then
                        bolaSadzbaDPH = True
                        Exit For
                    End If
                Next
            End If

            ' Only a simplified document that also has a VAT-rated item fails, and this rule
            ' reports a Warning rather than Critical.
            If bolaSadzbaDPH AndAlso objPD.ZjednodusenyDoklad Then
                TypChyby = ErrorType.Warning
                Sprava = "Pozor, doklad je na vyššiu sumu ako 400,00 EUR, nie je možné uplatniť nárok na odpočet DPH."
                Return False
            End If

            Return True

        End Function


    End Class

    Class ValidaciaDruhDokladu
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "DruhDokladu"
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim objPD As tPokladnicnyDoklad = CType(BussinessObjekt, tPokladnicnyDoklad)

            End If
        End Sub

        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim objPD As tPokladnicnyDoklad = CType(BussinessObjekt, tPokladnicnyDoklad)


        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim obj As tPokladnicnyDoklad = CType(BussinessObjekt, tPokladnicnyDoklad)

            If Not obj.MaZmeny Then Return True


            ' A missing document kind fails as Critical, but only when the document has pending
            ' changes.
            If obj.DruhDokladu Is Nothing Then
                Me.Sprava = "Druh dokladu musí byť vyplnený"
                Me.TypChyby = ErrorType.Critical
                Return False
            End If

            Return True


        End Function
    End Class

    Class ValidaciaUctovnyRok
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "UctovnyRok!"
        End Sub


        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim obj As tPokladnicnyDoklad = CType(BussinessObjekt, tPokladnicnyDoklad)
            If Not obj.MaZmeny Then Return True

            Return True


        End Function


    End Class

    Class ValidaciaCommitDoklad
        Inherits ValidaciaCommit

        Sub New()
            ' Severity is set once here and Validacia never changes it, so every failure from this
            ' rule is Critical.
            Me.TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(ByVal Objekt As XPObjectObneDor)

        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim ok As Boolean = True
            Dim objDokl As tPokladnicnyDoklad = CType(BussinessObjekt, tPokladnicnyDoklad)
            ' And evaluates both flags; a document committed from another agenda that is already
            ' filed is rejected.
            If objDokl.CommitZInejAgendy And objDokl.Zaradeny Then
                Sprava = "Pokladničný doklad už bol zaradený do evidencie"
                Return False
            End If
            ' The Nothing check precedes the Count test below so that test never dereferences a
            ' missing collection.
            If objDokl.Polozky Is Nothing Then
                Me.Sprava = My.Resources.Doklad_sa_nesmie_uložiť_bez_po
                Return False
            End If

            ' An empty item list is allowed only when the document is being deleted.
            If Not objDokl.IsDeleted And objDokl.Polozky.Count = 0 Then
                Me.Sprava = My.Resources.Doklad_sa_nesmie_uložiť_bez_po
                Return False
            End If


            ' Iteration stops at the first tDphNedanova entry, so entries after it are not checked
            ' against VAT reports.
            For Each poloz As tDphBase In objDokl.DphPolozky
                If TypeOf poloz Is tDphNedanova Then Exit For

                ' The report is looked up by the document date in the document's unit of work, so
                ' every VAT entry is checked against the same report.
                Dim objVD As tDphVykaz = DataSpolfunEcoSun.ExistujeVykazPreZaznam(objDokl.Datum, objDokl.Uow)
                If objVD IsNot Nothing Then
                    If objVD.Uzavrety Then

                        ' In a closed report, plnenie codes N01 and N02 return True at once, so
                        ' the posting and closing-difference checks below are not reached for this
                        ' document.
                        If poloz.DphPlnenie.Kod = "N01" OrElse poloz.DphPlnenie.Kod = "N02" Then
                            Return True
                        End If

                        Me.Sprava = "Doklad obsahuje DPH položky, ktoré podľa dátumu patria do uzavretého výkazu DPH"
                        Return False
                    Else
                        ' An open report covering this date is marked for recalculation instead of
                        ' blocking the save.
                        objVD.PotrebnyPrepocet = True
                    End If
                End If
            Next


            ' The global setting chooses between a field-level lock on posted documents and a lock
            ' on any change at all.
            If CType(objDokl.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.ZmenaUdajovZauctPoklDoklad Then
                'nová verzia
                If CType(objDokl.GetOldValue("Zauct", Nothing), Boolean) And objDokl.Zaradeny And Not objDokl.UctovaneInde Then
                    ' Document fields are checked first, then each item's own forbidden list; the
                    ' message lists all forbidden names joined by commas.
                    If objDokl.NiektorePoleZoZoznamuBoloZmenene(objDokl.ZakazanePolia) Then
                        Sprava = "Pokladničný doklad bol zaúčtovaný, nie je možné meniť polia: " & String.Join(", ", objDokl.ZakazanePolia)
                        Return False
                    End If
                    For Each pol As tPokladnicnyDokladPol In objDokl.Polozky
                        If pol.NiektorePoleZoZoznamuBoloZmenene(pol.ZakazanePolia) Then
                            Sprava = "Pokladničný doklad bol zaúčtovaný, nie je možné meniť polia: " & String.Join(", ", pol.ZakazanePolia)
                            Return False
                        End If
                    Next pol
                End If
            Else
                'povodna verzia
                If CType(objDokl.GetOldValue("Zauct", Nothing), Boolean) And objDokl.Zaradeny And Not objDokl.UctovaneInde Then
                    Me.Sprava = "Pokladničný doklad bol zaúčtovaný, nie je možné ho meniť"
                    Return False
                End If
            End If

            ' Once the cash desk holds a closing exchange difference, only that difference
            ' document itself may still be created or changed.
            If Not objDokl.JeZavierkovyKR() And objDokl.Pokladna.MaZavierkovyKR() Then
                Me.Sprava = "Pokladňa má závierkový kurzový rozdiel, nie je možné vytvárať a meniť doklady"
                Return False
            End If

            Return True
        End Function

    End Class

    Class ValidaciaDeleteDoklad
        Inherits ValidaciaDelete

        Sub New()
            PropertyName = "Deleted_PokladnicnyDoklad"
            Me.Sprava = ""
            Me.TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' The base check runs first; its failure is reported as missing permission to delete.
            Dim vysledokTest As Boolean = MyBase.Validacia(BussinessObjekt)
            If Not vysledokTest Then
                Me.Sprava = "Nemáte oprávnenie na výmaz pokladničného dokladu"
                Return False
            End If

            Dim objDokl As tPokladnicnyDoklad = CType(BussinessObjekt, tPokladnicnyDoklad)
            ' A document created from DokladFS cannot be deleted from the cash desk unless
            ' committed from another agenda; the message names DokladFS type and number.
            If Not objDokl.CommitZInejAgendy And objDokl.DokladFS IsNot Nothing Then
                Me.Sprava = $"Doklad nie je možné vymazať v pokladni, bol vytvorený z DL {objDokl.DokladFS.Tpoh} {objDokl.DokladFS.Cislo}"
                Return False
            Else
                ' Even when committed from another agenda, a document linked to DokladFS stays
                ' undeletable while it is filed.
                If objDokl.DokladFS IsNot Nothing And objDokl.Zaradeny Then
                    Me.Sprava = "Doklad vytvorený z DL nie je možné vymazať kým je zaradený v evidencii pokladne."
                    Return False
                End If
            End If

            ' Same closing exchange difference rule as on commit, applied to deletion.
            If Not objDokl.JeZavierkovyKR() And objDokl.Pokladna.MaZavierkovyKR() Then
                Me.Sprava = "Pokladňa má závierkový kurzový rozdiel, nie je možné vymazávať doklady"
                Return False
            End If


            Return True
        End Function
    End Class

#End Region
End Class
