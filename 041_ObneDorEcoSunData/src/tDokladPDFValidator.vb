' Validates tDokladPDF documents by adding three rules to those of tDokladFSValidator. One rule
' blocks deletion while settlement rows with a nonzero amount exist. Another rejects a CisloKV
' already used by another record. A third checks DatumVykaz against the receipt date and the tax
' date, and may overwrite it. Each rule returns False to report its Sprava. The date rule returns
' False even after it has corrected the value, so the user sees what was changed.
Option Explicit On
Option Strict Off
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Public Class tDokladPDFValidator
    Inherits tDokladFSValidator
    Public Sub New(lakytyp As System.Type)
        MyBase.New(lakytyp)
    End Sub
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDeletePDF, Me)
        PridajPravidlo(New ValidaciaCisloKV, Me)
        PridajPravidlo(New ValidaciaDatumVykaz, Me)
    End Sub

    Public Class ValidaciaDatumVykaz
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "DatumVykaz"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        ''' <summary>
        ''' Applies only to Tpoh PDFD. Severity stays at the Warning set in the constructor, because
        ''' there is no NastavDefaultChybu override.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim mFA As tDokladPDF = CType(BussinessObjekt, tDokladPDF)
            If mFA.Tpoh <> eTpoh.PDFD Then Return True
            ' The cutoff is the 25th of the month after the tax date. Year and month are both
            ' taken from the shifted date, so a December tax date gives January 25th of the
            ' following year.
            Dim mDatumOdoslPl25 As New DateTime(mFA.DatumDanPln.AddMonths(1).Year, mFA.DatumDanPln.AddMonths(1).Month, 25)
            ' For credit notes, a statement date later than the receipt date is rejected. Any
            ' other value is replaced by the receipt date and reported.
            If mFA.Dobropis Then
                If mFA.DatumVykaz > mFA.DatumV Then
                    Sprava = "Zadali ste vyšší dátum pre výkaz ako dátum príchodu"
                    Return False
                Else
                    mFA.DatumVykaz = mFA.DatumV
                    Sprava = String.Format("Dátum výkazu je nastavený na dátum prijatia {0}", mFA.DatumV.ToShortDateString)
                    Return False
                End If
            ElseIf mFA.DatumV.Date > mDatumOdoslPl25 AndAlso mFA.DatumV > mFA.DatumVykaz Then
                mFA.DatumVykaz = mFA.DatumV
                Sprava = String.Format("Dátum výkazu je nastavený na dátum prijatia {0}", mFA.DatumV.ToShortDateString)
                Return False
            ElseIf mFA.DatumV.Date > mDatumOdoslPl25 AndAlso mFA.DatumVykaz > mFA.DatumV Then
                mFA.DatumVykaz = mFA.DatumVykaz
                Sprava = "Zadali ste vyšší dátum pre výkaz ako dátum príchodu!"
                Return False
            ElseIf mFA.DatumVykaz > mFA.DatumDanPln AndAlso mFA.DatumVykaz > mFA.DatumV Then
                mFA.DatumVykaz = mFA.DatumVykaz
                Sprava = "Zadali ste vyšší dátum pre výkaz ako dátum zdaniteľného plnenia!"
                Return False
            Else
                Return True
            End If
        End Function
    End Class
    Public Class ValidaciaDeletePDF
        Inherits ValidaciaDelete
        Public Sub New()
            Me.PropertyName = "Doklad_PDF"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim doklad As tDokladPDF = CType(BussinessObjekt, tDokladPDF)
            ' Any settlement row with a nonzero Vysporiadanie blocks deletion. Rows whose amount
            ' is zero do not.
            Dim jelinkovane = doklad.Vysporiadanie.Cast(Of tVysporiadaniePreddavku)().Where(Function(f) f.Vysporiadanie <> 0).Any
            If jelinkovane Then
                Sprava = $"Preddavkovú FA nie je možné vymazať, pretože je už použitá na vyúčtovacej FA."
                Return False
            End If
            Return True
        End Function
    End Class
    Private Class ValidaciaCisloKV
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "CisloKV"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Duplicitné číslo za dodávateľa (Číslo KV)"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim mDoklad As tDokladPDF = CType(BussinessObjekt, tDokladPDF)
            If Not ValidaciaDuplicity_CisloKV(mDoklad) Then Return False
            Return True
        End Function
        Private Function ValidaciaDuplicity_CisloKV(lDoklad As tDokladPDF) As Boolean
            ' The search covers every other tDokladPDF with the same CisloKV, excluding this
            ' record by Oid. Any match fails the rule with the default Warning.
            Dim zaznam = lDoklad.Uow.FindObject(Of tDokladPDF)(
                CriteriaOperator.Parse("CisloKV = ? And Oid != ?", lDoklad.CisloKV, lDoklad.Oid))
            Return zaznam Is Nothing
        End Function
    End Class
End Class
