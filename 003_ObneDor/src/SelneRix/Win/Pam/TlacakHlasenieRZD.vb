' Drives a print and export screen whose case 304 works with yearly tPamRocneZD records.
' PoShowGroup sets up the layout and year list once, then on every showing reloads the decimal
' table taken from the monthly reports into the editors. PripravMainKolekciu builds MainCollection
' filtered by the chosen year and fills DetiHlaseniaNaDu with the child lists for the attachments.
' The two XML methods choose a data source, resolve the output folder into the shared field
' tempUserDirectory, pick a free file name, write the file and remove empty namespace
' declarations. They can then open the file for review and finally build an attachment from it.
Option Explicit On

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakHlasenieRZD
    Inherits TlacakSelneRix



    ''' <summary>
    ''' Text variant: the exporter writes the XML directly, with no template. The file goes to the
    ''' tax office save folder when one is configured, otherwise to the current user's folder, and
    ''' is then handed to VytvorPrilohuZoSuboruXML.
    ''' </summary>
    Private Sub TlacPolozkuXMLText(ByVal lDirectoryName As String, ByVal lTargetXMLName As String, ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer)
        ' The grid panel is used as the source only when the parameter panel's runtime type is
        ' exactly the allowed grid panel type. In every other case, including a missing panel, the
        ' data is read through Uow.
        Dim lExport As New ExportToXMLPam(AplikaciaData)
        ' vetva pre data z gridu 
        If (Me.oTlacakParametreSelneRix IsNot Nothing) AndAlso (Me.oTlacakParametreSelneRix.Panel IsNot Nothing) AndAlso (Me.oTlacakTree.PovolenyGridPanel IsNot Nothing) AndAlso (Me.oTlacakParametreSelneRix.Panel IsNot Nothing) AndAlso (Me.oTlacakParametreSelneRix.Panel.GetType() Is Me.oTlacakTree.PovolenyGridPanel) Then
            lExport.SetSourceObject(Me.oTlacakParametreSelneRix.Panel, MyBase.MainCollection)
        Else
            lExport.SetSourceObject(Uow, MyBase.MainCollection)
        End If

        Dim lRodic As String
        Dim lTargetXMLName2 As String
        lRodic = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.TlacSablonyDir, EnumDefDir.prvky)

        ' The ?. operator yields Nothing when no tax office is set, so the IsNullOrEmpty test
        ' below falls back to the per-user directory under the login name. A configured path gets
        ' lDirectoryName appended as a subfolder.
        tempUserDirectory = CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.VlastnaOrganizacia.DanovyUrad?.CestaNaUlozenieMesPrehl

        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        Else
            tempUserDirectory = IO.Path.Combine(tempUserDirectory, lDirectoryName)
        End If

        ' The folder must exist before existing names are probed and the file is written.
        Subory.AdresarKontrolaVytvor(tempUserDirectory, True)

        Dim lc As Integer = 0
        lTargetXMLName2 = lTargetXMLName
        ' Clashing names get a "(n)" prefix, which keeps the extension intact. With "a.xml" and
        ' "(1)a.xml" both present, the loop ends with lc = 2 and the name "(2)a.xml".
        Do While My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lTargetXMLName2))
            lc += 1
            lTargetXMLName2 = String.Concat("(", CStr(lc), ")", lTargetXMLName)
        Loop

        If lc > 0 Then
            lTargetXMLName = lTargetXMLName2
        End If
        ' From here on lTargetXMLName holds the full path, while lTargetXMLName2 keeps the bare
        ' name for the attachment step. When tempUserDirectory is absolute, the later Path.Combine
        ' calls return this path unchanged, because a rooted second argument wins.
        lTargetXMLName = IO.Path.Combine(tempUserDirectory, lTargetXMLName2)

        lExport.InitializeFilesText(lTargetXMLName, System.Text.Encoding.UTF8, lAke, True)

        ' Case 304 rewrites the nodes after initialization. The second argument is 1 when the
        ' selected kind is eDruhHlasenia.hlasenie and 2 for any other value.
        If lAke = 304 Then
            lExport.ReplaceAllNodes(lAke, CInt(IIf(BEnumGridLookUpEditDruhVykazu.EditValue.Equals(eDruhHlasenia.hlasenie), 1, 2)), Nothing, Me)
        End If

        ' The written file is read back and every empty default namespace declaration xmlns="" is
        ' removed. The result is then saved without append, so it replaces the file.
        Dim currentFileXML As String = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(tempUserDirectory, lTargetXMLName))
        currentFileXML = currentFileXML.Replace("xmlns=""""", String.Empty)

        My.Computer.FileSystem.WriteAllText(IO.Path.Combine(tempUserDirectory, lTargetXMLName), currentFileXML, False)

        ' Optional review: after a notice, the dialog opens in the output folder with the new file
        ' preselected. The chosen file is opened in its associated program through shell execute,
        ' and the method waits for that process to exit before continuing.
        If lShowAfterCreate Then
            Info.Oznam("Bol vytvorený XML súbor '" & IO.Path.Combine(tempUserDirectory, lTargetXMLName) & "'")
            Dim opd As New OpenFileDialog With {
                .InitialDirectory = tempUserDirectory,
                .Filter = "XML súbory (*.xml)|*.xml",
                .FilterIndex = 1,
                .FileName = lTargetXMLName
            }
            If opd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim anmysault As New Process
                anmysault.StartInfo.UseShellExecute = True
                anmysault.StartInfo.FileName = IO.Path.Combine(tempUserDirectory, opd.FileName)
                anmysault.Start()
                anmysault.WaitForExit()
            End If
            opd.Dispose()
        End If

        ' The attachment is built from the bare name, including any "(n)" prefix, inside
        ' tempUserDirectory.
        lExport.VytvorPrilohuZoSuboruXML(tempUserDirectory, lTargetXMLName2, lAke)

    End Sub

    ''' <summary>
    ''' Template variant: InitializeFiles takes the template XML and XSD from the print templates
    ''' default directory and writes the target XML and XSD into the output folder. The later steps
    ''' match the text variant.
    ''' </summary>
    Private Sub TlacPolozkuXML(ByVal lDirectoryName As String,
                                ByVal lOriginalXMLName As String,
                                 ByVal lOriginalXSDName As String,
                                 ByVal lTargetXMLName As String,
                                 ByVal lTargetXSDName As String, ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lOdkialTlacim As Integer)


        Dim lExport As New ExportToXMLPam(AplikaciaData)
        ' vetva pre data z gridu 
        If (Me.oTlacakParametreSelneRix IsNot Nothing) AndAlso (Me.oTlacakParametreSelneRix.Panel IsNot Nothing) AndAlso (Me.oTlacakTree.PovolenyGridPanel IsNot Nothing) AndAlso (Me.oTlacakParametreSelneRix.Panel IsNot Nothing) AndAlso (Me.oTlacakParametreSelneRix.Panel.GetType() Is Me.oTlacakTree.PovolenyGridPanel) Then
            lExport.SetSourceObject(Me.oTlacakParametreSelneRix.Panel, MyBase.MainCollection)
        Else
            lExport.SetSourceObject(Uow, MyBase.MainCollection)
        End If

        Dim lRodic As String
        Dim lTargetXMLName2 As String

        lRodic = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.TlacSablonyDir, EnumDefDir.prvky)

        ' Only case 304 reads the tax office path. For any other value tempUserDirectory keeps
        ' whatever the field already holds, and a non-empty held value gets lDirectoryName
        ' appended below.
        If lAke = 304 Then
            tempUserDirectory = CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.VlastnaOrganizacia.DanovyUrad?.CestaNaUlozenieMesPrehl
        End If

        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        Else
            tempUserDirectory = IO.Path.Combine(tempUserDirectory, lDirectoryName)
        End If
        Subory.AdresarKontrolaVytvor(tempUserDirectory, True)

        Dim lc As Integer = 0
        lTargetXMLName2 = lTargetXMLName
        Do While My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lTargetXMLName2))
            lc += 1
            lTargetXMLName2 = String.Concat("(", CStr(lc), ")", lTargetXMLName)
        Loop

        ' Unlike the text variant, lTargetXMLName stays a bare name here, carrying the "(n)"
        ' prefix when a clash was found. Every later path is built by combining it with
        ' tempUserDirectory.
        If lc > 0 Then
            lTargetXMLName = lTargetXMLName2
        End If

        lExport.InitializeFiles(IO.Path.Combine(lRodic, lOriginalXMLName),
                                  IO.Path.Combine(lRodic, lOriginalXSDName),
                                  IO.Path.Combine(tempUserDirectory, lTargetXMLName),
                                  IO.Path.Combine(tempUserDirectory, lTargetXSDName),
                                  True)

        If lAke = 304 Then
            lExport.ReplaceAllNodes(lAke, CInt(IIf(BEnumGridLookUpEditDruhVykazu.EditValue.Equals(eDruhHlasenia.hlasenie), 1, 2)), Nothing, Me)
        End If
        ' The template schema is copied only when no target schema exists after InitializeFiles,
        ' so an existing target schema is never overwritten.
        If Not My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lTargetXSDName)) Then My.Computer.FileSystem.CopyFile(IO.Path.Combine(lRodic, lOriginalXSDName), IO.Path.Combine(tempUserDirectory, lTargetXSDName))


        Dim currentFileXML As String = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(tempUserDirectory, lTargetXMLName))
        currentFileXML = currentFileXML.Replace("xmlns=""""", String.Empty)

        My.Computer.FileSystem.WriteAllText(IO.Path.Combine(tempUserDirectory, lTargetXMLName), currentFileXML, False)

        If lShowAfterCreate Then

            Info.Oznam("Bol vytvorený XML súbor '" & IO.Path.Combine(tempUserDirectory, lTargetXMLName) & "'")
            Dim opd As New OpenFileDialog With {
                .InitialDirectory = tempUserDirectory,
                .Filter = "XML súbory (*.xml)|*.xml",
                .FilterIndex = 1,
                .FileName = lTargetXMLName
            }
            If opd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim anmysault As New Process
                anmysault.StartInfo.UseShellExecute = True
                anmysault.StartInfo.FileName = IO.Path.Combine(tempUserDirectory, opd.FileName)
                anmysault.Start()
                anmysault.WaitForExit()
            End If
            opd.Dispose()

        End If

        lExport.VytvorPrilohuZoSuboruXML(tempUserDirectory, lTargetXMLName, lAke)

    End Sub

    Public Overrides Sub PoShowGroup()
        ' Layout updates are suspended until the end. The part guarded by UzInitializoval runs on
        ' the first showing only, and the rest runs every time.
        SuspendLayout()

        If Not Me.UzInitializoval Then
            MyBase.PoShowGroup()

            ' The global settings' year and month are synchronised to the application's current
            ' period before the controls are set up.
            CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.AktualnyRok = AplikaciaData.ROT.AppRok.Rok
            CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.AktualnyMesiac = AplikaciaData.ROT.Obdobie

            ' Defaults are year shown and the kind, XML and 2019 items hidden. Case 304 then
            ' reveals them and disables the year item.
            LayoutRok.Text = "Rok"
            LayoutRok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItemDruhVykazu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemVytvoritXML.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutCast1_2019.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            Select Case Me.oTlacakTree.ParentIndex

                Case 304

                    LayoutControlItemDruhVykazu.Text = "Druh hlásenia"
                    LayoutControlItemDruhVykazu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    LayoutControlItemOpravnyDatum.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    LayoutControlItemVytvoritXML.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    LayoutRok.Enabled = False

                    ' The extra part-1 item appears only for report years 2019 and later.
                    Select Case Me.RokHlasenia

                        Case Is >= 2019
                            LayoutCast1_2019.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    End Select

            End Select

            ' BindingByIndex runs only inside the one-time block, so the year items are added to
            ' the combo once.
            Me.BindingByIndex()
        End If


        Select Case Me.oTlacakTree.ParentIndex

            Case 304
                ' This runs on every showing. The kind editor is bound to eDruhHlasenia and
                ' defaults to hlasenie only when it has no value, so a user's choice survives
                ' later showings.
                Me.BEnumGridLookUpEditDruhVykazu.SetParams(Nothing, Nothing, GetType(eDruhHlasenia), False)
                If IsNothing(Me.BEnumGridLookUpEditDruhVykazu.EditValue) Then
                    Me.BEnumGridLookUpEditDruhVykazu.EditValue = eDruhHlasenia.hlasenie
                End If
        End Select

        If Me.RokHlasenia >= 2019 Then

            ' From 2019 on, lTabulka is refilled from the monthly reports for the report year and
            ' pushed into the editors each time the group is shown.
            NacitajDataZMesacnychPrehladov(Uow, lTabulka, Me.RokHlasenia)

            NaplnHodnotyZTabulky(lTabulka)

        End If

        If Me.RokHlasenia < 2024 Then
            ' Row 1a stays disabled for years before 2024, consistent with the zeroing done in
            ' NaplnHodnotyZTabulky.
            Me.lciRiadok_1a.Enabled = False
        End If

        ResumeLayout()
    End Sub

    ''' <summary>
    ''' Indexes 0 to 11 fill rows 00 to 11, index 28 fills row 1a and indexes 14 to 19 fill rows A
    ''' to F. Indexes 12, 13 and 20 to 27 are not shown, and the array needs at least 29 elements.
    ''' </summary>
    Private Sub NaplnHodnotyZTabulky(ByVal in_Tabulka() As Decimal)
        Me.BCalcEditRiad00.EditValue = in_Tabulka(0)
        Me.BCalcEditRiad01.EditValue = in_Tabulka(1)
        If Me.RokHlasenia < 2024 Then
            ' v predchádzajúcich rokoch nemôžu byť zaevidované údaje v políčku 1a, znečistene údaje sa vymažú
            in_Tabulka(28) = 0
            ' Arrays are reference types, so clearing in_Tabulka(28) also clears the caller's
            ' lTabulka element, not just the displayed value.
            Me.BCalcEditRiad01a.EditValue = 0D
        End If
        Me.BCalcEditRiad01a.EditValue = in_Tabulka(28)
        Me.BCalcEditRiad02.EditValue = in_Tabulka(2)
        Me.BCalcEditRiad03.EditValue = in_Tabulka(3)
        Me.BCalcEditRiad04.EditValue = in_Tabulka(4)
        Me.BCalcEditRiad05.EditValue = in_Tabulka(5)
        Me.BCalcEditRiad06.EditValue = in_Tabulka(6)
        Me.BCalcEditRiad07.EditValue = in_Tabulka(7)
        Me.BCalcEditRiad08.EditValue = in_Tabulka(8)

        Me.BCalcEditRiad09.EditValue = in_Tabulka(9)

        ' Row 09 falls back to index 8 when index 9 is zero. For example, index 9 = 0 and index 8
        ' = 1500 makes row 09 show 1500, while a nonzero index 9 is kept.
        If CType(Me.BCalcEditRiad09.EditValue, Decimal) = 0 Then
            Me.BCalcEditRiad09.EditValue = in_Tabulka(8)
        End If

        Me.BCalcEditRiad10.EditValue = in_Tabulka(10)
        Me.BCalcEditRiad11.EditValue = in_Tabulka(11)

        Me.BCalcEditRiadA.EditValue = in_Tabulka(14)
        Me.BCalcEditRiadB.EditValue = in_Tabulka(15)
        Me.BCalcEditRiadC.EditValue = in_Tabulka(16)
        Me.BCalcEditRiadD.EditValue = in_Tabulka(17)
        Me.BCalcEditRiadE.EditValue = in_Tabulka(18)
        Me.BCalcEditRiadF.EditValue = in_Tabulka(19)

    End Sub


    Private Sub BindingByIndex()

        Dim lRok As Integer
        Dim lMesiac As Integer

        lRok = CInt(AplikaciaData.ROT.AppRok.Rok)
        lMesiac = AplikaciaData.ROT.Obdobie

        ' The year list is built only when the year layout item is visible, using the distinct Rok
        ' values from dcx_pmv, newest first.
        If LayoutRok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then

            Dim lRoky As List(Of Integer)
            Dim lRoky_D As IEnumerable

            Dim pl_r As Integer

            lRoky = (From kl_pmv In dcx_pmv Select kl_pmv.Rok).Distinct.ToList

            ' For example, Rok values 2023, 2024, 2023 and 2022 become the items 2024, 2023, 2022.
            lRoky_D = From l_r In lRoky Order By l_r Descending
                      Select l_r

            For Each pl_r In lRoky_D

                Me.BComboBoxEditRok.Properties.Items.Add(pl_r)
                Select Case Me.oTlacakTree.ParentIndex
                    Case 304
                        ' RokHlasenia is selected only if that year is among the loaded ones.
                        ' Otherwise EditValue is left as it was.
                        If pl_r = RokHlasenia Then
                            Me.BComboBoxEditRok.EditValue = RokHlasenia
                        End If
                End Select

            Next
        End If
    End Sub

    Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)

        ' After the base preparation, an empty or missing main title falls back to the tree node's
        ' name.
        If (String.IsNullOrEmpty(oMemoryParametreRpt.otPrametreRPT.NadpisHlavny)) Then
            oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = oTlacakTree.NodeNazov
        End If

    End Sub

    ''' <summary>
    ''' Builds the main collection for the selected node. For case 304 it also collects, per
    ''' document, the children beyond the third for the attachment list DetiHlaseniaNaDu.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean

        Dim lResult As Boolean
        Dim lFilterAtributCriteria As CriteriaOperator = Nothing
        Dim sort As SortingCollection = Nothing
        Dim lRokFilter As String

        sort = New SortingCollection
        lResult = MyBase.PripravMainKolekciu(odkial)

        If lResult Then

            Info.Cakaj(True, "Pracujem")

            Select Case Me.oTlacakTree.ParentIndex

                Case 304

                    ' Setting NoMainCollection skips the generic rebuild at the end for case 304.
                    ' The collection is built here instead, filtered by the year criteria from the
                    ' combo and lObdobia.
                    Me.NoMainCollection = True
                    Me.TypCollection = GetType(tPamRocneZD)
                    lRokFilter = "Rok"
                    lFilterAtributCriteria = DajCriteriaPreRok(lRokFilter, Me.BComboBoxEditRok, Me.lObdobia)

                    MyBase.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, lFilterAtributCriteria)
                    ' The list is recreated on every call, so it reflects only the current
                    ' collection.
                    Me.DetiHlaseniaNaDu = New List(Of PrilohaDetiNaHlaseni)
                    Dim docr As tPamRocneZD
                    Dim pdnh As PrilohaDetiNaHlaseni
                    Dim dieta As DietaPrilohy
                    Dim poradie As Integer
                    If MyBase.MainCollection.Count > 0 Then
                        For Each docr In MyBase.MainCollection
                            ' poradie restarts for each document and numbers its children from 0.
                            ' Only positions above 2, that is the fourth child onward, are written
                            ' into the attachment.
                            poradie = 0
                            pdnh = Nothing

                            ' This path uses DetiDB and creates the holder only for more than
                            ' three children. With one to three children pdnh stays Nothing, and
                            ' the Add after the loop appends Nothing to DetiHlaseniaNaDu.
                            If docr.VykonatRZD Then
                                If docr.DetiDB.Count > 0 Then

                                    If docr.DetiDB.Count > 3 Then
                                        pdnh = New PrilohaDetiNaHlaseni With {
                                            .RodneCislo = docr.Zamestnanec.RodneCislo,
                                            .IdentUdaj = docr.Zamestnanec.DICznec.Trim
                                        }

                                        pdnh.Dieta = New List(Of DietaPrilohy)
                                    End If
                                    For Each deti As tPamRocneZDDeti In docr.DetiDB
                                        deti.Poradie = poradie
                                        If poradie > 2 Then
                                            ' A missing birth number is replaced by two spaces
                                            ' plus the birth date in dd.MM.yyyy format, for
                                            ' example "  05.03.2015".
                                            dieta = New DietaPrilohy With {
                                                .PriezviskoMeno = deti.PriezviskoMenoDB,
                                                .RodneCislo = CStr(IIf(String.IsNullOrEmpty(deti.RodneCisloPreDB), "  " & deti.DatumNarodeniaPreDB.ToString("dd.MM.yyyy"), deti.RodneCisloPreDB))
                                            }
                                            ' The month string is always 13 characters. A value of
                                            ' 12 in RZDdbPreMes00 gives "1" followed by twelve
                                            ' zeros. Otherwise it is "0" followed by one flag per
                                            ' month, so January to March set gives
                                            ' "0111000000000".
                                            If deti.RZDdbPreMes00 = 12 Then
                                                dieta.Mesiace = "1000000000000"
                                            Else
                                                dieta.Mesiace = "0" & CStr(IIf(deti.RZDdbPreMes01, "1", "0")) & CStr(IIf(deti.RZDdbPreMes02, "1", "0")) & CStr(IIf(deti.RZDdbPreMes03, "1", "0")) & CStr(IIf(deti.RZDdbPreMes04, "1", "0")) & CStr(IIf(deti.RZDdbPreMes05, "1", "0")) & CStr(IIf(deti.RZDdbPreMes06, "1", "0")) & CStr(IIf(deti.RZDdbPreMes07, "1", "0")) & CStr(IIf(deti.RZDdbPreMes08, "1", "0")) & CStr(IIf(deti.RZDdbPreMes09, "1", "0")) & CStr(IIf(deti.RZDdbPreMes10, "1", "0")) & CStr(IIf(deti.RZDdbPreMes11, "1", "0")) & CStr(IIf(deti.RZDdbPreMes12, "1", "0"))
                                            End If

                                            pdnh.Dieta.Add(dieta)
                                        End If
                                        poradie += 1
                                    Next

                                    Me.DetiHlaseniaNaDu.Add(pdnh)
                                    pdnh = Nothing
                                End If

                            Else
                                'KOPIA
                                If docr.Prijmy.Count > 0 Then
                                    ' Other documents use only the income records marked
                                    ' MojaOrganizacia. poradie is not reset between these records,
                                    ' so positions continue from the previous record of the same
                                    ' document.
                                    Dim lprij As tPamRocneZDPrijmy
                                    For Each lprij In docr.Prijmy
                                        If Not lprij.MojaOrganizacia Then Continue For
                                        'BITMAPA 20250703
                                        If lprij.DetiNaBonus.Count > 0 Then

                                            ' Here the holder is created for more than two
                                            ' children. With exactly three, positions 0 to 2 are
                                            ' skipped and the holder is added with an empty Dieta
                                            ' list.
                                            If lprij.DetiNaBonus.Count > 2 Then

                                                pdnh = New PrilohaDetiNaHlaseni With {
                                                .RodneCislo = docr.Zamestnanec.RodneCislo,
                                                .IdentUdaj = docr.Zamestnanec.DICznec.Trim
                                                }

                                                pdnh.Dieta = New List(Of DietaPrilohy)
                                            End If

                                            For Each deti As tPamRocneZDDeti In lprij.DetiNaBonus
                                                deti.Poradie = poradie
                                                If poradie > 2 Then
                                                    ' The date fallback on this path uses ddMMyyyy
                                                    ' without dots, for example "  05032015".
                                                    dieta = New DietaPrilohy With {
                                                        .PriezviskoMeno = deti.PriezviskoMenoDB,
                                                        .RodneCislo = CStr(IIf(String.IsNullOrEmpty(deti.RodneCisloPreDB), "  " & deti.DatumNarodeniaPreDB.ToString("ddMMyyyy"), deti.RodneCisloPreDB))
                                                    }
                                                    If deti.RZDdbPreMes00 = 12 Then
                                                        dieta.Mesiace = "1000000000000"
                                                    Else
                                                        dieta.Mesiace = "0" & CStr(IIf(deti.RZDdbPreMes01, "1", "0")) & CStr(IIf(deti.RZDdbPreMes02, "1", "0")) & CStr(IIf(deti.RZDdbPreMes03, "1", "0")) & CStr(IIf(deti.RZDdbPreMes04, "1", "0")) & CStr(IIf(deti.RZDdbPreMes05, "1", "0")) & CStr(IIf(deti.RZDdbPreMes06, "1", "0")) & CStr(IIf(deti.RZDdbPreMes07, "1", "0")) & CStr(IIf(deti.RZDdbPreMes08, "1", "0")) & CStr(IIf(deti.RZDdbPreMes09, "1", "0")) & CStr(IIf(deti.RZDdbPreMes10, "1", "0")) & CStr(IIf(deti.RZDdbPreMes11, "1", "0")) & CStr(IIf(deti.RZDdbPreMes12, "1", "0"))
                                                    End If

                                                    pdnh.Dieta.Add(dieta)
                                                End If
                                                poradie += 1
                                            Next

                                            Me.DetiHlaseniaNaDu.Add(pdnh)
                                            pdnh = Nothing
                                        End If
                                    Next
                                End If
                            End If

                        Next
                    Else
                        ' An empty collection for the chosen period raises a warning and returns
                        ' False before the generic step runs.
                        Info.Vystraha("Za vybrané obdobie neboli načítané údaje do tabuľkz RZD!")
                        Return False
                    End If

            End Select

            If Not Me.NoMainCollection Then
                ' Only case 304 sets the criteria and NoMainCollection, so other nodes rebuild the
                ' collection with TypCollection, no filter and an empty sort. Tree indexes 3002 to
                ' 3004 keep the collection from the base call.
                If Me.oTlacakTree.Index >= 3002 AndAlso Me.oTlacakTree.Index <= 3004 Then
                Else
                    MyBase.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, lFilterAtributCriteria)
                    MyBase.MainCollection.Sorting = sort
                End If
            End If
        Else
            ' When the base preparation returns False, the method reports True.
            lResult = True
        End If

        Return lResult

    End Function

End Class
End Namespace
