' Verifies medicine packs against an NMVS service and shows the outcome in a read-only grid. A
' toolbar button runs ExecuteVerification, which asks for a CSV file, locks the button and empties
' the grid's collection. It then runs DoVerify on a background task over a fixed list of products.
' DoVerify calls the NmvsApiClient once per product and stops at the first failure. A continuation
' on the UI thread passes the result to DoSetResults. That method unlocks the form and turns every
' PackVerification into a tNmvsProductVerification row in the grid's in-memory collection.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports System.Threading.Tasks
Imports ObneDor.EcoSun.Data
Imports ObneDor.NmvsApiClient
Imports ObneDor.NmvsApiClient.Models

Namespace EcoSun.Win.Fenrevel
Public Class GridVykazOvereniaFMD
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Backing collection for the grid. Loading is switched off in the constructor, so it starts
    ''' empty and holds only the rows that DoSetResults adds.
    ''' </summary>
    Private ReadOnly data As XPCollectionSun(Of tNmvsProductVerification)

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        data = New XPCollectionSun(Of tNmvsProductVerification)(New UnitOfWorkEcoSun(AplikaciaDataEcoSun))
        ' With loading disabled, the XPO collection does not query the data store, so the grid
        ' never shows stored verifications.
        data.LoadingEnabled = False

        InitializeComponent()
        UPanelGrid.ZakazEdit = True
        UPanelGrid.ZapniLenPrezeranie()
        ' The handler is attached after InitializeComponent because the button only exists once
        ' the panel has been built.
        AddHandler UPanelGrid.BarButtonItemOverenieFMD.ItemClick, AddressOf OnExecuteVerificationItemClick
    End Sub

    Private Sub OnGridLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Binds the grid panel to the collection when the form loads, after the constructor has
        ' configured it.
        UPanelGrid.InitAsParent(data, Nothing, AplikaciaWin, False, False, Nothing)
    End Sub

    Private Sub OnExecuteVerificationItemClick(sender As Object, e As ItemClickEventArgs)
        ExecuteVerification()
    End Sub

    ''' <summary>
    ''' Builds two fixed product entries, each with its batch data and two pack serial numbers.
    ''' </summary>
    Private Function GetDemoCallatoProductsToVerify() As ProductVerificationData()
        Dim demoProduct = New Product() With {
                .ProductCode = "08588003721624",
                .BatchId = "215022",
                .BatchExpiryDate = New DateTime(2024, 11, 16)
            }

        Return {
            New ProductVerificationData(demoProduct, {"242688428425", "379646721805"}),
            New ProductVerificationData(
                New Product With {
                    .ProductCode = "08470001816566", .BatchId = "Test8978104498", .BatchExpiryDate = New DateTime(2028, 6, 26)
                }, {"PK3677F2868E3C7344B", "PK366CEDCB0B4D1FB40"}
            )
        }
    End Function

    ''' <summary>
    ''' Fixed sample input for ExecuteVerification: two products, each with two serial numbers.
    ''' </summary>
    Private Function GetDemoProductsToVerify() As ProductVerificationData()
        Dim demoProduct = New Product() With {
                .ProductCode = "08470001057471",
                .BatchId = "TestF4E2B82129",
                .BatchExpiryDate = New DateTime(2028, 6, 26)
            }

        Return {
            New ProductVerificationData(demoProduct, {"PK271C9D2261CD4CF4B", "PK2690D3E75B3EC4D4C"}),
            New ProductVerificationData(
                New Product With {
                    .ProductCode = "08470001816566", .BatchId = "Test8978104498", .BatchExpiryDate = New DateTime(2028, 6, 26)
                }, {"PK3677F2868E3C7344B", "PK366CEDCB0B4D1FB40"}
            )
        }
    End Function

    ''' <summary>
    ''' Disabling the button shows the wait message through Info.Cakaj(True, ...), and re-enabling
    ''' passes False. This keeps a second run from starting while one is still in progress.
    ''' </summary>
    Private Sub SetEnabledExecuteVerification(isEnabled As Boolean)
        UPanelGrid.BarButtonItemOverenieFMD.Enabled = isEnabled
        If isEnabled Then
            Info.Cakaj(False, "Pracujem")
        Else
            Info.Cakaj(True, "Prebieha načítanie výkazu overenia FMD")
        End If
    End Sub

    ''' <summary>
    ''' Returns early, changing nothing, when the dialog is cancelled.
    ''' </summary>
    Private Sub ExecuteVerification()
        Dim fileDialog = New OpenFileDialog() With {
                .Filter = "FMD import súbory (*.csv)|*.csv",
                .FilterIndex = 1,
                .RestoreDirectory = True,
                .Multiselect = False
            }

        If fileDialog.ShowDialog() <> DialogResult.OK Then
            Return
        End If

        SetEnabledExecuteVerification(False)
        ' Clears rows from the previous run before new results arrive.
        data.RemoveAll()

        ' DoVerify runs off the UI thread. The continuation is scheduled on the captured UI
        ' context because DoSetResults touches controls and the bound collection.
        Task.Run(Function() DoVerify(GetDemoProductsToVerify())) _
            .ContinueWith(Sub(finishedTask)
                              ' A faulted task is turned into an error result holding the
                              ' innermost exception message. This way DoSetResults still
                              ' re-enables the button instead of leaving the form locked.
                              If finishedTask.IsFaulted Then
                                  DoSetResults(DataResult(Of IEnumerable(Of ProductVerificationResult)) _
                                      .CreateWithErrorMessage(finishedTask.Exception.GetBaseException().Message))
                              Else
                                  DoSetResults(finishedTask.Result)
                              End If
                          End Sub,
                          TaskScheduler.FromCurrentSynchronizationContext())
    End Sub

    Private Sub DoSetResults(result As DataResult(Of IEnumerable(Of ProductVerificationResult)))
        ' The button is re-enabled before the success check, so it becomes usable again on error
        ' as well as on success.
        SetEnabledExecuteVerification(True)
        If Not result.HaveData Then
            Info.Vystraha(result.ErrorMessage)
            Exit Sub
        End If

        ' New rows are created in the collection's own session, so they belong to the same unit of
        ' work the grid is bound to.
        Dim xpoSession As Session = data.Session
        For Each verificationResult As ProductVerificationResult In result.Data
            data.AddRange(verificationResult.ToNmvsProductVerifications(xpoSession))
        Next
    End Sub

    ''' <summary>
    ''' All or nothing across products. With three products where the second returns no data, its
    ''' error message is returned. The first product's result is discarded and the third is never
    ''' sent.
    ''' </summary>
    Private Async Function DoVerify(productsToVerify As IEnumerable(Of ProductVerificationData)) _
        As Task(Of DataResult(Of IEnumerable(Of ProductVerificationResult)))
        ' Service credentials and the certificate path come from the global application settings.
        ' The endpoint settings always come from the production factory.
        Dim nas As tNastaveniaOasisGlobal = AplikaciaDataEcoSun.Nastavenia.GlobalOasis
        Dim settings As New ServiceSettings() With {
            .HeaderLoginID = nas.NmvsHeaderLoginID,
            .HeaderUserID = nas.NmvsHeaderUserID,
            .HeaderPassword = nas.NmvsHeaderPassword,
            .CertificateFilePath = nas.NmvsCertificateFilePath,
            .PrivateKeyPassword = nas.NmvsPrivateKeyPassword
        }

        Dim endPointSettings As Object = Nothing

        endPointSettings = ServiceEndPointSettings.CreateProductionEndPointSettings()

        Dim productVerificationResults As New List(Of ProductVerificationResult)()
        Dim client As New NmvsApiClient.NmvsApiClient(endPointSettings, settings)

        For Each productToVerify As ProductVerificationData In productsToVerify
            Dim packProduct = productToVerify.Product

            Dim verifications As DataResult(Of PackVerification()) =
                    Await client.Verify(packProduct, productToVerify.SerialNumbers, True)
            If verifications.HaveData Then
                productVerificationResults.Add(New ProductVerificationResult(packProduct, verifications.Data))
            Else
                Return DataResult(Of IEnumerable(Of ProductVerificationResult)) _
                    .CreateWithErrorMessage(verifications.ErrorMessage)
            End If
        Next

        Return DataResult(Of IEnumerable(Of ProductVerificationResult)).Create(productVerificationResults)
    End Function
