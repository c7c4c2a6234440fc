' Checks that a tSkolenie object has both Organizacia and TypSkolenia set. Init registers two
' rules with the validator base. Each rule converts the business object to tSkolenie, loads its
' critical default message, and clears the error type only when its reference is filled.
' NovyZaznam adds nothing to the base behavior.
Imports ObneDor.Fw.Data

Public Class tSkolenieValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaOrganizacia, Me)
        Me.PridajPravidlo(New ValidaciaTypSkolenia, Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaOrganizacia
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Organizacia!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Organizácia musí byť zadaná"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Each call starts from the failing state, so no result from an earlier run survives;
            ' only the success path below lowers TypChyby to None.
            NastavDefaultChybu()
            Dim ObjektSkolenia As tSkolenie
            ' Precondition: the object must be a tSkolenie, otherwise this conversion throws
            ' InvalidCastException.
            ObjektSkolenia = BussinessObjekt
            If ObjektSkolenia.Organizacia Is Nothing Then
                Return False
            End If
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaTypSkolenia
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "TypSkolenia!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Typ školenia musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Same pattern as the Organizacia rule: the failure state is set first and cleared
            ' only when TypSkolenia is present.
            NastavDefaultChybu()
            Dim ObjektSkolenia As tSkolenie
            ObjektSkolenia = BussinessObjekt
            If ObjektSkolenia.TypSkolenia Is Nothing Then
                Return False
            End If
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
End Class
