' Registers one Warning-level rule for tGenerovanieZakazky: Kusy must not exceed the Stav of its
' KartaStavPripad. Because the severity is Warning rather than Critical, a failure is reported
' differently from the Critical rules in the other validators.
Option Strict On
Option Explicit On

Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class tGenerovanieZakazkyValidator
    Inherits ValidatorBase


    ''' <summary>
    ''' Inicializuje všetky validačné pravidlá
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaMnozstvo, Me)

    End Sub



    ''' <summary>
    ''' Vrátené množstvo by nemalo byť väčšie ako zapožičané
    ''' </summary>
    Class ValidaciaMnozstvo
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Kusy"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Vrátené množstvo by nemalo byť väčšie ako zapožičané"
            TypChyby = ErrorType.Warning
            Exit Sub
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' reset chyby
            NastavDefaultChybu()
            ' Option Strict On requires this explicit CType. Passing any other object type makes
            ' the cast throw.
            Dim aktZmena As tKartaStavPripad.tGenerovanieZakazky = CType(BussinessObjekt, tKartaStavPripad.tGenerovanieZakazky)
            ' Equal amounts pass. For example, with Stav = 10, Kusy = 10 passes and Kusy = 12
            ' fails.
            If aktZmena.Kusy > aktZmena.KartaStavPripad.Stav Then Return False
            Return True
        End Function
    End Class


End Class
