' Defines the validation for messages: two rules, one for the message text and one for the
' recipient, plus defaults applied to a new message. Init registers both rules, and NovyZaznam
' fills in the sender, priority and date before handing off to the base class. Each rule resets
' its error text and severity at the start of every run, then downgrades the severity to None on
' success.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.My.Resources

Public Class tSpravaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaPopis(), Me)
        PridajPravidlo(New ValidaciaPrijemca(), Me)
    End Sub

    ''' <summary>
    ''' The business object must be a tSprava, because the implicit cast fails for any other type.
    ''' The sender comes from the record's own unit of work, and the date is set to the current
    ''' local time.
    ''' </summary>
    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Dim sprava As tSprava = BussinessObjekt

        sprava.Odosielatel = sprava.oAplikaciaData.AktualnyUzivatelFromUnit(sprava.Uow)
        sprava.Priorita = EnumPriorita.Normálna
        sprava.Datum = Now
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Class ValidaciaPopis
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "Popis"
        End Sub

        ''' <summary>
        ''' An empty text fails with ErrorType.None, unlike the recipient rule's Critical, so this
        ''' rule reports at a lower severity than the recipient rule.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Sprava = Text_správy_by_nemal_byť_prázd
            TypChyby = ErrorType.None
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resetting the message and severity first matters because the rule object is reused:
            ' a previous successful run left TypChyby at None.
            NastavDefaultChybu()

            Dim sprava As tSprava = BussinessObjekt

            If String.IsNullOrEmpty(sprava.Popis) Then
                Return False
            End If

            TypChyby = ErrorType.None
            Return True
        End Function

    End Class

    Class ValidaciaPrijemca
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "Prijemca!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            ' A missing recipient is reported as Critical; on success, Validacia lowers the
            ' severity to None.
            Sprava = Adresát_musí_byť_zadaný
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim sprava As tSprava = BussinessObjekt

            If sprava.Prijemca Is Nothing Then
                Return False
            End If

            TypChyby = ErrorType.None
            Return True
        End Function

    End Class

End Class
