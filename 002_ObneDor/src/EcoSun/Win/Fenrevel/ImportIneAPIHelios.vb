' Downloads orders from the Helios API for a date range and imports them as documents of a
' user-chosen type. The constructor that takes application data fills the document-type lookup and
' binds the start date to the stored last-sync setting. The Import button reads the stored URL and
' key, downloads orders through HeliosAPIClient, passes them to HeliosPrepojenie, and on success
' moves the last-sync setting to the end date. Progress and errors go to the shared Fw.Win.Info
' list window, which HeliosPrepojenie also writes to through a callback.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class ImportIneAPIHelios
    Inherits ObneDor.Fw.Win.bXtraForm
    Private aplikaciaEcoSun As AplikaciaDataEcosun

    ''' <summary>
    ''' Does not set aplikaciaEcoSun or call InitValues, so the lookups stay unbound.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal ADE As AplikaciaDataEcosun, ByVal aplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(aplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        aplikaciaEcoSun = ADE
        InitValues()
        ' Runs after InitValues, so the lookups are already bound when the icon is copied from the
        ' main form.
        Me.Icon = Fw.Win.AplikaciaWin.MainForm.Icon
    End Sub

    Private Sub InitValues()
        Dim uowEcoSun As UnitOfWorkEcoSun
        Dim filter As CriteriaOperator
        Dim xPCollection As Fw.Data.XPCollectionSun
        uowEcoSun = New UnitOfWorkEcoSun(aplikaciaEcoSun)
        ' Offers only document types whose TypPohybu.Kod equals 450.
        filter = CriteriaOperator.Parse("TypPohybu.Kod = 450")
        xPCollection = New Fw.Data.XPCollectionSun(uowEcoSun, GetType(tDokladTyp), filter)
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", xPCollection, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)
        ' With OnValidation, an edited start date is written back to
        ' ApiPoslednaSynchronizaciaKatalogu when the editor validates, and the field opens showing
        ' the last stored sync date.
        Fw.Win.SpolFun.BindXpoDateEdit(bDateEditDatumOd, "ApiPoslednaSynchronizaciaKatalogu", aplikaciaEcoSun.Nastavenia.GlobalOasis, aplikaciaEcoSun.Nastavenia.GlobalOasis, DataSourceUpdateMode.OnValidation)
        bDateEditDatumDo.EditValue = Date.Now
    End Sub

    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Try
            ' A missing URL or key ends the click silently, before the progress window is opened.
            If String.IsNullOrEmpty(aplikaciaEcoSun.Nastavenia.GlobalOasis.ObrarelObneDorTestUrl) Then
                Exit Sub
            End If
            If String.IsNullOrEmpty(aplikaciaEcoSun.Nastavenia.GlobalOasis.SelvaVanKluc) Then
                Exit Sub
            End If
            Fw.Win.Info.ListInicializacia("Import objednávok", "Priebeh spracovania:", True, Integer.MinValue, Integer.MaxValue)
            Fw.Win.Info.OknoList.StartPosition = FormStartPosition.CenterScreen
            Fw.Win.Info.OknoList.ShowInTaskbar = True
            Fw.Win.Info.ListShow(True)
            ' Lets the progress window paint before the download blocks the UI thread.
            Application.DoEvents()
            Dim hac As New HeliosAPIClient(aplikaciaEcoSun.Nastavenia.GlobalOasis.ObrarelObneDorTestUrl.Trim, aplikaciaEcoSun.Nastavenia.GlobalOasis.SelvaVanKluc.Trim, aplikaciaEcoSun, False)
            Dim stiahnuteObjednavky As (prebehloPoriadok As Boolean, Objednavky As List(Of HeliosOrderResponse)) = hac.StiahniVsetkyObjednavky(CDate(bDateEditDatumOd.Text), CDate(bDateEditDatumDo.Text))
            If stiahnuteObjednavky.prebehloPoriadok = False Then
                Fw.Win.Info.ListRiadokPridat(New Fw.Win.Info.ListRiadok With {.Typ = ErrorType.Information, .Text = "Nastala chyby pri stahovaní údajov z API"})
                Fw.Win.Info.ListShowDialog(False)
                Exit Sub
            Else
                ' A null list and an empty list both count as "no orders" and end the import.
                If stiahnuteObjednavky.Objednavky Is Nothing OrElse (stiahnuteObjednavky.Objednavky IsNot Nothing AndAlso stiahnuteObjednavky.Objednavky.Count = 0) Then
                    Fw.Win.Info.ListRiadokPridat(New Fw.Win.Info.ListRiadok With {.Typ = ErrorType.Information, .Text = "Nie sú žiadne objednávky."})
                    Fw.Win.Info.ListShowDialog(False)
                    Exit Sub
                End If
            End If
            Dim uowEcoSun As New UnitOfWorkEcoSun(aplikaciaEcoSun)
            Dim tDokladTypHelios As tDokladTyp = Nothing

            ' EditValue holds the tDokladTyp object itself; with nothing selected, reading Oid
            ' throws, and the Catch block reports it.
            Dim selectedtDokladMimoEUtyp As tDokladTyp = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp)
            Dim uniqueId As Guid = selectedtDokladMimoEUtyp.Oid
            ' Fetches the selected type again by Oid, so the object passed on belongs to this new
            ' unit of work and not to the lookup's collection.
            tDokladTypHelios = uowEcoSun.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", uniqueId))


            Dim heliosPrepojenie As New HeliosPrepojenie(aplikaciaEcoSun)
            ' Messages from the import are added to the same progress list as this form's own
            ' messages.
            heliosPrepojenie.FuncNaplnInfoSpravu = AddressOf FuncNaplnInfoSpravu
            Dim import As (bolUspech As Boolean, chybovaSprava As String) = heliosPrepojenie.ImportujObjednavky("6797411582", tDokladTypHelios, stiahnuteObjednavky.Objednavky, True)
            ' On failure the sync date is left unchanged, so the next run starts from the same
            ' date.
            If import.bolUspech = False Then
                Fw.Win.Info.ListRiadokPridat(New Fw.Win.Info.ListRiadok With {.Typ = ErrorType.Information, .Text = import.chybovaSprava})
                Fw.Win.Info.ListShowDialog(False)
                Exit Sub
            End If
            ' Only a full success moves the stored sync date. For example, importing up to today
            ' makes today the next default start date.
            aplikaciaEcoSun.Nastavenia.GlobalOasis.ApiPoslednaSynchronizaciaKatalogu = CDate(bDateEditDatumDo.Text)
            Fw.Win.Info.ListShowDialog(False)
        Catch ex As Exception
            ' Any exception is shown with its full text in the list and is also written to the
            ' error log.
            Fw.Win.Info.ListRiadokPridat(New Fw.Win.Info.ListRiadok With {.Typ = ErrorType.Information, .Text = $"Nastala chyba pri sťahovaní údajov z Heliosu. {ex.ToString()}"})
            Fw.Win.Info.ListShowDialog(False)
            Fw.Data.GlobalDataError.WriteErrorLog(ex, AplikaciaData)
        End Try
    End Sub


    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub FuncNaplnInfoSpravu(pText As String)
        Fw.Win.Info.ListRiadokPridat(New Fw.Win.Info.ListRiadok With {.Typ = ErrorType.Information, .Text = pText})
    End Sub

End Class
End Namespace
