' Validates a one-sided offset (tJednostrannyZapocet) through four rules registered in Init. The
' rules require a date, a zero Rozdiel, at least one invoice-side item and at least one
' credit-side item. Each rule first resets its message and Critical severity, then casts the
' business object and returns False on failure. The date rule also fills a default date for new
' records. The two counting rules divide Preuhradene items between the sides by their Saldo's
' Dobropis flag, so each such item counts toward exactly one side.
Option Explicit On
Option Strict On
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class tJednostrannyZapocetValidator
    Inherits ValidatorBase

    Public Sub New()

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDatum(), Me)
        PridajPravidlo(New ValidaciaNulovyRozdiel, Me)
        PridajPravidlo(New ValidaciaPocetFA, Me)
        PridajPravidlo(New ValidaciaPocetDO, Me)
    End Sub
    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Datum!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátum musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Only new records with an empty Datum get the current date and time. Existing records, or
        ''' a date already entered, are left unchanged.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim mJednPrap As tJednostrannyZapocet = CType(BussinessObjekt, tJednostrannyZapocet)
                If (mJednPrap.Datum.IsEmpty) Then mJednPrap.Datum = Now
            End If
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim mJednPrap As tJednostrannyZapocet = CType(BussinessObjekt, tJednostrannyZapocet)
            If mJednPrap.Datum.IsEmpty Then Return False
            Return True
        End Function
    End Class

    Public Class ValidaciaNulovyRozdiel
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Rozdiel!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Rozdiel musí byť nulový"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim mJednPrap As tJednostrannyZapocet = DirectCast(BussinessObjekt, tJednostrannyZapocet)
            ' The comparison is exact, so any nonzero remainder fails, for example 0.01.
            If mJednPrap.Rozdiel <> 0 Then Return False
            Return True
        End Function
    End Class

    Public Class ValidaciaPocetFA
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Faktury!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Žiadne faktúry"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim mJednPrap As tJednostrannyZapocet = CType(BussinessObjekt, tJednostrannyZapocet)
            Dim mPocet = 0
            For Each item As tJednostrannyZapocetPolozky In mJednPrap.Polozky
                ' AndAlso binds tighter than OrElse, so the Dobropis condition applies only to
                ' Preuhradene. Faktura and Predfaktura2 items always count. With no items, or none
                ' of these kinds, the count stays 0 and the rule fails.
                If item.TypPolozky = eTypPolozkyJednostrannehoZapoctu.Faktura OrElse item.TypPolozky = eTypPolozkyJednostrannehoZapoctu.Predfaktura2 _
                    OrElse item.TypPolozky = eTypPolozkyJednostrannehoZapoctu.Preuhradene AndAlso item.Saldo.Dobropis Then mPocet += 1
            Next
            If mPocet = 0 Then Return False
            Return True
        End Function
    End Class
    Public Class ValidaciaPocetDO
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Dobropisy!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = $"Žiadne dobropisy, predfaktúry alebo preuhradené faktúry"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim mPZ As tJednostrannyZapocet = CType(BussinessObjekt, tJednostrannyZapocet)
            Dim mPocet = 0
            For Each item As tJednostrannyZapocetPolozky In mPZ.Polozky
                ' These are the complementary items: Dobropis, Predfaktura, and Preuhradene whose
                ' Saldo is not a credit note. The inner AndAlso reads Saldo only for Preuhradene
                ' items.
                If (item.TypPolozky = eTypPolozkyJednostrannehoZapoctu.Dobropis) Or (item.TypPolozky = eTypPolozkyJednostrannehoZapoctu.Preuhradene AndAlso
                    Not item.Saldo.Dobropis) Or (item.TypPolozky = eTypPolozkyJednostrannehoZapoctu.Predfaktura) Then mPocet += 1
            Next
            If mPocet = 0 Then Return False
            Return True
        End Function
    End Class

End Class
