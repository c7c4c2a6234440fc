' s16 g003j: helpers the import steps call and no part holds, written from their callers.
Namespace EcoSun.Win.Pam
    Partial Public Class ImportStepMzdy

        Partial Private Class Zaznam
            ''' <summary>The planned parent record its "Rodic" field refers to (Ref(plan)), else Nothing.</summary>
            Public ReadOnly Property Rodic As Zaznam
                Get
                    Dim hodnota As Object = Nothing
                    If Polia.TryGetValue("Rodic", hodnota) AndAlso TypeOf hodnota Is Odkaz Then Return DirectCast(hodnota, Odkaz).Plan
                    Return Nothing
                End Get
            End Property
        End Class

        ''' <summary>The amount field is missing or zero (a month-0 row of mesprehlad with all amounts zero is dropped).</summary>
        Private Shared Function Nulova(ByVal riadok As DataRow, ByVal pole As String) As Boolean
            Return N(riadok, pole) = 0D
        End Function

        ''' <summary>A start date: a missing or empty field reads as Date.MinValue.</summary>
        Private Shared Function DatumOd(ByVal riadok As DataRow, ByVal pole As String) As Date
            Return D(riadok, pole)
        End Function

        ''' <summary>An end date: a missing or empty field reads as Nothing (open end).</summary>
        Private Shared Function DatumDo(ByVal riadok As DataRow, ByVal pole As String) As Date?
            Dim hodnotaPola As Object = Hodnota(riadok, pole, GetType(Date))
            If Convert.IsDBNull(hodnotaPola) OrElse CDate(hodnotaPola) = Date.MinValue Then Return Nothing
            Return CDate(hodnotaPola)
        End Function

        ''' <summary>The employment row (PP_OD..PP_DO) overlaps the period rokOd..rokDo; an empty end is open.</summary>
        Private Shared Function Zahrn(ByVal riadok As DataRow, ByVal rokOd As Date, ByVal rokDo As Date) As Boolean
            Dim zaciatok As Date = DatumOd(riadok, "PP_OD")
            Dim koniec As Date? = DatumDo(riadok, "PP_DO")
            Return zaciatok <= rokDo AndAlso (Not koniec.HasValue OrElse koniec.Value >= rokOd)
        End Function

        ''' <summary>
        ''' A reference to a planned record stays valid unless that record is skipped; code-list records and records
        ''' found by criteria are skipped by design (never written) and stay valid. With rekurzivne the planned
        ''' record's own references are checked too.
        ''' </summary>
        Private Function PlatnyZaznam(ByVal plan As Zaznam, ByVal rekurzivne As Boolean, ByVal objekty As Dictionary(Of Zaznam, XPObjectObneDor)) As Boolean
            If plan Is Nothing Then Return True
            If JeCiselnik(plan.Typ) OrElse plan.KriteriaCiselnika IsNot Nothing Then Return True
            If plan.Preskocit OrElse Not objekty.ContainsKey(plan) Then Return False
            Return Not rekurzivne OrElse plan.Polia.Values.OfType(Of Odkaz)().All(Function(o) o.Plan Is plan OrElse PlatnyZaznam(o.Plan, False, objekty))
        End Function

    End Class
End Namespace
