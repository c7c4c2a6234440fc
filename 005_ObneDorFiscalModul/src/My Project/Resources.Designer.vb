' Resources of ObneDor.FiscalModul (My.Resources): the request templates of the ElcomTcp driver
' (Resources.resx) and the service-inspection picture (ServisnaPrehliadka.png, embedded as a file).
Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ObneDor.FiscalModul.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ServisnaPrehliadka() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("ObneDor.FiscalModul.ServisnaPrehliadka.png"))
            End Get
        End Property

        Friend ReadOnly Property Connect_Open() As String
            Get
                Return ResourceManager.GetString("Connect_Open", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiServ_Config() As String
            Get
                Return ResourceManager.GetString("FiServ_Config", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_FiscalReceiptBeginID() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_FiscalReceiptBeginID", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_FiscalReceiptEnd() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_FiscalReceiptEnd", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintRecMessage() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintRecMessage", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintRecMessageCiara() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintRecMessageCiara", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintRecItem() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintRecItem", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintRecItemRefund() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintRecItemRefund", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintRecItemVoid() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintRecItemVoid", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintRecItemAdjustment() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintRecItemAdjustment", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintRecItemAdjustmentRefund() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintRecItemAdjustmentRefund", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintRecTotal() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintRecTotal", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintRecTotalPayment() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintRecTotalPayment", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintMultiInvoiceBegin() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintMultiInvoiceBegin", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintMultiInvoicePrintRecItem() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintMultiInvoicePrintRecItem", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintMultiInvoicePrintRecItemRefund() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintMultiInvoicePrintRecItemRefund", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintMultiInvoicePrintRecItemMessage() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintMultiInvoicePrintRecItemMessage", Culture)
            End Get
        End Property

        Friend ReadOnly Property FiscalReceipts_PrintMultiInvoiceEnd() As String
            Get
                Return ResourceManager.GetString("FiscalReceipts_PrintMultiInvoiceEnd", Culture)
            End Get
        End Property

    End Module

End Namespace
