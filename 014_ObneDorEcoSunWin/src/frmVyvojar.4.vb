' Developer tools for the form: testing a connection string, running the WStar import and the
' organization merge, bulk-opening organization edit forms, and re-saving variant catalogs. The
' import and the merge both send their Zaciatok, Priebeh and Koniec events to the shared
' ProgressZaciatok, ProgressPriebeh and ProgressKoniec handlers. Each handler forwards its event
' to AplikaciaWin.AktualizujProgress. Each button attaches these handlers before its job runs and
' removes them before disposing the job object.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports System.Security.Principal

Partial Public Class frmVyvojar
    Inherits bXtraFormEcoSun
    Implements iFiscalEcoSunForm

    Private Sub BSimpleButtonTestPripojenia_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestPripojenia.Click

        ' A data layer is requested only for a non-empty value, and AutoCreateOption.None asks XPO
        ' not to create a database or schema.
        If String.IsNullOrEmpty(BTextEditConnectString.EditValue) Then
            Oznam(String.Format("Connection string cannot be empty."))
        Else
            Dim oSession As DevExpress.Xpo.IDataLayer = Nothing
            ' If GetDataLayer throws, its message is shown and oSession stays Nothing, so the
            ' success message appears only when a data layer was returned.
            Try
                oSession = DevExpress.Xpo.XpoDefault.GetDataLayer(CStr(BTextEditConnectString.EditValue), DevExpress.Xpo.DB.AutoCreateOption.None)
            Catch ex As Exception
                Oznam(String.Format("ERROR: {0}", ex.Message))
            End Try

            If oSession IsNot Nothing Then
                Oznam("Connection established.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Zaciatok passes a fixed total of "100" because Priebeh reports percentages (pPercenta)
    ''' rather than item counts.
    ''' </summary>
    Private Sub Eftepecko_Zaciatok(pInfoText As String) Handles Eftepecko.Zaciatok
        AplikaciaWin.AktualizujProgress(pInfoText, String.Empty, "100", -1, False, False)
    End Sub
    Private Sub Eftepecko_Priebeh(pSubor As String, pPercenta As Integer) Handles Eftepecko.Priebeh
        AplikaciaWin.AktualizujProgress(pSubor, String.Empty, String.Empty, pPercenta, False, False)
    End Sub
    Private Sub Eftepecko_Koniec() Handles Eftepecko.Koniec
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub


    Private Sub BSimpleButtonImportWStarDoTortatix_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportWStarDoTortatix.Click
        Dim errorText = String.Empty
        Dim oImportWStarDoTortatix = New ImportWStarDoTortatix(AplikaciaDataEcoSun)

        AddHandler oImportWStarDoTortatix.Zaciatok, AddressOf ProgressZaciatok
        AddHandler oImportWStarDoTortatix.Priebeh, AddressOf ProgressPriebeh
        AddHandler oImportWStarDoTortatix.Koniec, AddressOf ProgressKoniec

        ' Spust runs only if Inicializacia succeeds for the current environment's central Oid.
        ' errorText goes to Spust and is shown with the failure message.
        If oImportWStarDoTortatix.Inicializacia(AplikaciaDataEcoSun.AktualneSDatoveProstredie.Remote.CentralaOid) Then
            If Not oImportWStarDoTortatix.Spust(errorText) Then
                Zakaz("Import zlyhal!", errorText)
            End If
        Else
            Zakaz("Inicializácia importu zlyhala!")
        End If

        ' Detaching before Dispose leaves no handler on this form still referenced from the
        ' disposed importer.
        RemoveHandler oImportWStarDoTortatix.Zaciatok, AddressOf ProgressZaciatok
        RemoveHandler oImportWStarDoTortatix.Priebeh, AddressOf ProgressPriebeh
        RemoveHandler oImportWStarDoTortatix.Koniec, AddressOf ProgressKoniec

        oImportWStarDoTortatix.Dispose()
    End Sub

    ''' <summary>
    ''' The total count goes as a string in the third argument, and the position argument is -1 at
    ''' start.
    ''' </summary>
    Private Sub ProgressZaciatok(pNadpis As String, pCelkom As Integer)
        Fw.Win.AplikaciaWin.AktualizujProgress(pNadpis, String.Empty, pCelkom.ToString(), -1, False, False)
    End Sub
    Private Sub ProgressKoniec()
        Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub
    Private Sub ProgressPriebeh(pText As String, pAktualny As Integer)
        Fw.Win.AplikaciaWin.AktualizujProgress(pText, String.Empty, String.Empty, pAktualny, False, False)
    End Sub

    Private Sub btnGenerujFormy_Click(sender As Object, e As EventArgs) Handles btnGenerujFormy.Click
        OtvorOrganizacie()
    End Sub

    ''' <summary>
    ''' Loads at most 300 organization Oids in a short-lived unit of work. Each organization is then
    ''' loaded in its own unit of work and opened in EditOrganizaciaN, which is shown, closed and
    ''' disposed at once.
    ''' </summary>
    Private Sub OtvorOrganizacie()
        Dim Detail As Fw.Win.EditDetailParametre
        Dim oPocet As Integer

        Dim oList As List(Of Guid)
        Using work As New UnitOfWorkEcoSun(AplikaciaData)
            oList = (From t In New DevExpress.Xpo.XPQuery(Of tOrganizacia)(work) Select t.Oid).Take(300).ToList()
        End Using

        oPocet = 1
        For Each org As Guid In oList
            Using work As New UnitOfWorkEcoSun(AplikaciaData)

                Detail = New Fw.Win.EditDetailParametre
                Detail.AplikaciaWin = AplikaciaWin
                Detail.EditMod = Fw.Win.EditMod.Edit
                Detail.EditObject = work.GetObjectByKey(Of Data.tOrganizacia)(org)

                Dim oEdit As New EditOrganizaciaN(Detail)
                oEdit.Show()
                oEdit.Close()
                oEdit.Dispose()
                ' Memory is released after every form, and the form caption shows the running
                ' count, e.g. "3" after the third organization.
                Fw.Base.Systemove.ReleaseMemory()

                Text = oPocet.ToString()
                oPocet = oPocet + 1
            End Using
        Next
    End Sub

    Private Sub BSimpleButtonTortatixZlucenieOrganizacii_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTortatixZlucenieOrganizacii.Click
        Dim errorText = String.Empty
        Dim oTortatixZlucenieOrganizacii = New TortatixZlucenieOrganizaciiWebMeno(AplikaciaDataEcoSun)

        AddHandler oTortatixZlucenieOrganizacii.Zaciatok, AddressOf ProgressZaciatok
        AddHandler oTortatixZlucenieOrganizacii.Priebeh, AddressOf ProgressPriebeh
        AddHandler oTortatixZlucenieOrganizacii.Koniec, AddressOf ProgressKoniec

        ' The merge runs for tOrganizacia. On success it shows a confirmation, and on failure it
        ' shows errorText.
        If oTortatixZlucenieOrganizacii.Spust(Of Data.tOrganizacia)(errorText) Then
            Oznam("Zlúčenie skončilo úspešne.")
        Else
            Zakaz("Zlúčenie zlyhalo!", errorText)
        End If

        RemoveHandler oTortatixZlucenieOrganizacii.Zaciatok, AddressOf ProgressZaciatok
        RemoveHandler oTortatixZlucenieOrganizacii.Priebeh, AddressOf ProgressPriebeh
        RemoveHandler oTortatixZlucenieOrganizacii.Koniec, AddressOf ProgressKoniec

        oTortatixZlucenieOrganizacii.Dispose()
    End Sub

    Private Sub BSimpleButtonTortatixZlucenieOrganizacii1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTortatixZlucenieOrganizacii1.Click
        ' The static change runs only after the user confirms with Yn.
        If Yn("Prehodiť IČO do WebMeno?") Then
            TortatixZlucenieOrganizaciiWebMeno.PrehodIcoDoWebMeno(AplikaciaDataEcoSun)
        End If
    End Sub

    Private Sub BSimpleButtonTortatixZlucenieOrganizacii2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTortatixZlucenieOrganizacii2.Click
        If Yn("Vynulovať WebMeno?") Then
            TortatixZlucenieOrganizaciiWebMeno.NulujWebMeno(AplikaciaDataEcoSun)
        End If
    End Sub

    Private Sub BSimpleButtonVariantyPrepocet_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVariantyPrepocet.Click
        Dim work = New UnitOfWorkEcoSun(AplikaciaData)
        Dim kartyQ = New DevExpress.Xpo.XPQuery(Of tKarta)(work)
        ' Each card whose catalog has VariantTyp Variant adds that catalog once. A catalog shared
        ' by two such cards is listed twice, so the progress total counts it twice.
        Dim katalogy = (From kar In kartyQ Where kar.Katalog.VariantTyp = tKatalog.eVariantTyp.[Variant]).Select(Function(kar) kar.Katalog).ToList()

        Dim p As Integer
        ProgressZaciatok("Prepočet variantov", katalogy.Count)

        ' p runs from 1 to katalogy.Count and matches the total given to ProgressZaciatok.
        For Each katalogPrepocet In katalogy
            p += 1

            ProgressPriebeh(katalogPrepocet.CisloNazov, p)

            'vyvolanie onchanges setta
            katalogPrepocet.SetModified()
            katalogPrepocet.Save()
            ' Committing inside the loop writes each catalog as soon as it is processed, not in
            ' one batch at the end.
            work.CommitChanges()
        Next

        ProgressKoniec()
    End Sub

End Class
