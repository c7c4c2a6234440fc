' Supplies validation and defaulting for the global settings object tNastaveniaEcoSunGlobal. Init
' registers four nested rules, each tied to one Microsoft365 property and to this validator.
' NovyZaznam switches on every Vtz or Utz module flag when that group has none set, then defers to
' the base. Each rule's Validacia first resets its message and severity through
' NastavDefaultChybu. It passes whenever WebMailySposob is not MailerTyp.Microsoft365, and
' otherwise fails only when DataSpolFun.MaHodnotu reports no value for its property.
Imports ObneDor.Fw.Data

Public Class tNastaveniaEcoSunGlobalValidator

    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub Init()

        ' Base initialisation runs first; the four PridajPravidlo calls then pass Me so each rule
        ' is linked to this validator.
        MyBase.Init()

        MyBase.PridajPravidlo(New Microsoft365TenantId, Me)
        MyBase.PridajPravidlo(New Microsoft365ClientSecret, Me)
        MyBase.PridajPravidlo(New Microsoft365ClientId, Me)
        MyBase.PridajPravidlo(New Microsoft365SenderEmail, Me)

    End Sub

    ''' <summary>
    ''' Applies both module defaults before the base NovyZaznam runs, so the base receives the
    ''' already adjusted flags. The two group checks are independent, so one group can be filled in
    ''' while the other keeps the values the user set.
    ''' </summary>
    Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

        VTZPovolenia(BussinessObjekt)
        UTZPovolenia(BussinessObjekt)

        Return MyBase.NovyZaznam(BussinessObjekt)

    End Function

    ''' <summary>
    ''' Keeps at least one Vtz module enabled: only when all twelve Vtz flags are False are all
    ''' twelve set to True. Example: with only VtzModulyPHP True the condition fails and nothing
    ''' changes; with every flag False the object leaves with all twelve True.
    ''' </summary>
    Sub VTZPovolenia(ByVal BussinessObjekt As XPObjectObneDor)

        ' The implicit conversion requires BussinessObjekt to be a tNastaveniaEcoSunGlobal; any
        ' other runtime type throws here.
        Dim xNastaveniaEcoSunGlobal As tNastaveniaEcoSunGlobal = BussinessObjekt

        ' And on Boolean operands evaluates every flag without short-circuiting; the whole
        ' expression is True only when each flag is False.
        If Not xNastaveniaEcoSunGlobal.VtzModulyDraha And Not xNastaveniaEcoSunGlobal.VtzModulyNastenneHydranty And Not xNastaveniaEcoSunGlobal.VtzModulyElektrickeZariadenia And Not xNastaveniaEcoSunGlobal.VtzModulyPHP And Not xNastaveniaEcoSunGlobal.VtzModulyPlynoveZariadenia And Not xNastaveniaEcoSunGlobal.VtzModulyTlakoveZariadenia And Not xNastaveniaEcoSunGlobal.VtzModulyZdvihacieZariadenia And Not xNastaveniaEcoSunGlobal.VtzModulyPoziarneUzavery And Not xNastaveniaEcoSunGlobal.VtzModulyNezaradeneZariadenia And Not xNastaveniaEcoSunGlobal.VtzModulyVykazyPrac And Not xNastaveniaEcoSunGlobal.VtzModulyOsvedcenia And Not xNastaveniaEcoSunGlobal.VtzModulyPoziarneNadrze Then
            xNastaveniaEcoSunGlobal.VtzModulyDraha = True
            xNastaveniaEcoSunGlobal.VtzModulyNastenneHydranty = True
            xNastaveniaEcoSunGlobal.VtzModulyElektrickeZariadenia = True
            xNastaveniaEcoSunGlobal.VtzModulyPHP = True
            xNastaveniaEcoSunGlobal.VtzModulyPlynoveZariadenia = True
            xNastaveniaEcoSunGlobal.VtzModulyTlakoveZariadenia = True
            xNastaveniaEcoSunGlobal.VtzModulyZdvihacieZariadenia = True
            xNastaveniaEcoSunGlobal.VtzModulyPoziarneUzavery = True
            xNastaveniaEcoSunGlobal.VtzModulyNezaradeneZariadenia = True
            xNastaveniaEcoSunGlobal.VtzModulyVykazyPrac = True
            xNastaveniaEcoSunGlobal.VtzModulyOsvedcenia = True
            xNastaveniaEcoSunGlobal.VtzModulyPoziarneNadrze = True
        End If

    End Sub

    ''' <summary>
    ''' Same rule for the six Utz flags: all False means all six become True, while a single True
    ''' flag, for example UtzModulyKontajnery, leaves the group untouched.
    ''' </summary>
    Sub UTZPovolenia(ByVal BussinessObjekt As XPObjectObneDor)

        Dim xNastaveniaEcoSunGlobal As tNastaveniaEcoSunGlobal = BussinessObjekt

        If Not xNastaveniaEcoSunGlobal.UtzModulyDopravneZariadenia And Not xNastaveniaEcoSunGlobal.UtzModulyElektrickeZariadenia And Not xNastaveniaEcoSunGlobal.UtzModulyPlynoveZariadenia And Not xNastaveniaEcoSunGlobal.UtzModulyTlakoveZariadenia And Not xNastaveniaEcoSunGlobal.UtzModulyZdvihacieZariadenia And Not xNastaveniaEcoSunGlobal.UtzModulyKontajnery Then
            xNastaveniaEcoSunGlobal.UtzModulyDopravneZariadenia = True
            xNastaveniaEcoSunGlobal.UtzModulyElektrickeZariadenia = True
            xNastaveniaEcoSunGlobal.UtzModulyPlynoveZariadenia = True
            xNastaveniaEcoSunGlobal.UtzModulyTlakoveZariadenia = True
            xNastaveniaEcoSunGlobal.UtzModulyZdvihacieZariadenia = True
            xNastaveniaEcoSunGlobal.UtzModulyKontajnery = True
        End If

    End Sub

    ''' <summary>
    ''' Requires Microsoft365TenantId whenever mail is sent through Microsoft 365; the PropertyName
    ''' set in the constructor matches the property checked in Validacia.
    ''' </summary>
    Public Class Microsoft365TenantId

        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Microsoft365TenantId"
        End Sub

        ''' <summary>
        ''' Restores the generic resource message and Critical severity. Validacia calls it first,
        ''' so a None severity left by an earlier passing run never carries into a failing one.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()

            Sprava = My.Resources.Kód_nesmie_byť_prázdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            NastavDefaultChybu()

            Dim xNastaveniaEcoSunGlobal As tNastaveniaEcoSunGlobal = BussinessObjekt

            'nebudeme validovat ked neposielame mail s Microsoft365
            If Not xNastaveniaEcoSunGlobal.WebMailySposob = MailerTyp.Microsoft365 Then
                ' Under any other mail method this field is irrelevant, so severity is cleared and
                ' the rule passes regardless of the value.
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            Else
                'pri mail s Microsoft365 kontrolujeme aby bol zadany tento udaj
                If Not DataSpolFun.MaHodnotu(xNastaveniaEcoSunGlobal.Microsoft365TenantId) Then
                    ' The Critical severity from NastavDefaultChybu stays; only the message
                    ' becomes specific to the missing Tenant ID.
                    Sprava = "Je nastavený spôsob odosielania mailov Microsoft 365 a nie je nastavený Tenant ID"
                    Return False
                Else
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    Return True
                End If
            End If
        End Function

    End Class 'z Microsoft365TenantId

    ''' <summary>
    ''' Same pattern as Microsoft365TenantId, checking Microsoft365ClientSecret; only the property
    ''' and the failure message differ.
    ''' </summary>
    Public Class Microsoft365ClientSecret

        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Microsoft365ClientSecret"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Sprava = My.Resources.Kód_nesmie_byť_prázdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            NastavDefaultChybu()

            Dim xNastaveniaEcoSunGlobal As tNastaveniaEcoSunGlobal = BussinessObjekt

            'nebudeme validovat ked neposielame mail s Microsoft365
            If Not xNastaveniaEcoSunGlobal.WebMailySposob = MailerTyp.Microsoft365 Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            Else
                'pri mail s Microsoft365 kontrolujeme aby bol zadany tento udaj
                If Not DataSpolFun.MaHodnotu(xNastaveniaEcoSunGlobal.Microsoft365ClientSecret) Then
                    Sprava = "Je nastavený spôsob odosielania mailov Microsoft 365 a nie je nastavený Client Secret"
                    Return False
                Else
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    Return True
                End If
            End If
        End Function

    End Class 'z Microsoft365ClientSecret

    ''' <summary>
    ''' Same pattern again for Microsoft365ClientId, with its own failure message.
    ''' </summary>
    Public Class Microsoft365ClientId

        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Microsoft365ClientId"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Sprava = My.Resources.Kód_nesmie_byť_prázdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            NastavDefaultChybu()

            Dim xNastaveniaEcoSunGlobal As tNastaveniaEcoSunGlobal = BussinessObjekt

            'nebudeme validovat ked neposielame mail s Microsoft365
            If Not xNastaveniaEcoSunGlobal.WebMailySposob = MailerTyp.Microsoft365 Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            Else
                'pri mail s Microsoft365 kontrolujeme aby bol zadany tento udaj
                If Not DataSpolFun.MaHodnotu(xNastaveniaEcoSunGlobal.Microsoft365ClientId) Then
                    Sprava = "Je nastavený spôsob odosielania mailov Microsoft 365 a nie je nastavený Client ID"
                    Return False
                Else
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    Return True
                End If
            End If
        End Function

    End Class 'z Microsoft365ClientId

    ''' <summary>
    ''' Same pattern for Microsoft365SenderEmail; the rule itself checks only DataSpolFun.MaHodnotu
    ''' and applies no address format test of its own.
    ''' </summary>
    Public Class Microsoft365SenderEmail

        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Microsoft365SenderEmail"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Sprava = My.Resources.Kód_nesmie_byť_prázdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            NastavDefaultChybu()

            Dim xNastaveniaEcoSunGlobal As tNastaveniaEcoSunGlobal = BussinessObjekt

            'nebudeme validovat ked neposielame mail s Microsoft365
            If Not xNastaveniaEcoSunGlobal.WebMailySposob = MailerTyp.Microsoft365 Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            Else
                'pri mail s Microsoft365 kontrolujeme aby bol zadany tento udaj
                If Not DataSpolFun.MaHodnotu(xNastaveniaEcoSunGlobal.Microsoft365SenderEmail) Then
                    Sprava = "Je nastavený spôsob odosielania mailov Microsoft 365 a nie je nastavený Email odosielatela"
                    Return False
                Else
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    Return True
                End If
            End If
        End Function

    End Class 'z Microsoft365SenderEmail

End Class
