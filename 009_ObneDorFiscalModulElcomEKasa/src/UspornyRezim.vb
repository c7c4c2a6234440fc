Imports System.Runtime.InteropServices

''' <summary>
''' Keeps the computer from sleeping between Vypnut and ObnovitPovodne. Call both on the same
''' thread, because the execution state belongs to the calling thread.
''' </summary>
Public Class UspornyRezim

    'Příznaky chování metody SetThreadExecutionState
    Const ES_CONTINUOUS As Integer = &H80000000
    Const ES_SYSTEM_REQUIRED As Integer = &H1 'continues

    <DllImport("kernel32.dll", CharSet:=CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)>
    Private Shared Function SetThreadExecutionState(esFlags As Integer) As Integer
    End Function

    Dim PovodnyStav As Integer

    Public Sub Vypnut()

        ' With ES_CONTINUOUS the request stays in force until the next call. The return value is
        ' the previous state, or zero on failure.
        PovodnyStav = SetThreadExecutionState(ES_CONTINUOUS Or ES_SYSTEM_REQUIRED)
        'poznámka: volání této funkce s jinými parametry je považováno za 
        'prodloužení doby, po kterou je nová hodnota platná

        If PovodnyStav = 0 Then
            Throw New Exception("Nie je možné zabrániť prechodu do úsporného režimu.")
        End If

    End Sub

    Public Sub ObnovitPovodne()
        SetThreadExecutionState(PovodnyStav)
    End Sub

End Class
