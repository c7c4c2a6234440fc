' Validation rules for a tPamObdobiePreOdmeny record. Init registers the rules for Popis,
' MesiacOd, MesiacDo and Odchylka on this validator. Each rule follows the same cycle.
' NastavDefaultChybu first loads a failing message and severity. Validacia then either returns
' False with that message still in place, or sets TypChyby to None and returns True. PropertyName
' on each rule ties the message to the field it checks.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class tPamObdobiePreOdmenyValidator
    Inherits ValidatorBase

    Public Sub New()

    End Sub

    ''' <summary>
    ''' MyBase.Init runs before the rules are added. Each PridajPravidlo call hands over a new rule
    ''' instance together with this validator.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaPopisu, Me)
        PridajPravidlo(New ValidaciaMesiacOd, Me)
        PridajPravidlo(New ValidaciaMesiacDo, Me)
        PridajPravidlo(New ValidaciaOdchylka, Me)
    End Sub

    ''' <summary>
    ''' The assignment converts the object to tPamObdobiePreOdmeny, so an object of any other type
    ''' makes this throw InvalidCastException before the base check runs.
    ''' </summary>
    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Dim lBO As tPamObdobiePreOdmeny = BussinessObjekt

        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaPopisu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Popis"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Popis musí byť zadané!"
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' NastavDefaultChybu is called on every run, so Sprava and TypChyby are reset to the
        ''' failing state even if an earlier run had cleared them. Only the success path lowers
        ''' TypChyby to None.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lBO As tPamObdobiePreOdmeny = BussinessObjekt

            ' Both Nothing and "" fail. A description made only of spaces is not empty, so it
            ' passes.
            If String.IsNullOrEmpty(lBO.Popis) Then Return False
            TypChyby = ErrorType.None

            Return True
        End Function
    End Class

    Public Class ValidaciaMesiacOd
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "MesiacOd"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Mesiac OD musí byť zadaný!"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lBO As tPamObdobiePreOdmeny = BussinessObjekt

            ' The month is required only when TypGenerovanejOdmeny is 0. For example, a type of 2
            ' with MesiacOd = 0 still passes.
            If lBO.TypGenerovanejOdmeny <> 0 Then Return True
            If lBO.MesiacOd = 0 Then Return False
            TypChyby = ErrorType.None

            Return True
        End Function
    End Class

    Public Class ValidaciaRokOd
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "RokOd"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Rok OD musí byť zadaný!"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lBO As tPamObdobiePreOdmeny = BussinessObjekt

            ' Only 0 is rejected; there is no range check, so a negative year passes.
            If lBO.RokOd = 0 Then Return False
            TypChyby = ErrorType.None

            Return True
        End Function
    End Class

    Public Class ValidaciaMesiacDo
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "MesiacDo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Mesiac DO musí byť zadaný!"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lBO As tPamObdobiePreOdmeny = BussinessObjekt

            ' This has the same exemption as MesiacOd: any non-zero TypGenerovanejOdmeny skips the
            ' check.
            If lBO.TypGenerovanejOdmeny <> 0 Then Return True
            If lBO.MesiacDo = 0 Then Return False
            TypChyby = ErrorType.None

            Return True
        End Function
    End Class

    Public Class ValidaciaRokDo
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "RokDo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Rok DO musí byť zadaný!"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lBO As tPamObdobiePreOdmeny = BussinessObjekt

            ' Only 0 is rejected here, the same as RokOd.
            If lBO.RokDo = 0 Then Return False
            TypChyby = ErrorType.None

            Return True
        End Function
    End Class

    Public Class ValidaciaOdchylka
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Odchylka"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Odchýlka musí byť zadaná!"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lBO As tPamObdobiePreOdmeny = BussinessObjekt

            ' The check is on the reference only; any linked object passes.
            If lBO.Odchylka Is Nothing Then Return False
            TypChyby = ErrorType.None

            Return True
        End Function
    End Class

    Public Class ValidaciaHodnota2
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Hodnota2"
        End Sub

        ''' <summary>
        ''' This is the only rule here with Warning severity, so a zero Hodnota2 is reported but is
        ''' not marked Critical.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Hodnota 2 by mala byť zadaná!"
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lBO As tPamObdobiePreOdmeny = BussinessObjekt

            ' Zero fails; negative and fractional values pass.
            If lBO.Hodnota2 = 0 Then Return False
            TypChyby = ErrorType.None

            Return True
        End Function
    End Class

    Public Class ValidaciaPlneniePlanu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "PlneniePlanu"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Plnenie plánu musí byť zadané!"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lBO As tPamObdobiePreOdmeny = BussinessObjekt

            ' Only exactly 0 fails.
            If lBO.PlneniePlanu = 0 Then Return False
            TypChyby = ErrorType.None

            Return True
        End Function
    End Class
End Class
