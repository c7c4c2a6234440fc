' Validates a price list object (tCennik) through five rules registered in Init, each a nested
' ValidacnePravidlo subclass bound to one property by name. Every rule's Validacia first calls
' NastavDefaultChybu to reset its message and Critical error type, then casts the business object
' to tCennik. It then either returns False, keeping that error, or sets the type to None and
' returns True. Because each call starts with this reset, a message changed during one failed
' check does not carry into the next check.
Imports DevExpress.Xpo

Public Class tCennikValidator
    Inherits ObneDor.Fw.Data.ValidatorBase

    ''' <summary>
    ''' The base Init runs before any rule is added, and rules are added in the order name, type,
    ''' start date, end date, validity.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaNazov, Me)
        PridajPravidlo(New ValidaciaTyp, Me)
        PridajPravidlo(New ValidaciaDatumOd, Me)
        PridajPravidlo(New ValidaciaDatumDo, Me)
        PridajPravidlo(New ValidaciaPlatnost, Me)
    End Sub

    Public Class ValidaciaPlatnost
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Platnost"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Platnosť musí byť zadaná"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim objekt_cennik As tCennik = BussinessObjekt

            ' Fails whenever Platnost equals zero; any other value passes.
            If objekt_cennik.Platnost = 0 Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaNazov
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Názov_nesmie_byť_prázdny
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim objekt_cennik As tCennik = BussinessObjekt
            ' An empty or Nothing name fails with the default resource message before the
            ' duplicate check is tried; otherwise the result is whatever ValidaciaDuplicity
            ' returns, and only a True result clears the error type.
            If String.IsNullOrEmpty(objekt_cennik.Nazov) Then
                Return False
            Else
                If Me.ValidaciaDuplicity(BussinessObjekt, "Duplicitný názov označenia cenníka") Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    Return True
                Else
                    Return False
                End If
            End If
        End Function
    End Class

    Public Class ValidaciaTyp
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Typ"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Pri všeobecnom cenníku nemôžu byť zadaní obchodní partneri"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim objekt_cennik As tCennik = BussinessObjekt
            ' Only the Všeobecný_akcia_leták type is restricted: it fails when at least one
            ' CennikOrganizacie entry exists, while every other type passes even with partners
            ' attached.
            If objekt_cennik.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták AndAlso objekt_cennik.CennikOrganizacie.Count > 0 Then
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaDatumOd
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumOd"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Hodnota dátumu musí byť zadaná"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim objekt_cennik As tCennik = BussinessObjekt

            ' The start date is required only for Platný_Od_Do validity, with Date.MinValue
            ' treated as no date entered; any other validity passes whatever DatumOd holds.
            If objekt_cennik.Platnost = tCennik.ePlatnost.Platný_Od_Do AndAlso objekt_cennik.DatumOd = Date.MinValue Then
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaDatumDo
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumDo"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Hodnota dátumu musí byť zadaná"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim objekt_cennik As tCennik = BussinessObjekt

            ' The missing end date is checked first, so its message wins; the order of the dates
            ' is compared only once DatumDo is set.
            If objekt_cennik.Platnost = tCennik.ePlatnost.Platný_Od_Do AndAlso objekt_cennik.DatumDo = Date.MinValue Then
                Return False
            ElseIf objekt_cennik.Platnost = tCennik.ePlatnost.Platný_Od_Do AndAlso CDate(objekt_cennik.DatumOd.Date) > CDate(objekt_cennik.DatumDo.Date) Then
                Sprava = "Dátum 'DO' nemôže byť menší ako dátum 'OD'"
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

End Class
