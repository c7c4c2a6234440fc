''' <summary>
''' Print object for the BI application: it reports eAplikaciaTyp.BI, names itself TlacakObjektBI,
''' passes construction to TlacakObjekt and overrides NaplnZoznam with an empty body, adding no
''' rows.
''' </summary>
Public Class TlacakObjektBI
    Inherits TlacakObjekt

    Public Overrides Function Aplikacia As Fw.Base.eAplikaciaTyp
        Return Fw.Base.eAplikaciaTyp.BI
    End Function

    Public Overrides Sub NaplnZoznam()
    End Sub

    Public Sub New(lpTlacakParametreEcoSun As TlacakParametreEcoSun, kohoRozbalit As Integer, lAkuVlastnuZostavu As String, lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lpTlacakParametreEcoSun, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)
    End Sub

    Public Overrides ReadOnly Property NazovObjektu As String
        Get
            Return "TlacakObjektBI"
        End Get
    End Property
End Class
