' Validates names for the card category types tKategoriaKarty1 through 5 with one rule on Nazov.
' The rule looks at the runtime type of the record and calls the generic ValidujNazov with that
' type. That way the duplicate lookup searches only the table of the category being edited. A name
' fails when it is blank or when another record of the same type has it.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class tKategoriaKartyValidator
    Inherits ObneDor.Fw.Data.ValidatorBase

    Public Sub New()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaNazov(), Me)
    End Sub


    Private Class ValidaciaNazov
        Inherits ObneDor.Fw.Data.ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Resources.Hodnota_by_mala_byt_zadana
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim lValid As Boolean = True

            ' Records not in edit mode pass before any message is set.
            If BussinessObjekt.EditMod = False Then Return lValid

            NastavDefaultChybu()

            ' Only the five listed types are checked. Any other object keeps lValid True and
            ' passes.
            If TypeOf (BussinessObjekt) Is tKategoriaKarty1 Then
                lValid = ValidujNazov(Of tKategoriaKarty1)(DirectCast(BussinessObjekt, tKategoriaKarty1).Nazov, BussinessObjekt)
            ElseIf TypeOf (BussinessObjekt) Is tKategoriaKarty2 Then
                lValid = ValidujNazov(Of tKategoriaKarty2)(DirectCast(BussinessObjekt, tKategoriaKarty2).Nazov, BussinessObjekt)
            ElseIf TypeOf (BussinessObjekt) Is tKategoriaKarty3 Then
                lValid = ValidujNazov(Of tKategoriaKarty3)(DirectCast(BussinessObjekt, tKategoriaKarty3).Nazov, BussinessObjekt)
            ElseIf TypeOf (BussinessObjekt) Is tKategoriaKarty4 Then
                lValid = ValidujNazov(Of tKategoriaKarty4)(DirectCast(BussinessObjekt, tKategoriaKarty4).Nazov, BussinessObjekt)
            ElseIf TypeOf (BussinessObjekt) Is tKategoriaKarty5 Then
                lValid = ValidujNazov(Of tKategoriaKarty5)(DirectCast(BussinessObjekt, tKategoriaKarty5).Nazov, BussinessObjekt)
            End If


            Return lValid

        End Function

        ''' <summary>
        ''' A blank name sets lValid to False but does not stop the lookup. The message stays the
        ''' default resource text unless a duplicate is found, which replaces it with the duplicate
        ''' message.
        ''' </summary>
        Private Function ValidujNazov(Of T)(ByVal lNazov As String, ByVal lZaznam As XPObjectObneDor) As Boolean

            Dim lValid As Boolean = True

            If String.IsNullOrWhiteSpace(lNazov) Then lValid = False

            ' The Oid != ? condition keeps the record from matching itself. For example,
            ' validating Oid 3 named "Bio" while Oid 8 is also "Bio" finds Oid 8, so the check
            ' fails.
            Dim lKategoria As Object = DirectCast(lZaznam.Uow, Session).FindObject(Of T)(CriteriaOperator.Parse("Nazov = ? And Oid != ?", lNazov, lZaznam.Oid))

            If lKategoria IsNot Nothing Then
                Me.Sprava = "Tento názov kategórie už existuje"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                lValid = False
            End If

            Return lValid
        End Function
    End Class

End Class
