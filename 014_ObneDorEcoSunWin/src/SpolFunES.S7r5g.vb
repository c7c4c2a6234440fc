Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

' Written from the callers (014 EditBankovyUcet, EditSaldoManual.3, EditSaldo.3, uPanelGridPrikazNaUhradu's
' "Kontrola IBAN na FS"; 002 EditPE.4, EditOVPFD): is the account's IBAN among the accounts the VAT payer has
' published at the Financial Administration? The list comes from the program's own FinancnaSpravaApiClient.
Partial Public Module SpolFunES

    ''' <summary>The check's message; it starts with "OK" when the IBAN is among the payer's published accounts.</summary>
    Public Function KontrolaIbanNaFSBase(ByVal pIcDph As String, ByVal pIban As String) As String
        If String.IsNullOrWhiteSpace(pIcDph) Then Return $"Chýba IČ DPH (IBAN {pIban})."
        If String.IsNullOrWhiteSpace(pIban) Then Return $"{pIcDph}: chýba IBAN."
        Dim ucty As List(Of FinancnaSpravaApi.PlatitelDph)
        Try
            ' On a worker thread, so the client's awaits do not wait for the window's thread.
            Dim appData = TryCast(ObneDor.Fw.Base.AplikaciaBase.AplikaciaData, ObneDor.Fw.Data.AplikaciaData)
            ucty = Task.Run(Function() New FinancnaSpravaApi.FinancnaSpravaApiClient().DajZoznamBankovychUctovPrePlatitelaDph(pIcDph, appData)).Result
        Catch ex As Exception
            Return $"{pIcDph} - {pIban}: {ex.GetBaseException().Message}"
        End Try
        Dim hladany As String = pIban.Replace(" ", "").ToUpperInvariant()
        If ucty IsNot Nothing AndAlso ucty.Any(Function(u) u.Iban IsNot Nothing AndAlso u.Iban.Replace(" ", "").ToUpperInvariant() = hladany) Then
            Return $"OK: {pIcDph} - {pIban} je zverejnený na Finančnej správe."
        End If
        Return $"{pIcDph} - {pIban} nie je zverejnený na Finančnej správe."
    End Function

    ''' <summary>Shows the check's result (a notice when the IBAN is published, a warning otherwise).</summary>
    Public Sub KontrolaIbanNaFS(ByVal pIcDph As String, ByVal pIban As String)
        Dim sprava As String = KontrolaIbanNaFSBase(pIcDph, pIban)
        If sprava.StartsWith("OK") Then Info.Oznam(sprava) Else Info.Vystraha(sprava)
    End Sub

    ''' <summary>The check of a bank account: its organisation's IČ DPH and its IBAN.</summary>
    Public Sub KontrolaIbanNaFS(ByVal pUcet As tBankovyUcet)
        If pUcet Is Nothing Then Exit Sub
        KontrolaIbanNaFS(pUcet.Organizacia?.ICDPH, pUcet.IBAN)
    End Sub

End Module
