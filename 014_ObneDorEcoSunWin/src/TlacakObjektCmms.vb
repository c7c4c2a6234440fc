''' <summary>
''' Builds the print list for the CMMS module: NaplnZoznam adds rows through pridajRiadok depending
''' on the exact type of the current Panel, then calls the base NaplnZoznam. The five device rows
''' are added only for uPanelGridZariadenieCMMS, and the Zariadenia row 58500 only for
''' uPanelGridOrganizacia. A Nothing Panel makes both type checks fail, leaving only the Reporty
''' row. In each child row the fourth argument repeats the third argument of a group row: 58101
''' names 58100, and 58201 and 58202 name 58200. The groups themselves and 58500 name 1, the third
''' argument of the Reporty row.
''' </summary>
Public Class TlacakObjektCmms
    Inherits TlacakObjekt

    Public Overrides Function Aplikacia() As Fw.Base.eAplikaciaTyp
        Return Fw.Base.eAplikaciaTyp.ModulCmms
    End Function

    Public Overrides ReadOnly Property NazovObjektu As String
        Get
            Return "TlacakObjektCmms"
        End Get
    End Property

    Public Sub New(lpTlacakParametreEcoSun As TlacakParametreEcoSun, kohoRozbalit As Integer, lAkuVlastnuZostavu As String, lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lpTlacakParametreEcoSun, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)
    End Sub

    Public Overrides Sub NaplnZoznam()
        Dim lbezParam As AkoZapnutGridove = Nothing
        Dim lzClienta As AkoZapnutGridove = New AkoZapnutGridove(Fw.Win.eAkeZaznamyGridu.VsetkyBezFiltra, True, True)

        If Panel?.GetType.Equals(GetType(uPanelGridZariadenieCMMS)) Then
            pridajRiadok("Zariadenie CMMS", String.Empty, 58100, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieCMMS), False, 1)
            pridajRiadok("CMMS Zariadenia a úkony", String.Empty, 58101, 58100, GetType(TlacakCmms1), GetType(TlacakEcoSunZGridu), lbezParam, GetType(uPanelGridZariadenieCMMS), False, 2)
            pridajRiadok("Štítky zariadení", String.Empty, 58200, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieCMMS), False, 1)
            pridajRiadok("Štítky zariadení 38 x 25", String.Empty, 58201, 58200, GetType(TlacakCmms1), GetType(TlacakEcoSunZGridu), lbezParam, GetType(uPanelGridZariadenieCMMS), False, 2)
            pridajRiadok("Štítky zariadení 51 x 30", String.Empty, 58202, 58200, GetType(TlacakCmms1), GetType(TlacakEcoSunZGridu), lbezParam, GetType(uPanelGridZariadenieCMMS), False, 2)
        End If

        pridajRiadok("Reporty ", String.Empty, 1, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1)
        If Panel?.GetType.Equals(GetType(uPanelGridOrganizacia)) Then
            pridajRiadok("Zariadenia", String.Empty, 58500, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), lbezParam, GetType(uPanelGridOrganizacia), False, 1)
        End If
        MyBase.NaplnZoznam()
    End Sub

End Class
