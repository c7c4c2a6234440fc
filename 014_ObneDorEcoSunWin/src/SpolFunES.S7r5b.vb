Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

' SpolFunES members the bank-account panel (uPanelGridBankovyUcet) calls.
Partial Public Module SpolFunES

    ''' <summary>
    ''' The bank of an IBAN: the tBankovyUstav whose Kod is the IBAN's bank code (characters 5 to 8, as the payroll import
    ''' reads it); Nothing when the IBAN is too short or no bank has that code.
    ''' </summary>
    Public Function DajBankovyUstav(ByVal pUow As UnitOfWorkSun, ByVal pIban As String) As tBankovyUstav
        If String.IsNullOrEmpty(pIban) Then Return Nothing
        Dim iban As String = pIban.Replace(" ", "")
        If iban.Length < 8 Then Return Nothing
        Return pUow.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tBankovyUstav.Kod)), iban.Substring(4, 4)))
    End Function
End Module
