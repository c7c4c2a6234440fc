' Colours grid rows by their Faktor value. After the base row styling runs, the override adds one
' style condition for each of the factors F1 to F4, taking a darker palette when TmavePozadie is
' set and a lighter one otherwise.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class uPanelGridHodnotenieFaktory
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public Overrides Sub SetRowStyle()
        ' The base styling runs first, so these factor conditions are added after whatever it sets
        ' up.
        MyBase.SetRowStyle()

        ' Both branches cover the same four factors and differ only in colour, so each factor gets
        ' exactly one condition.
        If TmavePozadie Then
            PridajFarbuFaktora(enumFaktor.F1, Color.FromArgb(54, 76, 102))
            PridajFarbuFaktora(enumFaktor.F2, Color.FromArgb(55, 82, 58))
            PridajFarbuFaktora(enumFaktor.F3, Color.FromArgb(94, 79, 45))
            PridajFarbuFaktora(enumFaktor.F4, Color.FromArgb(91, 57, 66))
        Else
            PridajFarbuFaktora(enumFaktor.F1, Color.FromArgb(221, 235, 247))
            PridajFarbuFaktora(enumFaktor.F2, Color.FromArgb(226, 239, 218))
            PridajFarbuFaktora(enumFaktor.F3, Color.FromArgb(255, 242, 204))
            PridajFarbuFaktora(enumFaktor.F4, Color.FromArgb(244, 204, 204))
        End If
    End Sub


    Private Sub PridajFarbuFaktora(ByVal faktor As enumFaktor, ByVal farba As Color)
        ' The condition is [Faktor] = ? with the enum value bound as the parameter, so only rows
        ' of that factor receive the colour.
        Dim cond As CriteriaOperator = CriteriaOperator.Parse(String.Format("[{0}] = ?", "Faktor"), faktor)

        AddStyleConditionExpression(cond, farba)
    End Sub
End Class
End Namespace
