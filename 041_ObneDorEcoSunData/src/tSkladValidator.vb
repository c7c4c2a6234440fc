' Registers three rules for tSklad records. Cislo must be non-empty and unique (Critical), and
' Nazov should be non-empty (Warning). The third rule runs when a tSklad is deleted. It never
' fails, and it handles only one case: the tSklad's sole active reference is one tKarta of type
' Neskladová whose Katalog.Cislo is ".". In that case it deletes that card and drops the reference
' from AktivneReferencie.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class tSkladValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaCislo(), Me)
        PridajPravidlo(New ValidaciaNazov(), Me)
        PridajPravidlo(New ValidaciaDeleteSklad(), Me)
    End Sub

    Public Class ValidaciaCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Cislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Číslo nesmie byť prázdne"
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' The empty override means this rule sets no default Cislo.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim vysledok As Boolean = True
            Dim sklad As tSklad = CType(BussinessObjekt, tSklad)
            If String.IsNullOrEmpty(sklad.Cislo) Then
                Return False
            Else
                vysledok = ValidaciaDuplicity(BussinessObjekt, "Číslo nesmie byť duplicitné")
                Return vysledok
            End If
        End Function

    End Class

    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Názov by nemal byť prázdny"
            TypChyby = ErrorType.Warning
        End Sub

        ''' <summary>
        ''' The empty override means this rule sets no default Nazov.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim sklad As tSklad = CType(BussinessObjekt, tSklad)
            ' Nazov has no duplicity check; any non-empty value passes.
            If String.IsNullOrEmpty(sklad.Nazov) Then
                Return False
            Else
                Return True
            End If
        End Function

    End Class

    Public Class ValidaciaDeleteSklad
        Inherits ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted_Sklad"
            ' TypChyby is set once here because this rule's Validacia never calls
            ' NastavDefaultChybu.
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim sklad As tSklad = CType(BussinessObjekt, tSklad)
            ' The rule acts only when exactly one active reference exists; with none or with two
            ' or more, nothing is touched and True is still returned.
            If sklad.MaAktivneReferencie AndAlso sklad.AktivneReferencie?.Count = 1 Then
                Dim referencia As NajdenaReferencia = sklad.AktivneReferencie.FirstOrDefault()
                ' The single reference must come from the tKarta class. The query then looks in
                ' the tSklad's own Uow for tKarta rows whose Sklad is this object, and continues
                ' only if there is exactly one.
                If referencia?.ClassInfo IsNot Nothing AndAlso referencia.ClassInfo.ClassType Is GetType(tKarta) Then
                    Dim karty As IQueryable(Of tKarta) = From k In New XPQuery(Of tKarta)(sklad.Uow) Where k.Sklad Is sklad
                    If karty?.Count() = 1 Then
                        Dim karta As tKarta = karty.First()
                        ' Only a card that is both Neskladová and has a Katalog with Cislo "." is
                        ' removed. DovolOdstranitBodkovu is set on it before Delete is called.
                        If karta.Typ = eTypKarty.Neskladová AndAlso karta.Katalog.Cislo = "." Then
                            karta.DovolOdstranitBodkovu = True
                            karta.Delete()
                            ' Once the card is deleted, the handled reference is taken out of
                            ' AktivneReferencie, so the list no longer holds it.
                            sklad.AktivneReferencie.Remove(referencia)
                        End If
                    End If
                End If
            End If
            ' Every path returns True, so this rule never reports a failure itself.
            Return True
        End Function

    End Class

End Class
