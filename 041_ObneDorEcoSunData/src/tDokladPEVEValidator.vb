' Adds document checks for tDokladPEVE on top of the rules the base tDokladFSValidator registers.
' Init runs the base setup and then registers each nested rule with PridajPravidlo. Each rule
' casts the business object to a document type and returns False to report an error through Sprava
' and TypChyby. Rules that override NastavDefaultChybu call it at the start of Validacia, so a
' message changed by an earlier run is reset before the checks.
Imports ObneDor.Fw.Data

Public Class tDokladPEVEValidator
    Inherits tDokladFSValidator

    Public Sub New(ByVal lakytyp As Type)
        MyBase.New(lakytyp)
    End Sub

#Region "Validation"

    ''' <summary>
    ''' The base Init runs first, so the base rules are registered before the ones added here.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaCisloFa, Me)
        PridajPravidlo(New ValidaciaCisloDL, Me)
        PridajPravidlo(New tDokladValidator.ValidaciaOrganizacia, Me)
        PridajPravidlo(New ValidaciaDatumV, Me)
        PridajPravidlo(New ValidaciaHS(), Me)
        PridajPravidlo(New ValidaciaDoprava(), Me)
        PridajPravidlo(New ValidaciaNapojenieNaObjednavku(), Me)
    End Sub

    ''' <summary>
    ''' Checks that the issue date is filled in and, on a tDokladPE with the FA flag, that it is no
    ''' later than the due date or the receipt date.
    ''' </summary>
    Public Class ValidaciaDatumV : Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DatumV"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            SetAndSuppressOnPropertyChanged(Sub()
                                                Sprava = "Dátum vystavenia nesmie byť prázdny"
                                                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                                            End Sub)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim doklad As tDoklad = BussinessObjekt
            ' The non-short-circuit And evaluates both sides. Comparing DatumV with Nothing tests
            ' it against the type's default value. A missing date fails only when the object is
            ' not a tDokladPE; a tDokladPE falls through to the date-order check.
            If doklad.JeFA And doklad.DatumV = Nothing Then
                Dim prijaty = TryCast(BussinessObjekt, tDokladPE)
                If prijaty Is Nothing Then Return False
            End If

            Dim dokladPE = TryCast(doklad, tDokladPE)
            ' dokladPE and faktura refer to the same object, so both date comparisons use its own
            ' fields.
            If dokladPE IsNot Nothing AndAlso dokladPE.FA Then
                Dim faktura = CType(doklad, tDokladPE)
                ' Dates are compared without the time part. For example, an issue date of the 10th
                ' with a due date of the 5th fails and replaces the default message.
                If dokladPE.DatumV.Date > faktura.DatumSplatnosti.Date _
                    Or dokladPE.DatumV.Date > faktura.DatumP.Date Then
                    Sprava = "Dátum vystavenia musí byť nižší ako dátum splatnosti a dátum prijatia faktúry"
                    Return False
                End If
            End If

            Return True

        End Function

    End Class

    Public Class ValidaciaCisloFa : Inherits tDokladValidator.ValidaciaCisloDokladu

        Public Sub New()
            PropertyName = "CisloFa"
            Sprava = My.Resources.Číslo_dokladu_musí_byť_zadané_
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Checks the invoice number only when a type is set and FA is true. Movement code 204
        ''' always skips the check.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            Dim doklad As tDokladPEVE = BussinessObjekt

            If doklad.Typ Is Nothing Then
                Return True
            End If
            If doklad.FA = False Then
                Return True
            End If

            ' If TypPohybu is Nothing, the null-propagated comparison is not True, so the code
            ' never skips and validation continues.
            If doklad.Typ.TypPohybu?.Kod = 204 Then
                Return True
            End If

            ' Codes 102 and 203 skip the number check only while VfpSumaDphS is nonzero. For
            ' example, code 102 with VfpSumaDphS 0 makes bezKontroly False, so the number is still
            ' validated.
            Dim bezKontroly = doklad.Typ.TypPohybu?.Kod = 102 _
            OrElse doklad.Typ.TypPohybu?.Kod = 203
            bezKontroly = If(doklad.VfpSumaDphS <> 0, bezKontroly, False)

            If bezKontroly Then
                Return True
            End If

            ' The invoice number is validated against CiselnyRad2, whereas the delivery-note rule
            ' below uses CiselnyRad.
            If Not ValidaciaCisloNaCisRad(doklad, Me.PropertyName, doklad.Typ.CiselnyRad2) Then : Return False : End If

            Return True

        End Function

    End Class

    Public Class ValidaciaCisloDL : Inherits tDokladValidator.ValidaciaCisloDokladu

        Public Sub New()
            PropertyName = "Cislo"
            Sprava = My.Resources.Číslo_dokladu_musí_byť_zadané_
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Same pattern as the invoice-number rule, but it is driven by the DL flag and has no
        ''' exemption for codes 102 or 203.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            Dim doklad As tDokladPEVE = BussinessObjekt

            If doklad.Typ Is Nothing Then : Return True : End If

            If doklad.DL = False Then
                Return True
            End If

            If doklad.Typ.TypPohybu?.Kod = 204 Then
                Return True
            End If

            If Not ValidaciaCisloNaCisRad(doklad, Me.PropertyName, doklad.Typ.CiselnyRad) Then : Return False : End If

            Return True

        End Function

    End Class

    Private Class ValidaciaHS : Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "HS!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            SetAndSuppressOnPropertyChanged(Sub()
                                                Sprava = "Hospodárske stredisko musí byť vybrané"
                                                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                                            End Sub)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            NastavDefaultChybu()

            Dim doklad As tDokladPEVE = BussinessObjekt

            ' HS is required only where a GlobalOasis setting asks for it for the document's kind:
            ' HSNaFakturacnychDokladoch with FA, or HSNaSkladovychDokladoch with DL. A document
            ' with both flags needs only one matching setting to trigger the check.
            If ((doklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.HSNaFakturacnychDokladoch AndAlso doklad.FA) OrElse (doklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.HSNaSkladovychDokladoch AndAlso doklad.DL)) _
            AndAlso (IsNothing(doklad.HS)) Then : Return False : End If

            Return True

        End Function

    End Class

    Private Class ValidaciaDoprava : Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Doprava!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            SetAndSuppressOnPropertyChanged(Sub()
                                                Sprava = "Doprava musí byť zadaná"
                                                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                                            End Sub)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            NastavDefaultChybu()

            Dim doklad As tDokladPEVE = BussinessObjekt

            ' Only tDokladVE instances are checked, and only while DopravaNaDokladochVE is on.
            ' Other tDokladPEVE objects always pass.
            If TypeOf doklad Is tDokladVE AndAlso doklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DopravaNaDokladochVE _
            AndAlso (IsNothing(doklad.Doprava)) Then : Return False : End If

            Return True

        End Function

    End Class

    Private Class ValidaciaNapojenieNaObjednavku : Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DokladOPF2FS_DokladFS"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            SetAndSuppressOnPropertyChanged(Sub()
                                                Sprava = "Nie je napojená objednávka!"
                                                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                                            End Sub)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            NastavDefaultChybu()

            Dim doklad As tDokladPEVE = BussinessObjekt
            ' The order link is tested first. The paid-prepayment test runs only if that passes,
            ' so at most one of the two messages is reported.
            If tDokladFSValidator.SpracujValidaciuNapojeniaNaObjednavku(doklad) = False Then
                Me.Sprava = "Nie je napojená objednávka!"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            ElseIf tDokladFSValidator.SpracujValidaciuUhradenaPFA(doklad) = False Then
                Me.Sprava = "Nie je napojená uhradená predfaktúra!"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True
        End Function

    End Class

#End Region

End Class
