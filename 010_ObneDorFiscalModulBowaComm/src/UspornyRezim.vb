' Stops Windows from sleeping while work runs. Vypnut sets the continuous system-required state
' through SetThreadExecutionState and stores the previous state, which ObnovitPovodne passes back,
' so Vypnut must run first.
#Region "Uspory rezim"

Public Class UspornyRezim

    ' --- Deklaracie premennych
    Private Const ES_CONTINUOUS As Integer = &H80000000
    Private Const ES_SYSTEM_REQUIRED As Integer = &H1
    Private PovodnyStav As Integer

#Region " API Volania "
    Private Declare Function SetThreadExecutionState Lib "kernel32.dll" (ByVal esFlags As Integer) As Integer
#End Region

#Region " Metody "

    ''' <summary>
    ''' Vypne úsporný režim
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Vypnut()
        ' The API returns the previous state, or 0 on failure, so 0 raises an exception.
        Me.PovodnyStav = SetThreadExecutionState(ES_CONTINUOUS Or ES_SYSTEM_REQUIRED)
        If Me.PovodnyStav = 0 Then Throw New Exception("Nie je možné zabrániť prechodu do úsporného režimu.")
    End Sub

    ''' <summary>
    ''' Obnoví úsporný režim
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ObnovitPovodne()
        SetThreadExecutionState(Me.PovodnyStav)
    End Sub

#End Region

End Class
#End Region
