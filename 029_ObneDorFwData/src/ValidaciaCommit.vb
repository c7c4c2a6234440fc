' Defines a rule keyed "Commit" of kind Validačné with a critical default message. Its Validacia
' always returns True, so on its own it never reports a failure.
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class ValidaciaCommit
    Inherits ValidacnePravidlo

    ''' <summary>
    ''' Konštruktor
    ''' </summary>
    Public Sub New()
        Druh = eDruhPravidla.Validačné
        PropertyName = "Commit"
        Sprava = My.Resources.Nesprávny_commit_zápisu
        TypChyby = ErrorType.Critical

    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
        Return True
    End Function

End Class
