' Validates post records (tPosta) and supplies a default registration number for them. Init
' registers four rules on this validator. Each rule names the property it checks and resets its
' message and severity before every check. ValidaciaEvidencneCislo also fills a zero
' EvidencneCislo through DajMaxEvidencneCislo. That method reads the current maximum through the
' record's unit of work, so TypPosty and KategoriaPosty should already be set when the default is
' filled.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class tPostaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaKategoria, Me)
        PridajPravidlo(New ValidaciaTypPosty, Me)
        PridajPravidlo(New ValidaciaEvidencneCislo, Me)
        PridajPravidlo(New ValidaciaZnacka, Me)
    End Sub

    ''' <summary>
    ''' Returns the next registration number for the record; with no record it returns 0. For
    ''' Odoslaná, the filter is by type, or by category and type when Sydarix is on and a category
    ''' is set. Otherwise the filter stays Nothing and the maximum is taken over all records.
    ''' </summary>
    Shared Function DajMaxEvidencneCislo(ByVal BussinessObjekt As tPosta) As Integer
        If BussinessObjekt IsNot Nothing Then

        Else
            Return 0
        End If
        Dim Max = 0
        ' The session must be a UnitOfWorkEcoSun, or the cast throws an InvalidCastException.
        Dim uow = DirectCast(BussinessObjekt.Session, UnitOfWorkEcoSun)
        Dim FiltraoVati As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        If BussinessObjekt.TypPosty = eTypPosty.Odoslaná Or BussinessObjekt.TypPosty = eTypPosty.Odoslaná Then
            If BussinessObjekt.oAplikaciaData.SpolocneAppData.Sydarix Then
                If BussinessObjekt.KategoriaPosty IsNot Nothing Then
                    FiltraoVati = DevExpress.Data.Filtering.CriteriaOperator.Parse("[KategoriaPosty.Oid] = ? And [TypPosty]=? ", BussinessObjekt.KategoriaPosty.Oid, BussinessObjekt.TypPosty)
                End If
            Else
                FiltraoVati = DevExpress.Data.Filtering.CriteriaOperator.Parse("[TypPosty]=? ", BussinessObjekt.TypPosty)
            End If
        End If
        ' An empty aggregate converts to 0 here, which makes the first number in a filtered group
        ' 1.
        Max = uow.Evaluate(Of tPosta)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Max(EvidencneCislo)"), FiltraoVati)
        ' Both branches give the stored maximum plus one; for example, a maximum of 41 yields 42
        ' and no records yields 1.
        If Max = 0 Then
            Max = 1
        Else
            Max = Max + 1
        End If
        Return Max
    End Function

    Public Class ValidaciaKategoria
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "KategoriaPosty!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "KategoriaPosty"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' The message and severity are reset on every call, so a rule never keeps the result
            ' of an earlier check.
            NastavDefaultChybu()
            ' The narrowing assignment throws if the object passed in is not a tPosta.
            Dim ValObjekt As tPosta = BussinessObjekt
            ' A category is required only when Pravnik is on and Welnedor is off. In every other
            ' setup a missing category passes.
            If ValObjekt.oAplikaciaData.SpolocneAppData.Pravnik And Not ValObjekt.oAplikaciaData.SpolocneAppData.Welnedor Then
                If ValObjekt.KategoriaPosty IsNot Nothing Then
                Else
                    Return False
                End If
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaTypPosty
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "TypPosty"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPostaValidator_TypPosty
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim ValObjekt As tPosta = BussinessObjekt
            ' Only these two enum values pass, so any other value of TypPosty fails as a critical
            ' error.
            If ValObjekt.TypPosty = eTypPosty.Odoslaná Or ValObjekt.TypPosty = eTypPosty.Prijatá Then
                'OK
            Else
                Return False
            End If
            Return True

        End Function
    End Class

    Public Class ValidaciaEvidencneCislo
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "EvidencneCislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Prázdne_evidencne_čislo
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim ValObjekt As tPosta = BussinessObjekt
            ' The number is checked only while the object is in edit mode; otherwise the rule
            ' always passes, including with a zero number.
            If BussinessObjekt.EditMod Then
                If ValObjekt.EvidencneCislo = 0 Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If
        End Function

        ''' <summary>
        ''' A zero number is replaced with the next free number before validation runs, so in the
        ''' normal flow the EditMod check above sees a filled value.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            MyBase.NastavDefaultHodnotu(BussinessObjekt)
            Dim ValObjekt As tPosta = BussinessObjekt
            If ValObjekt.EvidencneCislo = 0 Then
                ValObjekt.EvidencneCislo = DajMaxEvidencneCislo(ValObjekt)
            End If
        End Sub

    End Class

    Public Class ValidaciaZnacka
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "Znacka"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPostaValidator_DuplicitaVZnacke
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim ValObjekt As tPosta = BussinessObjekt
            ' Znacka must be unique only when Weltavia is on.
            If BussinessObjekt.oAplikaciaData.SpolocneAppData.Weltavia Then
                ' A False result from the duplicate check on the Znacka column fails the rule with
                ' the duplicate-mark message.
                If Not BussinessObjekt.ValidaciaDuplicityStlpca(NameOf(tPosta.Znacka), Nothing, False, Nothing) Then
                    Return False
                End If
            End If
            ' Unlike the other rules, a pass here also resets the severity to None.
            Me.TypChyby = ErrorType.None
            Return True
        End Function

    End Class

End Class
