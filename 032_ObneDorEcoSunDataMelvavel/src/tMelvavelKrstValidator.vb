Imports DevExpress.XtraEditors.DXErrorProvider

Public Class tMelvavelKrstValidator
    Inherits tMelvavelKazualiaValidator

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaEvidencneCislo, Me)
        Me.PridajPravidlo(New ValidaciaDatumKrstu, Me)
    End Sub
    Public Overloads Overrides Function NovyZaznam(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
        Dim oKrst As tMelvavelKrst
        ' The assignment is an implicit narrowing cast. It throws if the object is not a tMelvavelKrst.
        oKrst = BussinessObjekt
        ' Every record created through this validator is marked as a baptism.
        oKrst.TypKazualie = EnumTypKazualie.Krst
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function


    Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' This rule is separate from the one nested in tMelvavelOsobaValidator. It checks the baptism
    ''' record against its linked person.
    ''' </summary>
    Public Class ValidaciaDatumKrstu
        Inherits ObneDor.Fw.Data.ValidacnePravidlo


        Sub New()
            PropertyName = "DatumKrstu"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum krstu musí byť zadany !"
            TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim oKazualia As tMelvavelKrst
            oKazualia = BussinessObjekt
            If oKazualia.DatumKrstu = Nothing Then TypChyby = ErrorType.Warning : Return False
            ' Without a linked person, only the presence of the date is checked.
            If oKazualia.Osoba IsNot Nothing Then
                If oKazualia.DatumKrstu <= oKazualia.Osoba.DatumNarodenia Then Sprava = "Dátum krstu musí byť po dátume narodenia!" : TypChyby = ErrorType.Critical : Return False
            End If
            Return True
        End Function
    End Class

End Class
