' A WinForms import dialog in which the user picks a folder and two text files. On Import it runs
' a validation and then the import routine, shows the returned log text and closes the form only
' on success. It also provides helpers used during the import: one adds a "Korekcia" line to a
' document from a tab-separated row, and another creates a stock card for a catalogue number in
' its own unit of work. Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text

Imports <xmlns:ns="http://www.stormware.cz/schema/version_2/data.xsd">
Imports <xmlns:ns1="http://www.stormware.cz/schema/version_2/list_inventory.xsd">
Imports System.IO
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting

Imports System.Windows.Forms
Imports ObneDor.EcoSun.Win.Fenrevel

Namespace EcoSun.Win.Fenrevel

Partial Public Class ImportIneTxtKrosOmega
    Inherits bXtraForm

    'Create txt korekcia
    Private Sub VytvorPolozkuTxtKorekciaPE(ByVal pRiadok As String, ByVal pOasisHlavicka As tDokladPE, ByVal Uow As UnitOfWorkEcoSun)

        ' The new item is created in the caller's unit of work and attached to the document
        ' header, so it is saved only when that unit of work commits.
        Dim polozka As tPolFS = Nothing
        polozka = New tPolFS(Uow)

        polozka.SetDokladFenrevel(pOasisHlavicka)
        ' Catalogue "." in store "00" identifies the fallback card, which is used when no card is
        ' chosen in the lookup editor.
        Dim CiselnikSklad As String = "00"
        Dim CiselnikKatalog As String = "."

        'zistujem, ci uz sklad existuje
        Dim contiSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), CiselnikSklad))

        ' Resolves to "Katalog.Cislo = ? And (Sklad.Cislo = ?)", which is the card with catalogue
        ' "." in store "00". It may be Nothing if no such card exists.
        Dim karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), CiselnikKatalog, CiselnikSklad))

        'vyhladavam katru
        Dim skladKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), BLookUpEditKarta.EditValue))
        ' A card selected in BLookUpEditKarta, found by its Oid, takes priority over the fallback
        ' card.
        If skladKarta IsNot Nothing Then
            polozka.SkladKarta = skladKarta
        Else
            polozka.SkladKarta = karta
        End If
        polozka.Poznamka = Retazce.Text2Rtf("Korekcia")
        polozka.Nazov = "Korekcia"
        ' The unit comes from the card's catalogue, so one of the two lookups above must have
        ' found a card.
        polozka.MJ = polozka.Katalog.MJ

        ' The VAT rate is the one with 0 percent, which is why the price with VAT is simply copied
        ' from the price without VAT below.
        polozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), 0))

        polozka.Vydaj = 1
        polozka.Vydaj_mj = 1

        ' Takes only the text before the first CR, splits it on tabs, and reads field index 15
        ' (the 16th column). It swaps "." for "," before converting with the current culture, for
        ' example "-12.50" becomes "-12,50" and then -12.50.
        polozka.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(vbCr)(0).Split(vbTab)(15), ".", ","))
        polozka.CenaDph = polozka.CenaBezDph


        ' A negative amount is stored as a positive price with a negative quantity, so -12.50
        ' becomes Vydaj -1 with both prices at 12.50.
        If polozka.CenaBezDph < 0 Then
            polozka.Vydaj = polozka.Vydaj * -1
            polozka.CenaBezDph = Math.Abs(polozka.CenaBezDph)
            polozka.CenaDph = Math.Abs(polozka.CenaDph)
        End If
        ' The header is cast to tDokladFS to reach Polozky, and the cast throws if the passed
        ' document is not of that type.
        CType(pOasisHlavicka, tDokladFS).Polozky.Add(polozka)
    End Sub

    ''' <summary>
    ''' Creates the catalogue entry if it is missing and always creates a new sold-type stock card
    ''' in contiSklad. This is done in a separate unit of work that is committed at once, and the
    ''' saved card is then returned in the caller's unit of work.
    ''' </summary>
    Private Function ZalozKartu(ByVal pRiadok As String, ByVal Uow As UnitOfWorkEcoSun, ByVal iEAN As String, ByVal contiSklad As tSklad) As tKarta
        Dim oid As Guid
        Using tempUow = New UnitOfWorkEcoSun(Uow.AplikaciaData)
            Dim katalog = tempUow.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), iEAN))
            If katalog Is Nothing Then
                katalog = New tKatalog(tempUow)
                katalog.Cislo = iEAN
                ' The name is a fixed-width field of 45 characters starting at position 86, so a
                ' row shorter than 131 characters throws here.
                katalog.Nazov = pRiadok.Substring(86, 45)
                ' A new catalogue entry gets the VAT rate whose percentage equals the
                ' application's basic rate, and the unit "ks".
                katalog.DphSadzba = tempUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))
                katalog.MJ = tempUow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
            Else

            End If

            Dim karta As tKarta = New tKartaSkladova(tempUow)
            karta.Katalog = katalog
            karta.Typ = eTypKarty.Predany
            ' contiSklad belongs to the outer session, so it is re-fetched by Oid into tempUow
            ' before it is assigned there.
            karta.Sklad = tempUow.GetObjectByOid(Of tSklad)(contiSklad)

            'ulozim
            tempUow.CommitChanges()
            ' The Oid is read after the commit so that the card can be loaded again after tempUow
            ' is disposed.
            oid = karta.Oid
        End Using
        ' Loads the committed card by key into the caller's session, so it can be linked to
        ' objects that live there.
        Return Uow.GetObjectByKey(Of tKarta)(oid)
    End Function

    ''' <summary>
    ''' Opens the folder picker at the current folder text and overwrites that text only when the
    ''' user confirms with OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim fbd As New FolderBrowserDialog

        '// Target de la sélection
        fbd.RootFolder = Environment.SpecialFolder.MyComputer

        '// Affiche le bouton dont l’utilisateur à besoin pour créer un
        '// Nouveau dossier.
        fbd.ShowNewFolderButton = True

        '// Paramétrage du browser
        fbd.Description = "Adresár pre import"


        '// Chemin par défaut si l’utilisateur n’en à pas choisis un (non obligatoire)
        fbd.SelectedPath = BButtonEditAdresar.Text

        '// Cas ou l’utilisateur valide la sélection
        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then

            BButtonEditAdresar.Text = fbd.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' The import runs only after Validator succeeds and is given the folder plus the two file
    ''' names. On success pLog is shown as a notice and the form closes; on failure it is shown as a
    ''' refusal and the form stays open.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        '=============================================================
        'import
        '=============================================================
        Dim pLog As String = String.Empty
        Dim ret As Boolean


        '=============================================================
        ' validacia
        '=============================================================
        If Not Validator() Then
            Return
        End If

        '=============================================================
        ' IMPORT
        '=============================================================
        ret = ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, BButtonEditSuborPol.Text,
                            pLog)

        '=============================================================
        ' opusti form
        '=============================================================
        If ret Then
            Info.Oznam(pLog)
            Me.Close()
        Else
            Info.Zakaz(pLog)
        End If

    End Sub

    ''' <summary>
    ''' Closes the form without importing.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Picks the header text file, starting in the chosen folder or in My Documents when no folder
    ''' is set.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        ' Create an instance of the open file dialog box.
        Dim openFileDialog1 As OpenFileDialog = New OpenFileDialog()

        ' Set filter options and filter index.
        Dim File As String
        Dim Adresar As String
        If BButtonEditAdresar.Text <> "" Then
            Adresar = BButtonEditAdresar.Text
        Else
            Adresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)

        End If

        openFileDialog1.InitialDirectory = Adresar
        openFileDialog1.Filter = "TXT súbor (*.txt)|*.txt"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True
        openFileDialog1.Multiselect = False

        ' Call the ShowDialog method to show the dialog box.
        Dim userClickedOK As DialogResult = openFileDialog1.ShowDialog()

        ' Process input if the user clicked OK.
        If userClickedOK = DialogResult.OK Then
            Dim fileInformation As FileInfo = Nothing
            ' Open the selected file to read.

            Dim fileArray() As String = openFileDialog1.FileNames

            Dim iPocetSuborov As Integer = fileArray.Length

            ' Multiselect is off, so after OK this branch always holds exactly one file.
            If iPocetSuborov = 1 Then
                Dim fileStream As Stream
                ' The file is opened only to check that it can be read. A failure here leads to
                ' the message that someone has the file open.
                Try
                    fileStream = openFileDialog1.OpenFile()
                Catch
                    fileStream = Nothing
                End Try

                If (fileStream IsNot Nothing) Then
                    'vsetko je v poriadku
                    File = openFileDialog1.FileName
                    fileInformation = New FileInfo(File)
                    ' Only the file name is kept, without its directory, while the folder stays in
                    ' BButtonEditAdresar.
                    BButtonEditSubor.Text = fileInformation.Name

                    ' The check stream is released at once so the import can open the file later.
                    fileStream.Close()
                    fileStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same selection and open-check as the header file picker, but the chosen name goes into
    ''' BButtonEditSuborPol for the items file.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick
        '===========================================================================================================
        ' meno suboru polozky                                                                            
        '===========================================================================================================
        Dim openFileDialog1 As OpenFileDialog = New OpenFileDialog()
        Dim File As String
        Dim Adresar As String
        If BButtonEditAdresar.Text <> "" Then
            Adresar = BButtonEditAdresar.Text
        Else
            Adresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)

        End If

        openFileDialog1.InitialDirectory = Adresar
        openFileDialog1.Filter = "TXT súbor (*.txt)|*.txt"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True
        openFileDialog1.Multiselect = False

        ' Call the ShowDialog method to show the dialog box.
        Dim userClickedOK As DialogResult = openFileDialog1.ShowDialog()

        ' Process input if the user clicked OK.
        If userClickedOK = DialogResult.OK Then
            Dim fileInformation As FileInfo = Nothing
            ' Open the selected file to read.

            Dim fileArray() As String = openFileDialog1.FileNames

            Dim iPocetSuborov As Integer = fileArray.Length

            If iPocetSuborov = 1 Then
                Dim fileStream As Stream
                Try
                    fileStream = openFileDialog1.OpenFile()
                Catch
                    fileStream = Nothing
                End Try

                If (fileStream IsNot Nothing) Then
                    'vsetko je v poriadku
                    File = openFileDialog1.FileName
                    fileInformation = New FileInfo(File)
                    BButtonEditSuborPol.Text = fileInformation.Name

                    fileStream.Close()
                    fileStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If
        End If
    End Sub
End Class
End Namespace
