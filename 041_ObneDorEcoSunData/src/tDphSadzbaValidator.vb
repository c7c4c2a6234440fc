' Validates tDphSadzba objects with three rules that Init registers: percentage, VAT type and
' level. Each rule resets its default error, casts the business object to tDphSadzba and signals
' failure by returning False after setting Sprava and TypChyby.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data

Public Class tDphSadzbaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDphPercento, Me)
        PridajPravidlo(New ValidaciaDphTyp, Me)
        PridajPravidlo(New ValidaciaDphUroven, Me)
    End Sub

    Class ValidaciaDphTyp
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "TypDph"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DXErrorProvider.ErrorType.Critical 'kriticka chyba
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim ls As tDphSadzba
            Dim LCheck As Boolean
            NastavDefaultChybu()
            ' Implicit conversion; it throws when the object passed is not a tDphSadzba.
            ls = BussinessObjekt
            LCheck = True
            ' Zero means no enum value was chosen.
            If ls.TypDph = 0 Then
                Sprava = "Typ sadzby DPH musí byť nastavený"
                LCheck = False
            End If
            Return LCheck
        End Function
    End Class

    Class ValidaciaDphUroven
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "Uroven"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DXErrorProvider.ErrorType.Critical 'kriticka chyba
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim ls As tDphSadzba
            Dim Lcheck As Boolean
            NastavDefaultChybu()
            ls = BussinessObjekt
            Lcheck = True
            ' A reduced rate must be at level Prvá or Druhá. For any other type, the rule itself
            ' resets Uroven to Prvá, so validation also changes the object.
            If ls.TypDph = eDphTyp.Znížená Then
                If ls.Uroven = eDphUroven.Prvá Or ls.Uroven = eDphUroven.Druhá Then

                Else
                    Sprava = "Úroveň zníženej sadzby DPH musí byť nastavená"
                    Lcheck = False
                End If
            Else
                ls.Uroven = eDphUroven.Prvá
            End If

            Return Lcheck
        End Function
    End Class


    Class ValidaciaDphPercento
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = "Percento"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Nesprávne_percentro_sadzby_DPH
            TypChyby = DXErrorProvider.ErrorType.Critical 'kriticka chyba
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim ls As tDphSadzba
            Dim LCheck As Boolean
            NastavDefaultChybu()
            ls = BussinessObjekt
            LCheck = True
            ' A negative percentage fails with the default resource message set by
            ' NastavDefaultChybu.
            If ls.Percento < 0 Then Return False

            ' The percentage must be below 100: 99.9 passes this check, 100 fails.
            If ls.Percento < 100 = False Then Return False

            ' Zero is allowed only for Nulová, and Nulová allows only zero, as checked by this
            ' test and the next.
            If ls.Percento = 0 And ls.TypDph <> eDphTyp.Nulová Then
                Sprava = "Pre daný typ sadzby DPH nesmie byť nastavené nulové percento"
                Return False
            End If

            If ls.Percento <> 0 And ls.TypDph = eDphTyp.Nulová Then
                Sprava = "Pre daný typ sadzby DPH nesmie byť nastavené nenulové percento"
                Return False
            End If

            ' Rejects a percentage that another record already has in the Percento column.
            If BussinessObjekt.ValidaciaDuplicityStlpca("Percento", Nothing, False, Nothing) = False Then
                Sprava = "Duplicitné percento DPH"
                TypChyby = DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' A percentage of 50 or more, for example 55, still returns False but with Warning
            ' instead of Critical. 49 passes.
            If ls.Percento < 50 = False Then
                Sprava = My.Resources.Pravdepodobne_nesprávne_percen
                TypChyby = DXErrorProvider.ErrorType.Warning
                Return False
            End If

            Return LCheck

        End Function
    End Class

End Class
