' Validation rules for shift records, registered against DatumOd and DatumDo. The start rule
' rejects intervals that overlap another record of the same device, starts equal to another
' record's start, unset starts and starts not before the end. The end rule rejects duplicate or
' unset end dates.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Public Class tSmennostValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Each rule is tied to a property through PropertyName, so a failure is reported on that
    ''' field.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaDatumOd(), Me)
        PridajPravidlo(New ValidaciaDatumDo(), Me)

    End Sub

    Public Class ValidaciaDatumOd
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumOd"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Nesprávne uvedený začiatočný dátum"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        ''' <summary>
        ''' Resets the message first, so a specific message from an earlier failure does not survive
        ''' into this check.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lZaznamKontroly As tSmennost = CType(BussinessObjekt, tSmennost)
            If Not ValidaciaIntervalu(lZaznamKontroly) Then
                MyBase.Sprava = "Nesprávne zvolený interval, zmenťe prosím jeden alebo oba z dátumov"
                Return False
            End If
            If Not ValidaciaDuplicity_DatumOd(lZaznamKontroly) Then
                MyBase.Sprava = "Duplicitný začiatočný dátum"
                Return False
            End If

            ' The final check keeps the default message. Equal dates such as 1.3–1.3 fail, as does
            ' an unset start.
            If lZaznamKontroly.DatumOd >= lZaznamKontroly.DatumDo OrElse lZaznamKontroly.DatumOd = DateTime.MinValue Then
                Return False
            End If

            Return True
        End Function
        ''' <summary>
        ''' Compares against every other record of the same device, skipping this record by Oid.
        ''' Take this record as 1.3–31.3. A neighbour 1.2–15.3 fails because it ends inside the
        ''' interval, while 1.2–28.2 passes. A neighbour 15.3–20.3 fails because it starts later and
        ''' ends earlier, while 1.4–30.4 passes. Equal starts are left to the duplicate check.
        ''' </summary>
        Private Function ValidaciaIntervalu(lZaznam As tSmennost) As Boolean
            If lZaznam.Zariadenie.Smennost IsNot Nothing AndAlso lZaznam.Zariadenie.Smennost.Count > 0 Then
                For Each nex As tSmennost In lZaznam.Zariadenie.Smennost
                    If Not nex.Oid.ToString.Equals(lZaznam.Oid.ToString) Then

                        If nex.DatumOd < lZaznam.DatumOd Then
                            If (nex.DatumDo < lZaznam.DatumDo AndAlso Not nex.DatumDo <= lZaznam.DatumOd) OrElse (nex.DatumDo > lZaznam.DatumDo) Then
                                Return False
                            End If
                        ElseIf nex.DatumOd > lZaznam.DatumOd Then
                            If (nex.DatumDo > lZaznam.DatumDo AndAlso Not nex.DatumOd >= lZaznam.DatumDo) OrElse (nex.DatumDo < lZaznam.DatumDo) Then
                                Return False
                            End If
                        End If
                    End If
                Next
            End If
            Return True
        End Function
        ''' <summary>
        ''' Dates are compared as default ToString text. Values that differ only below the seconds
        ''' shown by that format therefore count as duplicates.
        ''' </summary>
        Private Function ValidaciaDuplicity_DatumOd(lZaznam As tSmennost) As Boolean
            If lZaznam.Zariadenie.Smennost IsNot Nothing AndAlso lZaznam.Zariadenie.Smennost.Count > 0 Then
                For Each nex As tSmennost In lZaznam.Zariadenie.Smennost
                    If nex.DatumOd.ToString.Equals(lZaznam.DatumOd.ToString) And Not nex.Oid.ToString.Equals(lZaznam.Oid.ToString) Then
                        Return False
                    End If
                Next
            End If
            Return True
        End Function

    End Class
    Public Class ValidaciaDatumDo
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumDo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Nesprávne uvedený koncový dátum"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lZaznamKontroly As tSmennost = CType(BussinessObjekt, tSmennost)
            If Not ValidaciaDuplicity_DatumDo(lZaznamKontroly) Then
                MyBase.Sprava = "Duplicitný koncový dátum"
                Return False
            End If

            ' DateTime.MinValue is treated as an unset end date.
            If lZaznamKontroly.DatumDo = DateTime.MinValue Then
                Return False
            End If


            Return True
        End Function
        ''' <summary>
        ''' Same text-based comparison as the start-date duplicate check, applied to end dates.
        ''' </summary>
        Private Function ValidaciaDuplicity_DatumDo(lZaznam As tSmennost) As Boolean
            If lZaznam.Zariadenie.Smennost.Count > 0 Then
                For Each nex As tSmennost In lZaznam.Zariadenie.Smennost
                    If nex.DatumDo.ToString.Equals(lZaznam.DatumDo.ToString) And Not nex.Oid.ToString.Equals(lZaznam.Oid.ToString) Then
                        Return False
                    End If
                Next
            End If
            Return True
        End Function
    End Class
End Class
