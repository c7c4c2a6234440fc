' Converts one irregular social-insurance report attachment into an employee record of the 2026
' report's XML object model. PridajPrilohuVPPTrieda2026 copies identifiers, the period, assessment
' bases and contributions, and picks the employee type. For that type it prefers the employment
' parameters stored for the attachment's retroactive month and otherwise uses the employment's
' current parameters, delegating plain codes to DajTypZecRLFO. Both the parameter lookup and the
' application's current year and period come from the shared unit of work uow. Several optional
' fields are written only from a given reporting month onward.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Pam
    Partial Public Class ExportToXMLPam


#Region "PридаваниеПВ VUSC 2026"


        ''' <summary>
        ''' Maps a stored employee-type code to the 2026 enum; any code not listed falls through the
        ''' Select Case without a Case Else and returns ZEC. This includes ZECD1NB, ZECD1DPN,
        ''' ZECD2NB and ZECD2DPN when the caller's positive-base rule does not catch them.
        ''' </summary>
        Private Function DajTypZecRLFO(in_TypZEC As String) As EcoSun.Data.vpp2026.ZamestnanecType
            Dim retVal As EcoSun.Data.vpp2026.ZamestnanecType = EcoSun.Data.vpp2026.ZamestnanecType.ZEC

            Select Case in_TypZEC
                Case "ZEC"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZEC
                Case "ZECN"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECN
                Case "ZECD1"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD1
                Case "ZECD1N"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD1N
                Case "ZECD2"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD2
                Case "ZECD2N"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD2N
                Case "ZECD3"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD3
                Case "ZECD3V"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD3V
                Case "ZECD3N"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD3N
                Case "ZECD3NV"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD3NV
                Case "ZECD4"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD4
                Case "ZECD4N"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD4N
                Case "ZECDN"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECDN
                Case "ZECNRO"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECNRO
                Case "ZECD1B"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD1B
                Case "ZECD1V"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD1V
                Case "ZECD2B"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD2B
                Case "ZECD2V"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECD2V
                Case "ZECDVSP"
                    retVal = EcoSun.Data.vpp2026.ZamestnanecType.ZECDVSP
            End Select

            Return retVal
        End Function

        ''' <summary>
        ''' Builds one employee record, with porc written as its sequence number pc; the result is
        ''' returned and not attached to any collection here.
        ''' </summary>
        Private Function PridajPrilohuVPPTrieda2026(prilohaVykazu As EcoSun.Data.tVykazSocPoistPrilNepravidelny, porc As Integer) As EcoSun.Data.vpp2026.PoistneZamestnancovTypePoistneZamestnanca
            Dim ppvr19 As New EcoSun.Data.vpp2026.PoistneZamestnancovTypePoistneZamestnanca
            ppvr19.pc = porc.ToString()
            If prilohaVykazu.PracovnyPomer IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Zamestnanec IsNot Nothing Then
                ppvr19.rc = DirectCast(prilohaVykazu.PracovnyPomer.Zamestnanec, EcoSun.Data.tOsoba).RodneCislo.Trim()
            End If
            ' The ICPV is left-padded to 12 digits, e.g. "12345" becomes "000000012345"; an empty
            ' value becomes twelve zeros.
            If String.IsNullOrEmpty(prilohaVykazu.PracovnyPomer.ICPVznec) Then
                ppvr19.icpv = "000000000000"
            Else
                ppvr19.icpv = prilohaVykazu.PracovnyPomer.ICPVznec.Trim().PadLeft(12, "0"c)
            End If

            ' The period is MMYYYY: month 3 of 2025 gives "032025". A MesiacSpatne of 0 means the
            ' attachment is not retroactive, so the current Mesiac and Rok are used.
            If prilohaVykazu.MesiacSpatne = 0 Then
                ppvr19.obdobie = prilohaVykazu.Mesiac.ToString().PadLeft(2, "0"c) & prilohaVykazu.Rok.ToString()
            Else
                ppvr19.obdobie = prilohaVykazu.MesiacSpatne.ToString().PadLeft(2, "0"c) & prilohaVykazu.RokSpatne.ToString()
            End If

            ' The attachment's own employee, when set, overrides the birth number taken from the
            ' employment above.
            If prilohaVykazu.Zamestnanec IsNot Nothing Then
                ppvr19.rc = DirectCast(prilohaVykazu.Zamestnanec, EcoSun.Data.tOsoba).RodneCislo.Trim()
            End If

            ' The application period is built as year followed by a two-digit month, e.g. 2021 and
            ' 3 give 202103. The ICPV is rewritten for every period except 202012.
            If Not String.IsNullOrEmpty(prilohaVykazu.PracovnyPomer.ICPVznec) AndAlso CInt(uow.AplikaciaData.ROT.AppRok.Rok & uow.AplikaciaData.ROT.Obdobie.ToString().PadLeft(2, "0"c)) <> 202012 Then
                ppvr19.icpv = prilohaVykazu.PracovnyPomer.ICPVznec.Trim().PadLeft(12, "0"c)
            End If


            ppvr19.pocDni = prilohaVykazu.KalenarneDni.ToString()

            ' Finds the parameters whose parent is this employment and whose Mesiac and Rok equal
            ' the attachment's retroactive month. If none is found, the Else branch below uses the
            ' employment's current Parametre instead.
            Dim parametreObdobia As tPamPracovnyPomerParametre = CType(uow.FindObject(GetType(EcoSun.Data.tPamPracovnyPomerParametre), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "Rodic", "Oid", "Mesiac", "Rok"), prilohaVykazu.PracovnyPomer.Oid, prilohaVykazu.MesiacSpatne, prilohaVykazu.RokSpatne)), EcoSun.Data.tPamPracovnyPomerParametre)

            If parametreObdobia IsNot Nothing Then
                If parametreObdobia.DruhRLFO IsNot Nothing Then
                    ' Wrapping the code in pipes matches whole codes only, so "ZECD1" does not
                    ' match "|ZECD1NB|". The special mapping applies only when the employee's
                    ' sickness-insurance base is positive. The date is built from RokSpatne and
                    ' MesiacSpatne, so this path needs a month of 1–12, because New Date throws
                    ' for month 0.
                    If "|ZECD1NB|ZECD1DPN|".Contains("|" & parametreObdobia.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                        If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                            ppvr19.typZec = EcoSun.Data.vpp2026.ZamestnanecType.ZECD1N
                        Else
                            ppvr19.typZec = EcoSun.Data.vpp2026.ZamestnanecType.ZECD1NV
                        End If
                    ElseIf "|ZECD2NB|ZECD2DPN|".Contains("|" & parametreObdobia.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                        ' Same split as above for the D2 group: months before July 2018 give
                        ' ZECD2N, and that month or later gives ZECD2NV.
                        If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                            ppvr19.typZec = EcoSun.Data.vpp2026.ZamestnanecType.ZECD2N
                        Else
                            ppvr19.typZec = EcoSun.Data.vpp2026.ZamestnanecType.ZECD2NV
                        End If
                    Else
                        ' Other codes map directly. If DruhRLFO is Nothing, typZec keeps the
                        ' object's default value.
                        ppvr19.typZec = DajTypZecRLFO(parametreObdobia.DruhRLFO.TypZamestnancaSP)
                    End If
                End If
            Else
                ' Fallback with the same rules and date split, applied to the employment's current
                ' parameters.
                If prilohaVykazu.PracovnyPomer IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    If "|ZECD1NB|ZECD1DPN|".Contains("|" & prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                        If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                            ppvr19.typZec = EcoSun.Data.vpp2026.ZamestnanecType.ZECD1N
                        Else
                            ppvr19.typZec = EcoSun.Data.vpp2026.ZamestnanecType.ZECD1NV
                        End If
                    ElseIf "|ZECD2NB|ZECD2DPN|".Contains("|" & prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                        If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                            ppvr19.typZec = EcoSun.Data.vpp2026.ZamestnanecType.ZECD2N
                        Else
                            ppvr19.typZec = EcoSun.Data.vpp2026.ZamestnanecType.ZECD2NV
                        End If
                    Else
                        ppvr19.typZec = DajTypZecRLFO(prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                    End If
                End If
            End If

            ' The stored exception value is cast through Integer to the enum without a range
            ' check.
            ppvr19.vynimkaVZ = CType(CInt(prilohaVykazu.VynimkaVZ), EcoSun.Data.vpp2026.PoistneZamestnancaTypeVynimkaVZ)
            ' "2".Contains is True for "2" and also for an empty string, so an empty scope value
            ' is copied as well.
            If "2".Contains(prilohaVykazu.RozsahSPstr) Then
                ppvr19.rozsahSP = prilohaVykazu.RozsahSPstr
            End If

            ' Employer-side bases. The UP, GP and RFS Specified flags are set to True so that the
            ' serializer writes those optional elements.
            ppvr19.vzNp = prilohaVykazu.VZNPZamestnavatel
            ppvr19.vzSp = prilohaVykazu.VZSPZamestnavatel
            ppvr19.vzIp = prilohaVykazu.VZIPZamestnavatel
            ppvr19.vzPvn = prilohaVykazu.VZPvNZamestnavatel
            ppvr19.vzUp = prilohaVykazu.VZUPZamestnavatel
            ppvr19.vzZecUpSpecified = True

            ppvr19.vzGp = prilohaVykazu.VZGPZamestnavatel
            ppvr19.vzZecGpSpecified = True

            ppvr19.vzRfs = prilohaVykazu.VZRFSZamestnavatel
            ppvr19.vzZecRfsSpecified = True


            ppvr19.vzZecNp = prilohaVykazu.VZNPZamestnanec
            ppvr19.vzZecSp = prilohaVykazu.VZSPZamestnanec
            ppvr19.vzZecIp = prilohaVykazu.VZIPZamestnanec
            ppvr19.vzZecPvn = prilohaVykazu.VZPvNZamestnanec

            ' The employee-side UP, GP and RFS bases are always 0. Their flags are still set, so
            ' the elements appear with value 0.
            ppvr19.vzZecUp = 0
            ppvr19.upZamnecSpecified = True

            ppvr19.vzZecGp = 0
            ppvr19.gpZamnecSpecified = True

            ppvr19.vzZecRfs = 0
            ppvr19.rfsZamnecSpecified = True


            ' The municipal police base is written only when the employment is marked
            ' ObecPolicajt, the insurer has MaObecnuPoliciu, and the application's current period,
            ' not the attachment's, is April 2020 or later.
            If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu AndAlso New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
                ppvr19.vzZecOsp = prilohaVykazu.VZOspZamestnanec
                ppvr19.vzZecOspSpecified = True
            End If

            ' Employer and employee contributions are written in pairs for each insurance fund.
            ppvr19.npZamtel = prilohaVykazu.NPZamestnavatel
            ppvr19.npZamnec = prilohaVykazu.NPZamestnanec

            ppvr19.spZamtel = prilohaVykazu.SPZamestnavatel
            ppvr19.spZamnec = prilohaVykazu.SPZamestnanec

            ppvr19.ipZamtel = prilohaVykazu.IPZamestnavatel
            ppvr19.ipZamnec = prilohaVykazu.IPZamestnanec

            ppvr19.pvnZamtel = prilohaVykazu.PvNZamestnavatel
            ppvr19.pvnZamnec = prilohaVykazu.PvNZamestnanec

            ppvr19.upZamtel = prilohaVykazu.UPZamestnavatel
            ' Unemployment, guarantee and reserve-fund contributions have no employee share here
            ' and are fixed at 0.
            ppvr19.upZamnec = 0

            ppvr19.gpZamtel = prilohaVykazu.GPZamestnavatel
            ppvr19.gpZamnec = 0

            ppvr19.rfsZamtel = prilohaVykazu.RFSZamestnavatel
            ppvr19.rfsZamnec = 0

            ' Same three conditions as for the police base above, applied here to the employee's
            ' OSP contribution.
            If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu AndAlso New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
                ppvr19.ospZamnec = prilohaVykazu.OSPZamestnanec
                ppvr19.ospZamnecSpecified = True
            End If

            ' mesiacVPP is the reported month as the number YYYYMM, using the retroactive month
            ' when one is set. For example, 2022 and 3 give 202203, which the month thresholds
            ' below compare against.
            Dim mesiacVPP As Integer
            If prilohaVykazu.MesiacSpatne = 0 Then
                mesiacVPP = CInt(prilohaVykazu.Rok.ToString() & prilohaVykazu.Mesiac.ToString().PadLeft(2, "0"c))
            Else
                mesiacVPP = CInt(prilohaVykazu.RokSpatne.ToString() & prilohaVykazu.MesiacSpatne.ToString().PadLeft(2, "0"c))
            End If
            ' The PFP base and employer contribution are written only for PFP-insured employments
            ' with a reported month of March 2022 or later.
            If prilohaVykazu.PracovnyPomer.PoistenecPFP AndAlso mesiacVPP >= 202203 Then
                ppvr19.vzPfp = prilohaVykazu.VZPfpZamestnavatel
                ppvr19.vzPfpSpecified = True
                ppvr19.pfpZamtel = prilohaVykazu.PfpZamestnavatel
                ppvr19.pfpZamtelSpecified = True
            End If

            ppvr19.poSkonceni = prilohaVykazu.PoSkonceni
            ppvr19.poSkonceniSpecified = True

            ppvr19.pocDniStrajku = prilohaVykazu.DniStrajku.ToString()

            ' The day count for the period is written only when it is positive; otherwise the
            ' element stays unset.
            If prilohaVykazu.DniObdPar26 > 0 Then
                ppvr19.pocDniObdobia = prilohaVykazu.DniObdPar26.ToString()
            End If
            ' Comparing a Date with Nothing tests it against Date.MinValue, so only dates that
            ' have been set are formatted as dd.MM.yyyy.
            If prilohaVykazu.VylucDobyObdobieDo <> Nothing Then
                ppvr19.vylucDobyObdobieDo = prilohaVykazu.VylucDobyObdobieDo.ToString("dd.MM.yyyy")
            End If
            If prilohaVykazu.VylucDobyObdobieOd <> Nothing Then
                ppvr19.vylucDobyObdobieOd = prilohaVykazu.VylucDobyObdobieOd.ToString("dd.MM.yyyy")
            End If
            ppvr19.vylucDobyTrva = prilohaVykazu.VylucDobyTrva
            ppvr19.vylucDobyTrvaSpecified = True

            ' Worked hours are written only for reported months from January 2023 onward.
            If mesiacVPP >= 202301 Then
                ppvr19.pocetHodin = prilohaVykazu.OdpracovaneHodiny
                ppvr19.pocetHodinSpecified = True
            End If

            ' The wage-compensation sum is written as 0 with its Specified flag False, so the
            ' serializer omits the element.
            ppvr19.sumaVyplNahradyMzdy = 0
            ppvr19.sumaVyplNahradyMzdySpecified = False

            If ppvr19.sumaVyplNahradyMzdy <> 0 Then
                ppvr19.obdobieVyplNahradyMzdyOd = ""
                ppvr19.obdobieVyplNahradyMzdyDo = ""
            End If


            ' The trainer flag is written as 1 or 0 and is always marked as specified.
            If prilohaVykazu.PracovnyPomer.TrenerRFO Then
                ppvr19.trener = 1
            Else
                ppvr19.trener = 0
            End If
            ppvr19.trenerSpecified = True

            Return ppvr19
        End Function

#End Region


    End Class

End Namespace
