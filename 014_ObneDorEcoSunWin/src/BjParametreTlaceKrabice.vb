' Holds a piece count per box and a box count as read-only printer parameters, and rejects a
' non-positive piece count or a negative or Integer.MaxValue box count when constructed.
Imports ObneDor.Fw.Win

Public Class BjParametreTlaceKrabice
    Inherits paramPreTlacak

    Public ReadOnly Property PocetKusov As Integer

    Public ReadOnly Property PocetKrabic As Integer

    Public Sub New(ByVal pPocetKusov As Integer, ByVal pPocetKrabic As Integer)
        If pPocetKusov <= 0 Then
            Throw New InvalidOperationException("Počet kusov v krabici musí byť kladný.")
        End If

        ' Zero boxes is accepted.
        If pPocetKrabic < 0 OrElse pPocetKrabic = Integer.MaxValue Then
            Throw New InvalidOperationException("Neplatný počet krabíc pre tlač dodacieho listu.")
        End If

        Me.PocetKusov = pPocetKusov
        Me.PocetKrabic = pPocetKrabic
    End Sub

End Class
