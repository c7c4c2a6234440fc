''' <summary>
''' Checks an integer count against a rule given as text. DajRozsahy turns the rule into a list of
''' inclusive ranges. A blank rule becomes "0". A single number, with a comma accepted as the
''' decimal separator, becomes the range number-to-number. Otherwise the rule is a list of
''' semicolon-separated items "a" or "a-b", where a and b are positive integers and b &gt;= a; one
''' bad item makes the whole rule invalid (Nothing). JePlatnyFormat only checks that parsing
''' succeeds. Vyhovuje reports an invalid rule through chybaNastavenia and returns False, treats a
''' lone 0-0 range as no limit, and otherwise accepts a count inside any range: "3-5;8" accepts 4
''' and 8 but not 6.
''' </summary>
Friend NotInheritable Class RallevikPocetZnakov

    Private Sub New()
    End Sub

    Friend Shared Function JePlatnyFormat(format As String) As Boolean

        Return DajRozsahy(format) IsNot Nothing

    End Function

    Friend Shared Function Vyhovuje(format As String, pocetZnakov As Integer, ByRef chybaNastavenia As Boolean) As Boolean

        Dim rozsahy = DajRozsahy(format)

        chybaNastavenia = (rozsahy Is Nothing)

        If chybaNastavenia Then

            Return False

        End If

        Return rozsahy.Any(Function(rozsah) ((rozsahy.Count = 1) AndAlso (rozsah.Key = 0D) AndAlso (rozsah.Value = 0D)) OrElse (pocetZnakov >= rozsah.Key AndAlso pocetZnakov <= rozsah.Value))

    End Function

    Private Shared Function DajRozsahy(format As String) As List(Of KeyValuePair(Of Decimal, Decimal))

        Dim result As New List(Of KeyValuePair(Of Decimal, Decimal))

        If String.IsNullOrWhiteSpace(format) Then

            format = "0"

        End If

        Dim hodnota As Decimal

        If Decimal.TryParse(format.Trim.Replace(","C, "."C),
                            Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowDecimalPoint,
                            Globalization.CultureInfo.InvariantCulture,
                            hodnota) Then

            result.Add(New KeyValuePair(Of Decimal, Decimal)(hodnota, hodnota))

            Return result

        End If

        For Each s In format.Split(";"C)

            Dim zS = s.Trim.Split("-"C)

            Dim od As Integer

            If Not ((zS.Length >= 1 AndAlso zS.Length <= 2) AndAlso
                    Integer.TryParse(zS(0).Trim,
                                 Globalization.NumberStyles.None,
                                 Globalization.CultureInfo.InvariantCulture,
                                 od)) OrElse
               od <= 0 Then

                Return Nothing

            End If

            Dim do_ As Integer = od

            If zS.Length = 2 AndAlso
               (Not Integer.TryParse(zS(1).Trim,
                                 Globalization.NumberStyles.None,
                                 Globalization.CultureInfo.InvariantCulture,
                                 do_) OrElse
                do_ < od) Then

                Return Nothing

            End If

            result.Add(New KeyValuePair(Of Decimal, Decimal)(od, do_))

        Next

        Return result

    End Function

End Class
