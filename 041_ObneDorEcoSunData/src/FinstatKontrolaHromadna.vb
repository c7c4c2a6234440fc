' Checks tDokladVE or tDokladPE records whose DatumDanPln lies in the inclusive range pOd to pDo
' and whose organization has an ICO, and tags failing ones with the current user's Id. Spustit
' picks the query from pTyp and shows a message when nothing matches. It then runs KontrolaICDPH
' on each document under a cancellable progress and appends "Id;" to OznacVx for ChybaICDPH or
' NeexistujuceICO. All changes are committed once at the end. It returns True only when at least
' one document was tagged and the changes were committed.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports FinstatApi
Imports ObneDor.Fw.Base

Public Class FinstatKontrolaHromadna
    Inherits FinstatKontrolaBase

    Public Sub Init(ByVal ADE As AplikaciaDataEcosun)
        If Not (Inicializacia(ADE)) Then Exit Sub

    End Sub

    Public Function Spustit(ByVal pAplikaciaData As AplikaciaDataEcosun, ByVal pTyp As String, ByVal pOd As Date, ByVal pDo As Date) As Boolean

        If Not FinstatPristupPovoleny Then Return False

        Dim dokladyPEVE As IQueryable(Of tDokladPEVE) = Nothing

        Dim uow = New UnitOfWorkEcoSun(pAplikaciaData)

        Dim pocetVetkovsKontrolovanych As Integer
        Dim pocetVetkovsNepripravnez As Integer = 0

        ' Any pTyp other than "VE" or "PE" leaves dokladyPEVE as Nothing, and the method returns
        ' False.
        Select Case pTyp
            Case "VE"
                dokladyPEVE = From fa In New XPQuery(Of tDokladVE)(uow)
                              Where fa.DatumDanPln >= pOd _
                              And fa.DatumDanPln <= pDo _
                              And Not String.IsNullOrEmpty(fa.Organizacia.ICO)

            Case "PE"
                dokladyPEVE = From fa In New XPQuery(Of tDokladPE)(uow)
                              Where fa.DatumDanPln >= pOd _
                              And fa.DatumDanPln <= pDo _
                              And Not String.IsNullOrEmpty(fa.Organizacia.ICO)

        End Select

        If dokladyPEVE Is Nothing Then Return False

        pocetVetkovsKontrolovanych = dokladyPEVE.Count

        If pocetVetkovsKontrolovanych = 0 Then
            Info.Oznam("Neboli vybrané žiadne doklady pre kontrolu IČDPH podľa Finstat.")
            Return False
        End If

        AplikaciaWin.AktualizujProgress("Hromadná kontrola IČDPH", String.Empty, pocetVetkovsKontrolovanych.ToString, -1, True, False)

        Dim pCount = 0

        Dim vysledok As eFinstatKontrolaVysledok

        For Each oDoklad In dokladyPEVE
            ' The flag is set on every document the loop reaches, whether or not it is tagged.
            oDoklad.AplikacnaLogikaVypnuta = True
            pCount += 1
            AplikaciaWin.AktualizujProgress($"Doklad {pCount}/{pocetVetkovsKontrolovanych}", String.Empty, String.Empty, pCount, True, False)

            ' Cancelling zeroes the tag count, so nothing is committed and False is returned, even
            ' though documents already tagged stay changed in this unit of work.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                pocetVetkovsNepripravnez = 0
                Exit For
            End If

            vysledok = KontrolaICDPH(oDoklad)

            ' ChybaNazov is not tagged here, unlike in FinstatKontrolaDPH.
            If vysledok = eFinstatKontrolaVysledok.ChybaICDPH Or vysledok = eFinstatKontrolaVysledok.NeexistujuceICO Then

                pocetVetkovsNepripravnez += 1

                ' Example: user Id 7 and OznacVx "3;" give "3;7;", and a second run finds "7;" and
                ' adds nothing. Contains is a substring test, so an existing "17;" also counts as
                ' a match for Id 7.
                If oDoklad.OznacVx Is Nothing Then oDoklad.OznacVx = String.Empty
                If Not (oDoklad.OznacVx.Contains($"{pAplikaciaData.AktualnyUzivatel.Id};")) Then oDoklad.OznacVx &= $"{pAplikaciaData.AktualnyUzivatel.Id};"

            End If

        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        If pocetVetkovsNepripravnez > 0 Then
            uow.CommitChanges()

            Info.Oznam($"Bolo označených {pocetVetkovsNepripravnez} chybných záznamov z celkového počtu {pocetVetkovsKontrolovanych}.")

        End If

        Return pocetVetkovsNepripravnez > 0


    End Function

End Class
