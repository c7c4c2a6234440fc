' Collects the documents to export, turns each one into an XmlDoklad and marks it as exported.
' Export_DajDokladyNaExport works inside one unit of work. For each record type in TypyZaznamov,
' it loads matching records using the filter that DruhOperacie selects. When Parametre asks for
' it, records already exported are then dropped. Each remaining record is wrapped by
' NaplnDokladWrapper, counted into sprava and flagged in its audit log, and a single commit at the
' end saves those flags.
Imports System.Runtime.Caching
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data


Imports ObneDor.EcoSun.Data.EcosunXmlStruktury

Partial Public Class EcoSunXmlExportImport
    Inherits EcosunXmlBase

    Private Function Export_DajDokladyNaExport(sprava As EcosunXmlResult) As List(Of XmlDoklad)
        Dim mocneTypy As New List(Of XmlDoklad)
        Using uow As New UnitOfWorkEcoSun(ADE)
            Dim tDokladyVysleTotoNeskor As List(Of tDoklad) = New List(Of tDoklad)
            For Each typ In TypyZaznamov
                ' The second item of the matching PodporovaneTypy entry is the Tpoh value. Every
                ' filter below uses it except the export of all records, so records of one type
                ' are limited to that Tpoh.
                Dim podp = EcosunXmlBase.PodporovaneTypy.FirstOrDefault(Function(x) x.Type Is typ)
                If Not EcosunXmlBase.PodporovaneTypy.Any(Function(x) x.Type Is typ) Then
                    Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Neznámy typ záznamu pre export: " & typ.Name)
                End If
                Select Case Me.DruhOperacie
                    Case eEcosunXmlDruhOperacie.Export_Vsetky
                        ' Loads every stored record of the type, with no Tpoh condition.
                        Dim data As XPCollectionSun = New XPCollectionSun(uow, typ)
                        tDokladyVysleTotoNeskor.AddRange(data.Cast(Of tDoklad))
                    Case eEcosunXmlDruhOperacie.Export_aktualyRespOznacene
                        ' Each entry pairs a record type with a list of Oids. Only entries for the
                        ' current type are used, so one list can hold selections of several types.
                        For Each _aktRespOznac In Parametre.Import_Doklad_AktualneRespOznacene
                            'ak to nieje tento typ, tak ho preskoč
                            If _aktRespOznac.Item1 IsNot typ Then Continue For
                            ' On SQL Server, a list of more than 2000 Oids is queried in slices.
                            ' This keeps each Contains list, which becomes an IN clause, under SQL
                            ' Server's limit of about 2100 parameters per command.
                            If ADE.SQLEngine = eSQLEngineType.MSSQL AndAlso _aktRespOznac.Item2.Count > 2000 Then ' Oracle a mysql sú v pohode
                                For i = 0 To _aktRespOznac.Item2.Count - 1 Step 2000
                                    ' For 4500 Oids, i takes the values 0, 2000 and 4000, which
                                    ' gives slices of 2000, 2000 and 500 Oids.
                                    Dim _oidDoklady = _aktRespOznac.Item2.Skip(i).Take(2000).ToList

                                    Dim filter = CriteriaOperator.FromLambda(Of tDoklad)(
                                        Function(d) _oidDoklady.Contains(d.Oid) AndAlso
                                            d.Tpoh = podp.Item2
                                    )
                                    Dim data As XPCollectionSun = New XPCollectionSun(uow, typ, filter)
                                    tDokladyVysleTotoNeskor.AddRange(data.Cast(Of tDoklad))
                                Next
                            Else
                                Dim filter = CriteriaOperator.FromLambda(Of tDoklad)(
                                    Function(d) _aktRespOznac.Item2.Contains(d.Oid) AndAlso
                                        d.Tpoh = podp.Item2
                                )
                                Dim data As XPCollectionSun = New XPCollectionSun(uow, typ, filter)
                                tDokladyVysleTotoNeskor.AddRange(data.Cast(Of tDoklad))

                            End If
                        Next


                    Case eEcosunXmlDruhOperacie.Export_PodlaDatumu
                        ' Only the date part is compared, so both the start and end days are
                        ' included whatever their time of day.
                        Dim filter = CriteriaOperator.FromLambda(Of tDoklad)(
                            Function(d) d.Datum.Date >= Parametre.Export_Doklad_DatumOd.Date AndAlso d.Datum.Date <= Parametre.Export_Doklad_DatumDo.Date AndAlso
                                d.Tpoh = podp.Item2
                        )

                        Dim data As XPCollectionSun = New XPCollectionSun(uow, typ, filter)
                        tDokladyVysleTotoNeskor.AddRange(data.Cast(Of tDoklad))

                    Case eEcosunXmlDruhOperacie.Export_PodlaCisielDokladov
                        Dim filter As CriteriaOperator = Nothing
                        ' These two types are filtered as tDokladFS. A record matches when either
                        ' Cislo or CisloFa falls in the range.
                        If typ Is GetType(tDokladVE) OrElse typ Is GetType(tDokladPE) Then
                            filter = CriteriaOperator.FromLambda(Of tDokladFS)(
                                Function(d) ((d.Cislo >= Parametre.Export_Doklad_CisloOd AndAlso d.Cislo <= Parametre.Export_Doklad_CisloDo) OrElse
                                    (d.CisloFa >= Parametre.Export_Doklad_CisloOd AndAlso d.CisloFa <= Parametre.Export_Doklad_CisloDo)) AndAlso
                                    d.Tpoh = podp.Item2
                            )
                        ElseIf typ Is GetType(tDokladODPFV) OrElse typ Is GetType(tDokladOVPFD) Then
                            ' These two types are filtered as tDokladOPF. A record matches when
                            ' either CisloOBJ or CisloPF falls in the range.
                            filter = CriteriaOperator.FromLambda(Of tDokladOPF)(
                                Function(d) ((d.CisloOBJ >= Parametre.Export_Doklad_CisloOd AndAlso d.CisloOBJ <= Parametre.Export_Doklad_CisloDo) OrElse
                                    (d.CisloPF >= Parametre.Export_Doklad_CisloOd AndAlso d.CisloPF <= Parametre.Export_Doklad_CisloDo)) AndAlso
                                    d.Tpoh = podp.Item2
                            )
                        Else
                            Throw New Exception(GlobalDataError.VlastneErrory.NezobrazPozorNamiestoErrorAleSchovajStacktrace & "Neznámy typ dokladu pre export podľa čísla od-do: " & typ.Name)
                        End If

                        Dim data As XPCollectionSun = New XPCollectionSun(uow, typ, filter)
                        tDokladyVysleTotoNeskor.AddRange(data.Cast(Of tDoklad))

                    Case eEcosunXmlDruhOperacie.Export_OzaceneX
                        ' Selects records whose OznacX holds exactly "X". Tpoh is passed as an
                        ' Integer parameter.
                        Dim filter = CriteriaOperator.Parse("OznacX=? and Tpoh=?", "X", CInt(podp.Item2))
                        Dim data As XPCollectionSun = New XPCollectionSun(uow, typ, filter)
                        tDokladyVysleTotoNeskor.AddRange(data.Cast(Of tDoklad))

                    Case eEcosunXmlDruhOperacie.Export_OzaceneV
                        ' Selects records whose OznacVx contains the current user's Id anywhere in
                        ' the text.
                        Dim filter = CriteriaOperator.Parse("OznacVx Like ? and Tpoh=?", $"%{ADE.AktualnyUzivatel.Id}%", CInt(podp.Item2))
                        Dim data As XPCollectionSun = New XPCollectionSun(uow, typ, filter)
                        tDokladyVysleTotoNeskor.AddRange(data.Cast(Of tDoklad))

                End Select
            Next


            'vyfiltrovať -uz exportovane iba pokial je Export_NeexportovatUzVyexportovane ZAP
            If Parametre.Export_NeexportovatUzVyexportovane Then
                ' A record without an audit log counts as not yet exported, so it is kept.
                tDokladyVysleTotoNeskor = tDokladyVysleTotoNeskor.Where(Function(x) x.EcosunXmlAuditLog Is Nothing OrElse x.EcosunXmlAuditLog.Exportovany = False).ToList
            End If

            ' The total is counted after the already-exported filter. Skipped records therefore do
            ' not appear in PocetCelkom.
            sprava.PocetCelkom = tDokladyVysleTotoNeskor.Count
            For Each _dok In tDokladyVysleTotoNeskor
                ' Wrapping happens before the audit log is touched. If it throws, nothing has been
                ' committed, because the only commit comes after the loop.
                Dim xmlDokl = NaplnDokladWrapper(_dok)
                mocneTypy.Add(xmlDokl)

                sprava.PocetOk += 1
                ' A missing audit log is created in the same unit of work, so the commit below
                ' saves it together with the flag.
                If _dok.EcosunXmlAuditLog Is Nothing Then _dok.EcosunXmlAuditLog = New tEcosunXmlAuditLog(uow)
                _dok.EcosunXmlAuditLog.Exportovany = True

            Next
            ' The Exportovany flags for all documents are saved here in one commit, after every
            ' document has been wrapped.
            uow.CommitChanges()
        End Using
        ' The wrapped documents come back in the order they were collected, type by type and then
        ' by filter batch.
        Return mocneTypy
    End Function

End Class
