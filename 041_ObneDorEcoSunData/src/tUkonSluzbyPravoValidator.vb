' Validates a tUkonSluzbyPravo record with four rules. The numerator, denominator and Podiel rules
' keep and check the "PNCit/PNMen" text: the first two rewrite Podiel every time they run, while
' the third only compares it. The fourth rule requires a positive CasovyUsek whenever
' PocitatCasovyUsek is set. Each rule resets its message and severity through NastavDefaultChybu
' and then sets TypChyby for the result.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class tUkonSluzbyPravoValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' The rules are added after the base Init, in the order PNMen, PNCit, Podiel, CasovyUsek.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        MyBase.PridajPravidlo(New ValidaciaPNMen, Me)
        MyBase.PridajPravidlo(New ValidaciaPNCit, Me)
        MyBase.PridajPravidlo(New ValidaciaPodiel, Me)
        MyBase.PridajPravidlo(New ValidaciaCasovyUsek, Me)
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
            Dim ukon As tUkonSluzbyPravo
            ukon = CType(BussinessObjekt, tUkonSluzbyPravo)

            Dim OK As Boolean = False
            ' A zero denominator is forced to 1 yet the rule still returns False with Critical
            ' severity. For example, 5/0 becomes 5/1 and is reported.
            If ukon.PNMen = 0 Then
                ukon.PNMen = 1
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                OK = False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                OK = True
            End If
            ' Podiel is rewritten whether or not the denominator was valid.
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
            Dim ukon As tUkonSluzbyPravo
            ukon = CType(BussinessObjekt, tUkonSluzbyPravo)

            ' A zero numerator yields Information severity but passes.
            If ukon.PNCit = 0 Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            End If
            ' This keeps Podiel current after a numerator edit even if the PNMen rule did not run.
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
            Dim ukon As tUkonSluzbyPravo
            ukon = CType(BussinessObjekt, tUkonSluzbyPravo)

            Dim reakcia As String
            ' The stored text must equal this formatted string exactly. An empty or Nothing Podiel
            ' fails before the comparison.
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
    Class ValidaciaCasovyUsek
        Inherits ValidacnePravidlo
        Sub New()
            MyBase.New
            Me.PropertyName = "CasovyUsek"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPravnikTable_AkChcetePocitatCasovyUsekMusiBytZadanaDlzkaCasoveho
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Me.NastavDefaultChybu()
            Dim ukon As tUkonSluzbyPravo
            ukon = CType(BussinessObjekt, tUkonSluzbyPravo)

            ' And does not short-circuit, so both operands are read. The rule fails only when the
            ' flag is set and CasovyUsek is below 1: with the flag on, 0 fails and 1 passes, and
            ' with the flag off any value passes.
            If ukon.PocitatCasovyUsek And ukon.CasovyUsek < 1 Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If

        End Function
    End Class
End Class
