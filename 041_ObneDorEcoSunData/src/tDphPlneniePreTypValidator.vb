' Validator for tDphPlneniePreTyp that adds one delete rule to the base rules, refusing to remove
' records whose Nemenit flag is set.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class tDphPlneniePreTypValidator
    Inherits ValidatorBase
    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaDeletNemenit, Me)
    End Sub

    Public Class ValidaciaDeletNemenit
        Inherits ValidaciaDelete
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim zaznam As tDphPlneniePreTyp = CType(BussinessObjekt, tDphPlneniePreTyp)
            ' A set Nemenit flag turns the delete into a critical error with a fixed message and
            ' returns False; any other record returns True and may be deleted.
            If zaznam.Nemenit Then
                MyBase.Sprava = "Tento záznam je prednastavený, nie je možné ho vymazať"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If
            Return True
        End Function
    End Class


End Class
