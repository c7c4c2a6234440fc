' Registers three rules for a tHodnotuVeciVyjadreniePravo record that holds a numerator PNCit, a
' denominator PNMen and a text Podiel written as "numerator/denominator". The PNMen and PNCit
' rules each rebuild Podiel from the two numbers whenever they run, so after either of them Podiel
' agrees with the current pair. The Podiel rule only reads and compares. Every rule first calls
' NastavDefaultChybu to reset its message and severity, then overwrites TypChyby with the severity
' for the outcome.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


Public Class tHodnotuVeciVyjadreniePravoValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' The base Init runs before the rules are added, and the rules are registered in the order
    ''' PNMen, PNCit, Podiel.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        MyBase.PridajPravidlo(New ValidaciaPNMen, Me)
        MyBase.PridajPravidlo(New ValidaciaPNCit, Me)
        MyBase.PridajPravidlo(New ValidaciaPodiel, Me)
    End Sub

    Class ValidaciaPNMen
        Inherits ValidacnePravidlo
        Sub New()
            MyBase.New
            Me.PropertyName = "PNMen"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPravnikTable_HodnotaNesmieBytNula
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim ukon As tHodnotuVeciVyjadreniePravo
            ukon = CType(BussinessObjekt, tHodnotuVeciVyjadreniePravo)

            Dim OK As Boolean = False
            ' A zero denominator is replaced by 1 but still reported as Critical, with False
            ' returned. For example, PNCit 3 and PNMen 0 becomes PNMen 1 and Podiel "3/1", and the
            ' rule still fails.
            If ukon.PNMen = 0 Then
                ukon.PNMen = 1
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                OK = False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                OK = True
            End If
            ' Podiel is rebuilt on both branches, so it follows any change to PNMen, including the
            ' forced 1 above.
            ukon.Podiel = String.Format("{0}/{1}", ukon.PNCit, ukon.PNMen)
            Return OK
        End Function
    End Class
    Class ValidaciaPNCit
        Inherits ValidacnePravidlo
        Sub New()
            MyBase.New
            Me.PropertyName = "PNCit"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPravnikTable_VyslednyPomerBudeNula
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim ukon As tHodnotuVeciVyjadreniePravo
            ukon = CType(BussinessObjekt, tHodnotuVeciVyjadreniePravo)

            ' A zero numerator is only Information and the rule still returns True, so 0/4 gives
            ' Podiel "0/4" and passes.
            If ukon.PNCit = 0 Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            End If
            ukon.Podiel = String.Format("{0}/{1}", ukon.PNCit, ukon.PNMen)

            Return True
        End Function
    End Class

    Class ValidaciaPodiel
        Inherits ValidacnePravidlo
        Sub New()
            MyBase.New
            Me.PropertyName = "Podiel"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPravnikTable_VyslednyPomerJeZHodnotCitatelaAManovatela
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim ukon As tHodnotuVeciVyjadreniePravo
            ukon = CType(BussinessObjekt, tHodnotuVeciVyjadreniePravo)

            Dim reakcia As String
            ' The expected text uses the same format as the other two rules. The check is on
            ' strings, not on the value of the ratio, so Podiel "2/4" fails against PNCit 1 and
            ' PNMen 2.
            reakcia = String.Format("{0}/{1}", ukon.PNCit, ukon.PNMen)

            If String.IsNullOrEmpty(ukon.Podiel) Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            Else
                If Not reakcia.Equals(ukon.Podiel) Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                Else
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    Return True
                End If
            End If

        End Function
    End Class

End Class
