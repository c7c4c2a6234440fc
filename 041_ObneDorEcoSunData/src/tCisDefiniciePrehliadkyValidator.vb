' Validates tCisDefiniciePrehliadky records by registering six required-field rules, each one a
' nested ValidacnePravidlo subclass. Init calls the base Init first and then adds the rules in a
' fixed order through PridajPravidlo. Every rule follows one pattern. Validacia resets the message
' and sets a Critical error type through NastavDefaultChybu, then casts the business object. If
' the value is missing it returns False and the Critical type stays. If the check passes it drops
' the type to None and returns True.
Imports ObneDor.Fw.Data

Public Class tCisDefiniciePrehliadkyValidator
    Inherits ValidatorBase
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The base Init runs before any rule is added, and the rules are registered in the order
    ''' listed here.
    ''' </summary>
    Public Overrides Sub Init()
        Call MyBase.Init()
        Call PridajPravidlo(New ValidaciaVykonavatel, Me)
        Call PridajPravidlo(New ValidaciaPopisDefinicie, Me)
        Call PridajPravidlo(New ValidaciaDruhZariadeniaVTZ, Me)
        Call PridajPravidlo(New ValidaciaTypPrehliadky, Me)
        Call PridajPravidlo(New ValidaciaKodPrehliadky, Me)
        Call PridajPravidlo(New ValidaciaDruhElektrickeVTZ, Me)
    End Sub
    ''' <summary>
    ''' Adds nothing to the base behaviour and returns whatever the base NovyZaznam returns.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Requires an electrical equipment type only for electrical devices. It fails only when
    ''' TypZariadeniaElektricke is 0 and DruhVtz is Elektrické, so a record whose DruhVtz is another
    ''' kind passes even with a type of 0.
    ''' </summary>
    Public Class ValidaciaDruhElektrickeVTZ
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = NameOf(tCisDefiniciePrehliadky.TypZariadeniaElektricke) & "!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Typ elektrického zariadenia musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resetting first makes each call start from the Critical state, so a None left by an
            ' earlier passing call cannot survive a failing one.
            NastavDefaultChybu()
            ' CType throws InvalidCastException if the object is not a tCisDefiniciePrehliadky.
            Dim lCisDefiniciePrehliadky = CType(BussinessObjekt, tCisDefiniciePrehliadky)
            ' And evaluates both sides. A failing pair returns before TypChyby is cleared, so the
            ' Critical type stays set.
            If lCisDefiniciePrehliadky.TypZariadeniaElektricke = 0 And lCisDefiniciePrehliadky.DruhVtz = EnumDruhVTZ.Elektrické Then Return False
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaDruhZariadeniaVTZ
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = NameOf(tCisDefiniciePrehliadky.DruhVtz) & "!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Druh zariadenia musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lCisDefiniciePrehliadky = CType(BussinessObjekt, tCisDefiniciePrehliadky)
            ' DruhVtz is compared with 0, the value of any enum field left unassigned, so 0 counts
            ' as not entered.
            If lCisDefiniciePrehliadky.DruhVtz = 0 Then Return False
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaTypPrehliadky
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = NameOf(tCisDefiniciePrehliadky.DruhPrehliadky) & "!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Typ prehliadky musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lCisDefiniciePrehliadky = CType(BussinessObjekt, tCisDefiniciePrehliadky)
            ' Only Nothing fails; any assigned DruhPrehliadky object passes.
            If lCisDefiniciePrehliadky.DruhPrehliadky Is Nothing Then Return False
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaKodPrehliadky
        Inherits ValidacnePravidlo
        Public Sub New()
            ' The rule is registered under the literal name KodPrehliadky!, while the check below
            ' reads SkupinaVtz.
            PropertyName = "KodPrehliadky!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Kód skupiny VTZ musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lCisDefiniciePrehliadky = CType(BussinessObjekt, tCisDefiniciePrehliadky)
            If lCisDefiniciePrehliadky.SkupinaVtz Is Nothing Then Return False
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaVykonavatel
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = NameOf(tCisDefiniciePrehliadky.VykonavatelPrehliadky) & "!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Vykonávateľ musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lCisDefiniciePrehliadky = CType(BussinessObjekt, tCisDefiniciePrehliadky)
            If lCisDefiniciePrehliadky.VykonavatelPrehliadky Is Nothing Then Return False
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaPopisDefinicie
        Inherits ValidacnePravidlo
        Public Sub New()
            ' Unlike the other rules, this property name carries no trailing "!".
            PropertyName = NameOf(tCisDefiniciePrehliadky.Popis)
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Popis definície prehliadky musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lCisDefiniciePrehliadky = CType(BussinessObjekt, tCisDefiniciePrehliadky)
            ' Only Nothing fails, so an empty or whitespace Popis passes this rule.
            If lCisDefiniciePrehliadky.Popis Is Nothing Then Return False
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
End Class
