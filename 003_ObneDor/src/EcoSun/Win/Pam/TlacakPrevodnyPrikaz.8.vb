' Builds payment-order lines for trade-union dues and the social fund for the month and year held
' in lMesiac and lRok, and handles the button that runs the payroll transfer. Each filler method
' queries its source through Uow into PomPrevodPrikaz rows. It skips zero amounts and reports
' fully paid ones to lInfoList. It passes the unpaid remainder to PridajRiadokDoPrikazu with the
' caller's header and item objects and the shared counter lPocitadlo. Both fillers advance that
' one counter, so lines from successive calls keep counting on from each other.
#Region "Imports"
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
#End Region

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrevodnyPrikaz
    Inherits TlacakEcoSun

#Region "Deklaracie"

#End Region

#Region "Metody"

    ''' <summary>
    ''' Adds one line per trade union that still owes money for lMesiac/lRok. The header and item
    ''' arguments are passed straight through to PridajRiadokDoPrikazu.
    ''' </summary>
    Private Sub NaplnTabulkuPrikazuNaUhraduOdbory(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka)
        ' Every trade union is read with no filter. The amount due and the amount already paid are
        ' both computed per union Oid for the current month and year.
        Dim lQuery = (From c As tOdborovyZvaz In New XPQuery(Of tOdborovyZvaz)(Uow) _
                                 Select New PomPrevodPrikaz With {.Nazov = c.Nazov,
                                                               .VariabilnyHodnota = c.VariabilnySymbol,
                                                               .Konstantny = c.KonstantnySymbol,
                                                               .SpecifickyHodnota = c.SpecifickySymbol,
                                                               .PoznamkaHodnota = String.Format("Odborový zväz - {0}", c.Nazov),
                                                               .Ucel = String.Format("Odborový zväz - {0}/{1}", lMesiac, lRok),
                                                               .Ciastka = CDec(VratCiastkuOdbory(c.Oid, lMesiac, lRok, False)),
                                                               .Uhradene = CDec(GetUhradene(c.Oid, lMesiac, lRok, enumDruhPamUhrady.Odbory)),
                                                               .HlUcet = c.HlavnyUcet,
                                                               .Mesiac = lMesiac,
                                                               .Rok = lRok,
                                                               .Zamestnanec = String.Empty,
                                                               .Oid = c.Oid
        }).ToList

        Dim lPocitadloVnutorne As Integer = 0

        If lQuery IsNot Nothing Then
            For Each lItem In lQuery
                ' ToList never returns Nothing, so an empty query simply skips the loop. A zero
                ' amount produces neither a line nor a message.
                If lItem.Ciastka = 0 Then
                    Continue For
                End If

                ' The already-paid check runs only for positive amounts. For example, Ciastka 100
                ' and Uhradene 100 leave 0, which raises the yellow warning and skips the union.
                ' Ciastka 120 and Uhradene 80 go on as a line of 40. A negative Ciastka bypasses
                ' the check and passes Ciastka minus Uhradene unchanged.
                If lItem.Ciastka > 0 Then
                    If (lItem.Ciastka - lItem.Uhradene) <= 0 Then
                        lInfoList.PridajRiadok(String.Format("Odborový zväz: {0}", lItem.Nazov), " už má vygenerovaný prevodný príkaz!", EnumObrazok.Zlte)
                        Continue For
                    End If
                End If
                ' Only the outstanding difference is ordered, never the full amount, so rerunning
                ' the generation after a partial payment adds just the rest.
                PridajRiadokDoPrikazu(lPolozkyPrikazu,
                                      lHlavickaPrikazu,
                                      lPocitadlo,
                                      enumDruhPamUhrady.Odbory,
                                      lItem.Ciastka - lItem.Uhradene,
                                      lItem.HlUcet,
                                      lItem.Konstantny,
                                      lItem.VariabilnyHodnota,
                                      lItem.SpecifickyHodnota,
                                      lItem.Mesiac,
                                      lItem.Rok,
                                      lItem.Oid,
                                      lGenerovaneHS,
                                      lItem.PoznamkaHodnota,
                                      lItem.Ucel,
                                      lItem.Nazov)
                ' The shared counter moves on only when a line was actually added, so skipped
                ' items leave no gap.
                lPocitadlo += 1

            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds the social-fund line for lMesiac/lRok from the global payroll settings stored for that
    ''' exact month and year. If no settings exist for the period, nothing is added.
    ''' </summary>
    Private Sub NaplnTabulkuPrikazuNaUhraduSocialnyFond(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka)

        Dim lQuery = (From c As tNastaveniaPamGlobal In New XPQuery(Of tNastaveniaPamGlobal)(Uow) Where c.Mesiac = lMesiac AndAlso c.Rok = lRok
                                Select New PomPrevodPrikaz With {.Nazov = "Sociálny fond",
                                                                  .VariabilnyHodnota = c.VariabilnySymbolSF,
                                                                  .Konstantny = IIf(String.IsNullOrEmpty(c.KonstantnySymbolSF), "0968", c.KonstantnySymbolSF).ToString,
                                                                  .SpecifickyHodnota = c.SpecifickySymbolSF,
                                                                  .PoznamkaSF = c.PoznamkaPrikazuSF,
                                                                  .Ucel = String.Format("Sociálny fond {0}/{1}", lMesiac, lRok),
                                                                  .Ciastka = CDec(VratCiastkuSocialnyFond(lMesiac, lRok, False)),
                                                                  .Uhradene = CDec(GetUhradene(c.Oid, lMesiac, lRok, enumDruhPamUhrady.Sociálny_fond)),
                                                                  .HlUcet = c.UcetSocFondu,
                                                                  .Mesiac = lMesiac,
                                                                  .Rok = lRok,
                                                                  .Oid = c.Oid}).ToList

        Dim lPocitadloVnutorne As Integer = 0
        Dim lMiestoZrazkyNazov As String = String.Empty
        Dim lPouzivatelskaOrganizaciaNazov As String = String.Empty
        Dim lPoznamka As String = String.Empty
        If lQuery IsNot Nothing Then
            For Each lItem In lQuery
                If lItem.Ciastka = 0 Then
                    Continue For
                End If

                ' Uses the same zero, fully-paid and negative handling as the trade-union filler.
                If lItem.Ciastka > 0 Then
                    If (lItem.Ciastka - lItem.Uhradene) <= 0 Then
                        lInfoList.PridajRiadok(String.Format("Sociálny fond: {0}", lItem.Nazov), " už má vygenerovaný prevodný príkaz!", EnumObrazok.Zlte)
                        Continue For
                    End If
                End If

                ' Chooses the note text. The VlastnaOrganizacia option puts the own organization's
                ' name on the order, and every other value uses the fixed text "Sociálny fond".
                Select Case lItem.Poznamka
                    Case enumPoznamkaPrikazuSF.VlastnaOrganizacia
                        ' Uow is cast to UnitOfWorkSun twice: once to reach the application
                        ' settings, and again as the argument that resolves the organization. A
                        ' Uow of any other type would throw here.
                        lPoznamka = (CType(CType(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(CType(Uow, UnitOfWorkSun))).Nazov

                    Case Else
                        lPoznamka = "Sociálny fond"
                End Select


                ' The computed lPoznamka replaces the item's own note field and is passed on as
                ' the line's note.
                PridajRiadokDoPrikazu(lPolozkyPrikazu,
                                      lHlavickaPrikazu,
                                      lPocitadlo,
                                      enumDruhPamUhrady.Sociálny_fond,
                                      lItem.Ciastka - lItem.Uhradene,
                                      lItem.HlUcet,
                                      lItem.Konstantny,
                                      lItem.VariabilnyHodnota,
                                      lItem.SpecifickyHodnota,
                                      lItem.Mesiac,
                                      lItem.Rok,
                                      lItem.Oid,
                                      lGenerovaneHS,
                                      lPoznamka,
                                      lItem.Ucel,
                                      lItem.Nazov)
                lPocitadlo += 1

            Next
        End If

    End Sub

#End Region

#Region "Handles"

    ''' <summary>
    ''' Runs the transfer with argument 0. Then it reloads the order values and redraws the form, so
    ''' the display shows the state after the transfer.
    ''' </summary>
    Private Sub BSimpleButtonPrikaz_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrikaz.Click
        PrevedMzdyDoPrikazuNaUhradu(0)
        Me.NacitajHodnotyNaPrikaz()
        Me.Refresh()
    End Sub

#End Region

End Class
End Namespace
