' Computes the individual social-insurance contributions for one employment relation. It walks the
' character flags of Me.rozsahSP and calls VypocitajOdvod once for each enabled fund. The caller's
' eight max/min sum arrays pass through unchanged to every call, so VypocitajOdvod can cap or
' floor the assessment bases for concurrent and irregular income with shared running totals. When
' lPravid is positive, ZistiSubeh is rerun with the employee's Oid before each fund after
' Nemocenské. A private helper sums already-reported irregular-income assessment bases for one
' fund from tVykazSocPoistPrilNepravidelny through EditUOW.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class VypocetMzdy
    Implements IDisposable

#Region "Variable/ properties"

#End Region

#Region "Poistne"

    ''' <summary>
    ''' Positions 0 to 6 of Me.rozsahSP select, in order, Nemocenské, Starobné, Invalidné,
    ''' VNezamestnanosti, Úrazové, Garančné and RezervnýFond. Any character other than "0" enables
    ''' that fund. rozsahSP must have at least seven characters, or Substring throws before the
    ''' later funds are reached. The result record is passed ByRef through to each VypocitajOdvod
    ''' call. The optional in_PocetDni defaults to 0.
    ''' </summary>
    Public Sub JednotlivePoistne(ByVal in_PracPomer As tPamPracovnyPomer, ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet,
                                  ByVal in_OdvodyDoSocPoistovne As tSocPoistovnaOdvody, in_SumMaxSubeh() As Decimal, in_SumMaxMimoSubeh() As Decimal, in_SumMinSubeh() As Decimal,
                                  in_SumMinMimoSubeh() As Decimal, in_SumMaxSubehNepravid() As Decimal, in_SumMaxMimoSubehNepravid() As Decimal,
                                  in_SumMinSubehNepravid() As Decimal, in_SumMinMimoSubehNepravid() As Decimal,
                                  Optional in_Dividendy As Boolean = False, Optional in_ZdravotnyStav As enumZdravotnyStav = enumZdravotnyStav.Neurčený, Optional in_PocetDni As Integer = Nothing, Optional in_aktualnyRozsahSP As String = "")
        ' The employee's stored health state is the default. A caller-supplied value other than
        ' Neurčený overrides it for this computation only, without changing the employee's master
        ' parameters.
        Dim pZdravotnyStav As enumZdravotnyStav = in_PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav
        If in_ZdravotnyStav <> enumZdravotnyStav.Neurčený Then
            pZdravotnyStav = in_ZdravotnyStav
        End If
        'Nemocenské
        If Me.rozsahSP.Substring(0, 1) <> "0" Then
            ' Nemocenské is the one fund not preceded by ZistiSubeh, so it uses whatever
            ' concurrency state the instance already holds.
            VypocitajOdvod(False, enumFondSP.Nemocenské, in_PracPomer, pZdravotnyStav, in_PamMzdyVypocetAktual,
                                   in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If
        'Starobné
        If Me.rozsahSP.Substring(1, 1) <> "0" Then
            ' With lPravid above zero, ZistiSubeh runs again before every later fund. Each
            ' VypocitajOdvod call therefore sees concurrency data recomputed after the previous
            ' fund's call has updated the shared sums.
            If Me.lPravid > 0 Then
                ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            End If
            VypocitajOdvod(False, enumFondSP.Starobné, in_PracPomer, pZdravotnyStav, in_PamMzdyVypocetAktual,
                                   in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If
        'Invalidné
        If Me.rozsahSP.Substring(2, 1) <> "0" Then
            If Me.lPravid > 0 Then
                ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            End If
            VypocitajOdvod(False, enumFondSP.Invalidné, in_PracPomer, pZdravotnyStav, in_PamMzdyVypocetAktual,
                                   in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If
        'Nezamestnanosť - zamestnanec
        If Me.rozsahSP.Substring(3, 1) <> "0" Then
            If Me.lPravid > 0 Then
                ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            End If
            VypocitajOdvod(False, enumFondSP.VNezamestnanosti, in_PracPomer, pZdravotnyStav, in_PamMzdyVypocetAktual,
                                   in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If
        'PFP - zamestnanec
        If in_PracPomer.PoistenecPFP = True Then
            ' PFP depends on the relation's PoistenecPFP flag, not on rozsahSP. It reuses the
            ' VNezamestnanosti fund with True as the first argument. When both apply, it runs in
            ' addition to the ordinary unemployment call above.
            If Me.lPravid > 0 Then ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            VypocitajOdvod(True, enumFondSP.VNezamestnanosti, in_PracPomer, pZdravotnyStav, in_PamMzdyVypocetAktual,
                   in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If
        'Úrazové
        If Me.rozsahSP.Substring(4, 1) <> "0" Then
            If Me.lPravid > 0 Then
                ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            End If
            VypocitajOdvod(False, enumFondSP.Úrazové, in_PracPomer, pZdravotnyStav, in_PamMzdyVypocetAktual,
                                   in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If

        'Garančné - zamestnanvatel
        If Me.rozsahSP.Substring(5, 1) <> "0" Then
            If Me.lPravid > 0 Then
                ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            End If

            ' Garančné is read from the sixth flag, at index 5.
            VypocitajOdvod(False, enumFondSP.Garančné, in_PracPomer, pZdravotnyStav, in_PamMzdyVypocetAktual,
                                   in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If
        'ReFo - zamestnanvatel
        If Me.rozsahSP.Substring(6, 1) <> "0" Then
            If Me.lPravid > 0 Then
                ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            End If
            ' RezervnýFond is read from the seventh flag, at index 6, which is the last position
            ' checked. Any characters beyond it are ignored.
            VypocitajOdvod(False, enumFondSP.RezervnýFond, in_PracPomer, pZdravotnyStav, in_PamMzdyVypocetAktual,
                                   in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If
    End Sub

    ''' <summary>
    ''' Returns the sum of one fund's assessment-base column over irregular-income attachment rows
    ''' that match this employment relation. The rows must have RokSpatne and MesiacSpatne equal to
    ''' in_Year and in_Month, Rok equal to in_Rok, and Mesiac at most in_Mesiac. For example,
    ''' in_Mesiac 5 takes rows for months 1 through 5 of in_Rok that relate to the same back period.
    ''' </summary>
    Private Function ZnizMaximalnyVZzNepravid(ByVal in_FondSP As enumFondSP, ByVal in_PracPomer As tPamPracovnyPomer, ByVal in_Year As Integer,
        ByVal in_Month As Integer, ByVal in_Rok As Integer, ByVal in_Mesiac As Integer) As Decimal
        ' Starts at 0, so Úrazové and any fund without a case return 0 without querying.
        ZnizMaximalnyVZzNepravid = 0
        Select Case in_FondSP
            Case enumFondSP.Garančné
                ' Garančné, and below RezervnýFond, sum employer columns, while the other funds
                ' sum employee columns. The five ? placeholders bind in order to
                ' PracovnyPomer.Oid, RokSpatne, MesiacSpatne, Rok and Mesiac. All comparisons are
                ' equality except the last one, which is <=.
                ZnizMaximalnyVZzNepravid = CType(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("Sum({0})", "VZGPZamestnavatel")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=? And {5}<=?", "PracovnyPomer", "Oid", "RokSpatne", "MesiacSpatne", "Rok", "Mesiac"), in_PracPomer.Oid, in_Year, in_Month, in_Rok, in_Mesiac)), Decimal)

            Case enumFondSP.Invalidné
                ZnizMaximalnyVZzNepravid = CType(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("Sum({0})", "VZIPZamestnanec")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=? And {5}<=?", "PracovnyPomer", "Oid", "RokSpatne", "MesiacSpatne", "Rok", "Mesiac"), in_PracPomer.Oid, in_Year, in_Month, in_Rok, in_Mesiac)), Decimal)

            Case enumFondSP.Nemocenské
                ZnizMaximalnyVZzNepravid = CType(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("Sum({0})", "VZNPZamestnanec")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=? And {5}<=?", "PracovnyPomer", "Oid", "RokSpatne", "MesiacSpatne", "Rok", "Mesiac"), in_PracPomer.Oid, in_Year, in_Month, in_Rok, in_Mesiac)), Decimal)

            Case enumFondSP.Starobné
                ZnizMaximalnyVZzNepravid = CType(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("Sum({0})", "VZSPZamestnanec")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=? And {5}<=?", "PracovnyPomer", "Oid", "RokSpatne", "MesiacSpatne", "Rok", "Mesiac"), in_PracPomer.Oid, in_Year, in_Month, in_Rok, in_Mesiac)), Decimal)

            ' Empty case: no sum is read for Úrazové, so this fund gets no reduction and the
            ' result stays 0.
            Case enumFondSP.Úrazové

            Case enumFondSP.VNezamestnanosti
                ' VNezamestnanosti uses VZPvNZamestnanec, the same column whichever way the caller
                ' reached this fund.
                ZnizMaximalnyVZzNepravid = CType(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("Sum({0})", "VZPvNZamestnanec")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=? And {5}<=?", "PracovnyPomer", "Oid", "RokSpatne", "MesiacSpatne", "Rok", "Mesiac"), in_PracPomer.Oid, in_Year, in_Month, in_Rok, in_Mesiac)), Decimal)

            Case enumFondSP.RezervnýFond
                ZnizMaximalnyVZzNepravid = CType(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("Sum({0})", "VZRFSZamestnavatel")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=? And {5}<=?", "PracovnyPomer", "Oid", "RokSpatne", "MesiacSpatne", "Rok", "Mesiac"), in_PracPomer.Oid, in_Year, in_Month, in_Rok, in_Mesiac)), Decimal)

        End Select
    End Function


#End Region


End Class
