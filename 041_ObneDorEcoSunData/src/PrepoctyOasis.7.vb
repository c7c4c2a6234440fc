' Fills in missing region (Kraj) and district (Okres) on stored addresses using the municipality
' table, in two passes over the shared unit of work held in the uowPrepocet field. The first pass
' matches each incomplete address to a municipality by postal code, or else by its cleaned town
' name, and copies that municipality's region and district. The second pass takes every
' municipality whose country code is "703" and fills only the blank fields of addresses whose town
' contains that municipality's name, also setting a missing country. Progress goes out through the
' Priebeh event, and either pass stops when PomocneFunkcie.ProgressCancelled is set, which resets
' the flag. The returned StringBuilder is created here and returned empty.
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Net.Http
Imports System.Net.Http.Json
Imports TaxisDrvAPI
Imports ObneDor.EcoSun.Dbf.Import
Imports System.Text.Json
Imports System.Web
Imports System.Text.Json.Serialization
Imports System.Xml.Serialization
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports FinstatApi
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient
Imports System.Data.SqlTypes

Partial Public Class PrepoctyOasis
    Implements IDisposable

    Public Function AktualizaciaAdriesKrajOkres() As StringBuilder
        Dim lSQLRes As New StringBuilder
        Const cPrepocetNazov = "Aktualizácia adries - kraj, okres"
        RaiseEvent Priebeh(cPrepocetNazov, "Načítanie adries", "1", -1, False, False)
        uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
        ' Only Oids are loaded, so each address can be fetched again after the unit of work is
        ' recreated. The filter selects addresses lacking region or district that have a postal
        ' code or a town.
        Dim lAdresyQuery = (From k In uowPrepocet.Query(Of tAdresa)() Where (String.IsNullOrEmpty(k.Okres) OrElse String.IsNullOrEmpty(k.Kraj)) AndAlso (Not String.IsNullOrEmpty(k.PSC) OrElse Not String.IsNullOrEmpty(k.Mesto)) Select k.Oid).ToList()
        ' Region and district lists are held in memory so a municipality that has only a code can
        ' be resolved to a name.
        Dim lKrajQuery = (From k In uowPrepocet.Query(Of tKraj) Select lk = New With {k.Kraj, k.KrajKod}).ToList
        Dim lOkresQuery = (From k In uowPrepocet.Query(Of tOkres) Select lo = New With {k.Okres, k.OkresKod}).ToList
        Dim lAdresyCount = lAdresyQuery.Count
        RaiseEvent Priebeh(cPrepocetNazov, String.Empty, lAdresyCount.ToString, -10, True, False)
        Dim lCounter As Integer = 0
        Dim lAdresa As tAdresa = Nothing
        ' Spaces are removed from municipality postal codes, so "811 01" becomes "81101". The
        ' match below finds an address only if its PSC is stored in the same form.
        Dim lCoreRovnake = (From o In uowPrepocet.Query(Of tObce)() Select New PscKrajOkres With {.Obec = o.NazovObce, .PSC = o.PSC.Trim.Replace(" ", ""), .Kraj = If(o.Kraj Is Nothing, "", o.Kraj.Kraj), .Okres = If(o.Okres Is Nothing, "", o.Okres.Okres), .OkresKod = o.OkresObce, .KrajKod = o.KrajObce}).ToList

        Dim lKoeficOkres As String = String.Empty
        For Each lAdresaOid As Guid In lAdresyQuery
            Dim lDohodaObec As PscKrajOkres
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If
            lCounter += 1
            ' Every 10000 addresses the unit of work is disposed and replaced, which keeps its
            ' object cache bounded.
            If lCounter Mod 10000 = 0 Then
                uowPrepocet.Dispose()
                uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
            End If
            lAdresa = uowPrepocet.GetObjectByKey(Of tAdresa)(lAdresaOid)

            RaiseEvent Priebeh($"{lCounter}/{lAdresyCount} {lAdresa.CelaAdresa}", String.Empty, String.Empty, lCounter, True, False)

            ' Addresses with a town but no postal code were selected by the query but are skipped
            ' here.
            If lAdresa.PSC.IsEmpty Then
                Continue For
            End If

            lDohodaObec = lCoreRovnake.Where(Function(p) p.PSC = lAdresa.PSC).Select(Function(p) p).FirstOrDefault
            Dim lCoreObec As PscKrajOkres = Nothing
            ' If no municipality has this postal code, or its name differs from the address town,
            ' the town is passed through Retazce.RetazecBezCisel and trimmed, then looked up by
            ' name.
            If lDohodaObec Is Nothing OrElse lAdresa.Mesto <> lDohodaObec.Obec Then
                lKoeficOkres = Retazce.RetazecBezCisel(lAdresa.Mesto)
                lKoeficOkres = lKoeficOkres.TrimEnd
                lKoeficOkres = lKoeficOkres.TrimStart
                lCoreObec = lCoreRovnake.Where(Function(p) p.Obec = lKoeficOkres).Select(Function(p) p).FirstOrDefault
            End If

            ' A match by town name takes precedence over the postal-code match.
            If lCoreObec IsNot Nothing Then
                lDohodaObec = lCoreObec
            End If

            If lDohodaObec IsNot Nothing Then
                ' The region name is preferred, and the code lookup is used only when the name is
                ' empty. Both fields are overwritten even if only one of them was blank.
                If String.IsNullOrEmpty(lDohodaObec.Kraj) AndAlso Not String.IsNullOrEmpty(lDohodaObec.KrajKod) Then
                    lAdresa.Kraj = lKrajQuery.Where(Function(k) k.KrajKod = lDohodaObec.KrajKod).Select(Function(k) k).FirstOrDefault.Kraj
                Else
                    lAdresa.Kraj = lDohodaObec.Kraj
                End If
                If String.IsNullOrEmpty(lDohodaObec.Okres) AndAlso Not String.IsNullOrEmpty(lDohodaObec.OkresKod) Then
                    lAdresa.Okres = lOkresQuery.Where(Function(k) k.OkresKod = lDohodaObec.OkresKod).Select(Function(k) k).FirstOrDefault.Okres
                Else
                    lAdresa.Okres = lDohodaObec.Okres
                End If
                lAdresa.WriteLog = False
                ' Changes are committed once per matched address.
                uowPrepocet.CommitChanges()
            End If
        Next

        ' This list also carries the municipality's country code, which is filtered in memory
        ' because the query does not filter it.
        Dim lNoweObceQuery = (From o In uowPrepocet.Query(Of tObce)() Select New PscKrajOkres With {.Obec = o.NazovObce, .PSC = o.PSC.Trim.Replace(" ", ""), .Kraj = If(o.Kraj Is Nothing, "", o.Kraj.Kraj), .Okres = If(o.Okres Is Nothing, "", o.Okres.Okres), .OkresKod = o.OkresObce, .KrajKod = o.KrajObce, .StatObce = If(o.StatObce Is Nothing, "", o.StatObce)}).ToList
        lNoweObceQuery = lNoweObceQuery.Where(Function(x) x.StatObce = "703").ToList

        Dim lAdresy As XPCollectionSun(Of tAdresa) = Nothing
        ' The country object is looked up once and reused for every address that has no country.
        Dim lStatSlovakia = uowPrepocet.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.StatKod)}=?", "703"))
        lAdresyCount = lNoweObceQuery.Count
        lCounter = 0
        For Each lNovaObec In lNoweObceQuery
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If
            lCounter += 1
            RaiseEvent Priebeh($"{lCounter}/{lAdresyCount} Obec: {lNovaObec.Obec}", String.Empty, String.Empty, lCounter, True, False)

            ' The Like pattern has % on both sides, so it matches substrings. For example, the
            ' name "Ves" also matches "Nová Ves".
            Dim lCritMesto = CriteriaOperator.Parse($"{tAdresa.Fields.Mesto} Like ?", "%" & lNovaObec.Obec & "%")
            lAdresy = New XPCollectionSun(Of tAdresa)(uowPrepocet, lCritMesto)
            If lAdresy.Count > 0 Then
                For Each lAdresaObce As tAdresa In lAdresy
                    ' Unlike the first pass, only empty region and district fields are filled
                    ' here.
                    If String.IsNullOrEmpty(lAdresaObce.Kraj) Then
                        If Not String.IsNullOrEmpty(lNovaObec.Kraj) Then
                            lAdresaObce.Kraj = lNovaObec.Kraj
                        Else
                            If Not String.IsNullOrEmpty(lNovaObec.KrajKod) Then
                                lAdresaObce.Kraj = lKrajQuery.Where(Function(k) k.KrajKod = lNovaObec.KrajKod).
                                    Select(Function(k) k).FirstOrDefault.Kraj
                            End If
                        End If
                    End If
                    If String.IsNullOrEmpty(lAdresaObce.Okres) Then
                        If Not String.IsNullOrEmpty(lNovaObec.Okres) Then
                            lAdresaObce.Okres = lNovaObec.Okres
                        Else
                            If Not String.IsNullOrEmpty(lNovaObec.OkresKod) Then
                                lAdresaObce.Okres = lOkresQuery.Where(Function(k) k.OkresKod = lNovaObec.OkresKod).
                                    Select(Function(k) k).FirstOrDefault.Okres
                            End If
                        End If
                    End If
                    If lAdresaObce.Stat Is Nothing Then
                        lAdresaObce.Stat = lStatSlovakia
                    End If
                    lAdresaObce.WriteLog = False
                    ' Each address is saved, and the commit runs once per municipality that had
                    ' matching addresses.
                    lAdresaObce.Save()
                Next
                uowPrepocet.CommitChanges()
            End If
        Next

        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' The shared unit of work is disposed here, but the field still references it afterwards.
        If uowPrepocet IsNot Nothing Then
            uowPrepocet.Dispose()
        End If
        Return lSQLRes
    End Function

End Class
