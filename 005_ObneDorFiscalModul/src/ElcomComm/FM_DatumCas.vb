' Reads and sets the fiscal printer's clock. The two readers return Nothing, which is
' DateTime.MinValue, when the printer is not usable or GetDate returns False. The setter turns a
' 14-character text into a DateTime before passing it to SetDateTime.
Namespace ElcomComm

    Partial Public Class FM

#Region " Metody fiškálnej tlaciarne |1| |99|  "

        ''' <summary>
        ''' Needs OK from Inicializacia and reads the printer's current date and time with GetDate,
        ''' where False means failure.
        ''' </summary>
        Public Function DatumCasVrat() As DateTime
            Dim r_DatumCas As DateTime
            Dim k_DatumCas As DateTime

            If Not Me.OK Then                                   'V prípade neúspešního načítania tlačiarne vrátime nastavenú hodnotu
                DatumCasVrat = Nothing
                Exit Function
            End If

            If Me.GetDate(eDatumTyp.Aktualny, r_DatumCas) = False Then      'Načítame dátun a čas tlačiarne
                DatumCasVrat = Nothing
                Exit Function
            End If

            If r_DatumCas = Nothing Then
                k_DatumCas = Nothing
            Else
                k_DatumCas = r_DatumCas
            End If

            DatumCasVrat = k_DatumCas
        End Function

        Public Function DatumCasNastav(ByVal p_YYYYMMDDHHMMSS As String) As Boolean
            Dim d_DateTime As DateTime
            Dim p_Text As String

            If Not Me.OK Then
                DatumCasNastav = False
                Exit Function
            End If

            ' Exactly 14 characters are required. A Nothing argument throws an exception here
            ' instead of returning False.
            If p_YYYYMMDDHHMMSS.Length <> 14 Then
                DatumCasNastav = False
                Exit Function
            End If

            ' Slices positions 0–3, 4–5, 6–7, 8–9, 10–11 and 12–13 into the form
            ' yyyy-MM-ddTHH:mm:ss. The digits are not checked, so, for example, a month of 13
            ' makes Convert.ToDateTime throw, and the method returns False.
            p_Text = String.Format("{0}-{1}-{2}T{3}:{4}:{5}", p_YYYYMMDDHHMMSS.Substring(0, 4), p_YYYYMMDDHHMMSS.Substring(4, 2), p_YYYYMMDDHHMMSS.Substring(6, 2), p_YYYYMMDDHHMMSS.Substring(8, 2), p_YYYYMMDDHHMMSS.Substring(10, 2), p_YYYYMMDDHHMMSS.Substring(12, 2))

            Try
                d_DateTime = System.Convert.ToDateTime(p_Text)
            Catch ex As Exception
                DatumCasNastav = False
                Exit Function
            End Try

            ' A True result from SetDateTime means failure, which matches the True-on-error
            ' convention of the other printer calls.
            If Me.SetDateTime(d_DateTime) Then
                DatumCasNastav = False
            Else
                DatumCasNastav = True
            End If
        End Function

        Public Function DatumCasObchodnyDenVrat() As DateTime
            Dim r_DatumCas As DateTime
            Dim k_DatumCas As DateTime

            ' This reader is gated on DayOpened rather than OK, so it returns Nothing whenever no
            ' business day is open.
            If Me.DayOpened = False Then      'V prípade neúspešního načítania tlačiarne vrátime nastavenú hodnotu
                DatumCasObchodnyDenVrat = Nothing
                Exit Function
            End If

            If Me.GetDate(eDatumTyp.ZaciatokObchodnehoDna, r_DatumCas) = False Then      'Načítame dátun a čas tlačiarne
                DatumCasObchodnyDenVrat = Nothing
                Exit Function
            End If

            If r_DatumCas = Nothing Then
                k_DatumCas = Nothing
            Else
                k_DatumCas = r_DatumCas
            End If

            DatumCasObchodnyDenVrat = k_DatumCas
        End Function


#End Region

    End Class

End Namespace
