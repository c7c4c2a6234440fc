' Registers three validation rules for tHodinaPravo objects and supplies defaults for new ones.
' Each nested rule binds itself to one property through PropertyName and fills missing values in
' NastavDefaultHodnotu. In Validacia, each rule first resets its message and severity with
' NastavDefaultChybu, then sets TypChyby to Critical or None for the outcome. The rules share no
' state with each other, and each keeps its own Sprava and TypChyby between calls. Objects that
' are not in EditMod pass every rule without being checked.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

#Region "Validatory"
Public Class tHodinaValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Adds the date, UkonHodinPrav and minutes rules in that order, passing this validator along
    ''' with each one.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaDatum, Me)
        Me.PridajPravidlo(New ValidaciaUkonHodinPrav, Me)
        Me.PridajPravidlo(New ValidaciaPocZacMin, Me)
    End Sub

    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Datum"
        End Sub


        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tDennyPlanValidator_DatumNesmieBytPrazdny
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            MyBase.NastavDefaultHodnotu(BussinessObjekt)
            Dim oBussinessObject = CType(BussinessObjekt, tHodinaPravo)
            ' Datum is treated as missing when it equals DBNull, is not a date, or equals Nothing,
            ' and then takes Now(). VB's Or evaluates all three tests, not only the first true
            ' one.
            If oBussinessObject.Datum.Equals(DBNull.Value) Or Not IsDate(oBussinessObject.Datum) Or oBussinessObject.Datum = Nothing Then
                oBussinessObject.Datum = Now()
            End If
            ' An empty KonajuciPravnik takes the value that AplikaciaData.AktualnyUzivatelFromUnit
            ' returns for this object's own session, so the lookup runs against the same unit of
            ' work.
            If oBussinessObject.KonajuciPravnik Is Nothing Then
                oBussinessObject.KonajuciPravnik = CType(oBussinessObject.Session, UnitOfWorkEcoSun).AplikaciaData.AktualnyUzivatelFromUnit(CType(oBussinessObject.Session, UnitOfWorkEcoSun))
            End If
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Objects outside EditMod return True without any check, and TypChyby keeps whatever
            ' the previous call left in it.
            If Not BussinessObjekt.EditMod Then Return True

            Dim oBussinessObject = CType(BussinessObjekt, tHodinaPravo)
            Dim valid As Boolean = True

            ' Only objects with pending changes (MaZmeny) are checked. Otherwise valid stays True
            ' and the severity is left as it was.
            If oBussinessObject.MaZmeny Then
                ' Resets Sprava and TypChyby so the message is in place before the branch below
                ' chooses the final severity.
                NastavDefaultChybu()
                If oBussinessObject.Datum.Equals(DBNull.Value) Or Not IsDate(oBussinessObject.Datum) Or oBussinessObject.Datum = Nothing Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    valid = False
                Else
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    valid = True
                End If
            End If
            Return valid

        End Function
    End Class

    Public Class ValidaciaUkonHodinPrav
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "UkonHodinPrav!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPravnikTable_UkonNesmieBytPrazdny
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            MyBase.NastavDefaultHodnotu(BussinessObjekt)
            Dim oBussinessObject = CType(BussinessObjekt, tHodinaPravo)
            ' An empty UkonHodinPrav is looked up in the object's session as the tUkonHodinPravo
            ' with a fixed Kod. XPO's FindObject yields Nothing when no row matches, which leaves
            ' the property empty and makes Validacia fail.
            If oBussinessObject.UkonHodinPrav Is Nothing Then
                oBussinessObject.UkonHodinPrav = CType(CType(oBussinessObject.Session, UnitOfWorkEcoSun).FindObject(GetType(tUkonHodinPravo), CriteriaOperator.Parse("[Kod] = ? ", "H01")), tUkonHodinPravo)
            End If
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            If Not BussinessObjekt.EditMod Then Return True

            Dim oBussinessObject = CType(BussinessObjekt, tHodinaPravo)
            Dim valid As Boolean = True

            If oBussinessObject.MaZmeny Then
                NastavDefaultChybu()
                If oBussinessObject.UkonHodinPrav Is Nothing Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    valid = False
                Else
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    valid = True
                End If
            End If
            Return valid
        End Function
    End Class

    Public Class ValidaciaPocZacMin
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "PocetZacMin"
        End Sub


        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPravnikTable_PocetMinutNesmieBytVasciAko59
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Unlike the other two rules, this check runs on every EditMod call, whether or not
            ' the object has pending changes.
            If Not BussinessObjekt.EditMod Then Return True
            Dim oBussinessObject = CType(BussinessObjekt, tHodinaPravo)


            Dim valid As Boolean = True

            NastavDefaultChybu()
            ' Values up to 59 pass. For example, 59 gives None and True, while 60 gives Critical
            ' and False. Negative values are not rejected here.
            If oBussinessObject.PocetZacMin > 59 Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                valid = False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                valid = True
            End If
            Return valid
        End Function

    End Class
End Class
#End Region
