' Validates tDeleniePol objects with a single rule on Cislo and prepares new records before the
' base handling runs. Init registers the rule. NovyZaznam sets the package number first and then
' defers to ValidatorBase. While an object is being edited, the rule requires Cislo to be
' non-empty and not a duplicate.
Imports ObneDor.Fw.Data

Public Class tDeleniePolValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaCislo, Me)
    End Sub

    ''' <summary>
    ''' The passed object must be a tDeleniePol, or the narrowing conversion throws.
    ''' NastavCisloBalika runs before the base call, so the base handling already sees the number
    ''' set.
    ''' </summary>
    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Dim ob As tDeleniePol = BussinessObjekt
        ob.NastavCisloBalika()
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Class ValidaciaCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Cislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Číslo položky nesmie byť prázdne"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical ' nastavenie vyssej chyby
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Restores the default message and critical severity at the start of every run, so a
            ' failed empty check always reports that message.
            NastavDefaultChybu()
            ' Objects that are not in edit mode pass without checks.
            If Not BussinessObjekt.EditMod Then
                Return True
            End If
            Dim lOb As tDeleniePol = BussinessObjekt
            If String.IsNullOrEmpty(lOb.Cislo) Then
                Return False
            End If
            ' A non-empty Cislo must also be unique, and the duplicate check is given its own
            ' message.
            Dim lOK = ValidaciaDuplicity(BussinessObjekt, "Duplicitné číslo položky")
            Return lOK
        End Function

    End Class
End Class
