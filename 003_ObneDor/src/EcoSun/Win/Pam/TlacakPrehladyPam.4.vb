' Builds semicolon-separated CSV text and writes it to a chosen folder or a per-user temporary
' folder. One method loads tPamVykazKurzArbeit records through the unit of work, filtered by the
' caller's criteria, and writes one sorted row per record. The other walks the already-loaded
' MainCollection of tTlacakPam rows and picks columns by measure code and period. Both finish the
' same way: they resolve the folder into the shared tempUserDirectory field, write windows-1250
' text, open the file in Notepad, and turn any exception from writing or opening into a warning.
Imports System.IO
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.PersistentGridLayout
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrehladyPam
    Inherits TlacakEcoSun

#Region "DECLARATIONS"

#End Region

    ''' <summary>
    ''' lTeloSuboru is passed ByVal, so whatever the caller passes in, such as a header line,
    ''' becomes the start of the body. Rows appended here never reach the caller.
    ''' </summary>
    Private Sub VytvorCSVsuborVykazu(lTeloSuboru As String, lNazovSuboru As String, ByRef in_Criteria As Filtering.CriteriaOperator)

        Dim xpcVykazy As XPCollectionSun

        xpcVykazy = New XPCollectionSun(Uow, GetType(tPamVykazKurzArbeit), in_Criteria)

        ' Rows are ordered by HS number, then surname, then first name, so employees of one HS end
        ' up next to each other.
        xpcVykazy.Sorting.Add(New SortProperty($"{NameOf(tPamVykazKurzArbeit.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParametre.HS)}.{NameOf(tHS.Cislo)}", DB.SortingDirection.Ascending))
        xpcVykazy.Sorting.Add(New SortProperty($"{NameOf(tPamVykazKurzArbeit.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.Priezvisko)}", DB.SortingDirection.Ascending))
        xpcVykazy.Sorting.Add(New SortProperty($"{NameOf(tPamVykazKurzArbeit.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.Meno)}", DB.SortingDirection.Ascending))

        ' With no matching records the method returns silently: no file is written or opened and
        ' no message is shown.
        If (xpcVykazy.Count = 0) Then
            Exit Sub
        End If

        For Each Vykaz As tPamVykazKurzArbeit In xpcVykazy
            lTeloSuboru = lTeloSuboru & $"{Vykaz.PracovnyPomer.Zamestnanec.Meno};{Vykaz.PracovnyPomer.Zamestnanec.Priezvisko};{Vykaz.PracovnyPomer.Zamestnanec.RodneCislo};"
            ' The Replace forces a dot as the decimal separator whatever the culture's separator
            ' is, so it cannot clash with ";". For example, 12.5 formatted under a comma-decimal
            ' culture gives "12,5000", which becomes "12.5000".
            lTeloSuboru = lTeloSuboru & $"{Vykaz.PriemernyHodZarobok.ToString("#0.0000").Replace(",", ".")};"
            lTeloSuboru = lTeloSuboru & $"{Vykaz.PocetHodPrekazky.ToString("#0.00").Replace(",", ".")};"
            lTeloSuboru = lTeloSuboru & $"{Vykaz.PracovnyPomer.ICPVznec};"
            lTeloSuboru = lTeloSuboru & $"{Vykaz.PracovnyPomer.Zaciatok.Date.ToString("dd.MM.yyyy")};"
            lTeloSuboru = lTeloSuboru & $"{Vykaz.PracovnyPomer.Parametre.UvazokHodin.ToString("#0.00").Replace(",", ".")};"
            lTeloSuboru = lTeloSuboru & $"{Vykaz.PocetHodOdpracovanych.ToString("#0.00").Replace(",", ".")};"
            ' This is the last column, so it gets no trailing ";".
            lTeloSuboru = lTeloSuboru & $"{Vykaz.ObmedzeniaRozpis}"
            lTeloSuboru = lTeloSuboru & $"{vbNewLine}"
        Next

        ' An empty folder box falls back to a temp directory built for the current login name. The
        ' chosen path is kept in tempUserDirectory for later use.
        If String.IsNullOrEmpty(Me.BButtonEditCielovyPriecinok.EditValue.ToString) Then
            tempUserDirectory = oAplikaciaWin.AplikaciaData.Cesty.UsersDir(Uow.AplikaciaData.Cesty.Temp, False, oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        Else
            tempUserDirectory = Me.BButtonEditCielovyPriecinok.EditValue.ToString
        End If

        Dim lNazovSuborus As String = Path.Combine(tempUserDirectory, lNazovSuboru)

        Try
            ' False means an existing file with the same name is overwritten, not appended to.
            My.Computer.FileSystem.WriteAllText(lNazovSuborus, lTeloSuboru, False, System.Text.Encoding.GetEncoding("windows-1250"))
            Dim vygenerovanysubor As New IO.FileInfo(lNazovSuborus)

            If Not IsNothing(vygenerovanysubor) Then
                OtvorVygenerovanySuborNotepad(vygenerovanysubor.FullName)
            End If

        Catch ex As Exception
            Info.Vystraha("Chyba pri uložení údajov do zadaného priečinka!",
                          "Skontrolujte nastavenie a voľbu opakujte")
        End Try

    End Sub

    ''' <summary>
    ''' in_Opatrenie chooses the column layout. "1" and "3A" get three value columns, and every
    ''' other code gets only PoleD8. An empty or missing MainCollection stops with a notice before
    ''' anything is written.
    ''' </summary>
    Private Sub VytvorCSVPrilohuZiadosti(in_Opatrenie As String)

        If IsNothing(MainCollection) OrElse
           MainCollection.Count = 0 Then
            Info.Oznam("Zadaným podmienkam nevyhovuje žiaden záznam!")
            Exit Sub
        End If

        Dim lTeloSuboru As String = String.Empty

        ' The file name joins the organisation's ICO, the measure code, Mesiac and Rok with
        ' underscores, so a second export for the same combination replaces the first.
        Dim lNazovSuboru As String = $"Opatrenie{Uow.VlastnaOrganizacia.ICO}_{in_Opatrenie}_{Mesiac}_{Rok}.csv"

        For Each Tlacak As tTlacakPam In MainCollection
            lTeloSuboru = lTeloSuboru & $"{Tlacak.Zamestnanec.Meno};{Tlacak.Zamestnanec.Priezvisko};{Tlacak.Zamestnanec.RodneCislo};"
            If in_Opatrenie = "1" Or in_Opatrenie = "3A" Then

                ' The third column depends on the period. Periods above 202110, and those not
                ' above 202106, use PoleD7. Only 202107 to 202110 use PoleD4. For example, 202108
                ' fails the first test and passes the second, so PoleD4 is written.
                If ObdobieRokMesiac > 202110 Then
                    lTeloSuboru = lTeloSuboru & $"{Tlacak.PoleD1.ToString("#0.0000").Replace(",", ".")};"
                    lTeloSuboru = lTeloSuboru & $"{Tlacak.PoleD3.ToString("#0.00").Replace(",", ".")};"
                    lTeloSuboru = lTeloSuboru & $"{Tlacak.PoleD7.ToString("#0.00").Replace(",", ".")};"
                    lTeloSuboru = lTeloSuboru & $"{vbNewLine}"
                ElseIf ObdobieRokMesiac > 202106 Then
                    lTeloSuboru = lTeloSuboru & $"{Tlacak.PoleD1.ToString("#0.0000").Replace(",", ".")};"
                    lTeloSuboru = lTeloSuboru & $"{Tlacak.PoleD3.ToString("#0.00").Replace(",", ".")};"
                    lTeloSuboru = lTeloSuboru & $"{Tlacak.PoleD4.ToString("#0.00").Replace(",", ".")};"
                    lTeloSuboru = lTeloSuboru & $"{vbNewLine}"
                Else
                    lTeloSuboru = lTeloSuboru & $"{Tlacak.PoleD1.ToString("#0.0000").Replace(",", ".")};"
                    lTeloSuboru = lTeloSuboru & $"{Tlacak.PoleD3.ToString("#0.00").Replace(",", ".")};"
                    lTeloSuboru = lTeloSuboru & $"{Tlacak.PoleD7.ToString("#0.00").Replace(",", ".")};"
                    lTeloSuboru = lTeloSuboru & $"{vbNewLine}"
                End If

            Else
                lTeloSuboru = lTeloSuboru & $"{Tlacak.PoleD8.ToString("#0.00").Replace(",", ".")};"
                lTeloSuboru = lTeloSuboru & $"{vbNewLine}"
            End If

        Next

        ' Folder resolution and the save step match VytvorCSVsuborVykazu. Any change to the
        ' encoding or the fallback folder has to be made in both places.
        If String.IsNullOrEmpty(Me.BButtonEditCielovyPriecinok.EditValue.ToString) Then
            tempUserDirectory = oAplikaciaWin.AplikaciaData.Cesty.UsersDir(Uow.AplikaciaData.Cesty.Temp, False, oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        Else
            tempUserDirectory = Me.BButtonEditCielovyPriecinok.EditValue.ToString
        End If

        Dim lNazovSuborus As String = Path.Combine(tempUserDirectory, lNazovSuboru)

        Try
            My.Computer.FileSystem.WriteAllText(lNazovSuborus, lTeloSuboru, False, System.Text.Encoding.GetEncoding("windows-1250"))
            Dim vygenerovanysubor As New IO.FileInfo(lNazovSuborus)

            If Not IsNothing(vygenerovanysubor) Then
                OtvorVygenerovanySuborNotepad(vygenerovanysubor.FullName)
            End If

        Catch ex As Exception
            Info.Vystraha("Chyba pri uložení údajov do zadaného priečinka!",
                          "Skontrolujte nastavenie a voľbu opakujte")
        End Try

    End Sub

End Class
End Namespace
