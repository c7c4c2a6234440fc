' Links the line items of collective invoices to the delivery notes they name, and starts several
' import kinds from form buttons. For each invoice document of the chosen agenda, items whose
' description carries a delivery-note marker and number are matched to a delivery-note document of
' the same agenda. Each matched item gets a reference and a dated note. Changes are committed one
' invoice at a time. A failed commit records the error in the shared import object, marks the
' import as interrupted and shows the error on the given button.
Option Strict Off
Option Explicit On

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.ImportVfp
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel

    Partial Public Class ImportWinOASIS
        Inherits ImportWinVfp

        ''' <summary>
        ''' Priradí položkám zberných faktúr pre predajne referencie na doklady vyrovnania
        ''' </summary>
        Public Sub PriradPolozkamZbernychFaOdkazNaDl(aplikaciaData As AplikaciaDataEcosun, lTpoh As eTpoh, btnImport As bButtonImport)

            ' All queries, edits and commits go through this one unit of work, which is disposed
            ' when the block ends, including on the early exit after a failed commit.
            Using UnitOfWork As New UnitOfWorkEcoSun(aplikaciaData)

                ' The error handler below writes to vfp, so it is created here when no earlier
                ' import has set it.
                If vfp Is Nothing Then
                    vfp = New ObneDor.EcoSun.Data.Fenrevel.ImportVfpFENREVEL(VybraneAplikaciaData, EditObject)
                End If

                ' Item descriptions must start with this marker, including its two leading spaces;
                ' the text after it is the delivery-note number.
                Dim textZacDL As String = "  ***DL "

                Dim doklady = From d In New XPQuery(Of tDokladVE)(UnitOfWork)
                              Where d.Tpoh = lTpoh AndAlso d.FA

                Dim poc As Integer = 0
                ' Count runs the query separately from the loop below and gives the progress
                ' total.
                If doklady IsNot Nothing Then poc = doklady.Count()

                Dim cg As Integer = 0

                AplikaciaWin.ProgressBarInit("Kontrola a doplnenie väzieb položkám zberných faktúr na DL", poc)

                For Each dok As tDokladVE In doklady

                    cg += 1
                    AplikaciaWin.ProgressBarUpdate(String.Format("{0}/{1}  FA: {2}", cg, poc, dok.CisloFa), cg)
                    ' Cancelling resets the shared flag so that the next run is not stopped at
                    ' once, then leaves the loop; the progress bar is still closed afterwards.
                    If PomocneFunkcie.ProgressCancelled Then
                        PomocneFunkcie.ProgressCancelled = False
                        Exit For
                    End If

                    Dim zapamDoklad As Boolean = False

                    For Each pol As tPolFS In
                        From p As tPolFS In dok.Polozky
                        Where Not p.Popis Is Nothing AndAlso p.Popis.StartsWith(textZacDL)

                        If pol.Popis.StartsWith(textZacDL) Then
                            Dim intCislo As Long
                            ' For example "  ***DL 123" becomes "123" and parses to 123; an item
                            ' whose remaining text is not numeric is left unchanged.
                            If Long.TryParse(pol.Popis.Replace(textZacDL, String.Empty), intCislo) Then
                                ' Only a delivery-note document of the same agenda with that
                                ' number qualifies; if several match, the first one returned is
                                ' used, and if none matches, the item stays unlinked.
                                Dim dlDoklad = (From d In New XPQuery(Of tDokladFS)(UnitOfWork)
                                                Where d.Tpoh = lTpoh AndAlso d.DL _
                                                    AndAlso d.Cislo = intCislo).FirstOrDefault()

                                If Not dlDoklad Is Nothing Then
                                    zapamDoklad = True

                                    ' Application logic is switched off on the note, the invoice
                                    ' and the item, so the assignments below are stored without
                                    ' it.
                                    dlDoklad.AplikacnaLogikaVypnuta = True
                                    dok.AplikacnaLogikaVypnuta = True
                                    pol.AplikacnaLogikaVypnuta = True

                                    ' The note text holds the delivery-note number followed by its
                                    ' date in day.month.year form, and is stored in RTF.
                                    Dim lTextFA As String = String.Format("DL: {0} z {1}", intCislo, dlDoklad.Datum.ToString("dd.MM.yyyy"))
                                    pol.Poznamka = GenerovanieZbernychFaktur.KonvertujStringNaRtfPoznamku(lTextFA)
                                    pol.ZbernyDL = dlDoklad
                                    pol.Nazov = String.Empty

                                    ' Only in the VE agenda is the note cast to tDokladVE, and it
                                    ' then also gets a back reference to the collective invoice.
                                    If dlDoklad.Tpoh = eTpoh.VE Then
                                        DirectCast(dlDoklad, tDokladVE).ZbernaFa = dok
                                    End If

                                End If
                            End If
                        End If
                    Next

                    ' Changes are saved once per invoice, and only when at least one of its items
                    ' was linked.
                    If zapamDoklad Then
                        Try
                            UnitOfWork.CommitChanges()
                        Catch ex As Exception
                            AplikaciaWin.ProgressBarClose()
                            vfp.BolaChybaNejaka += 1
                            vfp.PrerusenyImport = True
                            vfp.zapisLogovyRiadok(String.Format("&C Chyba pri priradení zberných DL k zbernej FA {0} - agenda {1}", dok.CisloFa, lTpoh))
                            vfp.zapisLogovyRiadok("&C" & ex.Message)
                            DisposeImportVfpEcosun(False)
                            btnImport.SetStatus(eImportVfpStav.Chyba, LogovySubor)
                            Exit Sub
                        End Try

                    End If


                Next

                AplikaciaWin.ProgressBarClose()
            End Using

        End Sub

        ''' <summary>
        ''' Na strane ObneDor je tovaromNaOdberZlavy na strane Shopu je to ako typ -> Tovaru na odber So zlavou
        ''' </summary>
        Private Sub BSimpleButtonTovOdberZlavy_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTovOdberZlavy.Click
            ' Each button starts one import kind through BImportuj with a new status button and
            ' Nothing as the third argument.
            BImportuj(New bButtonImport, ImportVfpFENREVEL.eVfpFenrevelImport.CisTZ, Nothing)
        End Sub

        Private Sub BSimpleButtonPSCBaz_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPSCBaz.Click
            BImportuj(New bButtonImport, ImportVfpFENREVEL.eVfpFenrevelImport.PSCBaz, Nothing)
        End Sub

        Private Sub BSimpleButtonImportSZ_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportSZ.Click
            BImportuj(New bButtonImport, ImportVfpFENREVEL.eVfpFenrevelImport.SZ, Nothing)
        End Sub

        Private Sub BSimpleButtonImportCisAut_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportCisAut.Click
            BImportuj(New bButtonImport, ImportVfpFENREVEL.eVfpFenrevelImport.CisAuto, Nothing)
        End Sub


    End Class

End Namespace
