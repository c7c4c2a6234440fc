''' <summary>
''' Settings with an IDZapis version number. UlozDefault stores pVerziaINI and calls the inherited
''' Uloz only when it differs from IDZapis, so repeating the same version saves nothing.
''' </summary>
Public Class IniBase
    Inherits Nastavenia

    Public Property Typ As String = String.Empty
    Public Property IDZapis As Integer = 0
    Public Property Uzivatel As String = String.Empty
    Public Property DatoveProstredie As String = String.Empty

    Public Shared Sub UlozDefault(ByVal pINI As IniBase, ByVal pVerziaINI As Integer)

        If pVerziaINI <> pINI.IDZapis Then
            pINI.IDZapis = pVerziaINI
            pINI.Uloz()
        End If

    End Sub

End Class
