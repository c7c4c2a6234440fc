' Validation rules for tVzajomnyZapocet, registered by Init in this order: the date must be
' present, Rozdiel must be zero, and there must be at least one issued and at least one received
' invoice item. Each rule binds to a property name ending in "!" and reports a critical error with
' its own message. Each Validacia calls NastavDefaultChybu first, so the message and severity are
' reset before every check. The validator is attached in the tVzajomnyZapocet constructor.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class tVzajomnyZapocetValidator
    Inherits ValidatorBase
    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaDatum, Me)
        Me.PridajPravidlo(New ValidaciaNulovyRozdiel, Me)
        Me.PridajPravidlo(New ValidaciaPocetFV, Me)
        Me.PridajPravidlo(New ValidaciaPocetFD, Me)
    End Sub


    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = NameOf(tVzajomnyZapocet.Datum) & "!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátum musí byť zadaný"
            Me.TypChyby = ErrorType.Critical
        End Sub
        ''' <summary>
        ''' Only new records get a default. An empty date is set to the current date and time, while
        ''' an existing record keeps its value.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim BO As tVzajomnyZapocet = DirectCast(BussinessObjekt, tVzajomnyZapocet)
                If BO.Datum.IsEmpty Then
                    BO.Datum = Now
                End If
            End If
        End Sub
        ''' <summary>
        ''' Fails only when Datum is empty, which the default above prevents for new records.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim BO As tVzajomnyZapocet = DirectCast(BussinessObjekt, tVzajomnyZapocet)
            If BO.Datum.IsEmpty Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaNulovyRozdiel
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Rozdiel!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Rozdiel musí byť nulový"
            Me.TypChyby = ErrorType.Critical
        End Sub
        ''' <summary>
        ''' Compares the rounded Rozdiel. For example, FV 100.004 and FD 100 round to 0.00 and pass,
        ''' while 100.005 rounds to 0.01 and fails.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim BO As tVzajomnyZapocet = DirectCast(BussinessObjekt, tVzajomnyZapocet)
            If BO.Rozdiel <> 0 Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaPocetFV
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "FakturyVystavene!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Žiadne vystavené faktúry"
            Me.TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Pocet As Integer
            Dim BO As tVzajomnyZapocet = DirectCast(BussinessObjekt, tVzajomnyZapocet)
            ' Counts on Polozky directly rather than the FakturyVystavene view, which is Nothing
            ' while the object is loading.
            For Each F As tVzajomnyZapocetPolozky In BO.Polozky
                If F.TypPolozky = eTypPolozkyVzajomnehoZapoctu.FakturaVystavena Then
                    Pocet += 1
                End If
            Next
            If Pocet = 0 Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaPocetFD
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "FakturyDosle!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Žiadne došlé faktúry"
            Me.TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Pocet As Integer
            Dim BO As tVzajomnyZapocet = DirectCast(BussinessObjekt, tVzajomnyZapocet)
            ' Same count as ValidaciaPocetFV, for FakturaDosla items.
            For Each F As tVzajomnyZapocetPolozky In BO.Polozky
                If F.TypPolozky = eTypPolozkyVzajomnehoZapoctu.FakturaDosla Then
                    Pocet += 1
                End If
            Next
            If Pocet = 0 Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class
End Class
