' Builds the printouts and file exports for one report group and picks the action from the
' selected tree node's ParentIndex. Tlac first checks the date range, then runs the base print
' step, then fills MainCollection and the node's popis through PripravMainKolekciu. Nodes 281 to
' 283 open a report, and 284 and 285 write a TXT or XML file. The exports query again through
' PripravMainBRILETOR with the same editors: the two date fields, three checked combo boxes and
' one check box. ChcemPridatVlastne maps the same three report nodes to report names for
' user-defined layouts.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun
Imports ObneDor.EcoSun.Data
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakBRILETOR
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Application data taken from the shared oAplikaciaWin object. It supplies the registry key
    ''' for the export folder and, cast to AplikaciaDataEcosun, the data source for the exporter.
    ''' </summary>
    Private AplikaciaData As ObneDor.Fw.Data.AplikaciaData = DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData


    ''' <summary>
    ''' Designer constructor: it only builds the controls and does not create Uow.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Tento hovor je vyžadován dizajnérom.

        Me.InitializeComponent()

        ' Pridajte akúkoľvek inicializáciu po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Runtime constructor: the base class receives the parameters and tree item first, then the
    ''' controls are built, then a unit of work is opened on the same application data the field
    ''' uses.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        Me.InitializeComponent()

        Uow = New UnitOfWorkEcoSun(DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData)


    End Sub

    ''' <summary>
    ''' Returns True on every path, so callers cannot tell a failed export or a date error from
    ''' success. Nothing is printed when the base Tlac returns False.
    ''' </summary>
    Public Overrides Function Tlac(TypTlace As eGroupNastavenieTlace, TypDokumentuTlace As eTypTlace) As Boolean

        ' Called before the base print step with the raw editor values. Nothing means no rule is
        ' broken; any other text is the message shown in the "CHYBA DÁTUMU!" branch.
        Dim lcasove_rozpatie_pravidla As String = DajZoznamPorusenychPravidiel(CDate(BDatePocDatum.EditValue), CDate(BDateKonDatum.EditValue))
        Dim lcaption As String = "Voľba rozpracovaná ... koniec"

        If MyBase.Tlac(TypTlace, TypDokumentuTlace) Then

            If lcasove_rozpatie_pravidla Is Nothing Then

                ' This runs for every node, including the two exports. It fills MainCollection and
                ' sets popis before any branch uses them. The exports then query again through
                ' PripravMainBRILETOR.
                If PripravMainKolekciu(CType(TypTlace, Integer)) Then

                    ' Report captions join the node name, ". " and popis, which
                    ' PripravMainKolekciu has just set to "start-end." in short date format. A
                    ' ParentIndex outside 281 to 285 does nothing.
                    Select Case oTlacakTree.ParentIndex
                        Case 281
                            PripravReport("RPT_FENREVEL_SBLdoklady", oTlacakTree.NodeNazov & ". " & oTlacakTree.popis)
                        Case 282
                            PripravReport("RPT_FENREVEL_BRILETOREany", oTlacakTree.NodeNazov & ". " & oTlacakTree.popis)
                        Case 283
                            PripravReport("RPT_FENREVEL_SBLorganizacie", oTlacakTree.NodeNazov & ". " & oTlacakTree.popis)
                        Case 284
                            Dim lSaveFileDialog1 As New SaveFileDialog
                            ' The suggested name is "BRILETOR_", the start and end dates as yyyyMMdd,
                            ' and ".txt". For example: BRILETOR_ plus two 8-digit dates joined by "_".
                            lSaveFileDialog1.FileName = "BRILETOR_" + (CDate(BDatePocDatum.EditValue).ToString("yyyyMMdd") & "_" & CDate(BDateKonDatum.EditValue).ToString("yyyyMMdd") & ".txt")

                            lSaveFileDialog1.Filter = "Súbory TXT|*.txt|Všetky súbory (*.*)|*.*"
                            lSaveFileDialog1.RestoreDirectory = True
                            ' Reads the DirVeCsv value under the application's registry key, with
                            ' "" as the default when the value is missing. CStr keeps Nothing if
                            ' the key itself does not exist, and IsNullOrEmpty covers both cases.
                            Dim lReadValue As String = CStr(Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(AplikaciaData), "DirVeCsv", ""))
                            If String.IsNullOrEmpty(lReadValue) Then

                            End If

                            Dim lDialog As New FolderBrowserDialog
                            lDialog.SelectedPath = lReadValue

                            ' If the user cancels the save dialog, no query runs and no file is
                            ' written.
                            If lSaveFileDialog1.ShowDialog() = DialogResult.OK Then
                                ' The exporter receives the chosen path and both dates cut to
                                ' midnight. Its item list comes from a fresh PripravMainBRILETOR
                                ' query, not from MainCollection.
                                Dim i As New ExportToXmlBRILETOR(DirectCast(AplikaciaData, AplikaciaDataEcosun), lSaveFileDialog1.FileName, CDate(BDateKonDatum.EditValue).Date, CDate(BDatePocDatum.EditValue).Date)

                                ' SpustitTXT returning False gives a "not generated" warning. True
                                ' gives a "saved" message, and both name the full chosen path.
                                If Not i.SpustitTXT(PripravMainBRILETOR(CType(TypTlace, Integer))) Then
                                    Info.Vystraha(String.Format("Súbor {0} nebol vygenerovaný!", lSaveFileDialog1.FileName))
                                Else
                                    Info.Vystraha(String.Format("Súbor {0} je uložený.", lSaveFileDialog1.FileName))                        'info a podivej sa do suboru
                                End If
                            End If
                        ' Same flow as node 284, but it uses an .xml name and filter and writes
                        ' through Spustit instead of SpustitTXT.
                        Case 285
                            Dim lSaveFileDialog1 As New SaveFileDialog
                            lSaveFileDialog1.FileName = "BRILETOR_" + (CDate(BDatePocDatum.EditValue).ToString("yyyyMMdd") & "_" & CDate(BDateKonDatum.EditValue).ToString("yyyyMMdd") & ".xml")

                            lSaveFileDialog1.Filter = "Súbory XML|*.xml|Všetky súbory (*.*)|*.*"
                            lSaveFileDialog1.RestoreDirectory = True
                            Dim lReadValue As String = CStr(Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(AplikaciaData), "DirVeCsv", ""))
                            If String.IsNullOrEmpty(lReadValue) Then

                            End If

                            Dim lDialog As New FolderBrowserDialog
                            lDialog.SelectedPath = lReadValue

                            If lSaveFileDialog1.ShowDialog() = DialogResult.OK Then
                                Dim i As New ExportToXmlBRILETOR(DirectCast(AplikaciaData, AplikaciaDataEcosun), lSaveFileDialog1.FileName, CDate(BDateKonDatum.EditValue).Date, CDate(BDatePocDatum.EditValue).Date)


                                If Not i.Spustit(PripravMainBRILETOR(CType(TypTlace, Integer))) Then
                                    Info.Vystraha(String.Format("Súbor {0} nebol vygenerovaný!", lSaveFileDialog1.FileName))
                                Else
                                    Info.Vystraha(String.Format("Súbor {0} je uložený.", lSaveFileDialog1.FileName))                        'info a podivej sa do suboru
                                End If
                            End If

                    End Select
                Else
                    lcaption = "Chyba kolekcie"
                    MessageBox.Show(lcasove_rozpatie_pravidla, lcaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                lcaption = "CHYBA DÁTUMU!"
                ' Shows the text returned by DajZoznamPorusenychPravidiel as a warning titled with
                ' the date-error caption.
                MessageBox.Show(lcasove_rozpatie_pravidla, lcaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Only nodes in the Active state can get a user-defined report. The export nodes 284 and
        ' 285 have no report name here.
        If oTlacakTree.TypStav = eTypStav.Active Then
            Select Case oTlacakTree.ParentIndex
                Case 281
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_SBLdoklady")
                Case 282
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_BRILETOREany")
                Case 283
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_SBLorganizacie")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Fills MainCollection for the report nodes and returns True on every path. The three lists
    ''' hold the entries checked in the warehouse, card group and supplier combo boxes. ajvi comes
    ''' from the BCheckZahrnutAjVI check box.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(TypTlace As Integer) As Boolean
        ' Both dates are cut to midnight, so a range from one day to the same day still covers
        ' that whole day in the query.
        Dim lDateFrom As Date = CDate(BDatePocDatum.EditValue).Date
        Dim lDateTo As Date = CDate(BDateKonDatum.EditValue).Date

        Dim sklady As List(Of String) = DajVybranePrvkyCheckedBoxu(BCheckedComboBoxVyberSkladov)
        Dim skupiny As List(Of String) = DajVybranePrvkyCheckedBoxu(BCheckedComboBoxVyberSkupKariet)

        Dim dodavatelia As List(Of String) = DajVybranePrvkyCheckedBoxu(BCheckedComboBoxVyberDodavatela)
        Dim ajvi As Boolean = CBool(BCheckZahrnutAjVI.EditValue)

        ' TypCollection must describe the element type that DajPolozkyBRILETOR returns into
        ' MainCollection.
        TypCollection = GetType(tPolFS) 'Typ inicializacneho zoznamu vytvorime z typu inicializaciu položiek zoznamu
        MainCollection = DajPolozkyBRILETOR(lDateFrom, lDateTo, sklady, skupiny, dodavatelia, ajvi) 'daj kolekciu structur
        'poznamka 
        oTlacakTree.popis = lDateFrom.ToShortDateString + "-" + lDateTo.ToShortDateString + "."
        Return True

    End Function

    ''' <summary>
    ''' This uses the same filters as PripravMainKolekciu but returns KartaBRILETOR items for the export
    ''' writers. Keep the two filter sets in step.
    ''' </summary>
    Private Function PripravMainBRILETOR(TypTlace As Integer) As List(Of KartaBRILETOR)
        Dim lDateFrom As Date = CDate(BDatePocDatum.EditValue).Date
        Dim lDateTo As Date = CDate(BDateKonDatum.EditValue).Date

        Dim sklady As List(Of String) = DajVybranePrvkyCheckedBoxu(BCheckedComboBoxVyberSkladov)
        Dim skupiny As List(Of String) = DajVybranePrvkyCheckedBoxu(BCheckedComboBoxVyberSkupKariet)
        Dim dodavatelia As List(Of String) = DajVybranePrvkyCheckedBoxu(BCheckedComboBoxVyberDodavatela)
        Dim ajvi As Boolean = CBool(BCheckZahrnutAjVI.EditValue)

        Dim main As List(Of KartaBRILETOR) = Nothing

        ' The export query gets the same six filter values as DajPolozkyBRILETOR but returns
        ' KartaBRILETOR items.
        main = DajPolozkySBLXML(lDateFrom, lDateTo, sklady, skupiny, dodavatelia, ajvi)

        ' Rewrites popis with the same "start-end." text, so the node caption does not change
        ' between the report step and the export step.
        oTlacakTree.popis = lDateFrom.ToShortDateString + "-" + lDateTo.ToShortDateString + "."                                             'poznamka 
        Return main

    End Function

End Class
End Namespace
