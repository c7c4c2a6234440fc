' Keeps Windows from entering sleep mode through SetThreadExecutionState. Vypnut saves the
' previous state, and ObnovitPovodne restores it, so Vypnut must be called first.
Namespace ElcomTcp
    Public Class UspornyRezim
        Private Declare Function SetThreadExecutionState Lib "kernel32.dll" (ByVal esFlags As Integer) As Integer
        Private Const ES_CONTINUOUS As Integer = &H80000000
        Private Const ES_SYSTEM_REQUIRED As Integer = &H1
        Private PovodnyStav As Integer


        Public Sub Vypnut()
            PovodnyStav = SetThreadExecutionState(ES_CONTINUOUS Or ES_SYSTEM_REQUIRED)
            ' The API returns 0 when it fails.
            If PovodnyStav = False Then
                Throw New Exception("Nie je možné zabrániť prechodu do úsporného režimu.")
            End If
        End Sub

        Public Sub ObnovitPovodne()
            SetThreadExecutionState(PovodnyStav)
        End Sub
    End Class
End Namespace
