' Runs Predkontacia over tDokladFS documents picked by the helper's filters. Keys are read through
' a query in uowData, and each document is loaded into the shared uowPrepocet field, which is
' committed and replaced every tenth document and once more at the end. Progress goes out through
' Priebeh, a shared cancel flag can stop the loop, and a summary line with the count is returned.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Transactions
Imports DevExpress.Xpo
Imports System.DirectoryServices
Imports System.Data.SqlClient
Imports System.Text

Partial Public Class PrepoctyOasis
    Implements IDisposable


    Function HromadnaPredkontacia(ByVal PredkontHelper As HromadnaPredkontaciaOasisHelper) As System.Text.StringBuilder

        Dim uowData As New UnitOfWorkEcoSun(oAplikaciaData)
        Dim sbOut As New System.Text.StringBuilder()

        Dim nazovOperacie As String = "Hromadná predkontácia dokladov"


        RaiseEvent Priebeh(nazovOperacie, "Načítanie dokladov", "1", -1, False, False)

        uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)

        ' Starts from documents with the helper's Tpoh where ZauctFa or ZauctSkl is still False;
        ' later filters only narrow this set.
        Dim qDoklady = New XPQuery(Of tDokladFS)(uowData).Where(Function(dokladFs) dokladFs.Tpoh = PredkontHelper.Tpoh And (dokladFs.ZauctFa = False Or dokladFs.ZauctSkl = False))

        If PredkontHelper.TypDokladu IsNot Nothing Then
            qDoklady = qDoklady.Where(Function(doklad) doklad.Typ.Oid = PredkontHelper.TypDokladu.Oid)
        End If


        ' Any other scope adds no filter.
        Select Case PredkontHelper.RozsahPredkontacie

            Case HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie.OznacX
                qDoklady = qDoklady.Where(Function(doklad) doklad.OznacX = "X")
            Case HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie.OznaxV
                ' Matches when OznacVx holds the current user's ID followed by a semicolon.
                qDoklady = qDoklady.Where(Function(doklad) doklad.OznacVx.Contains(AplikaciaData.IDAktUzivatel & ";"))
            Case HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie.ZaObdobie
                qDoklady = qDoklady.Where(Function(doklad) doklad.ObdobieMesiac = CInt(PredkontHelper.Obdobie))
            Case HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie.RozsahDatumov
                qDoklady = qDoklady.Where(Function(doklad) doklad.Datum >= PredkontHelper.DatumOd And doklad.Datum <= PredkontHelper.DatumDo)

        End Select

        Dim qID = qDoklady.Select(Function(doklady) doklady.Oid)


        Dim pocetDokladov As String = qID.Count.ToString


        RaiseEvent Priebeh(nazovOperacie, String.Empty, pocetDokladov, -10, True, False)

        Dim cnt As Integer = 0

        For Each ID In qID

            ' The flag is reset before leaving so the next run is not stopped; changes made so far
            ' are still committed below.
            If PomocneFunkcie.ProgressCancelled = True Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If

            cnt = cnt + 1

            ' Commits before loading the current document: at cnt 10 documents 1 to 9 are saved
            ' and document 10 goes into the new unit of work.
            If cnt Mod 10 = 0 Then
                uowPrepocet.CommitChanges()
                uowPrepocet.Dispose()
                uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
            End If

            Dim doklad As tDokladFS = uowPrepocet.GetObjectByKey(Of tDokladFS)(ID)
            RaiseEvent Priebeh($"{cnt}/{qID.Count} doklad {doklad.Cislo}", String.Empty, String.Empty, cnt, True, False)
            doklad.Predkontacia(PredkontHelper)
        Next

        If uowPrepocet IsNot Nothing Then
            uowPrepocet.CommitChanges()
            uowPrepocet.Dispose()
        End If

        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' After a cancel, cnt is below the selected total.
        sbOut.AppendLine($"Bolo predkontovaných {cnt} dokladov.")

        Return sbOut

    End Function

End Class
