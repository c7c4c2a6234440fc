' Runs balance checks over an accounting report. Each check takes the report and a filter tuple,
' returns whether it passes, and leaves a failure message that callers read through Chyba after
' Kontroluj returns. KontrolaDennik sums MaDat minus Dal over all journal rows that DajDennikQuery
' returns. KontrolaDennikUcetMaDatDal does the same separately for accounts starting with 395 and
' 701, and collects one line per unbalanced account.
Namespace EcoSun.Win.Pu
Public MustInherit Class KontrolaVykaz
    Private _nazov As String
    ''' <summary>
    ''' Subclasses write this only when a check fails, so it holds text only after a failed
    ''' Kontroluj.
    ''' </summary>
    Protected _chyba As String

    Public Sub New(nazov As String)
        _nazov = nazov
    End Sub

    Public MustOverride Function Kontroluj(vykaz As Data.tUctZavVykaz, filter As (Integer, Integer, IEnumerable(Of Guid), Boolean)) As Boolean

    Public ReadOnly Property Nazov As String
        Get
            Return _nazov
        End Get
    End Property

    Public ReadOnly Property Chyba As String
        Get
            Return _chyba
        End Get
    End Property

End Class

Public Class KontrolaDennik
    Inherits KontrolaVykaz

    Public Sub New()
        MyBase.New("Kontrola strán Má dať/Dal")
    End Sub

    Public Overloads Overrides Function Kontroluj(vykaz As Data.tUctZavVykaz, filter As (Integer, Integer, IEnumerable(Of Guid), Boolean)) As Boolean
        Dim maDatDal = (From d In DajDennikQuery(vykaz, filter)
                        Select d.MaDat - d.Dal).Sum()

        ' The sum is rounded to two places before the zero test, so a difference of 0.004 becomes
        ' 0 and passes, while 0.006 becomes 0.01 and fails.
        maDatDal = Math.Round(maDatDal, 2)
        Dim vysledok As Boolean = maDatDal = 0
        If Not vysledok Then
            _chyba = $"Má dať nie je rovné Dal, rozdiel: {maDatDal}"
        End If

        Return vysledok
    End Function

End Class

Public Class KontrolaDennikUcetMaDatDal
    Inherits KontrolaVykaz

    Private ReadOnly vsetkyChyby As New System.Text.StringBuilder

    Public Sub New()
        MyBase.New("Kontrola účet: Má dať/dal 395, 701")

    End Sub

    Public Overloads Overrides Function Kontroluj(vykaz As Data.tUctZavVykaz, filter As (Integer, Integer, IEnumerable(Of Guid), Boolean)) As Boolean
        DoKontroluj(vykaz, filter, "395")
        DoKontroluj(vykaz, filter, "701")
        ' An empty builder yields an empty string, which counts as a pass.
        _chyba = vsetkyChyby.ToString()

        Return String.IsNullOrEmpty(_chyba)
    End Function

    Private Sub DoKontroluj(vykaz As Data.tUctZavVykaz, filter As (Integer, Integer, IEnumerable(Of Guid), Boolean), ucet As String)
        ' StartsWith matches a prefix, so an account such as 3951 also counts toward 395.
        Dim maDatDal = (From d In DajDennikQuery(vykaz, filter)
                        Where d.Ucet.Ucet.StartsWith(ucet)
                        Select d.MaDat - d.Dal).Sum()

        maDatDal = Math.Round(maDatDal, 2)
        Dim vysledok As Boolean = maDatDal = 0
        If Not vysledok Then
            vsetkyChyby.AppendLine($"Účet {ucet} je nevyrovnaný, rozdiel: {maDatDal}")
        End If

    End Sub

End Class
End Namespace