End Class

Public Class ProductVerificationData
    Public Sub New(aProduct As Product, aSerialNumbers As String())
        Product = aProduct
        SerialNumbers = aSerialNumbers
    End Sub

    Public ReadOnly Property Product As Product
    Public ReadOnly Property SerialNumbers As String()
End Class

''' <summary>
''' Pairs a product with the per-pack answers from the service and converts them to persistent rows.
''' </summary>
Public Class ProductVerificationResult
    Public Sub New(aProduct As Product, aPackVerifications As PackVerification())
        Product = aProduct
        PackVerifications = aPackVerifications
    End Sub

    Public ReadOnly Property Product As Product
    Public ReadOnly Property PackVerifications As PackVerification()

    ''' <summary>
    ''' Produces one row per PackVerification, each with a fresh Guid as Oid and the product's code,
    ''' batch and expiry copied onto it. State is stored as the enum's description text. Reasons are
    ''' joined from their descriptions with ", ", so two reasons become "first, second". A Nothing
    ''' or empty Reasons array yields String.Empty, because the null-conditional comparison does not
    ''' evaluate to True.
    ''' </summary>
    Public Function ToNmvsProductVerifications(aSession As Session) As ICollection(Of tNmvsProductVerification)
        Dim result As List(Of tNmvsProductVerification) = New List(Of tNmvsProductVerification)
        For Each verification As PackVerification In PackVerifications
            result.Add(New tNmvsProductVerification(aSession) With {
                           .Oid = Guid.NewGuid(),
                           .ProductCode = Product.ProductCode,
                           .BatchId = Product.BatchId,
                           .BatchExpiryDate = Product.BatchExpiryDate,
                           .SerialNumber = verification.SerialNumber,
                           .State = EnumHelper.GetDescription(verification.State),
                           .Reason = If(verification.Reasons?.Length > 0,
                                        String.Join(", ", verification.Reasons.Select(Function(r)
                                                                                          Return EnumHelper.GetDescription(r)
                                                                                      End Function)),
                                        String.Empty)
                       })
        Next
        Return result
    End Function
End Class
End Namespace
