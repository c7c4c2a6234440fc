' Written by the tech group (session 5) from its callers.
' AddChangeHistory: the setters of tVtzPoziarnyUzaver and tSkolenie call AddChangeHistory(propertyName,
' newValue, oldValue) just before SetPropertyValue, while the field still holds the old value. The changed
' member itself is collected by the framework's change log (OnChanged -> LogZmien); here a real change stamps
' the record as changed now, by the current user.
Partial Public Class XpoEcoSun

    Protected Sub AddChangeHistory(propertyName As String, newValue As Object, oldValue As Object)
        If IsLoading OrElse Object.Equals(newValue, oldValue) Then Exit Sub
        SetLogZmena(True)
    End Sub

End Class
