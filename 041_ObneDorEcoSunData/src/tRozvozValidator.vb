' Registers two rules for tRozvoz in Init: Vozidlo must be assigned and DatumRozvoz must be set.
' Each Validacia first loads the Critical message, then on success lowers TypChyby to None so that
' a passing rule carries no error level.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Public Class tRozvozValidator
    Inherits ValidatorBase


    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaVozidlo(), Me)
        PridajPravidlo(New ValidaciaDatum(), Me)
    End Sub

    Public Class ValidaciaVozidlo : Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Vozidlo!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tRozvozValidator_RozvozMusiBytPrideleneVozidlo
            TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            ' Implicit narrowing; an object that is not a tRozvoz throws InvalidCastException.
            Dim lRozvoz As tRozvoz = BussinessObjekt

            If lRozvoz.Vozidlo Is Nothing Then
                Return False
            End If
            TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaDatum : Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DatumRozvoz"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tRozvozValidator_DatumRozvozuNesmieBytPrazdny
            TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lRozvoz As tRozvoz = BussinessObjekt

            ' DateTime.MinValue is the default of an unassigned DateTime, so a run whose date was
            ' never set fails here.
            If lRozvoz.DatumRozvoz.Equals(DateTime.MinValue) Or Not IsDate(lRozvoz.DatumRozvoz) Then
                Return False
            End If
            TypChyby = ErrorType.None
            Return True
        End Function
    End Class

End Class
