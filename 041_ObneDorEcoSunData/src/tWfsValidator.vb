' Validates tWfs records and fills in defaults for new ones. Init registers nested rule objects
' through PridajPravidlo, and each rule is tied to one tWfs property by PropertyName. Which rules
' get registered depends on the RALRAREX flag of the shared application data. Each rule's
' Validacia casts the business object to tWfs, sets its message and severity through
' NastavDefaultChybu, and lowers the severity to None on success. NovyZaznam stamps the dates and
' verification state before handing off to the base class.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Public Class tWfsValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        ' Keeps the application data passed in, which Init later casts to AplikaciaDataEcosun to
        ' read the RALRAREX flag.
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        ' Base initialization finishes before any rule of this validator is added.
        MyBase.Init()

        PridajPravidlo(New ValidaciaSchvalujeOrganizacia(), Me)
        PridajPravidlo(New ValidaciaCisloDokladu(), Me)
        ' Organization and document-number rules always apply; the other four only when not in RALRAREX
        ' mode. The cast throws InvalidCastException unless the application data is
        ' AplikaciaDataEcosun.
        If Not CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.RALRAREX Then
            PridajPravidlo(New ValidaciaNazov(), Me)
            PridajPravidlo(New ValidaciaTyp(), Me)
            PridajPravidlo(New ValidaciaDefinicia(), Me)
            PridajPravidlo(New ValidaciaSuma(), Me)
        End If
    End Sub

    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Dim oWfs As tWfs = CType(BussinessObjekt, tWfs)

        ' Defaults are set before the base call, whose result is returned unchanged. Today carries
        ' no time part, and AddDays(30) carries the due date across month and year ends.
        oWfs.Datum = Today()
        oWfs.Splatnost = Today().AddDays(30)
        oWfs.StavOverenia = eWfsStavOverenia.Nezahájené

        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Popis"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tWfsValidator_NazovSchvalovaciehoPripaduNesmieBytPrazdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Records not in edit mode pass without touching the message or severity, so the rule
            ' only reports while editing.
            If BussinessObjekt.EditMod = False Then Return True
            ' Resetting the message and severity on every run stops a None left by an earlier
            ' success from hiding a new failure. Both Nothing and an empty string fail the check
            ' below.
            NastavDefaultChybu()
            Dim oWfs As tWfs = CType(BussinessObjekt, tWfs)

            If String.IsNullOrEmpty(oWfs.Popis) Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaDefinicia
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Definicia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tWfsValidator_VyberteDefiniciuSchvalovania
            ' Unlike the name, type, sum and organization rules, a missing definition is reported
            ' as a Warning rather than as Critical.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            If BussinessObjekt.EditMod = False Then Return True
            NastavDefaultChybu()
            Dim oWfs As tWfs = CType(BussinessObjekt, tWfs)

            If oWfs.Definicia Is Nothing Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaSuma
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Suma"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tWfsValidator_SumaMusiBytZadana
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            If BussinessObjekt.EditMod = False Then Return True
            Dim oWfs As tWfs = CType(BussinessObjekt, tWfs)

            ' The sum is checked only when the agenda is not Organizácie and RALRAREX is on.
            ' Because Or does not short-circuit, AplikaciaDataEcoSun is read even when the agenda
            ' alone would let the record pass.
            If oWfs.Agenda = eWfsAgenda.Organizácie Or oWfs.AplikaciaDataEcoSun.SpolocneAppData.RALRAREX = False Then Return True
            NastavDefaultChybu()

            ' Only an exact zero fails, so any positive or negative amount passes.
            If oWfs.Suma = 0 Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaTyp
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Typ"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tWfsValidator_TypMusiBytVybrany
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            If BussinessObjekt.EditMod = False Then Return True
            NastavDefaultChybu()
            Dim oWfs As tWfs = CType(BussinessObjekt, tWfs)

            ' Only Nothing fails, because the check tests nothing beyond whether a Typ is set.
            If oWfs.Typ Is Nothing Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaSchvalujeOrganizacia
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "SchvalujeOrganizacia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tWfsValidator_SchvalujucaOrganizaciaMusiBytVybrana
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            If BussinessObjekt.EditMod = False Then Return True
            Dim oWfs As tWfs = CType(BussinessObjekt, tWfs)
            ' For the Organizácie agenda the rule returns before NastavDefaultChybu runs, so
            ' Sprava and TypChyby keep whatever values an earlier run left.
            If oWfs.Agenda = eWfsAgenda.Organizácie Then Return True
            NastavDefaultChybu()

            If oWfs.SchvalujeOrganizacia Is Nothing Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaCisloDokladu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "CisloDokladu"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tWfsValidator_DuplicitneCisloDokladuPreRovnakehoDodavatela
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Runs before the edit-mode check, so in RALRAREX mode an empty document number passes even
        ''' outside edit mode; otherwise an empty number still goes on to the duplicate check.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oBussinessObjekt As tWfs = CType(BussinessObjekt, tWfs)

            If String.IsNullOrEmpty(oBussinessObjekt.CisloDokladu) Then
                If Not Validator.oAplikaciaData.SpolocneAppData.RALRAREX Then
                Else
                    Return True
                End If
            End If
            If BussinessObjekt.EditMod = False Then Return True

            ' The duplicate search receives the names of the CisloDokladu and Organizacia
            ' properties. It also receives a parsed criterion, Stav <> ?, with eWfsStav.Zamietnuté
            ' bound to the placeholder. A False result leads to the duplicate-number message set
            ' above.
            If BussinessObjekt.ValidaciaDuplicityStlpca(NameOf(oBussinessObjekt.CisloDokladu), NameOf(oBussinessObjekt.Organizacia), CriteriaOperator.Parse(NameOf(oBussinessObjekt.Stav) & " <> ?", eWfsStav.Zamietnuté)) = False Then
                ' A duplicate blocks saving in RALRAREX mode but is only a warning otherwise.
                If Validator.oAplikaciaData.SpolocneAppData.RALRAREX = True Then
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Else
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                End If
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If

        End Function
    End Class
End Class
