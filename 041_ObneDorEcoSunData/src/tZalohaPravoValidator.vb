' Validates a tZalohyPravo record with a single date rule. NastavDefaultHodnotu puts Now() into a
' date that is DBNull, is not a date, or equals the default Date value, and Validacia rejects such
' a date with a Critical level. Validacia returns True outside edit mode and re-checks only when
' MaZmeny is True.
Imports System

Partial Public Class tZalohaPravoValidator
    Inherits Global.ObneDor.Fw.Data.ValidatorBase
    Public Sub New()
        MyBase.New()
    End Sub 'New
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDatum(), Me)
    End Sub 'Init

    Partial Public Class ValidaciaDatum
        Inherits Global.ObneDor.Fw.Data.ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            Me.PropertyName = "Datum"
        End Sub 'New
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tDennyPlanValidator_DatumNesmieBytPrazdny
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub 'NastavDefaultChybu
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor)
            MyBase.NastavDefaultHodnotu(BussinessObjekt)
            Dim riadok As tZalohyPravo = CType(BussinessObjekt, tZalohyPravo)
            If riadok.Datum.Equals(DBNull.Value) Or Not IsDate(riadok.Datum) Or riadok.Datum = CDate(Nothing) Then riadok.Datum = Now()

        End Sub
        ''' <summary>
        ''' When MaZmeny is False the result is True and TypChyby keeps whatever the last evaluation
        ''' set, since NastavDefaultChybu is called only inside that branch.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            If BussinessObjekt.EditMod = False Then Return True
            Dim TesctovnePravo As tZalohyPravo = CType(BussinessObjekt, tZalohyPravo)
            Dim vysledok As Boolean = True
            If TesctovnePravo.MaZmeny = True Then
                Me.NastavDefaultChybu()
                If TesctovnePravo.Datum.Equals(DBNull.Value) Or Not IsDate(TesctovnePravo.Datum) Or TesctovnePravo.Datum = CDate(Nothing) Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    vysledok = False
                Else
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    vysledok = True
                End If
            End If
            Return vysledok
        End Function

    End Class 'ValidaciaDatum

End Class
