Imports DevExpress.XtraGrid

''' <summary>
''' Porovnanie dvoch formátovaní mriežky (pravidiel podmieneného formátovania).
''' </summary>
Public Module ExtensionsStyleFormatCondition

    ''' <summary>
    ''' Dve formátovania sú rovnaké, keď majú rovnakú podmienku, stĺpec (podľa FieldName), hodnoty, výraz,
    ''' použitie na celý riadok a rovnaké farby písma a pozadia.
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Public Function RovnaSa(ByVal formatovanie As StyleFormatCondition, ByVal ine As StyleFormatCondition) As Boolean
        If formatovanie Is Nothing OrElse ine Is Nothing Then Return formatovanie Is ine
        If formatovanie Is ine Then Return True
        Return formatovanie.Condition = ine.Condition AndAlso
            String.Equals(formatovanie.Column?.FieldName, ine.Column?.FieldName) AndAlso
            Object.Equals(formatovanie.Value1, ine.Value1) AndAlso
            Object.Equals(formatovanie.Value2, ine.Value2) AndAlso
            String.Equals(If(formatovanie.Expression, ""), If(ine.Expression, "")) AndAlso
            formatovanie.ApplyToRow = ine.ApplyToRow AndAlso
            formatovanie.Appearance.BackColor = ine.Appearance.BackColor AndAlso
            formatovanie.Appearance.ForeColor = ine.Appearance.ForeColor
    End Function

End Module
