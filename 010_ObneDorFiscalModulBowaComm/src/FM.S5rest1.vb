Imports System.Threading

' Written from its callers (FM.2.vb, FM.3.vb): the BOWA printer's date, day state, non-fiscal text and
' interval report, over the printer library (FM.API.vb) and the variables it reports.
Partial Public Class FM

    ''' <summary>The printer's date of the given kind; False (and Date.MinValue) when it cannot be read.</summary>
    Private Function GetDate(ByVal p_TypDatumu As eDatumTyp, ByRef p_Datum As DateTime) As Boolean
        Dim p_Typ As Byte
        Select Case p_TypDatumu
            Case eDatumTyp.ZaciatokObchodnehoDna : p_Typ = 6
            Case eDatumTyp.PoslednyPokyn : p_Typ = 1
            Case Else : p_Typ = 4
        End Select
        Dim Cas As DateTime
        If Me.GetDateTime(p_Typ, Cas) <> 0 Then
            p_Datum = Date.MinValue
            Return False
        End If
        p_Datum = Cas
        Return True
    End Function

    ''' <summary>
    ''' Is the selling day open? The device state (variable F11, field 5) is S0 (system settings) before the
    ''' day is opened; a state that cannot be read counts as open.
    ''' </summary>
    Private Function DayOpened() As Boolean
        Dim Variables As String() = GetVariable("F11")
        If Variables Is Nothing OrElse Variables.Length <> 8 Then Return True
        Dim Status As Integer
        If Not Integer.TryParse(Variables(5), Status) Then Return True
        Return Status <> 0
    End Function

    ''' <summary>Prints the text as non-fiscal lines (cut to the print width); False on the first failed line.</summary>
    Private Function PrintNonFiscalReceipt(ByVal p_Text As String, Optional ByVal p_OdstrihnutPapier As Boolean = True) As Boolean
        Dim p_Riadok As Integer = 0
        For Each p_Radok In p_Text.Split(Chr(13))
            p_Radok = p_Radok.Replace(Chr(10), "")
            If Me.SirkaTlace > 0 AndAlso p_Radok.Length > Me.SirkaTlace Then p_Radok = Left(p_Radok, Me.SirkaTlace)
            If String.IsNullOrEmpty(p_Radok.Trim()) Then Continue For
            p_Riadok += 1
            If _Pegas_PrintAnnouncementNF(Me.prp_deviceNumber, p_Riadok, p_Radok) <> 0 Then Return False
        Next
        Return True
    End Function

    ''' <summary>The interval report from day to day (0000 to 2359), then the note as non-fiscal text.</summary>
    Private Function PrintReport(ByVal p_DatumCasOd As DateTime, ByVal p_DatumCasDo As DateTime, ByVal p_Podrobna As Boolean, ByVal p_Poznamka As String) As Boolean
        If Me.PrintReport(Format(p_DatumCasOd, "ddMMyyyy") & "0000", Format(p_DatumCasDo, "ddMMyyyy") & "2359", p_Podrobna) <> 0 Then Return False
        If Not String.IsNullOrEmpty(p_Poznamka) Then Return Me.PrintNonFiscalReceipt(p_Poznamka)
        Return True
    End Function
End Class
