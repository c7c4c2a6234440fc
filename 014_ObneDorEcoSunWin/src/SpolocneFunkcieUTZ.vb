' Creates inspection definitions for an equipment object by copying the catalogue definitions that
' match its kind and group, then can go on to generate the inspections themselves. Work is done
' only when the caller's collection holds no definitions that are not deleted; otherwise the user
' is warned and nothing changes. Each new definition takes its interval and scale from its
' catalogue entry, is linked to the object through the member named by the caller, and is added to
' the caller's collection.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Public Class SpolocneFunkcieUtz

    ' Metoda vygenerovania definície prehliadok
    Public Shared Sub GenerujDefiniciePrehliadok(lEditObject As XPObjectObneDor, zariadenie As String, SkupinaUtz As tSkupinaUtz, colDefPrehlAkt As XPCollectionSun)

        Dim colDefPrehl As New XPCollectionSun(Of tUtzCisDefiniciaPrehliadky)()
        Dim lDruhUtz As EnumDruhUTZ

        ' The edited object must be a tZariadenie, or the cast throws.
        With CType(lEditObject, tZariadenie)
            lDruhUtz = .DruhUtz
        End With

        ' Predchádzame duplicite definície a prehliadok, ktoré si nevygenerujeme, ak ich už máme
        Dim colDefPrehlAktIn As New XPCollectionSun(Of tUtzDefiniciaPrehliadky)(lEditObject.Session, colDefPrehlAkt)
        Dim colDefPrehlAktOut As New XPCollectionSun(Of tUtzDefiniciaPrehliadky)(lEditObject.Session, False)

        ' Definitions marked as deleted are skipped, so deleting the existing ones is enough to
        ' allow generating again.
        For Each lDefUtzPrehl As tUtzDefiniciaPrehliadky In colDefPrehlAktIn
            If lDefUtzPrehl.IsDeleted Then Continue For
            colDefPrehlAktOut.Add(lDefUtzPrehl)
        Next

        If colDefPrehlAktOut.Count <> 0 Then

            Fw.Win.Info.Oznam("POZOR, definíciu prehliadok už máte vygenerovanú. Ak chcete ešte raz generovať definíciu, vymažte existujúcu.")
            Return

        End If

        If DataSpolFun.MaHodnotu(lDruhUtz) AndAlso SkupinaUtz IsNot Nothing Then

            Dim lDruhUtzS As String = lDruhUtz.ToString

            ' The kind is compared as the enum's ToString text, not its number.
            colDefPrehl = New XPCollectionSun(Of tUtzCisDefiniciaPrehliadky)(lEditObject.Session, CriteriaOperator.Parse("DruhUtz = ? AND SkupinaUtz.Oid = ?", lDruhUtzS, SkupinaUtz.Oid))

            If colDefPrehl.Count > 0 Then

                Dim lDefUtzPrehl As tUtzDefiniciaPrehliadky
                Dim lOid As Guid = lEditObject.Oid

                For Each lDefUtzCisPrehl As tUtzCisDefiniciaPrehliadky In colDefPrehl

                    lDefUtzPrehl = New tUtzDefiniciaPrehliadky(lEditObject.Session)
                    lDefUtzPrehl.Definicia = lDefUtzCisPrehl
                    lDefUtzPrehl.Interval = lDefUtzCisPrehl.Interval
                    lDefUtzPrehl.Mierka = lDefUtzCisPrehl.Mierka

                    ' The member is set by name, so one routine serves every owner property the
                    ' caller passes in.
                    lDefUtzPrehl.SetMemberValue(zariadenie, lEditObject)

                    colDefPrehlAkt.Add(lDefUtzPrehl)

                Next

                If MsgBox("Chcete vygenerovať aj prehliadky ? Definície prehliadok môžete ešte zmeniť a prehliadky vygenerovať neskôr cez tlačidlo 'Generovať prehliadky'.",
                       MsgBoxStyle.YesNo, "Generovanie definícií prehliadok") = MsgBoxResult.Yes Then
                    DatoveFunkcieUTZ.PrehliadkaJedna(lEditObject, Nothing)
                End If
            End If

        Else
            ' When only the kind is missing, the method ends with no message.
            If SkupinaUtz Is Nothing Then Fw.Win.Info.Oznam("POZOR, nemáte vyplnené pole 'Skupina'.")
        End If

    End Sub
End Class
