' Maps a count of months to a rate-change tier on the vehicle report detail form, for one of two
' vehicle slots, and shows the choice on screen. KategoriaM and KategoriaL each pick a band from
' the month count. Each writes the matching enum value into EditDetail's PercentoPreKategoriu1 or
' PercentoPreKategoriu2, ticks the check box for that band and returns a short Slovak caption.
' KategoriaM gives reductions only, while KategoriaL moves from reductions through the base rate
' to increases. On load, reports whose period starts in 2025 or later get relabelled age bands and
' surcharge captions.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Partial Public Class EditDmvVykazDetail
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Bands are inclusive: 0–36 gives 50%, 37–72 gives 40%, 73–108 gives 30%, 109–144 gives 20%
    ''' and 145–156 gives 10%. Anything else, including negative counts and counts over 156, gets
    ''' the base rate. A jednaDva of 1 targets slot 1, and every other value targets slot 2. For
    ''' example, pocetMes 40 with jednaDva 2 sets PercentoPreKategoriu2 to M_N_zníženie40, ticks
    ''' BCheckEditVoz2M40 and returns "Zníženie o 40%.".
    ''' </summary>
    Private Function KategoriaM(ByVal pocetMes As Integer, ByVal jednaDva As Integer)
        Dim rtn As String = ""
        If pocetMes >= 0 And pocetMes <= 36 Then
            rtn = "Zníženie o 50%."
            If jednaDva = 1 Then
                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50
                ' Only the matching box is set to True here. The other band boxes of the same
                ' vehicle are not cleared by this method.
                BCheckEditVoz1M50.Checked = True
            Else
                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50
                BCheckEditVoz2M50.Checked = True
            End If
        ElseIf pocetMes >= 37 And pocetMes <= 72 Then
            rtn = "Zníženie o 40%."
            If jednaDva = 1 Then
                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40
                BCheckEditVoz1M40.Checked = True
            Else
                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40
                BCheckEditVoz2M40.Checked = True
            End If
        ElseIf pocetMes >= 73 And pocetMes <= 108 Then
            rtn = "Zníženie o 30%."
            If jednaDva = 1 Then
                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30
                BCheckEditVoz1M30.Checked = True
            Else
                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30
                BCheckEditVoz2M30.Checked = True
            End If
        ElseIf pocetMes >= 109 And pocetMes <= 144 Then
            rtn = "Zníženie o 20%."
            If jednaDva = 1 Then
                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20
                BCheckEditVoz1M20.Checked = True
            Else
                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20
                BCheckEditVoz2M20.Checked = True
            End If
        ElseIf pocetMes >= 145 And pocetMes <= 156 Then
            rtn = "Zníženie o 10%."
            If jednaDva = 1 Then
                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10
                BCheckEditVoz1M10.Checked = True
            Else
                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10
                BCheckEditVoz2M10.Checked = True
            End If
        Else
            ' The base-rate branch updates the enum but ticks no check box.
            rtn = "Základná sadzba."
            If (jednaDva = 1) Then
                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.Zakladna_sadzba
            Else
                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.Zakladna_sadzba
            End If
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' Uses the same inclusive month boundaries as KategoriaM with a different scale: 0–36 gives
    ''' 25% off, 37–72 gives 20% off, 73–108 gives 15% off and 109–144 gives the base rate. Counts
    ''' of 145–156 give a 10% increase. Every other value, including negative counts, falls to the
    ''' final Else and gets a 20% increase. For example, pocetMes 150 with jednaDva 1 ticks
    ''' BCheckEditVoz1N10 and returns "Zvýšenie o 10%.".
    ''' </summary>
    Private Function KategoriaL(ByVal pocetMes As Integer, ByVal jednaDva As Integer)
        Dim rtn As String = ""
        If pocetMes >= 0 And pocetMes <= 36 Then
            rtn = "Zníženie o 25%."
            If jednaDva = 1 Then
                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25
                BCheckEditVoz1L25.Checked = True
            Else
                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25
                BCheckEditVoz2L25.Checked = True
            End If
        ElseIf pocetMes >= 37 And pocetMes <= 72 Then
            rtn = "Zníženie o 20%."
            If jednaDva = 1 Then
                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20
                BCheckEditVoz1L20.Checked = True
            Else
                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20
                BCheckEditVoz2L20.Checked = True
            End If
        ElseIf pocetMes >= 73 And pocetMes <= 108 Then
            rtn = "Zníženie o 15%."
            If jednaDva = 1 Then
                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15
                BCheckEditVoz1L15.Checked = True
            Else
                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15
                BCheckEditVoz2L15.Checked = True
            End If
        ElseIf pocetMes >= 109 And pocetMes <= 144 Then
            rtn = "Základná sadzba."
            If (jednaDva = 1) Then
                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.Zakladna_sadzba
            Else
                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.Zakladna_sadzba
            End If
        ElseIf pocetMes >= 145 And pocetMes <= 156 Then
            ' The increase tiers use the N-named check boxes rather than L-named ones.
            rtn = "Zvýšenie o 10%."
            If jednaDva = 1 Then
                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10
                BCheckEditVoz1N10.Checked = True
            Else
                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10
                BCheckEditVoz2N10.Checked = True
            End If
        Else
            rtn = "Zvýšenie o 20%."
            If jednaDva = 1 Then
                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20
                BCheckEditVoz1N20.Checked = True
            Else
                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20
                BCheckEditVoz2N20.Checked = True
            End If
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' Runs when the form loads, so EditDetail and its Vykaz must already be set, or reading
    ''' ObdobieOd fails. Labels are changed only for a period start year of 2025 or later. Earlier
    ''' reports keep the captions set elsewhere.
    ''' </summary>
    Private Sub EditDmvVykazDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.EditDetail.Vykaz.ObdobieOd.Year >= 2025 Then
            lblVekText1.Text = "Do 36"
            lblVekText2.Text = "37 - 72"
            lblVekText3.Text = "73 - 108"
            lblVekText4.Text = "109 - 144"
            ' The last two age captions cover 145–180 and 181 and up.
            lblVekText5.Text = "145 - 180"
            lblVekText6.Text = "181 a viac"

            ' A single group, all except O, now carries six surcharge steps, from the base rate up
            ' to +50%, one per age caption.
            lblSkupina1.Text = "Všetky okrem O"
            lblVekSkupina11.Text = "Zákl.sadzba"
            lblVekSkupina12.Text = "+10%"
            lblVekSkupina13.Text = "+20%"
            lblVekSkupina14.Text = "+30%"
            lblVekSkupina15.Text = "+40%"
            lblVekSkupina16.Text = "+50%"

            ' The second group's captions are set to a single space rather than hidden.
            lblSkupina2.Text = " "
            lblVekSkupina21.Text = " "
            lblVekSkupina22.Text = " "
            lblVekSkupina23.Text = " "
            lblVekSkupina24.Text = " "
            lblVekSkupina25.Text = " "
            lblVekSkupina26.Text = " "
        End If

    End Sub

End Class
End Namespace
