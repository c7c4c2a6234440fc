' Validates an accounting closing statement (tUctZavVykaz) through rule objects that Init
' registers with the ValidatorBase. Each rule names the property its error attaches to, resets its
' default message and error type at the start of Validacia, casts the business object and returns
' False on failure. The period rules compare ObdobieOd with ObdobieDo, and the definition rule
' requires Definicia. The delete rule first applies the inherited delete check and then blocks
' deletion of locked statements.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class tUctZavVykazValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' The base initialization runs first, then each rule is registered with this validator as its
    ''' owner.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaOd(), Me)
        PridajPravidlo(New ValidaciaDo(), Me)
        PridajPravidlo(New ValidaciaDefinicia(), Me)
        PridajPravidlo(New ValidaciaDeleteUctZav(), Me)
    End Sub

    ''' <summary>
    ''' Reports a reversed period on ObdobieOd, so that field is marked in the editor.
    ''' </summary>
    Public Class ValidaciaOd
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "ObdobieOd"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Obdobie Od nesmie byť väčšie ako obdobie Do"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Restores the default message and type on every call, because the rule instance keeps
            ' these between validations.
            NastavDefaultChybu()
            Dim vysledok As Boolean = True
            Dim pUctZavVykaz As tUctZavVykaz = CType(BussinessObjekt, tUctZavVykaz)

            ' The comparison is strict, so equal dates pass. For example, Od = 1 March and Do = 31
            ' January fails, while Od = Do passes.
            If pUctZavVykaz.ObdobieOd > pUctZavVykaz.ObdobieDo Then
                TypChyby = ErrorType.Critical
                Return False
            Else
                Return True
            End If
        End Function
    End Class

    ''' <summary>
    ''' Uses the same comparison as ValidaciaOd but attaches the error to ObdobieDo, so both period
    ''' fields show it.
    ''' </summary>
    Public Class ValidaciaDo
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "ObdobieDo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Obdobie Od nesmie byť väčšie ako obdobie Do"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim vysledok As Boolean = True
            Dim pUctZavVykaz As tUctZavVykaz = CType(BussinessObjekt, tUctZavVykaz)

            If pUctZavVykaz.ObdobieOd > pUctZavVykaz.ObdobieDo Then
                TypChyby = ErrorType.Critical
                Return False
            Else
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaDefinicia
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Definicia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Výkaz musí mať priradenú definíciu"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim vysledok As Boolean = True
            Dim pUctZavVykaz As tUctZavVykaz = CType(BussinessObjekt, tUctZavVykaz)

            ' Only a missing definition fails; any assigned Definicia passes.
            If pUctZavVykaz.Definicia Is Nothing Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaCestaNaUlozenieDanPrehl
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "CestaNaUlozenieDanPrehl"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
        End Sub

        ''' <summary>
        ''' Returns True in every case.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim vysledok As Boolean = True
            Dim pDphVykaz As tDphVykaz = CType(BussinessObjekt, tDphVykaz)

            ' When the path is non-empty and the directory does not exist, the directory is
            ' created as a side effect of validating. An empty path does nothing.
            If pDphVykaz.CestaNaUlozenieDanPrehl <> String.Empty Then
                If Not My.Computer.FileSystem.DirectoryExists(pDphVykaz.CestaNaUlozenieDanPrehl) Then
                    My.Computer.FileSystem.CreateDirectory(pDphVykaz.CestaNaUlozenieDanPrehl)
                End If
            Else

            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Combines the inherited delete check with a lock check, and picks the message that matches
    ''' the reason for refusal.
    ''' </summary>
    Public Class ValidaciaDeleteUctZav
        Inherits ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted_Vykaz"
            ' The message starts empty and is filled only when Validacia refuses the delete.
            Sprava = ""
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim pVysledok As Boolean
            ' The inherited check runs first, so a refusal from it is reported as a missing
            ' permission before the lock is examined.
            pVysledok = MyBase.Validacia(BussinessObjekt)

            If Not pVysledok Then
                Sprava = "Nemáte oprávnenie na výmaz účtovnej závierky"
                Return False
            Else
                Dim pUctZav As tUctZavVykaz = CType(BussinessObjekt, tUctZavVykaz)
                ' A statement marked Zamknuty cannot be deleted even when the inherited check
                ' allows it.
                If pUctZav.Zamknuty Then
                    Sprava = "Zamknutú účtovnú závierku nie je možné vymazať"
                    Return False
                Else
                    Return True
                End If
            End If
        End Function

    End Class

End Class
