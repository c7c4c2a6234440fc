' Validates received-order documents of type tDokladODPFV by adding four rules to those of the
' inherited validator, and pre-fills the advance percentage on new records. Init registers the
' rules. NovyZaznam seeds the record before the base logic runs. Each rule casts the business
' object to tDokladODPFV and returns False to report a failure, using its current Sprava and
' TypChyby. Three of the rules reset these to defaults through NastavDefaultChybu and then enforce
' a condition only when a global setting switches it on. ValidaciaStavOD instead sets its message
' and severity only when it fails.
Option Explicit On
Option Strict Off
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class tDokladODPFValidator
    Inherits tDokladOPFValidator
    Public Sub New(lakytyp As System.Type)
        MyBase.New(lakytyp)
    End Sub

    ''' <summary>
    ''' The base rules are registered first, so they run before the four rules added here.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaVS_OBJ, Me)
        PridajPravidlo(New ValidaciaHS, Me)
        PridajPravidlo(New ValidaciaDoprava(), Me)
        PridajPravidlo(New ValidaciaStavOD, Me)
    End Sub

    ''' <summary>
    ''' The percentage is taken from the global setting only when that setting is nonzero; a zero
    ''' setting leaves ZalohaPercento as the object already has it. Base initialisation runs
    ''' afterwards.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim mBO As tDokladODPFV = CType(BussinessObjekt, tDokladODPFV)
        Dim mZalohaPDF As Decimal = CType(BussinessObjekt.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZalohaPDF
        If mZalohaPDF <> 0 Then mBO.ZalohaPercento = mZalohaPDF
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Private Class ValidaciaDoprava
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Doprava!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Doprava musí byť zadaná"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim mDoklad As tDokladODPFV = CType(BussinessObjekt, tDokladODPFV)
            ' Doprava is required only while the DopravaNaDokladochODPFV setting is on; with the
            ' setting off the rule always passes.
            If mDoklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DopravaNaDokladochODPFV Then
                If IsNothing(mDoklad.Doprava) Then Return False
            End If
            Return True
        End Function
    End Class

    Private Class ValidaciaVS_OBJ
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "VS_OBJ"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Duplicitné číslo za dodávateľa (VS_OBJ)"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim mDoklad As tDokladODPFV = CType(BussinessObjekt, tDokladODPFV)
            ' An empty VS_OBJ fails only when this setting is on, and the failure is raised from
            ' the default Warning to Critical with its own message.
            If mDoklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VSOBJNaObjednavkachDoslych Then
                If String.IsNullOrEmpty(mDoklad.VS_OBJ) Then
                    Sprava = "Číslo objednávky odberateľa (VS_OBJ) musí byť vyplnené"
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            End If
            ' The duplicate check runs only in edit mode. It counts other records of the same type
            ' (different Oid) with the same VS_OBJ and Organizacia. For example, one other order
            ' from the same organization carrying the same number gives a count of 1 and the
            ' default Warning.
            If Not mDoklad.EditMod Then Return True
            Dim mOD_Duplicity As Integer = mDoklad.Uow.Evaluate(mDoklad.GetType, CriteriaOperator.Parse("Count()"),
                                                     CriteriaOperator.Parse("VS_OBJ = ? And Oid <> ? and Organizacia=?", mDoklad.VS_OBJ, mDoklad.Oid, mDoklad.Organizacia))
            If mOD_Duplicity > 0 Then
                Return False
            End If
            Return True
        End Function
    End Class

    Private Class ValidaciaHS
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "HS!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Hospodárske stredisko musí byť vybrané"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim mDoklad As tDokladODPFV = CType(BussinessObjekt, tDokladODPFV)
            ' HS is required only when the HSNaFakturacnychDokladoch setting is on.
            If mDoklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.HSNaFakturacnychDokladoch Then
                If IsNothing(mDoklad.HS) Then Return False
            End If
            Return True
        End Function
    End Class

    Private Class ValidaciaStavOD
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "StavOD"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim mDoklad As tDokladODPFV = CType(BussinessObjekt, tDokladODPFV)

            If mDoklad.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex Then
                ' The result is nullable because of the ?. chains. A missing Typ, TypPohybu or
                ' StavOD makes the comparison Nothing, and If treats Nothing as not blocked. The
                ' rule blocks only when all three hold: the movement code is 425, the document
                ' type's warehouse differs from the current user's warehouse, and the state equals
                ' NaOdoslanie.
                Dim mJeUrcenyNaOdoslanieZoSkladu As Boolean? = mDoklad.Typ?.TypPohybu?.Kod = 425 AndAlso mDoklad.Typ?.SkladOid <> mDoklad.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.Sklad?.Oid AndAlso mDoklad.StavOD?.Popis = eStavyOdovzdania.NaOdoslanie
                If mJeUrcenyNaOdoslanieZoSkladu Then
                    ' This fetches only the warehouse number for the message. If no warehouse
                    ' matches, FirstOrDefault returns Nothing and the number is left blank in the
                    ' text.
                    Dim mNazovSkladu As String = mDoklad.Uow.Query(Of tSklad)().Where(Function(s) s.Oid = mDoklad.Typ.SkladOid).Select(Function(s) s.Cislo).FirstOrDefault()
                    Me.Sprava = $"Stav OD na ""{eStavyOdovzdania.NaOdoslanie}"" môže zmeniť len používateľ s nastaveným skladom {mNazovSkladu}"
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            End If

            Return True
        End Function
    End Class

End Class
