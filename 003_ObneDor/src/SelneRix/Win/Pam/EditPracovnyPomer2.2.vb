' Validates and adjusts the employment-relationship edit form before its values are accepted. It
' uses the selected relationship kind, the employment-kind lookup, the RLFO lookup and the parent
' tPamKmen record. KontrolaZadaniaUdajov runs a fixed sequence of checks. Incompatible
' combinations stop it with -1 right after Info.Vystraha, while softer conflicts only reset a
' checkbox or lookup and let the sequence continue. Earlier steps write values that later steps
' read, such as the employment kind forced to code 009 and the irregular-income checkbox, so the
' order of the blocks matters.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class EditPracovnyPomer2 : Inherits ObneDor.Fw.Win._frmEditDetail


    ''' <summary>
    ''' Returns -1 at the first rejected combination and otherwise 0, since Err is never changed.
    ''' Several steps also change editor values and Enabled states, so calling it alters the form
    ''' even when it succeeds.
    ''' </summary>
    Private Function KontrolaZadaniaUdajov() As Integer
        Dim Err = 0
        '1. kontrola dovoleného typu dohody a zamestnania, nastavenie Druhu zamestnania pre dohody, zablokovanie odpočítateľných položiek
        Select Case CType(DirectCast(BEnumGridLookUpEditDruhPracPomeru, ImageComboBoxEdit).EditValue, enumDruhPracovnehoPomeru)
            Case enumDruhPracovnehoPomeru.DOH,
                 enumDruhPracovnehoPomeru.DOC,
                 enumDruhPracovnehoPomeru.DOD
                ' For DOH, DOC and DOD the employment kind is overwritten with the 009 record from
                ' the same session, which the step 2 block below then rechecks against RLFO.
                BLookUpEditDruhZamestnania.EditValue = EditObjectPP.Session.FindObject(Of tcisDruhZamestnania)(
                    CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "009"))
                BCheckEditUplatnitOPpreZP.Enabled = False

                If MaHodnotu(BLookUpEditDruhRLFO.EditValue) Then
                    Dim druhRLFO = CType(BLookUpEditDruhRLFO.EditValue, tcisDruhRLFO).TypZamestnancaSP

                    ' Example: a DOD relationship whose TypZamestnancaSP is ZECN matches this list
                    ' and is rejected, while ZECD1 falls through and the checks continue.
                    Select Case druhRLFO
                        Case "ZEC",
                             "ZECN",
                             "ZECDN",
                             "ZECDNDP",
                             "ZECDNNPDPPVN",
                             "ZECDNSDP"
                            Info.Vystraha("Nesúlad druhu PP a druhu RLFO")
                            Return -1
                    End Select
                End If

            Case enumDruhPracovnehoPomeru.DVS
                BLookUpEditDruhZamestnania.EditValue = EditObjectPP.Session.FindObject(Of tcisDruhZamestnania)(
                    CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "009"))
                ' A default RLFO of ZECDVSP is assigned only for a new record or an empty lookup,
                ' so an existing choice is kept and then validated just below.
                If EditObjectPP.NovyZaznam OrElse Not MaHodnotu(BLookUpEditDruhRLFO.EditValue) Then
                    BLookUpEditDruhRLFO.EditValue = EditObjectPP.Session.FindObject(Of tcisDruhRLFO)(
                    CriteriaOperator.Parse(NameOf(tcisDruhRLFO.TypZamestnancaSP) & "=?", "ZECDVSP"))
                End If

                BCheckEditUplatnitOPpreZP.Enabled = False

                If MaHodnotu(BLookUpEditDruhRLFO.EditValue) Then
                    Dim druhRLFO = CType(BLookUpEditDruhRLFO.EditValue, tcisDruhRLFO).TypZamestnancaSP

                    ' The empty Case accepts ZECDVSP as the only valid RLFO code for DVS; any
                    ' other code is rejected.
                    Select Case druhRLFO
                        Case "ZECDVSP"
                        Case Else
                            Info.Vystraha("Nesúlad druhu PP a druhu RLFO")
                            Return -1
                    End Select
                End If
            Case enumDruhPracovnehoPomeru.HLP,
                 enumDruhPracovnehoPomeru.POM,
                 enumDruhPracovnehoPomeru.DOH2

                ' HLP, POM and DOH2 keep their employment kind and RLFO untouched; only the listed
                ' codes are rejected for them.
                If MaHodnotu(BLookUpEditDruhRLFO.EditValue) Then
                    Dim druhRLFO = CType(BLookUpEditDruhRLFO.EditValue, tcisDruhRLFO).TypZamestnancaSP

                    Select Case druhRLFO
                        Case "ZECD1",
                             "ZECD1N",
                             "ZECD2",
                             "ZECD2N",
                             "ZECD3",
                             "ZECD3N",
                             "ZECD4",
                             "ZECD4N",
                             "ZECDDPP",
                             "ZECDDPN",
                             "ZECD",
                             "ZECD1B",
                             "ZECD1V",
                             "ZECD1NB",
                             "ZECD1NV",
                             "ZECD2B",
                             "ZECD2V",
                             "ZECD2NB",
                             "ZECD2NV",
                             "ZECD3V",
                             "ZECD1DPP",
                             "ZECD1DPN",
                             "ZECD2DPP",
                             "ZECD2DPN"
                            Info.Vystraha("Nesúlad druhu PP a druhu RLFO")
                            Return -1
                    End Select
                End If

        End Select

        '2. kontrola súladu medzi druhom zamestnania a RLFO
        If BLookUpEditDruhZamestnania.EditValue IsNot DBNull.Value AndAlso
           DirectCast(BLookUpEditDruhZamestnania.EditValue, tcisDruhZamestnania).DruhZamestnania = "009" Then
            ' Repeats the step 1 rule for every path that reaches code 009, including a
            ' user-chosen 009 with a relationship kind not handled above.
            If MaHodnotu(BLookUpEditDruhRLFO.EditValue) Then
                Dim druhRLFO = CType(BLookUpEditDruhRLFO.EditValue, tcisDruhRLFO).TypZamestnancaSP
                Select Case druhRLFO
                    Case "ZEC",
                         "ZECN",
                         "ZECDN",
                         "ZECDNDP",
                         "ZECDNNPDPPVN",
                         "ZECDNSDP"
                        Info.Vystraha("Nesúlad druhu zamestnania a druhu RLFO")
                        Return -1
                End Select
            End If
        End If

        '2. kontrola súladu medzi druhom zamestnania a RLFO
        If BLookUpEditDruhZamestnania.EditValue IsNot DBNull.Value AndAlso
           DirectCast(BLookUpEditDruhZamestnania.EditValue, tcisDruhZamestnania).NepravidelnyPrijem Then
            ' Keyed on the NepravidelnyPrijem flag of the employment-kind record, not on the form
            ' checkbox, and rejects a wider list of codes than the 009 check.
            If MaHodnotu(BLookUpEditDruhRLFO.EditValue) Then
                Dim druhRLFO = CType(BLookUpEditDruhRLFO.EditValue, tcisDruhRLFO).TypZamestnancaSP
                Select Case druhRLFO
                    Case "ZEC",
                         "ZECD1",
                         "ZECD1N",
                         "ZECD2",
                         "ZECD2N",
                         "ZECD3",
                         "ZECD3N",
                         "ZECD4",
                         "ZECD4N",
                         "ZECDDPP",
                         "ZECDDPN",
                         "ZECD",
                         "ZECDN",
                         "ZECDNDP",
                         "ZECDNNPDPPVN",
                         "ZECDNSDP"
                        Info.Vystraha("Nesúlad druhu zamestnania a druhu RLFO")
                        Return -1
                End Select
            End If
        End If

        '4. nastavenie nepravidelného príjmu podľa RLFO
        If BLookUpEditDruhRLFO.EditValue IsNot DBNull.Value Then
            ' The checkbox becomes True when the RLFO code does not occur inside the
            ' comma-separated text. Contains searches the whole string, so ZECD1 gives False,
            ' while ZECD1N, which does not appear in the text, gives True.
            BCheckEditNepravidelnyPrijem.EditValue =
                IsNothing(BLookUpEditDruhRLFO.EditValue) = False AndAlso
                Not "ZEC,ZECD,ZECD1,ZECD1B,ZECD1V,ZECD2,ZECD2B,ZECD2V,ZECD3,ZECD3V,ZECD4,ZECDDPP,ZECDN,ZECDNDP,ZECDNNPDPPVN,ZECDNSDP,ZECD1DPP,ZECD2DPP,ZECDVSP".Contains(
                    CType(BLookUpEditDruhRLFO.EditValue, tcisDruhRLFO).TypZamestnancaSP)
        End If

        ' Called only after the irregular-income checkbox has been recalculated above.
        NastavPrvkyPreDohody()

        '5. kontrola nezbytnosti uplatnenia odpočítateľnej položky pre ZP pre danú RLFO
        If BLookUpEditDruhRLFO.EditValue IsNot DBNull.Value And BLookUpEditDruhZamestnania.EditValue IsNot DBNull.Value Then
            If MaHodnotu(BLookUpEditDruhRLFO.EditValue) Then
                Dim druhRLFO = CType(BLookUpEditDruhRLFO.EditValue, tcisDruhRLFO).TypZamestnancaSP
                Select Case druhRLFO
                    Case "ZEC",
                         "ZECD",
                         "ZECD1",
                         "ZECD1B",
                         "ZECD1V",
                         "ZECD2",
                         "ZECD2B",
                         "ZECD2V",
                         "ZECD3",
                         "ZECD3V",
                         "ZECD4",
                         "ZECDDPP",
                         "ZECDN",
                         "ZECDNDP",
                         "ZECDNNPDPPVN",
                         "ZECDNSDP",
                         "ZECD1DPP",
                         "ZECD2DPP"
                        ' Example: RLFO ZECD2 combined with an employment kind whose
                        ' NepravidelnyPrijem is True is rejected, while the same RLFO with the
                        ' flag False passes.
                        If (CType(BLookUpEditDruhZamestnania.EditValue, tcisDruhZamestnania).NepravidelnyPrijem) Then
                            Info.Vystraha("Nesúlad Druh zamestnania a Druh RLFO")
                            Return -1
                        End If
                End Select
            End If
        End If

        '6. Kontrola uplatnenia odpočítateľnej položky pre ZP. Pri dohodách a dlhodobo nezamestnaných nárok nie je možné uplatniť
        If BLookUpEditDruhRLFO.EditValue IsNot DBNull.Value Then
            If MaHodnotu(BLookUpEditDruhRLFO.EditValue) Then
                Dim druhRLFO = CType(BLookUpEditDruhRLFO.EditValue, tcisDruhRLFO).TypZamestnancaSP
                Select Case druhRLFO
                    Case "ZECD",
                         "ZECD1",
                         "ZECD2",
                         "ZECD3",
                         "ZECD4",
                         "ZECDDPP",
                         "ZECDN",
                         "ZECDNDP",
                         "ZECDNNPDPPVN",
                         "ZECDNSDP",
                         "ZECD1B",
                         "ZECD1V",
                         "ZECD2B",
                         "ZECD2V",
                         "ZECD3V"
                        ' This conflict does not stop validation: the checkbox is cleared and the
                        ' remaining steps still run.
                        If (CType(BCheckEditUplatnitOPpreZP.EditValue, Boolean)) Then
                            Info.Vystraha("Uplatnenie odpočítateľnej položky pre ZP", " nie je možné pri dohodách a dlhodobo nezamestnaných")
                            BCheckEditUplatnitOPpreZP.EditValue = False
                        End If
                End Select
            End If
        End If

        'nastavenie vynimky student
        If BLookUpEditDruhRLFO.EditValue IsNot DBNull.Value Then
            If MaHodnotu(BLookUpEditDruhRLFO.EditValue) Then
                Dim druhRLFO = CType(BLookUpEditDruhRLFO.EditValue, tcisDruhRLFO).TypZamestnancaSP
                ' Each branch either enables the student-exception checkbox or clears and disables
                ' it, so a value left from an earlier RLFO choice cannot stay set while disabled.
                Select Case druhRLFO
                    Case "ZECD1N",
                         "ZECD2N",
                         "ZECD3",
                         "ZECD3N",
                         "ZECD4",
                         "ZECD4N",
                         "ZECDDPN",
                         "ZECDDPP",
                         "ZECD3V",
                         "ZECD2B",
                         "ZECD1B",
                         "ZECD1NB",
                         "ZECD2NB",
                         "ZECDVSP"

                        BCheckEditVynimkaStudent.Enabled = True
                    Case "ZECD1",
                         "ZECD2"
                        ' ObdobieRokMesiac is compared as a number. Period 202305 enables the
                        ' checkbox for ZECD1 and ZECD2, while 202212 clears and disables it.
                        If EditUnitOfWork.AplikaciaData.ROT.ObdobieRokMesiac >= 202301 Then
                            BCheckEditVynimkaStudent.Enabled = True
                        Else
                            BCheckEditVynimkaStudent.EditValue = False
                            BCheckEditVynimkaStudent.Enabled = False
                        End If

                    Case Else
                        BCheckEditVynimkaStudent.EditValue = False
                        BCheckEditVynimkaStudent.Enabled = False
                End Select
            End If
        End If

        '7. Kontrola uplatnenia nezdanitelnej časti základu dane. Dôchodca nemá na NCZD nárok
        Dim zdravotnyStav As enumZdravotnyStav
        ' The cast yields Nothing when no parent is set, which skips the whole health-status
        ' check.
        If Not CType(ParentObject, tPamKmen) Is Nothing Then
            zdravotnyStav = CType(ParentObject, tPamKmen).PamKmenParametre.ZdravotnyStav
            If zdravotnyStav = enumZdravotnyStav.RodicovskyDochodca1 Or
               zdravotnyStav = enumZdravotnyStav.CiastocnyInvaliditaTZP Or
               zdravotnyStav = enumZdravotnyStav.TelesneZdrHendikepovanaOsoba Or
               zdravotnyStav = enumZdravotnyStav.Starobný_dôchodca Or
               zdravotnyStav = enumZdravotnyStav.StarobnyInvalidnyDochodca Then
                If CType(BCheckEditUplatnitMinimum.EditValue, Boolean) Then
                    ' The status start date is compared with 1 January of the application year.
                    ' Example: with application year 2024, ZdravotnyStavOd 15 June 2023 clears the
                    ' checkbox, while 1 March 2024 leaves it set.
                    If DirectCast(ParentObject, tPamKmen).PamKmenParametre.ZdravotnyStavOd <
                        New Date(CInt(CType(EditObjectPP.Session, UnitOfWorkSelneRix).AplikaciaDataSelneRix.ROT.AppRok.Rok), 1, 1) Then
                        Info.Vystraha("Starobný dôchodca nemá nárok na uplatnenie NČZD")
                        BCheckEditUplatnitMinimum.EditValue = False
                    End If
                End If
            End If
        End If

        ' The empty branch means the account checkbox is only touched when a parent record exists
        ' without a HlavnyUcet; it is never re-enabled here.
        If ParentObject Is Nothing Then
        Else
            'Ak neexistuje ucet zamestnanca
            If CType(ParentObject, tPamKmen).HlavnyUcet Is Nothing Then
                BCheckEditNaUcet.EditValue = False
                BCheckEditNaUcet.Enabled = False
            End If
        End If
        'Daňový bonus možno uplatniť, len ak má zamestnanec zadané deti
        If Not IsNothing(ParentObject) AndAlso CType(ParentObject, tPamKmen).Rodina.Count = 0 Then
            ' The bonus checkbox is cleared only when the parent has zero Rodina entries; with no
            ' parent nothing changes.
            If CType(BCheckEditUplatnitBonus.EditValue, Boolean) Then
                Info.Vystraha("Bonus je možné uplatniť iba pri zadaní detí!")
                BCheckEditUplatnitBonus.EditValue = False
            End If
        End If

        'Príspevok odborom je možné zrážať len pri zadanom odborovom zväze
        If Not IsNothing(ParentObject) AndAlso
           CType(ParentObject, tPamKmen).PamKmenParametre.OdborovyZvaz Is Nothing Then
            ' As with the bonus, only a checked value is cleared and the checkbox itself stays
            ' enabled.
            If CType(BCheckEditPrispevokOdbory.EditValue, Boolean) Then
                Info.Vystraha("Zamestnanec nemá zadaný odborový zväz!")
                BCheckEditPrispevokOdbory.EditValue = False
            End If
        End If
        'odmenovanie dohody za vykonanu praci(clanky vo vydavatelstveskych novinach, prednaky, preklady)
        Select Case CType(BLookUpEditDruhZamestnania.EditValue, tcisDruhZamestnania).DruhZamestnania
            ' Codes 009 and 030 enable the remuneration combo; every other code disables it.
            Case "009", 'dohoda
                 "030" 'konatel
                BImageComboBoxEditOdmenovanieDohody.Enabled = True
            Case Else
                BImageComboBoxEditOdmenovanieDohody.Enabled = False
        End Select

        ' The ZP checkbox is enabled only for code 009 and disabled for every other code.
        If CType(BLookUpEditDruhZamestnania.EditValue, tcisDruhZamestnania).DruhZamestnania <> "009" Then
            BCheckEditNeodhlasovatZP.Enabled = False
        Else
            BCheckEditNeodhlasovatZP.Enabled = True
        End If

        If CType(BLookUpEditDruhZamestnania.EditValue, tcisDruhZamestnania).DruhZamestnania = "009" Then
            ' Code 009 also forces the relationship type to Pomocny, overwriting any earlier
            ' choice.
            BEnumGridLookUpEditTypPracPomeru.EditValue = EnumPracovnyPomerTyp.Pomocny
        End If


        If MaHodnotu(BLookUpEditDruhRLFO.EditValue) Then
            If (MaHodnotu(BDateEditZaciatok.EditValue) AndAlso MaHodnotu(BLookUpEditDruhRLFO.EditValue)) Then
                ' A PlatnostDO of Date.MinValue is treated as open-ended. Example: PlatnostDO 31
                ' December 2022 with a start date of 1 January 2023 clears the RLFO lookup, which
                ' then holds Nothing rather than DBNull.
                If CType(BLookUpEditDruhRLFO.EditValue, tcisDruhRLFO).PlatnostDO <> Date.MinValue AndAlso
                   CType(BDateEditZaciatok.EditValue, Date) > CType(BLookUpEditDruhRLFO.EditValue, tcisDruhRLFO).PlatnostDO Then
                    Info.Vystraha("Druh RLFO pre zadaný začiatok nie je možné zadať!")
                    BLookUpEditDruhRLFO.EditValue = Nothing
                End If
            End If
        End If

        ' Reached only when no step returned -1, so the value returned here is 0.
        Return Err
    End Function

End Class
End Namespace
