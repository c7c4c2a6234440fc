' Imports GLS parcel data from a Jet MDB file or a semicolon-separated CSV file. Each parcel
' number is paired with an invoice number, and the parcel number is appended to the matching
' tDokladVE record. After that, e-mails can be sent for those invoices, either with a template the
' user picked or through automatic processing. One unit of work is created in the constructor and
' shared by the template lookup, the save and the mailing. The OK button validates the input, runs
' the whole import, and then closes the form.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO

Public Class GLSImportStavu
    Private ReadOnly Uow As UnitOfWorkEcoSun
    Private ReadOnly AWE As AplikaciaWinEcoSun
    Private ReadOnly ADE As AplikaciaDataEcosun
    ''' <summary>
    ''' Template agenda used both to look up template info and to filter the template lookup.
    ''' </summary>
    Private ReadOnly Agenda As tSablonaMail.eAgenda = 0
    ''' <summary>
    ''' One parsed row: an invoice number and one parcel number. The same invoice can appear in
    ''' several rows.
    ''' </summary>
    Private Class clsDokladBalik
        Public CisloFa As Long
        Public CisloBalika As String
    End Class

    Public Sub New()
        ' TYTO HLASIEKY POTREBUJE DESIGNER UDRZUCAT
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Takes the icon from the parent form, then creates its own unit of work over the EcoSun data
    ''' application.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        Me.Icon = pParentForm.Icon
        AWE = DirectCast(AplikaciaWin, AplikaciaWinEcoSun)
        ADE = DirectCast(AplikaciaData, AplikaciaDataEcosun)

        Uow = New UnitOfWorkEcoSun(ADE)
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        AWE = DirectCast(AplikaciaWin, AplikaciaWinEcoSun)
        ADE = DirectCast(AplikaciaData, AplikaciaDataEcosun)

        Uow = New UnitOfWorkEcoSun(ADE)
    End Sub

    Private Sub InicializaciaData()
        Dim Nazov As String = String.Empty
        Dim TypSablony As Type = Nothing

        tSablonaMail.VratSablonaInfo(Agenda, Nazov, TypSablony)
        ' When the agenda has no template name, the lookup stays unbound and stored values are not
        ' loaded.
        If Nazov.IsEmpty() Then Exit Sub

        SpolFun.BindXpoLookup(BLookUpEditSablonaMail, "Nazov", New XPCollectionSun(Of tSablonaMail)(Uow, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(Agenda)), Agenda)), Nothing, {"Nazov"}, Nothing, 0)

        HodnotyNacitajVsetky()
    End Sub

    ''' <summary>
    ''' Only checks that a file has been chosen. Whether the file exists is checked later, in the
    ''' CSV reader.
    ''' </summary>
    Private Function Validator() As Boolean
        If Not DataSpolFun.MaHodnotu(BButtonEditSubor.EditValue) Then
            Info.Vystraha("Nie je zadaný CSV súbor!")
            BButtonEditSubor.Select()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Reads the Parcels table. parcelnr is the parcel number, and codref, or clientref when codref
    ''' is empty, is the invoice number.
    ''' </summary>
    Private Function VratZoznamDokladBalikMDB(Subor As FileInfo) As List(Of clsDokladBalik)
        Dim Provider As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
        Dim Datasource As String = "Data Source=" & Subor.FullName
        Dim NazovTabulky As String = "Parcels"
        Dim Prikaz As String = "SELECT parcelnr,codref,clientref FROM " & NazovTabulky

        Dim ConnStr As String = Provider & Datasource
        Dim Ds As New DataSet
        Dim Conn As New System.Data.OleDb.OleDbConnection(ConnStr)

        Conn.Open()

        Dim Cmd As New System.Data.OleDb.OleDbCommand(Prikaz, Conn)
        Dim Da As New System.Data.OleDb.OleDbDataAdapter(Cmd)

        Da.Fill(Ds, NazovTabulky)

        Conn.Close()

        Dim Dt As DataTable = Ds.Tables(NazovTabulky)
        Dim Zoznam As New List(Of clsDokladBalik)
        Dim dRow As DataRow
        Dim StrCisloFaktury As String = String.Empty
        Dim StrCisloBalika As String = String.Empty

        If Dt.Rows.Count > 0 Then
            For Each dRow In Dt.Rows
                ' Rows without a parcel number are ignored.
                If IsDBNull(dRow(0)) Then Continue For

                StrCisloFaktury = String.Empty
                StrCisloBalika = dRow(0).ToString()

                If Not IsDBNull(dRow(1)) Then StrCisloFaktury = dRow(1).ToString()
                If String.IsNullOrEmpty(StrCisloFaktury) Then StrCisloFaktury = dRow(2).ToString()
                ' Rows with neither codref nor clientref are skipped. Any other value must convert
                ' with Convert.ToInt64, because this path has no IsNumeric filter.
                If String.IsNullOrEmpty(StrCisloFaktury) Then Continue For

                Zoznam.Add(
                New clsDokladBalik() With {
                    .CisloFa = Convert.ToInt64(StrCisloFaktury),
                    .CisloBalika = StrCisloBalika
                })
            Next
        End If

        Conn.Dispose()
        Cmd.Dispose()
        Da.Dispose()

        Return Zoznam
    End Function

    ''' <summary>
    ''' Makes two passes over the text. The first pass finds the header row and the 1-based
    ''' positions of the three required columns. The second pass reads the data rows after that
    ''' header.
    ''' </summary>
    Private Function VratZoznamDokladBalik() As List(Of clsDokladBalik)
        Dim Zoznam As New List(Of clsDokladBalik)
        Dim Subor As New FileInfo(BButtonEditSubor.EditValue.ToString())

        If Not Subor.Exists Then
            Info.Vystraha($"Súbor ""{Subor.FullName}"" neexistuje!")
            Return Zoznam
        End If

        Dim ObsahSuboru As String = Subory.FileToStr(Subor.FullName)

        If ObsahSuboru.IsEmpty Then
            Info.Vystraha($"Súbor ""{Subor.FullName}"" je prázdny!")
            Return Zoznam
        End If

        Dim cntRiadok As Integer = 0
        Dim indPrvyRiadkuData As Integer
        Dim cntStlpec As Integer
        Dim indStlpecRefCislo As Integer
        Dim indStlpecVarSymbol As Integer
        Dim indStlpecCisloBalika As Integer

        ' Splits on CR only. Any LF left over from CRLF line endings is removed on the next line.
        For Each Riadok As String In ObsahSuboru.Split(New Char() {vbCr})
            cntRiadok += 1

            Riadok = Riadok.Replace(vbCr, "").Replace(vbLf, "")

            If Riadok.IsEmpty Then Continue For
            If Not Riadok.Contains(";") Then Continue For

            cntStlpec = 0

            ' Positions are counted from 1, so 0 means the column was not found. Example: the
            ' header "Var_symbol;Číslo balíka;Referenčné číslo" gives VarSymbol=1, CisloBalika=2,
            ' RefCislo=3.
            If Riadok.Contains("Referenčné číslo") AndAlso Riadok.Contains("Var_symbol") AndAlso Riadok.Contains("Číslo balíka") Then
                For Each Stlpec As String In Riadok.Split(";")
                    cntStlpec += 1

                    Select Case Stlpec
                        Case "Referenčné číslo"
                            indStlpecRefCislo = cntStlpec

                        Case "Var_symbol"
                            indStlpecVarSymbol = cntStlpec

                        Case "Číslo balíka"
                            indStlpecCisloBalika = cntStlpec
                    End Select
                Next

                indPrvyRiadkuData = cntRiadok + 1
                Exit For
            End If
        Next

        Dim ExistujuVsetkySlpce As Boolean

        ' The product is nonzero only when all three columns were found. It is also zero when no
        ' header line exists at all.
        ExistujuVsetkySlpce = (indStlpecRefCislo * indStlpecVarSymbol * indStlpecCisloBalika <> 0)

        If Not ExistujuVsetkySlpce Then
            Info.Vystraha("Chybná štruktúra CSV!",
                          "Nenájdené povinné stĺpce: Referenčné číslo, Var_symbol, Číslo balíka.")
            Return Zoznam
        End If

        Dim StrCisloFaktury As String
        Dim StrCisloBalika As String

        cntRiadok = 0

        ' The line counter is reset so it numbers lines exactly as the first pass did.
        For Each Riadok As String In ObsahSuboru.Split(New Char() {vbCr})
            cntRiadok += 1

            Riadok = Riadok.Replace(vbCr, "").Replace(vbLf, "")

            If cntRiadok < indPrvyRiadkuData Then Continue For
            If Riadok.IsEmpty Then Continue For
            If Not Riadok.Contains(";") Then Continue For

            ' Converts the 1-based column positions to array indexes and removes double quotes.
            ' The reference number is preferred, and the variable symbol is used when it is empty.
            StrCisloFaktury = Riadok.Split(";")(indStlpecRefCislo - 1).Replace("""", "")

            If StrCisloFaktury.IsEmpty Then
                StrCisloFaktury = Riadok.Split(";")(indStlpecVarSymbol - 1).Replace("""", "")
            End If

            StrCisloBalika = Riadok.Split(";")(indStlpecCisloBalika - 1).Replace("""", "")

            If StrCisloFaktury.IsEmpty Or StrCisloBalika.IsEmpty Then Continue For
            ' Rows whose invoice number is not numeric are skipped instead of failing the
            ' conversion.
            If Not IsNumeric(StrCisloFaktury) Then Continue For

            Zoznam.Add(New clsDokladBalik() With {
                   .CisloFa = Convert.ToInt64(StrCisloFaktury),
                   .CisloBalika = StrCisloBalika
                   })
        Next

        Return Zoznam
    End Function

    ''' <summary>
    ''' Writes parcel numbers onto the matching invoices. Nothing is written for invoice numbers
    ''' that have no match. All changes are committed once at the end.
    ''' </summary>
    Private Sub DokladyUloz(pZoznam As List(Of clsDokladBalik))
        Dim Faktura As tDokladVE

        For Each Polozka As clsDokladBalik In pZoznam
            Faktura = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{NameOf(tDokladVE.CisloFa)} = ?", Polozka.CisloFa))

            Dim MaxDlzkaCislaBalika As Integer = AplikaciaData.GetMaxPropertySize(GetType(tDokladVE), NameOf(tDokladVE.CisloBalika), False)

            If Faktura IsNot Nothing Then
                ' A substring check prevents adding the same parcel twice when the same file is
                ' imported again.
                If Not String.IsNullOrEmpty(Faktura.CisloBalika) AndAlso Faktura.CisloBalika.Contains(Polozka.CisloBalika) Then
                    Continue For
                End If

                If String.IsNullOrEmpty(Faktura.CisloBalika) Then
                    Faktura.CisloBalika = Polozka.CisloBalika
                Else
                    ' Appends with a comma. For example, "111" plus parcel "222" becomes
                    ' "111,222", which is then cut to the maximum size of the CisloBalika
                    ' property.
                    Faktura.CisloBalika &= "," & Polozka.CisloBalika
                End If

                Faktura.CisloBalika = Strings.Left(Faktura.CisloBalika, MaxDlzkaCislaBalika)
            End If
        Next

        Uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Sends one e-mail per row. An invoice listed with several parcels is therefore processed once
    ''' for each of its rows.
    ''' </summary>
    Private Sub PosliMaily(pZoznam As List(Of clsDokladBalik), pSablona As tSablonaMail, pPodlaSuboruCfg As Boolean)

        Dim Faktura As tDokladVE
        Dim ErrText As String = String.Empty

        ' Without a template and without automatic mode there is nothing to send. This matches the
        ' condition ZmenTextTlacitka uses for the button text.
        If pSablona Is Nothing And Not pPodlaSuboruCfg Then Exit Sub
        Dim AktPoradoveCislo As Integer

        ' The progress splash is sized to the number of rows, including rows that are skipped
        ' later.
        AplikaciaWin.SplashInit(pZoznam.Count, "Odosielanie e-mailov", String.Empty, String.Empty, True, False)

        Dim GenerovatMail As New GenerovanieMailSablona(ADE)

        For Each Polozka As clsDokladBalik In pZoznam
            AktPoradoveCislo += 1
            Faktura = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{NameOf(tDokladVE.CisloFa)} = ?", Polozka.CisloFa))

            ' Skips invoices that were not found (the null-conditional yields Nothing) and
            ' invoices with no organization.
            If DirectCast(Faktura, tDokladFenrevelShop)?.Organizacia Is Nothing Then Continue For

            AplikaciaWin.SplashUpdate($"Faktúra č. {Faktura.CisloFa}", String.Empty, AktPoradoveCislo, False)

            Dim OK As Boolean
            ' In automatic mode the selected template is ignored. The invoice is handed to the
            ' template processing configured for automatic invoicing.
            If Not pPodlaSuboruCfg Then
                OK = GenerovatMail.GenerujPosli(Faktura, pSablona, Nothing, ErrText)
            Else
                tSablonaMail.SpracujDokladSablonaMail(Faktura, tSablonaMail.eKedySpracovanie.Pri_automatickej_fakturacii, Nothing, "", "")
            End If
        Next

        AplikaciaWin.SplashClose(False)
    End Sub

    ''' <summary>
    ''' The string form of the stored FileInfo is used as the path. The extension decides which
    ''' reader runs, and everything other than .MDB is parsed as CSV.
    ''' </summary>
    Public Sub SpustVsetko()
        Dim Polozky As List(Of clsDokladBalik)
        Dim Subor As New FileInfo(BButtonEditSubor.EditValue.ToString())

        If Subor.Extension.ToUpper = ".MDB" Then
            LogPrikazovehoRiadka.Info("Načítava sa súbor GLS Connect MDB.")
            Polozky = VratZoznamDokladBalikMDB(Subor)
        Else
            Polozky = VratZoznamDokladBalik()
        End If

        ' Empty input is logged as skipped, and neither saving nor mailing happens.
        If Polozky.Count = 0 Then
            LogPrikazovehoRiadka.Preskocene("Z dát GLS sa nenačítali žiadne balíky.")
            Exit Sub
        End If

        LogPrikazovehoRiadka.Info($"Počet načítaných balíkov GLS: {Polozky.Count}.")

        ' Parcel numbers are committed before any e-mail is sent, so the saved data does not
        ' depend on whether mailing succeeds.
        DokladyUloz(Polozky)
        PosliMaily(Polozky, DirectCast(BLookUpEditSablonaMail.EditValue, tSablonaMail), BCheckEditAutomat.Checked)
    End Sub

    Private Sub ZmenTextTlacitka()
        BSimpleButtonOK.Text = If(DataSpolFun.MaHodnotu(BLookUpEditSablonaMail.EditValue) Or BCheckEditAutomat.Checked,
                                  "Importovať a odoslať e-maily",
                                  "Importovať"
                                  )
    End Sub

    Private Sub GLSImportStavu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Avoids loading data inside the designer.
        If Systemove.IsDesignMode Then Exit Sub
        InicializaciaData()
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If Not Validator() Then Exit Sub

        SpustVsetko()

        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim DialogVyber As New OpenFileDialog

        With DialogVyber
            .Filter = "CSV súbory (*.csv)|*.csv|Všetky súbory (*.*)|*.*"
            ' Suggests a file name built from the current year with a two-digit month and day.
            .FileName = String.Format("{0}{1:00}{2:00}.csv", Now.Year, Now.Month, Now.Day)
            .RestoreDirectory = True

            If .ShowDialog() = DialogResult.OK Then
                BButtonEditSubor.EditValue = New FileInfo(.FileName)
            End If
        End With
    End Sub

    Private Sub BLookUpEditSablonaMail_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditSablonaMail.EditValueChanged
        ZmenTextTlacitka()
    End Sub

    Private Sub BCheckEditAutomat_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditAutomat.CheckedChanged
        ' Automatic mode disables template selection. Any template already selected stays in place
        ' but is not used for sending.
        BLookUpEditSablonaMail.Enabled = Not BCheckEditAutomat.Checked
        ZmenTextTlacitka()
    End Sub
End Class
