''' <exclude />
Public Class tPamStravovanieFakturaValidator
    Inherits Fw.Data.ValidatorBase

    ''' <summary>
    ''' The base initialisation runs first, then the five rules are added in this order, each passed
    ''' this validator.
    ''' </summary>
    Public Overrides Sub Init()

        MyBase.Init()

        PridajPravidlo(New ValidaciaRokMesiac, Me)
        PridajPravidlo(New ValidaciaJednotka, Me)
        PridajPravidlo(New ValidaciaJednotkaOrganizacia, Me)
        PridajPravidlo(New ValidaciaCisloFaktury, Me)
        PridajPravidlo(New ValidaciaZapornaSuma, Me)
    End Sub

    ''' <summary>
    ''' Every rule follows the same pattern. Validacia first resets Sprava and TypChyby through
    ''' NastavDefaultChybu, and lets any record not in edit mode pass. TypChyby is lowered to None
    ''' only on success, so a failed check keeps its default error level.
    ''' </summary>
    Public Class ValidaciaRokMesiac
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            PropertyName = "Rok"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Neaktuálne dátum faktúry!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            ' The implicit cast means these rules only work for tPamStravovanieFaktura records.
            Dim zaznam As tPamStravovanieFaktura = BussinessObjekt

            If Not BussinessObjekt.EditMod Then
                Return True
            End If

            ' The invoice year must equal the application's current year. An iRok one below the
            ' application year fails with a critical error.
            If zaznam.iRok <> zaznam.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            End If

            Return True
        End Function

    End Class

    Public Class ValidaciaJednotka
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            PropertyName = "Jednotka"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Nezadaná jednotka!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zaznam As tPamStravovanieFaktura = BussinessObjekt

            If Not BussinessObjekt.EditMod Then
                Return True
            End If

            ' A missing Jednotka fails with a critical error.
            If zaznam.Jednotka Is Nothing Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            End If

            Return True
        End Function

    End Class

    Public Class ValidaciaJednotkaOrganizacia
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            ' PropertyName is the nested path Jednotka.Organizacia.
            PropertyName = "Jednotka.Organizacia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Nezadaná organizácia jednotky!"
            ' This is only a warning, unlike the other four rules, which default to Critical.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zaznam As tPamStravovanieFaktura = BussinessObjekt

            If Not BussinessObjekt.EditMod Then
                Return True
            End If

            ' A missing Jednotka also fails here, so an empty unit raises both the critical
            ' Jednotka error and this warning.
            If zaznam.Jednotka Is Nothing Then
                Return False
            End If

            If zaznam.Jednotka.Organizacia Is Nothing Then
                Return False
            End If

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class

    Public Class ValidaciaCisloFaktury
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            PropertyName = "CisloFaktury"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Nezadané číslo faktúry alebo externé číslo!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zaznam As tPamStravovanieFaktura = BussinessObjekt

            If Not BussinessObjekt.EditMod Then
                Return True
            End If

            ' The check fails only when both numbers are blank. If either one is filled in, it
            ' passes, even if the other is empty or whitespace.
            If String.IsNullOrWhiteSpace(zaznam.CisloFaktury) AndAlso _
                String.IsNullOrWhiteSpace(zaznam.ExterneCislo) Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If


        End Function

    End Class

    Public Class ValidaciaZapornaSuma
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            PropertyName = "SumaFaktury"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Suma faktúry musí byť nezáporná suma v eurocentoch!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zaznam As tPamStravovanieFaktura = BussinessObjekt

            If Not BussinessObjekt.EditMod Then
                Return True
            End If

            ' Only negative sums fail, so -1 fails while 0 passes.
            If zaznam.SumaFaktury < 0 Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If


        End Function

    End Class
End Class
