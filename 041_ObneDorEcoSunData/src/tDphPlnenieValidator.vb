' Validator for tDphPlnenie records whose Init adds one rule, ValidaciaSamozdanenie, on top of the
' base rules. That rule is registered under the property name "Samozdanenie!" with a critical
' default message. It resets this message at the start of each Validacia call before casting the
' object.
Imports ObneDor.Fw.Data
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class tDphPlnenieValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaSamozdanenie, Me)
    End Sub

    Public Class ValidaciaSamozdanenie
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "Samozdanenie!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Neprípustná položka pre samozdanenie"
            TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            NastavDefaultChybu()
            Dim v As Boolean = True
            Dim rdf As tDphPlnenie = BussinessObjekt


            Return v
        End Function


    End Class

End Class
