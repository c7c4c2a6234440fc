''' <summary>
''' Registers one validation rule for tPlanovacieKalendare, which requires PopisKalendara to be
''' filled in and unique. To check uniqueness, the rule queries the object's own session for another
''' calendar with the same description.
''' </summary>
Public Class tPlanovacieKalendareValidator
    Inherits ObneDor.Fw.Data.ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaPopisKalendara, Me)
    End Sub

    Public Class ValidaciaPopisKalendara
        Inherits ObneDor.Fw.Data.ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = NameOf(tPlanovacieKalendare.PopisKalendara)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Popis kalendára musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Sub PriradHodnoty(bussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(bussinessObjekt, oldValue, newValue)
            Dim aObjekt As tPlanovacieKalendare = bussinessObjekt
        End Sub

        Public Overrides Function Validacia(bussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            ' The default message is reset on every run, because a previous run may have replaced
            ' Sprava with the duplicate message.
            Me.NastavDefaultChybu()
            Dim aObjekt As tPlanovacieKalendare = bussinessObjekt
            ' Oid<>? leaves out the object being validated, so saving an existing calendar with an
            ' unchanged description does not match itself.
            Dim iObjekt As tPlanovacieKalendare = aObjekt.Session.FindObject(Of tPlanovacieKalendare)(DevExpress.Data.Filtering.CriteriaOperator.Parse("PopisKalendara=? and Oid<>?", aObjekt.PopisKalendara, aObjekt.Oid))
            If Not iObjekt Is Nothing Then
                Me.Sprava = "Duplicitný popis kalendára"
                Return False
            End If
            ' The empty check runs after the duplicate check and fails with the default "must be
            ' entered" message.
            If String.IsNullOrEmpty(aObjekt.PopisKalendara) Then Return False
            Return True
        End Function
    End Class
End Class
