' Defines a delete rule that fails when the current user lacks the validator's delete permission
' or the object is flagged ZakazanyDelete. The permission test runs first, and a failure there
' keeps the default message.
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class ValidaciaDelete
    Inherits ValidacnePravidlo

    ''' <summary>
    ''' Konštruktor
    ''' </summary>
    Public Sub New()
        Druh = eDruhPravidla.Delete
        PropertyName = "Deleted"
        Sprava = My.Resources.Používateľ_nemá_právo_na_mazan
        TypChyby = ErrorType.Critical

    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

        Dim jeValidne As Boolean = True

        ' With no validator or an empty permission name, the permission test is skipped.
        If Validator IsNot Nothing Then
            If Not String.IsNullOrEmpty(Validator.OpravnenieDelete) Then
                ' Only ePristup.Povolené passes; any other access value fails the rule.
                If BussinessObjekt.oAplikaciaData.AktualnyUzivatel.Pristup(Validator.OpravnenieDelete) = ePristup.Povolené Then
                Else
                    jeValidne = False

                End If
            End If
        End If

        If jeValidne Then
            ' This is reached only after the permission test passed, so its message replaces the
            ' default.
            If BussinessObjekt.ZakazanyDelete Then
                Sprava = My.Resources.Nemáte_oprávnenie_zrušiť_tento
                jeValidne = False
            End If
        End If


        Return jeValidne
    End Function


End Class
