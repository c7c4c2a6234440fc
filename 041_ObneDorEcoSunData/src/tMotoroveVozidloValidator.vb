' Validates motor vehicle records by registering five rule objects with the base validator, each
' checking one property of a tMotoroveVozidlo and reporting a message and severity when it fails.
' Every rule's Validacia first calls its own NastavDefaultChybu to reset Sprava and TypChyby. It
' then casts the object and returns False on failure, leaving either the default message or one it
' set itself. The plate and name rules fail as Critical, while fuel, vehicle kind and average
' consumption fail as Warning. A duplicate plate is downgraded to Warning.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class tMotoroveVozidloValidator
    Inherits ObneDor.Fw.Data.ValidatorBase
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Base initialisation runs first. Rules are then added in this order: plate, name,
    ''' consumption, kind, fuel, and each receives this validator as its owner.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        MyBase.PridajPravidlo(New ValidaciaSPZ, Me)
        MyBase.PridajPravidlo(New ValidaciaVozidloNazov, Me)
        MyBase.PridajPravidlo(New ValidaciaSpotrebaPriemer, Me)
        MyBase.PridajPravidlo(New ValidaciaVozidloDruh, Me)
        MyBase.PridajPravidlo(New ValidaciaVozidloPalivo, Me)
    End Sub
    ''' <summary>
    ''' Fails when no fuel reference is assigned to the vehicle.
    ''' </summary>
    Public Class ValidaciaVozidloPalivo
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.PropertyName = "VozidloPalivo!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Druh paliva by nemal byť prázdny"
            Me.TypChyby = ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets message and severity so that text or severity left over from an earlier run
            ' is not reported again.
            NastavDefaultChybu()
            ' DirectCast throws InvalidCastException if the rule is handed any other business
            ' object type.
            Dim Vozidlo As tMotoroveVozidlo = DirectCast(BussinessObjekt, tMotoroveVozidlo)
            If Vozidlo.VozidloPalivo Is Nothing Then
                ' Returns with the default warning text that NastavDefaultChybu set above.
                Return False
            End If
            If Vozidlo.VozidloPalivo Is Nothing Then
                Me.TypChyby = ErrorType.Warning
                Me.Sprava = My.Resources.Druh_paliva_je_potrebné_vyplni
                Return False
            Else
                Return True
            End If
        End Function
    End Class
    ''' <summary>
    ''' Fails when no vehicle kind reference is assigned.
    ''' </summary>
    Public Class ValidaciaVozidloDruh
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.PropertyName = "VozidloDruh!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Druh vozidla by nemal byť prázdny"
            Me.TypChyby = ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Vozidlo As tMotoroveVozidlo = DirectCast(BussinessObjekt, tMotoroveVozidlo)
            If Vozidlo.VozidloDruh Is Nothing Then
                Return False
            End If
            If Vozidlo.VozidloDruh Is Nothing Then
                Me.TypChyby = ErrorType.Warning
                Me.Sprava = "Druh vozidla je potrebné vyplniť"
                Return False
            Else
                Return True
            End If
        End Function
    End Class
    ''' <summary>
    ''' Only an exact zero fails, so a negative average consumption passes this rule.
    ''' </summary>
    Public Class ValidaciaSpotrebaPriemer
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.PropertyName = "VozidloSpotrebaPriemer"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Priemerná spotreba nesmie byť prázdna"
            Me.TypChyby = ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Vozidlo As tMotoroveVozidlo = DirectCast(BussinessObjekt, tMotoroveVozidlo)
            ' A zero value is reported with the default warning from NastavDefaultChybu.
            If Vozidlo.VozidloSpotrebaPriemer = 0 Then
                Return False
            End If
            If Vozidlo.VozidloSpotrebaPriemer = 0 Then
                Me.TypChyby = ErrorType.Warning
                Me.Sprava = "Primerná hodnota by nemalo byť nula"
                Return False
            Else
                Return True
            End If
        End Function
    End Class
    ''' <summary>
    ''' Fails with a Critical error when the name is Nothing or empty. A name made only of spaces
    ''' passes, because String.IsNullOrEmpty does not trim.
    ''' </summary>
    Public Class ValidaciaVozidloNazov
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.PropertyName = "VozidloNazov"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Názov vozidla nesmie byť prázdny!"
            Me.TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Vozidlo As tMotoroveVozidlo = DirectCast(BussinessObjekt, tMotoroveVozidlo)
            If String.IsNullOrEmpty(Vozidlo.VozidloNazov) Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class
    ''' <summary>
    ''' Plate rule with two outcomes: an empty plate is Critical, and a plate already used by
    ''' another vehicle is a Warning.
    ''' </summary>
    Public Class ValidaciaSPZ
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.PropertyName = "VOZIDLOSPZ"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "ŠPZ nesmie byť prázdne!"
            Me.TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Vozidlo As tMotoroveVozidlo = DirectCast(BussinessObjekt, tMotoroveVozidlo)
            If String.IsNullOrEmpty(Vozidlo.VozidloSpz) Then
                Return False
            Else
                ' Searches the vehicle's own session for another record with the same plate. The
                ' Oid<>? condition excludes the vehicle itself, so re-validating a saved vehicle
                ' does not match its own row. Example: if vehicles with Oid 5 and 7 both have
                ' plate "BA123AB", validating Oid 7 finds Oid 5 and the rule fails.
                Dim Vozidlo2 = Vozidlo.Session.FindObject(Of tMotoroveVozidlo)(DevExpress.Data.Filtering.CriteriaOperator.Parse("VozidloSpz=? and Oid<>?", Vozidlo.VozidloSpz, Vozidlo.Oid))
                If Vozidlo2 IsNot Nothing Then
                    ' Overrides the Critical default, so a duplicate plate is reported with lower
                    ' severity than an empty one.
                    Me.TypChyby = ErrorType.Warning
                    Me.Sprava = "Duplicitná ŠPZ"
                    Return False
                End If
                Return True
            End If
        End Function
    End Class

End Class
