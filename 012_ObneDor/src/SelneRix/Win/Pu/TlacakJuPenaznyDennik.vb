' Supports a cash-journal print form built on TlacakSelneRix and shares one unit of work between
' its two routines. PohybClenenieRozdelenie walks each item of a journal document and adds
' allocation lines for the deducted base, deducted VAT and any reductions, using movement rows
' from the yearly global settings. DajZoznamPokladni picks the agenda list from the parent index
' of the report tree and sets the caption and visibility of the agenda selector as a side effect.
' The unit-of-work field must be assigned before either routine runs.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win.Pu.Report
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class TlacakJuPenaznyDennik
    Inherits TlacakSelneRix
    ''' <summary>
    ''' Every lookup, allocation and view in this class goes through this unit of work, so objects
    ''' created here belong to it.
    ''' </summary>
    Private UnitOfWorkSelneRix As UnitOfWorkSelneRix



    Private Sub PohybClenenieRozdelenie(ByVal dok As tPenaznyDennikDoklad)
        Dim PohybClenenieDph As tPohybCleneniePenaznyDennik = Nothing
        Dim PomerPoKrateni As Decimal = 0
        Dim Roz As tPenaznyDennikRozuctovanie = Nothing
        Dim PohybClenenie As tPohybCleneniePenaznyDennik = Nothing

        ' The movement row whose StlpecPohybu equals DPH_25 becomes the target of the deducted-VAT
        ' line below. XPO FindObject returns Nothing when no row matches.
        If dok.Prijem = 0 Then
            PohybClenenie = UnitOfWorkSelneRix.FindObject(Of ObneDor.EcoSun.Data.tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse("StlpecPohybu = ?", eJUpohyb.DPH_25))
        Else
            PohybClenenie = UnitOfWorkSelneRix.FindObject(Of ObneDor.EcoSun.Data.tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse("StlpecPohybu = ?", eJUpohyb.DPH_25))
        End If
        For Each pd As tPenaznyDennik In dok.Polozky
            ' Items that already have allocation lines are skipped, so running this again on the
            ' same document does not add duplicates.
            If pd.Rozuctovanie.Count > 0 Then Continue For
            ' A missing movement stops the whole document at this item. Lines already added to
            ' earlier items stay in the unit of work. The GlobalDataError prefix is put in front
            ' of the message text.
            If pd.PohybClenenie Is Nothing Then
                Dim ChybovaHl As String = String.Format("Nie je možné pokračovať - položka s poradovým číslom {0} na doklade peňažného denníku {1} nemá vyplnený  údaj " & Chr(34) & "Pohyb PD" & Chr(34) & " - tento údaj je povinný.", pd.PC, pd.CisloDokladu)
                Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & ChybovaHl)
            End If
            ' Items whose movement kind is ROZ or PRB get no automatic allocation.
            If pd.PohybClenenie.DruhPohybu = "ROZ" Or pd.PohybClenenie.DruhPohybu = "PRB" Then Continue For
            ' The base after reduction is booked to the item's own movement. PohybClenenieRoz may
            ' return Nothing, and only non-Nothing results are added.
            Roz = PohybClenenieRoz(UnitOfWorkSelneRix, pd.PohybClenenie, pd, pd.ZakladPoKrateni)
            If Not Roz Is Nothing Then
                Roz.Poznamka = "Odpočítaný základ."
                pd.Rozuctovanie.Add(Roz)
            End If
            ' Deducted VAT is the VAT minus both unclaimed parts. For example, Dph 20,
            ' NeuplatnenaDphKratenie 3 and NeuplatnenaDphKoeficient 1 give 16.
            Roz = PohybClenenieRoz(UnitOfWorkSelneRix, PohybClenenie, pd, pd.Dph - pd.NeuplatnenaDphKratenie - pd.NeuplatnenaDphKoeficient)
            If Not Roz Is Nothing Then
                Roz.Poznamka = "Odpočítaná DPH."
                pd.Rozuctovanie.Add(Roz)
            End If
            ' The no-base reduction and the proportional deduction below are exclusive. When any
            ' of these four flags is set, only the unclaimed reduction VAT is booked.
            If pd.BezKrateniaZakladuZakladna Or pd.BezKrateniaZakladuZnizena Or pd.BezKrateniaZakladuZnizena2 Or pd.BezKrateniaZakladuNulova Then
                'bezKratenia
                If Not UnitOfWorkSelneRix.AplikaciaDataSelneRix.Nastavenia.GlobalRocna(UnitOfWorkSelneRix.AplikaciaDataSelneRix).KratenieBezZakladuPohyb Is Nothing Then
                    ' This line is written only when the yearly settings name a movement for
                    ' reduction without base. Otherwise the amount gets no line.
                    Roz = PohybClenenieRoz(UnitOfWorkSelneRix, UnitOfWorkSelneRix.AplikaciaDataSelneRix.Nastavenia.GlobalRocna(UnitOfWorkSelneRix.AplikaciaDataSelneRix).KratenieBezZakladuPohyb, pd, pd.NeuplatnenaDphKratenie)
                    If Not Roz Is Nothing Then
                        Roz.Poznamka = "Krátenie dph bez základu."
                        pd.Rozuctovanie.Add(Roz)
                    End If
                End If
            Else
                ' A reduction VAT line is added only when at least one proportional deduction rate
                ' is positive.
                If pd.PomernyOdpocetNulova > 0 Or pd.PomernyOdpocetZakladna > 0 Or pd.PomernyOdpocetZnizena > 0 Or pd.PomernyOdpocetZnizena2 > 0 Then
                    If Not UnitOfWorkSelneRix.AplikaciaDataSelneRix.Nastavenia.GlobalRocna(UnitOfWorkSelneRix.AplikaciaDataSelneRix).KrateniePohybDPH Is Nothing Then
                        Roz = PohybClenenieRoz(UnitOfWorkSelneRix, UnitOfWorkSelneRix.AplikaciaDataSelneRix.Nastavenia.GlobalRocna(UnitOfWorkSelneRix.AplikaciaDataSelneRix).KrateniePohybDPH, pd, pd.NeuplatnenaDphKratenie)
                        If Not Roz Is Nothing Then
                            Roz.Poznamka = "Krátenie dph."
                            pd.Rozuctovanie.Add(Roz)
                        End If
                    End If
                End If
                If pd.PomernyOdpocetZakladZakladna > 0 Or pd.PomernyOdpocetZakladZnizena > 0 Or pd.PomernyOdpocetZakladZnizena2 > 0 Then
                    If Not UnitOfWorkSelneRix.AplikaciaDataSelneRix.Nastavenia.GlobalRocna(UnitOfWorkSelneRix.AplikaciaDataSelneRix).KrateniePohybZaklad Is Nothing Then
                        ' The reduced part of the base is the difference. For example, Zaklad 100
                        ' with ZakladPoKrateni 80 books 20.
                        Roz = PohybClenenieRoz(UnitOfWorkSelneRix, UnitOfWorkSelneRix.AplikaciaDataSelneRix.Nastavenia.GlobalRocna(UnitOfWorkSelneRix.AplikaciaDataSelneRix).KrateniePohybZaklad, pd, pd.Zaklad - pd.ZakladPoKrateni)
                        If Not Roz Is Nothing Then
                            Roz.Poznamka = "Krátenie základu."
                            pd.Rozuctovanie.Add(Roz)
                        End If
                    End If
                End If
            End If
            ' The coefficient check runs apart from the branches above, so an item can get both a
            ' reduction line and a coefficient line.
            If pd.KoeficientZakladna Or pd.KoeficientZnizena Or pd.KoeficientZnizena2 Then
                If Not UnitOfWorkSelneRix.AplikaciaDataSelneRix.Nastavenia.GlobalRocna(UnitOfWorkSelneRix.AplikaciaDataSelneRix).KoeficientPohybDPH Is Nothing Then
                    Roz = PohybClenenieRoz(UnitOfWorkSelneRix, UnitOfWorkSelneRix.AplikaciaDataSelneRix.Nastavenia.GlobalRocna(UnitOfWorkSelneRix.AplikaciaDataSelneRix).KoeficientPohybDPH, pd, pd.NeuplatnenaDphKoeficient)
                    If Not Roz Is Nothing Then
                        Roz.Poznamka = "Krátenie dph koeficientom."
                        pd.Rozuctovanie.Add(Roz)
                    End If
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Returns the agendas for the current tree node and sets BLayoutControlPokladna to match.
    ''' Cases 5501 and 5502 and the fallback hide the selector. Each listed cash, bank, other and
    ''' social-fund case shows it.
    ''' </summary>
    Private Function DajZoznamPokladni() As XPView

        Select Case Me.oTlacakTree.ParentIndex
            Case 5501, 5502
                BLayoutControlPokladna.Text = "Peňažný denník"
                '5<- Peňažný denník
                '6<- Pokladňa
                '7<- Banka
                BLayoutControlPokladna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                ' Two conditions, one for each Devizova value, take the place of a filter on Kod.
                Return DataSpolFun.GetView(Of ObneDor.EcoSun.Data.tAgendaPenaznyDennik)(UnitOfWorkSelneRix, CriteriaOperator.Parse("Devizova = ? or Devizova = ?", False, True), Nothing)

            Case 5601, 5603, 5604, 5605, 5606, 5608, 56011
                BLayoutControlPokladna.Text = "Pokladňa"
                BLayoutControlPokladna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' Here only non-foreign-currency cash agendas are listed. Cases 5602 and 5607
                ' below list the foreign-currency ones.
                Return DataSpolFun.GetView(Of ObneDor.EcoSun.Data.tAgendaPenaznyDennik)(UnitOfWorkSelneRix, CriteriaOperator.Parse("Devizova = ? and Kod = ?", False, eJUagenda.Pokladna), Nothing)

            Case 5602, 5607
                BLayoutControlPokladna.Text = "Pokladňa"
                BLayoutControlPokladna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Return DataSpolFun.GetView(Of ObneDor.EcoSun.Data.tAgendaPenaznyDennik)(UnitOfWorkSelneRix, CriteriaOperator.Parse("Devizova = ? and Kod = ?", True, eJUagenda.Pokladna), Nothing)

            Case 5701, 5702
                BLayoutControlPokladna.Text = "Banka"
                BLayoutControlPokladna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' Bank agendas are filtered by Kod alone, so both currency kinds appear.
                Return DataSpolFun.GetView(Of ObneDor.EcoSun.Data.tAgendaPenaznyDennik)(UnitOfWorkSelneRix, CriteriaOperator.Parse(" Kod = ?", eJUagenda.Banka), Nothing)

            Case 5801, 5802
                BLayoutControlPokladna.Text = "Iný príjem/výdaj"
                BLayoutControlPokladna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                Return DataSpolFun.GetView(Of ObneDor.EcoSun.Data.tAgendaPenaznyDennik)(UnitOfWorkSelneRix, CriteriaOperator.Parse(" Kod = ?", eJUagenda.InyPrijem_InyVydaj), Nothing)

            Case 5992
                BLayoutControlPokladna.Text = "Sociálny fond"
                BLayoutControlPokladna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                Return DataSpolFun.GetView(Of ObneDor.EcoSun.Data.tAgendaPenaznyDennik)(UnitOfWorkSelneRix, CriteriaOperator.Parse(" Kod = ?", eJUagenda.SocialnyFond), Nothing)

            ' Any parent index not listed above falls back to all non-foreign-currency agendas
            ' with the selector hidden.
            Case Else
                BLayoutControlPokladna.Text = "Základ dane"
                BLayoutControlPokladna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                Return DataSpolFun.GetView(Of ObneDor.EcoSun.Data.tAgendaPenaznyDennik)(UnitOfWorkSelneRix, CriteriaOperator.Parse("Devizova = ?", False), Nothing)
        End Select

    End Function


End Class
End Namespace
