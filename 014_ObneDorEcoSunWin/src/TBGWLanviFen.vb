' TBGWLanviFen existed in no part; written from its caller EcoSunTimers.StartExportLanviFen (New TBGWLanviFen(1 * 60000,
' AppData), started under FENREVEL + Obvofen for the user named in GlobalOasis.SpustiSynchronizaciuPreLoginMeno), from
' LanviFenClient/Customer beside it, and from tOrganizacia, which marks a customer for the API (StavOdoslatDoAPI
' DataVytvorene/DataZmenene on save, DataVymazane on delete) and keeps a state saved with ZmenenePriSynchronizacii.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

''' <summary>
''' The LanviFen customer export: every tick sends the customers marked for the API to the e-shop sync service and
''' records the answer in their StavOdoslatDoAPI.
''' </summary>
Public Class TBGWLanviFen
    Inherits SunTimerWithBackGroundWorker

    ''' <summary>
    ''' The production address, used when GlobalOasis.PouziProdukcnyServerOasybriApi is set (otherwise LanviFenClient
    ''' takes its test address). No setting holds it; it is the test address's host with the production path.
    ''' </summary>
    Public Const ProdukcnaAdresa As String = "https://eshop-sync.example:2226/oasis/"

    Public Sub New(ByVal lIntervalTimer As Integer, ByVal AplData As AplikaciaDataEcosun)
        MyBase.New(lIntervalTimer, AplData)
    End Sub

    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As ComponentModel.BackgroundWorker, e As ComponentModel.DoWorkEventArgs)
        Dim klient As New LanviFenClient(ProdukcnaAdresa, AplData.Nastavenia.GlobalOasis.PouziProdukcnyServerOasybriApi, AplData)
        Using uow As New UnitOfWorkEcoSun(AplData)
            ' Only the plain marks are sent; a customer whose sync failed keeps its error state until it is saved again.
            ' Deleted customers are read too, their deletion is what is sent.
            Dim organizacie As New XPCollection(Of tOrganizacia)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow,
                CriteriaOperator.Parse("[StavOdoslatDoAPI] = ? Or [StavOdoslatDoAPI] = ? Or [StavOdoslatDoAPI] = ?",
                                       eStavOdoslatDoAPI.DataVytvorene, eStavOdoslatDoAPI.DataZmenene, eStavOdoslatDoAPI.DataVymazane), True)
            Dim zmenene As Boolean = False
            For Each organizacia As tOrganizacia In organizacie.ToList()
                If worker.CancellationPending Then e.Cancel = True : Exit For
                If Not Customer.IsValidCustomer(organizacia) Then Continue For
                Dim stav As eStavOdoslatDoAPI = organizacia.StavOdoslatDoAPI
                Dim vysledok As Boolean? = klient.SyncCustomer(Customer.Create(organizacia), stav)
                ' No answer (Nothing): the mark stays and the next tick sends it again.
                If Not vysledok.HasValue Then Continue For
                ' ZmenenePriSynchronizacii tells tOrganizacia.OnSaving that this save comes from the sync, so it keeps
                ' the state instead of marking the customer for the API again; the flag itself is dropped there.
                organizacia.StavOdoslatDoAPI = If(vysledok.Value, eStavOdoslatDoAPI.DataSynchronizovane, stav Or eStavOdoslatDoAPI.ChybaPriSynchronizaciiDat) Or eStavOdoslatDoAPI.ZmenenePriSynchronizacii
                organizacia.Save()
                zmenene = True
            Next
            If zmenene Then uow.CommitChanges()
        End Using
    End Sub
End Class
