' Validates a tSudnyPoplatokPravo record with two nested rules registered in Init: one requires a
' date and one requires a fee type. Both rules fill a default in NastavDefaultHodnotu: the current
' time for an empty date, and the type whose Kod is P01 for a missing type. Validacia then fails
' with a Critical level only if the value is still empty. Validacia is skipped with True outside
' edit mode, and is re-evaluated only when MaZmeny is True, after NastavDefaultChybu resets the
' message and level.
Imports System
Partial Public Class tSudnyPoplatokValidator
    Inherits Global.ObneDor.Fw.Data.ValidatorBase
    Public Sub New()
        MyBase.New()
    End Sub 'New
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDatum(), Me)
        PridajPravidlo(New ValidaciaTypSudPopl(), Me)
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
            Dim riadok As tSudnyPoplatokPravo = CType(BussinessObjekt, tSudnyPoplatokPravo)
            ' A Datum equal to CDate(Nothing), the default Date of 1/1/0001 00:00, counts as empty
            ' and is overwritten with Now(); any other valid date is left as it is.
            If riadok.Datum.Equals(DBNull.Value) Or Not IsDate(riadok.Datum) Or riadok.Datum = CDate(Nothing) Then
                riadok.Datum = Now()
            End If

        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            If BussinessObjekt.EditMod = False Then Return True
            Dim TesctovnePravo As tSudnyPoplatokPravo = CType(BussinessObjekt, tSudnyPoplatokPravo)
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

    Partial Public Class ValidaciaTypSudPopl
        Inherits Global.ObneDor.Fw.Data.ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            Me.PropertyName = "TypSudPopl!"
        End Sub 'New
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPravnikTable_PoplatokNesmieBytPrazdny
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub 'NastavDefaultChybu
        ''' <summary>
        ''' Defaults the fee type by looking it up in the record's own session, so the found object
        ''' belongs to the same unit of work as the record. DirectCast throws InvalidCastException
        ''' if that session is not a UnitOfWorkEcoSun. The ? placeholder is bound to P01 as a
        ''' parameter. When no tTypSudnyPoplatokPravo has that Kod, FindObject returns Nothing, the
        ''' property stays Nothing, and Validacia later rejects the record.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor)
            MyBase.NastavDefaultHodnotu(BussinessObjekt)
            Dim riadok As tSudnyPoplatokPravo = CType(BussinessObjekt, tSudnyPoplatokPravo)
            If riadok.TypSudPopl Is Nothing Then riadok.TypSudPopl = CType(DirectCast(riadok.Session, UnitOfWorkEcoSun).FindObject(GetType(tTypSudnyPoplatokPravo), DevExpress.Data.Filtering.CriteriaOperator.Parse("[Kod] = ? ", "P01")), tTypSudnyPoplatokPravo)
        End Sub

        ''' <summary>
        ''' Unlike the date check, this tests only for Nothing, so any object assigned by
        ''' NastavDefaultHodnotu or by the user passes.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            If BussinessObjekt.EditMod = False Then Return True
            Dim SudnyPoplatok As tSudnyPoplatokPravo = CType(BussinessObjekt, tSudnyPoplatokPravo)
            Dim vysledok As Boolean = True
            If SudnyPoplatok.MaZmeny = True Then
                Me.NastavDefaultChybu()
                If SudnyPoplatok.TypSudPopl Is Nothing Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    vysledok = False
                Else
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    vysledok = True
                End If
            End If
            Return vysledok
        End Function

    End Class 'ValidaciaTypSudPopl
End Class
