' Works out a vehicle's rate adjustment from its age in months and shows the 2025 rate scheme on
' the form. KategoriaL sorts a month count into one of six bands. It stores the matching enum
' value in slot 1 or slot 2 of EditDetail, ticks the matching checkbox and returns a caption for
' the band. The Load handler relabels the age and rate grid only when the statement period starts
' in 2025 or later.
Namespace EcoSun.Win.Pu
Partial Public Class EditDmvVykazDetail_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' jednaDva picks the slot: 1 writes PercentoPreKategoriu1 and the Voz1 checkboxes, and any
    ''' other value writes slot 2. For example, 50 months with jednaDva = 1 falls in the 37–72 band,
    ''' sets L_M_zníženie20, ticks BCheckEditVoz1L20 and returns "Zníženie o 20%.". There is no
    ''' declared return type, but the value returned is always the caption string.
    ''' </summary>
    Private Function KategoriaL(pocetMes As Integer, jednaDva As Integer)
        Dim KategoriaVek As String = ""
        If pocetMes >= 0 And pocetMes <= 36 Then
            KategoriaVek = "Zníženie o 25%."
            ' Checkboxes are only ever set to True here and never cleared, so a box ticked on an
            ' earlier call stays ticked.
            If jednaDva = 1 Then
                Me.EditDetail.PercentoPreKategoriu1 = EcoSun.Data.eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25
                Me.BCheckEditVoz1L25.Checked = True
            Else
                Me.EditDetail.PercentoPreKategoriu2 = EcoSun.Data.eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25
                Me.BCheckEditVoz2L25.Checked = True
            End If

        ElseIf pocetMes >= 37 And pocetMes <= 72 Then
            KategoriaVek = "Zníženie o 20%."
            If jednaDva = 1 Then
                Me.EditDetail.PercentoPreKategoriu1 = EcoSun.Data.eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20
                Me.BCheckEditVoz1L20.Checked = True
            Else
                Me.EditDetail.PercentoPreKategoriu2 = EcoSun.Data.eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20
                Me.BCheckEditVoz2L20.Checked = True
            End If

        ElseIf pocetMes >= 73 And pocetMes <= 108 Then
            KategoriaVek = "Zníženie o 15%."
            If jednaDva = 1 Then
                Me.EditDetail.PercentoPreKategoriu1 = EcoSun.Data.eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15
                Me.BCheckEditVoz1L15.Checked = True
            Else
                Me.EditDetail.PercentoPreKategoriu2 = EcoSun.Data.eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15
                Me.BCheckEditVoz2L15.Checked = True
            End If

        ElseIf pocetMes >= 109 And pocetMes <= 144 Then
            ' The base-rate band sets only the enum and ticks no checkbox.
            KategoriaVek = "Základná sadzba."
            If jednaDva = 1 Then
                Me.EditDetail.PercentoPreKategoriu1 = EcoSun.Data.eDmvZmenaSadzbyPreKategoriu.Zakladna_sadzba
            Else
                Me.EditDetail.PercentoPreKategoriu2 = EcoSun.Data.eDmvZmenaSadzbyPreKategoriu.Zakladna_sadzba
            End If

        ElseIf pocetMes >= 145 And pocetMes <= 156 Then
            KategoriaVek = "Zvýšenie o 10%."
            If jednaDva = 1 Then
                Me.EditDetail.PercentoPreKategoriu1 = EcoSun.Data.eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10
                Me.BCheckEditVoz1N10.Checked = True
            Else
                Me.EditDetail.PercentoPreKategoriu2 = EcoSun.Data.eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10
                Me.BCheckEditVoz2N10.Checked = True
            End If

        Else '157 mesiacov a viac, zvýšnie 20%
            KategoriaVek = "Zvýšenie o 20%."
            If jednaDva = 1 Then
                Me.EditDetail.PercentoPreKategoriu1 = EcoSun.Data.eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20
                Me.BCheckEditVoz1N20.Checked = True
            Else
                Me.EditDetail.PercentoPreKategoriu2 = EcoSun.Data.eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20
                Me.BCheckEditVoz2N20.Checked = True
            End If
        End If

        Return KategoriaVek
    End Function

    Private Sub EditDmvVykazDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sadzby od 1.1.2025
        If Me.EditDetail.Vykaz.ObdobieOd.Year >= 2025 Then
            Me.lblVekText1.Text = "Do 36"
            Me.lblVekText2.Text = "37 - 72"
            Me.lblVekText3.Text = "73 - 108"
            Me.lblVekText4.Text = "109 - 144"
            Me.lblVekText5.Text = "145 - 180"
            Me.lblVekText6.Text = "181 a viac"
            Me.lblSkupina1.Text = "Všetky okrem O"
            Me.lblVekSkupina11.Text = "Zákl.sadzba"
            Me.lblVekSkupina12.Text = "+10%"
            Me.lblVekSkupina13.Text = "+20%"
            Me.lblVekSkupina14.Text = "+30%"
            Me.lblVekSkupina15.Text = "+40%"
            Me.lblVekSkupina16.Text = "+50%"
            ' The second group's captions are set to a single space, so that group shows no text
            ' under the 2025 scheme.
            Me.lblSkupina2.Text = " "
            Me.lblVekSkupina21.Text = " "
            Me.lblVekSkupina22.Text = " "
            Me.lblVekSkupina23.Text = " "
            Me.lblVekSkupina24.Text = " "
            Me.lblVekSkupina25.Text = " "
            Me.lblVekSkupina26.Text = " "
        End If
    End Sub
End Class
End Namespace
