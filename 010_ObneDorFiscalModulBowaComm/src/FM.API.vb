' Binds the entry points of a native DLL through Ansi Declare statements, and keeps as class-level
' fields the settings, identifiers, tax rates, receipt objects and counters that every part of the
' partial class FM shares. Most native functions take a device number first and return an Integer
' status, and the document-building ones also take a row number. Many operations come in three
' marshalled forms, with numeric arguments passed as Double, as Integer or as String, and the VAT
' code passed as Char or as String. The constants supply status codes, transaction types, variable
' codes and message texts.
Partial Public Class FM
    ''' <summary>
    ''' Three text constants identify this module build: a dotted version string, a date kept as
    ''' plain text rather than as a Date value, and a display name.
    ''' </summary>
    Private Const VerziaFM As String = "1.01.030"
    Private Const VerziaFMDatum As String = "28.04.2020"
    Private Const NazovFM As String = "Fiscal Modul Bowa Pegas FM"

    ''' <summary>
    ''' Four user-facing messages for printer states: an open cover, paper running low, paper
    ''' missing, and a generic printer error. Keeping them as constants gives each state a single
    ''' wording.
    ''' </summary>
    Private Const ChybaOtvorenyKryt As String = "Tlačiareň má otvorený kryt!"
    Private Const ChybaSkoroPapier As String = "V tlačiarni dochádza papier!"
    Private Const ChybaPapier As String = "V tlačiarni chýba papier!"
    Private Const ChybaTlaciaren As String = "Tlačiareň hlási chybu!"

    Private Uspora As UspornyRezim
    ''' <summary>
    ''' Four String fields forming two Pred/Po pairs, one for TextZurnal and one for BinaryZurnal.
    ''' Because they are declared as String, reading them as numbers needs an explicit conversion,
    ''' and an unset one is Nothing rather than an empty string.
    ''' </summary>
    Private UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred As String
    Private UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo As String
    Private UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred As String
    Private UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo As String

    'Nastavenia
    Private _Pripojene As Boolean
    Private _CestaHDD As String
    Private _Adresa As String
    ''' <summary>
    ''' Holds a TCP port as an Integer. Only values from 0 to 65535 are valid TCP ports, which is a
    ''' much narrower range than Integer allows.
    ''' </summary>
    Private _TcpPort As Integer
    Private _IdPC As String
    Private _IdUzivatel As String
    Private _SirkaTlace As Integer

    ''' <summary>
    ''' Two separate fields of the same Paragon type. If Paragon is a class, assigning one field to
    ''' the other makes both refer to the same object instead of making a copy.
    ''' </summary>
    Private _Paragon As Paragon
    Private _ParagonInfo As Paragon
    Private _UhradaFaMulti As UhradaFaMulti
    ''' <summary>
    ''' Boolean fields in Visual Basic start at False, so this flag reads False until code sets it.
    ''' </summary>
    Private _Paragon_VytlacenyOK As Boolean

    ''' <summary>
    ''' Three Double fields share one declaration and all start at 0. A Double holds binary
    ''' floating-point values, so a rate such as 0.2 is not stored exactly, and amounts derived from
    ''' it need rounding before they are shown or compared.
    ''' </summary>
    Private _DPH_A, _DPH_B, _DPH_C As Double
    Private _DPH_ZHora As Boolean

    ''' <summary>
    ''' _Firmware, _Protokol, _SN, _DKP and _IcDPH start as Nothing, not as empty strings, so any
    ''' comparison with them must allow for Nothing. _DKP has the same String form as the dkp
    ''' argument of the setDKP and fiscalization declarations below.
    ''' </summary>
    Private _Firmware As String
    Private _Protokol As String
    Private _SN As String
    Private _DKP As String
    Private _IcDPH As String

    ''' <summary>
    ''' _LCDPocetZnakov starts at 0 like every Integer field, so any width computed from it before
    ''' it is set comes out as zero characters.
    ''' </summary>
    Private _JeMoznyPredaj As Boolean
    Private _LCDPocetZnakov As Integer
    Private _Zdielanie As Boolean


    Private _JeMoznyPredajVratneObaly As Boolean
    Private _JeMoznyPredajUhradaFa As Boolean
    Private _ParagonUhradaFa_ID As String


    'Nastavenia
    Private _Nastavenia As Nastavenia
    ''' <summary>
    ''' An enum field starts at the member whose underlying value is 0, or at the bare value 0 if no
    ''' member has that value.
    ''' </summary>
    Private _TypTlaciarne As eTypTlaciarne



    ''' <summary>
    ''' Four Integer counters that start at 0. Under Visual Basic's default checked arithmetic,
    ''' adding past 2,147,483,647 raises an OverflowException rather than wrapping around.
    ''' </summary>
    Private _processedArchive_Csv As Integer
    Private _processedJournal_Txt As Integer
    Private _processedJournal_Bin As Integer
    Private _processedJournal_Csv As Integer
    ''' <summary>
    ''' Unlike the other fields, this one is Friend, so any code in the same assembly can read or
    ''' write it, not only members of FM.
    ''' </summary>
    Friend _ParagonPosledny_SumaCelkom As Double
    Private _paragon_Design As Integer

    ''' <summary>
    ''' The tab and line-feed characters. Under Ansi marshalling each one crosses to the DLL as the
    ''' single byte 9 or 10.
    ''' </summary>
    Private Const CONST_Command_HT As Char = ChrW(9)
    Private Const CONST_Command_NL As Char = ChrW(10)

    ''' <summary>
    ''' A large negative code, set well apart from the small values 0, -1 and -2 below, so the two
    ''' kinds of code cannot be mistaken for each other.
    ''' </summary>
    Private Const ERROR_Driver As Integer = -20000
    ''' <summary>
    ''' Return-code scheme: 0 means success, -1 a reported error and -2 a caught exception. Callers
    ''' that test for success must compare against 0 exactly rather than checking for a positive
    ''' value.
    ''' </summary>
    Private Const _NO_ERROR As Integer = 0
    Private Const _ERROR As Integer = -1
    Private Const _EXCEPTION As Integer = -2
    ''' <summary>
    ''' The four specific codes 9001 to 9004 are positive, so they can never coincide with 0, -1, -2
    ''' or -20000. A test such as result &lt; 0 therefore misses them.
    ''' </summary>
    Private Const _ERROR_NEZNAMY_TYP_UZAVIERKY As Integer = 9001
    Private Const _ERROR_NEZNAMY_TYP_PLATBY As Integer = 9002
    Private Const _ERROR_NIE_JE_KOMUNIKACIA As Integer = 9003
    Private Const _ERROR_NEEXISTUJE_TYP_ZURNALU As Integer = 9004

    ''' <summary>
    ''' Transaction kinds numbered 1 to 3. No constant takes 0, so a zero-initialised Integer
    ''' matches none of them.
    ''' </summary>
    Private Const TT_SALE As Integer = 1
    Private Const TT_RETURN As Integer = 2
    Private Const TT_INVOICE As Integer = 3

    ' konstanty pre subroutina fiscperiphgetvariable
    Private Const FP_GD_PRINTER_ID As Integer = 32
    ''' <summary>
    ''' Each code is a distinct Integer, and the set is not contiguous (33, 46, 75, 2, 8, 9
    ''' alongside 32), so each one has to be named individually rather than reached through a range.
    ''' </summary>
    Private Const FP_GD_TPN_ID As Integer = 33
    Private Const FP_GD_FISCAL_REC_CNT As Integer = 46
    Private Const FP_GD_Z_REPORT_RCD_CNT As Integer = 75
    Private Const FP_GD_DAILY_TOTAL As Integer = 2
    Private Const FP_GD_CASH_IN_TOTAL As Integer = 8
    Private Const FP_GD_CASH_OUT_TOTAL As Integer = 9

    ''' <summary>
    ''' Starts False, like every Boolean field.
    ''' </summary>
    Private prp_communicationIsOpen As Boolean
    ''' <summary>
    ''' Stored as a Byte, so it can hold only 0 to 255. paragonBegin and paragonEnd take
    ''' graphicHeader as an Integer, and passing this field there widens it implicitly without any
    ''' loss.
    ''' </summary>
    Private prp_graphicHeader As Byte
    Private prp_displayNumber As Byte
    ''' <summary>
    ''' The port is kept here as an Integer, whereas the open declarations below take the port as a
    ''' String name, so the number has to be turned into text before it reaches them. The speed has
    ''' the same Integer type as the baudRate argument of openFMBaud.
    ''' </summary>
    Private prp_comPortNumber As Integer
    Private prp_comPortSpeed As Integer
    Private prp_deviceProductModelDescription As String


    'kniznica
    Public Declare Ansi Function _Pegas_OpenBaudRate Lib "FMInterfaceDLL.dll" Alias "openFMBaud" (ByVal portName As String, ByVal baudRate As Integer) As Integer

    ''' <summary>
    ''' The same open call without a baud-rate argument, taking only the port name.
    ''' </summary>
    Public Declare Ansi Function _Pegas_Open Lib "FMInterfaceDLL.dll" Alias "openFM" (ByVal portName As String) As Integer

    ''' <summary>
    ''' An open variant that takes a stop-bit value as an Integer in place of a baud rate.
    ''' </summary>
    Public Declare Ansi Function _Pegas_OpenStopBit Lib "FMInterfaceDLL.dll" Alias "openFMStopBit" (ByVal portName As String, ByVal stopBit As Integer) As Integer

    ''' <summary>
    ''' Declared as a Sub, so closeFM returns no status to check. It takes no device number either.
    ''' </summary>
    Public Declare Ansi Sub _Pegas_Close Lib "FMInterfaceDLL.dll" Alias "closeFM" ()

    ''' <summary>
    ''' All seven arguments are passed as Integers. Settings that the class keeps in narrower types,
    ''' such as the Byte graphic header, widen to Integer on the way in.
    ''' </summary>
    Public Declare Ansi Function _Pegas_ParagonBegin Lib "FMInterfaceDLL.dll" Alias "paragonBegin" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal saleType As Integer, ByVal communicationType As Integer, ByVal paragonType As Integer, ByVal recapitulationType As Integer, ByVal graphicHeader As Integer) As Integer

    ''' <summary>
    ''' Takes the same device number, row number and graphic-header arguments as paragonBegin, but
    ''' none of that call's sale, communication, paragon or recapitulation types.
    ''' </summary>
    Public Declare Ansi Function _Pegas_ParagonEnd Lib "FMInterfaceDLL.dll" Alias "paragonEnd" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal graphicHeader As Integer) As Integer

    ''' <summary>
    ''' Takes only a device number and a sale mode, with no row number.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SellingDayBegin Lib "FMInterfaceDLL.dll" Alias "sellingDayBegin" (ByVal deviceNumber As Integer, ByVal saleMode As Integer) As Integer

    ''' <summary>
    ''' Double arguments cross to the DLL as 8-byte IEEE values. A total such as 0.1 therefore
    ''' arrives as the nearest binary value, whereas the Integer and String forms below pass exactly
    ''' what the caller supplies.
    ''' </summary>
    Public Declare Ansi Function _Pegas_Payment Lib "FMInterfaceDLL.dll" Alias "payment" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal paymentNumber As Integer, ByVal total As Double, ByVal payedAmount As Double, ByVal exchangeRate As Double, ByVal description As String) As Integer

    ''' <summary>
    ''' The same payment call with its amounts and rate as Integers. The Declare statement performs
    ''' no scaling, so the integer the caller passes reaches the DLL unchanged.
    ''' </summary>
    Public Declare Ansi Function _Pegas_PaymentInt Lib "FMInterfaceDLL.dll" Alias "payment_int" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal paymentNumber As Integer, ByVal total_2 As Integer, ByVal payedAmount_2 As Integer, ByVal exchangeRate_2 As Integer, ByVal description As String) As Integer

    ''' <summary>
    ''' The amounts and rate travel as Ansi text here, so the caller alone sets their number format,
    ''' including the decimal separator. The current .NET culture plays no part unless the caller
    ''' uses it to build the string.
    ''' </summary>
    Public Declare Ansi Function _Pegas_PaymentStr Lib "FMInterfaceDLL.dll" Alias "payment_str" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal paymentNumber As Integer, ByVal total_2 As String, ByVal payedAmount_2 As String, ByVal exchangeRate_2 As String, ByVal description As String) As Integer

    ''' <summary>
    ''' Like payment, plus a final totalPayedAmount argument, which makes it one argument longer
    ''' than payment.
    ''' </summary>
    Public Declare Ansi Function _Pegas_Payment2 Lib "FMInterfaceDLL.dll" Alias "payment2" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal paymentNumber As Integer, ByVal total As Double, ByVal payedAmount As Double, ByVal exchangeRate As Double, ByVal description As String, ByVal totalPayedAmount As Double) As Integer

    ''' <summary>
    ''' The Integer form of payment2. Its extra total argument is an Integer as well.
    ''' </summary>
    Public Declare Ansi Function _Pegas_Payment2Int Lib "FMInterfaceDLL.dll" Alias "payment2_int" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal paymentNumber As Integer, ByVal total_2 As Integer, ByVal payedAmount_2 As Integer, ByVal exchangeRate_2 As Integer, ByVal description As String, ByVal totalPayedAmount_2 As Integer) As Integer

    ''' <summary>
    ''' Has the same signature as payment but binds a different export, payment1, so the two cannot
    ''' be swapped by changing only the alias.
    ''' </summary>
    Public Declare Ansi Function _Pegas_Payment1 Lib "FMInterfaceDLL.dll" Alias "payment1" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal paymentNumber As Integer, ByVal total As Double, ByVal payedAmount As Double, ByVal exchangeRate As Double, ByVal description As String) As Integer

    Public Declare Ansi Function _Pegas_Payment1Int Lib "FMInterfaceDLL.dll" Alias "payment1_int" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal paymentNumber As Integer, ByVal total As Integer, ByVal payedAmount_2 As Integer, ByVal exchangeRate_2 As Integer, ByVal description As String) As Integer

    ''' <summary>
    ''' In this Double form, vat is a Char, which Ansi marshalling passes as a single byte. The
    ''' Integer and String forms pass vat as a String, so the three forms of the same item call do
    ''' not take the VAT code in the same way.
    ''' </summary>
    Public Declare Ansi Function _Pegas_ItemSale Lib "FMInterfaceDLL.dll" Alias "itemSale" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal commodityName As String, ByVal totalPrice As Double, ByVal vat As Char, ByVal amount As Double, ByVal unitPrice As Double, ByVal unit As String) As Integer

    ''' <summary>
    ''' Integer form of the item sale. Price, amount and unit price are Integers, and vat is a
    ''' String.
    ''' </summary>
    Public Declare Ansi Function _Pegas_ItemSaleInt Lib "FMInterfaceDLL.dll" Alias "itemSale_int" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal commodityName As String, ByVal totalPrice_2 As Integer, ByVal vat As String, ByVal amount_3 As Integer, ByVal unitPrice_4 As Integer, ByVal unit As String) As Integer

    ''' <summary>
    ''' Here every numeric value is text, which allows a quantity or price to be sent digit for
    ''' digit with no floating-point rounding.
    ''' </summary>
    Public Declare Ansi Function _Pegas_ItemSaleStr Lib "FMInterfaceDLL.dll" Alias "itemSale_str" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal commodityName As String, ByVal totalPrice As String, ByVal vat As String, ByVal amount As String, ByVal unitPrice As String, ByVal unit As String) As Integer


    Public Declare Ansi Function _Pegas_ItemVoid Lib "FMInterfaceDLL.dll" Alias "itemSale" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal commodityName As String, ByVal totalPrice As Double, ByVal vat As Char, ByVal amount As Double, ByVal unitPrice As Double, ByVal unit As String) As Integer

    Public Declare Ansi Function _Pegas_ItemVoidInt Lib "FMInterfaceDLL.dll" Alias "itemSale_int" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal commodityName As String, ByVal totalPrice_2 As Integer, ByVal vat As String, ByVal amount_3 As Integer, ByVal unitPrice_4 As Integer, ByVal unit As String) As Integer

    Public Declare Ansi Function _Pegas_ItemVoidStr Lib "FMInterfaceDLL.dll" Alias "itemSale_str" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal commodityName As String, ByVal totalPrice As String, ByVal vat As String, ByVal amount As String, ByVal unitPrice As String, ByVal unit As String) As Integer

    ''' <summary>
    ''' Same argument layout as itemSale, so the three return forms line up one-to-one with the
    ''' three sale forms.
    ''' </summary>
    Public Declare Ansi Function _Pegas_ItemReturn Lib "FMInterfaceDLL.dll" Alias "itemReturn" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal commodityName As String, ByVal totalPrice As Double, ByVal vat As Char, ByVal amount As Double, ByVal unitPrice As Double, ByVal unit As String) As Integer

    Public Declare Ansi Function _Pegas_ItemReturnInt Lib "FMInterfaceDLL.dll" Alias "itemReturn_int" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal commodityName As String, ByVal totalPrice_2 As Integer, ByVal vat As String, ByVal amount_3 As Integer, ByVal unitPrice_4 As Integer, ByVal unit As String) As Integer

    Public Declare Ansi Function _Pegas_ItemReturnStr Lib "FMInterfaceDLL.dll" Alias "itemReturn_str" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal commodityName As String, ByVal totalPrice As String, ByVal vat As String, ByVal amount As String, ByVal unitPrice As String, ByVal unit As String) As Integer

    ''' <summary>
    ''' Same layout again, which makes itemSale, itemReturn and itemNegative interchangeable at the
    ''' call site apart from the export each one binds.
    ''' </summary>
    Public Declare Ansi Function _Pegas_ItemNegative Lib "FMInterfaceDLL.dll" Alias "itemNegative" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal commodityName As String, ByVal totalPrice As Double, ByVal vat As Char, ByVal amount As Double, ByVal unitPrice As Double, ByVal unit As String) As Integer

    Public Declare Ansi Function _Pegas_ItemNegativeInt Lib "FMInterfaceDLL.dll" Alias "itemNegative_int" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal commodityName As String, ByVal totalPrice_2 As Integer, ByVal vat As String, ByVal amount_3 As Integer, ByVal unitPrice_4 As Integer, ByVal unit As String) As Integer

    Public Declare Ansi Function _Pegas_ItemNegativeStr Lib "FMInterfaceDLL.dll" Alias "itemNegative_str" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal commodityName As String, ByVal totalPrice As String, ByVal vat As String, ByVal amount As String, ByVal unitPrice As String, ByVal unit As String) As Integer

    ''' <summary>
    ''' Adds an operationType Integer that the sale calls lack, and takes a single discount value
    ''' instead of price, amount and unit price.
    ''' </summary>
    Public Declare Ansi Function _Pegas_ItemDiscount Lib "FMInterfaceDLL.dll" Alias "itemDiscount" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal discountValue As Double, ByVal vat As Char) As Integer

    Public Declare Ansi Function _Pegas_ItemDiscountInt Lib "FMInterfaceDLL.dll" Alias "itemDiscount_int" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal discountValue_2 As Integer, ByVal vat As String) As Integer

    Public Declare Ansi Function _Pegas_ItemDiscountStr Lib "FMInterfaceDLL.dll" Alias "itemDiscount_str" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal discountValue As String, ByVal vat As String) As Integer

    ''' <summary>
    ''' itemDiscount with one more argument at the end, discountTotalValue, in the same numeric form
    ''' as the discount value.
    ''' </summary>
    Public Declare Ansi Function _Pegas_ItemDiscount2 Lib "FMInterfaceDLL.dll" Alias "itemDiscount2" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal discountValue As Double, ByVal vat As Char, ByVal discountTotalValue As Double) As Integer

    Public Declare Ansi Function _Pegas_ItemDiscount2Int Lib "FMInterfaceDLL.dll" Alias "itemDiscount2_int" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal discountValue_2 As Integer, ByVal vat As String, ByVal discountTotalValue_2 As Integer) As Integer

    Public Declare Ansi Function _Pegas_ItemDiscount2Str Lib "FMInterfaceDLL.dll" Alias "itemDiscount2_str" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal discountValue As String, ByVal vat As String, ByVal discountTotalValue As String) As Integer

    ''' <summary>
    ''' Takes no amount, only a description and an operation type.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SubTotal Lib "FMInterfaceDLL.dll" Alias "subTotal" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer) As Integer

    ''' <summary>
    ''' The subtotal-level discount has the same shape as itemDiscount but without a VAT argument.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SubTotalDiscount Lib "FMInterfaceDLL.dll" Alias "subTotalDiscount" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal discountValue As Double) As Integer

    Public Declare Ansi Function _Pegas_SubTotalDiscountInt Lib "FMInterfaceDLL.dll" Alias "subTotalDiscount_int" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal discountValue_2 As Integer) As Integer

    Public Declare Ansi Function _Pegas_SubTotalDiscountStr Lib "FMInterfaceDLL.dll" Alias "subTotalDiscount_str" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal discountValue As String) As Integer

    ''' <summary>
    ''' Subtotal discount plus a total value, mirroring the relation between itemDiscount2 and
    ''' itemDiscount.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SubTotalDiscount2 Lib "FMInterfaceDLL.dll" Alias "subTotalDiscount2" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal discountValue As Double, ByVal discountTotalValue As Double) As Integer

    Public Declare Ansi Function _Pegas_SubTotalDiscount2Int Lib "FMInterfaceDLL.dll" Alias "subTotalDiscount2_int" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal discountValue_2 As Integer, ByVal discountTotalValue_2 As Integer) As Integer

    Public Declare Ansi Function _Pegas_SubTotalDiscount2Str Lib "FMInterfaceDLL.dll" Alias "subTotalDiscount2_str" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal discountValue As String, ByVal discountTotalValue As String) As Integer

    ''' <summary>
    ''' A drawer operation carries both an amount and a paymentNumber. In every form the payment
    ''' number stays an Integer, and only the amount changes type.
    ''' </summary>
    Public Declare Ansi Function _Pegas_DepositeInDrawer Lib "FMInterfaceDLL.dll" Alias "depositeInDrawer" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal amount As Double, ByVal paymentNumber As Integer) As Integer

    Public Declare Ansi Function _Pegas_DepositeInDrawerInt Lib "FMInterfaceDLL.dll" Alias "depositeInDrawer_int" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal amount_2 As Integer, ByVal paymentNumber As Integer) As Integer

    Public Declare Ansi Function _Pegas_DepositeInDrawerStr Lib "FMInterfaceDLL.dll" Alias "depositeInDrawer_str" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String, ByVal operationType As Integer, ByVal amount As String, ByVal paymentNumber As Integer) As Integer

    Public Declare Ansi Function _Pegas_SetEscapeSequence Lib "FMInterfaceDLL.dll" Alias "setEscapeSequence" (ByVal deviceNumber As Integer, ByVal sequence As String) As Integer

    ''' <summary>
    ''' overPay is a Boolean here, which Declare marshals by default as a 4-byte value: True becomes
    ''' nonzero and False becomes 0. The Integer form below takes the flag as an explicit Integer
    ''' instead.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SetPaymentType Lib "FMInterfaceDLL.dll" Alias "setPaymentType" (ByVal deviceNumber As Integer, ByVal paymentTypeNumber As Integer, ByVal minCurrency As Double, ByVal overPay As Boolean) As Integer

    Public Declare Ansi Function _Pegas_SetPaymentTypeInt Lib "FMInterfaceDLL.dll" Alias "setPaymentType_int" (ByVal deviceNumber As Integer, ByVal paymentTypeNumber As Integer, ByVal minCurrency_2 As Integer, ByVal overPay As Integer) As Integer

    ''' <summary>
    ''' Adds a paymentTypeName string before the number. Otherwise it matches setPaymentType
    ''' argument for argument.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SetPaymentType2 Lib "FMInterfaceDLL.dll" Alias "setPaymentType2" (ByVal deviceNumber As Integer, ByVal paymentTypeName As String, ByVal paymentTypeNumber As Integer, ByVal minCurrency As Double, ByVal overPay As Boolean) As Integer

    Public Declare Ansi Function _Pegas_SetPaymentType2Int Lib "FMInterfaceDLL.dll" Alias "setPaymentType2_int" (ByVal deviceNumber As Integer, ByVal paymentTypeName As String, ByVal paymentTypeNumber As Integer, ByVal minCurrency_2 As Integer, ByVal overPay As Integer) As Integer

    ''' <summary>
    ''' Both the old and the new password are sent as plain Ansi strings.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SetPassword Lib "FMInterfaceDLL.dll" Alias "setPassword" (ByVal deviceNumber As Integer, ByVal oldPassword As String, ByVal newPassword As String) As Integer

    Public Declare Ansi Function _Pegas_SetPrinterType Lib "FMInterfaceDLL.dll" Alias "setPrinterType" (ByVal deviceNumber As Integer, ByVal servicePassword As String, ByVal printerType As Integer, ByVal printFormat As Integer) As Integer

    ''' <summary>
    ''' initFP, initFM and initELJ each take a device number and a service password and nothing
    ''' more.
    ''' </summary>
    Public Declare Ansi Function _Pegas_InitFP Lib "FMInterfaceDLL.dll" Alias "initFP" (ByVal deviceNumber As Integer, ByVal servicePassword As String) As Integer

    Public Declare Ansi Function _Pegas_InitFM Lib "FMInterfaceDLL.dll" Alias "initFM" (ByVal deviceNumber As Integer, ByVal servicePassword As String) As Integer

    Public Declare Ansi Function _Pegas_InitELJ Lib "FMInterfaceDLL.dll" Alias "initELJ" (ByVal deviceNumber As Integer, ByVal servicePassword As String) As Integer

    Public Declare Ansi Function _Pegas_InspectionEnabled Lib "FMInterfaceDLL.dll" Alias "inspectionEnabled" (ByVal deviceNumber As Integer, ByVal servicePassword As String) As Integer

    Public Declare Ansi Function _Pegas_DefiscalizationFM Lib "FMInterfaceDLL.dll" Alias "defiscalizationFM" (ByVal deviceNumber As Integer, ByVal servicePassword As String) As Integer

    ''' <summary>
    ''' Dates cross the boundary as strings, not as .NET Date values, so the caller must build them
    ''' in whatever format the DLL reads.
    ''' </summary>
    Public Declare Ansi Function _Pegas_PrintIntervalFPD Lib "FMInterfaceDLL.dll" Alias "printIntervalFPD" (ByVal deviceNumber As Integer, ByVal printType As Integer, ByVal dateFrom As String, ByVal dateTo As String) As Integer

    ''' <summary>
    ''' Selects the interval by a pair of Integers rather than a pair of date strings.
    ''' </summary>
    Public Declare Ansi Function _Pegas_PrintIntervalFPC Lib "FMInterfaceDLL.dll" Alias "printIntervalFPC" (ByVal deviceNumber As Integer, ByVal printType As Integer, ByVal numberFrom As Integer, ByVal numberTo As Integer) As Integer

    Public Declare Ansi Function _Pegas_PrintJobCancel Lib "FMInterfaceDLL.dll" Alias "printJobCancel" (ByVal deviceNumber As Integer) As Integer

    Public Declare Ansi Function _Pegas_ConfirmNote Lib "FMInterfaceDLL.dll" Alias "confirmNote" (ByVal deviceNumber As Integer) As Integer

    ''' <summary>
    ''' Takes a row number and a description alongside the device number.
    ''' </summary>
    Public Declare Ansi Function _Pegas_DestroyParagon Lib "FMInterfaceDLL.dll" Alias "destroyParagon" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal description As String) As Integer

    Public Declare Ansi Function _Pegas_RepeatParagon Lib "FMInterfaceDLL.dll" Alias "repeatParagon" (ByVal deviceNumber As Integer) As Integer

    ''' <summary>
    ''' printAnnouncement and printAnnouncementNF have identical signatures and differ only in the
    ''' export they bind.
    ''' </summary>
    Public Declare Ansi Function _Pegas_PrintAnnouncement Lib "FMInterfaceDLL.dll" Alias "printAnnouncement" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal text As String) As Integer

    Public Declare Ansi Function _Pegas_PrintAnnouncementNF Lib "FMInterfaceDLL.dll" Alias "printAnnouncementNF" (ByVal deviceNumber As Integer, ByVal rowNumber As Integer, ByVal text As String) As Integer

    ''' <summary>
    ''' Display output takes a display type, an escape sequence and the text. clearDisplay below
    ''' takes the same arguments without the text.
    ''' </summary>
    Public Declare Ansi Function _Pegas_PrintDisplay Lib "FMInterfaceDLL.dll" Alias "printDisplay" (ByVal deviceNumber As Integer, ByVal displayType As Integer, ByVal escSequence As String, ByVal text As String) As Integer

    Public Declare Ansi Function _Pegas_ClearDisplay Lib "FMInterfaceDLL.dll" Alias "clearDisplay" (ByVal deviceNumber As Integer, ByVal displayType As Integer, ByVal escSequence As String) As Integer

    Public Declare Ansi Function _Pegas_SetPreline Lib "FMInterfaceDLL.dll" Alias "setPreline" (ByVal deviceNumber As Integer, ByVal description As String) As Integer

    Public Declare Ansi Function _Pegas_SetPostline Lib "FMInterfaceDLL.dll" Alias "setPostline" (ByVal deviceNumber As Integer, ByVal description As String) As Integer

    ''' <summary>
    ''' Passes a password and a DKP string together, so a _DKP value can go in as it is.
    ''' </summary>
    Public Declare Ansi Function _Pegas_Fiscalization Lib "FMInterfaceDLL.dll" Alias "fiscalization" (ByVal deviceNumber As Integer, ByVal password As String, ByVal dkp As String) As Integer

    ''' <summary>
    ''' The date and time are a single String value, so their format is again the caller's to build.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SetDateTime Lib "FMInterfaceDLL.dll" Alias "setDateTime" (ByVal deviceNumber As Integer, ByVal value As String) As Integer

    ''' <summary>
    ''' Unlike the item calls, this VAT setter takes the code as a Char in the Double form and as a
    ''' String in the Integer form below, with the rate and the reverse constant following the same
    ''' split.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SetVAT Lib "FMInterfaceDLL.dll" Alias "setVAT" (ByVal deviceNumber As Integer, ByVal password As String, ByVal vat As Char, ByVal vatValue As Double, ByVal reverseConstant As Double) As Integer

    Public Declare Ansi Function _Pegas_SetVAT_int Lib "FMInterfaceDLL.dll" Alias "setVAT_int" (ByVal deviceNumber As Integer, ByVal password As String, ByVal vat As String, ByVal vatValue_2 As Integer, ByVal reverseConstant_2 As Integer) As Integer

    ''' <summary>
    ''' A generic setter that selects a parameter by number and takes an Integer value, behind a
    ''' password.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SetParameter Lib "FMInterfaceDLL.dll" Alias "setParameter" (ByVal deviceNumber As Integer, ByVal password As String, ByVal paramNumber As Integer, ByVal paramValue As Integer) As Integer

    Public Declare Ansi Function _Pegas_SetICO Lib "FMInterfaceDLL.dll" Alias "setICO" (ByVal deviceNumber As Integer, ByVal password As String, ByVal ico As String) As Integer

    Public Declare Ansi Function _Pegas_SetDIC Lib "FMInterfaceDLL.dll" Alias "setDIC" (ByVal deviceNumber As Integer, ByVal password As String, ByVal dic As String) As Integer

    ''' <summary>
    ''' Header rows are addressed by rowNumber, and each call sets one row of text.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SetHeader Lib "FMInterfaceDLL.dll" Alias "setHeader" (ByVal deviceNumber As Integer, ByVal password As String, ByVal rowNumber As Integer, ByVal text As String) As Integer

    Public Declare Ansi Function _Pegas_SetAdditionalHeader Lib "FMInterfaceDLL.dll" Alias "setAdditionalHeader" (ByVal deviceNumber As Integer, ByVal text As String) As Integer

    Public Declare Ansi Function _Pegas_SetAdditionalFooter Lib "FMInterfaceDLL.dll" Alias "setAdditionalFooter" (ByVal deviceNumber As Integer, ByVal text As String) As Integer

    ''' <summary>
    ''' Double and Integer forms of the exchange-rate setter. The Integer parameter is named
    ''' exchangeRate_4, and the Declare statement does not scale the value in either form.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SetEuroExchangeRate Lib "FMInterfaceDLL.dll" Alias "setEuroExchangeRate" (ByVal deviceNumber As Integer, ByVal exchangeRate As Double) As Integer

    Public Declare Ansi Function _Pegas_SetEuroExchangeRateInt Lib "FMInterfaceDLL.dll" Alias "setEuroExchangeRate_int" (ByVal deviceNumber As Integer, ByVal exchangeRate_4 As Integer) As Integer

    ''' <summary>
    ''' loadGHMMC and loadGHMMC1 take an image number and a left spacing and share one signature.
    ''' </summary>
    Public Declare Ansi Function _Pegas_LoadGHMMC Lib "FMInterfaceDLL.dll" Alias "loadGHMMC" (ByVal deviceNumber As Integer, ByVal imageNumber As Integer, ByVal leftSpacing As Integer) As Integer

    Public Declare Ansi Function _Pegas_LoadGHMMC1 Lib "FMInterfaceDLL.dll" Alias "loadGHMMC1" (ByVal deviceNumber As Integer, ByVal imageNumber As Integer, ByVal leftSpacing As Integer) As Integer

    ''' <summary>
    ''' Six left-spacing arguments are always passed, whatever imageCount holds, because the
    ''' signature fixes their number.
    ''' </summary>
    Public Declare Ansi Function _Pegas_LoadGHNV Lib "FMInterfaceDLL.dll" Alias "loadGHNV" (ByVal deviceNumber As Integer, ByVal imageCount As Integer, ByVal leftSpacing1 As Integer, ByVal leftSpacing2 As Integer, ByVal leftSpacing3 As Integer, ByVal leftSpacing4 As Integer, ByVal leftSpacing5 As Integer, ByVal leftSpacing6 As Integer) As Integer

    ''' <summary>
    ''' The report type is a single Ansi byte in this form.
    ''' </summary>
    Public Declare Ansi Function _Pegas_PrintReport Lib "FMInterfaceDLL.dll" Alias "printReport" (ByVal deviceNumber As Integer, ByVal reportType As Char, ByVal reportNumber As Integer) As Integer

    ''' <summary>
    ''' The same report call with the report type passed as a String instead of a Char.
    ''' </summary>
    Public Declare Ansi Function _Pegas_PrintReport_str Lib "FMInterfaceDLL.dll" Alias "printReport_str" (ByVal deviceNumber As Integer, ByVal reportType As String, ByVal reportNumber As Integer) As Integer

    Public Declare Ansi Function _Pegas_PrintReport_str Lib "FMInterfaceDLL.dll" Alias "printReport_str" (ByVal deviceNumber As Integer, ByVal password As String) As Integer

    ''' <summary>
    ''' Pairs a result String with resultLength, the usual contract for a caller-sized output
    ''' buffer. The string the caller passes should be at least as long as the length it states.
    ''' </summary>
    Public Declare Ansi Function _Pegas_GetLastParagon Lib "FMInterfaceDLL.dll" Alias "getLastParagon" (ByVal deviceNumber As Integer, ByVal result As String, ByVal resultLength As Integer) As Integer

    ''' <summary>
    ''' The variable code is a String here, so Integer codes have to be converted to text first. The
    ''' result comes back through the same buffer-and-length pattern as getLastParagon.
    ''' </summary>
    Public Declare Ansi Function _Pegas_GetVariable Lib "FMInterfaceDLL.dll" Alias "getVariable" (ByVal deviceNumber As Integer, ByVal variableCode As String, ByVal result As String, ByVal resultLength As Integer) As Integer

    ''' <summary>
    ''' Combines an Integer interval with the result buffer and its length.
    ''' </summary>
    Public Declare Ansi Function _Pegas_GetIntervalFPC Lib "FMInterfaceDLL.dll" Alias "getIntervalFPC" (ByVal deviceNumber As Integer, ByVal printType As Integer, ByVal numberFrom As Integer, ByVal numberTo As Integer, ByVal result As String, ByVal resultLength As Integer) As Integer

    ''' <summary>
    ''' printJournal selects by a Char type and a number, and the _str form below takes the type as
    ''' a String.
    ''' </summary>
    Public Declare Ansi Function _Pegas_printJournal Lib "FMInterfaceDLL.dll" Alias "printJournal" (ByVal deviceNumber As Integer, ByVal journalType As Char, ByVal journalNumber As Integer) As Integer

    Public Declare Ansi Function _Pegas_printJournal_str Lib "FMInterfaceDLL.dll" Alias "printJournal_str" (ByVal deviceNumber As Integer, ByVal journalType As String, ByVal journalNumber As Integer) As Integer

    ''' <summary>
    ''' Structured journal printing by date range. The D variants take the journal type as Char, as
    ''' String, or, in D1, as a String argument of its own form.
    ''' </summary>
    Public Declare Ansi Function _Pegas_printJournalStructD Lib "FMInterfaceDLL.dll" Alias "printJournalStructD" (ByVal deviceNumber As Integer, ByVal journalType As Char, ByVal dateFrom As String, ByVal dateTo As String) As Integer

    Public Declare Ansi Function _Pegas_printJournalStructD_str Lib "FMInterfaceDLL.dll" Alias "printJournalStructD_str" (ByVal deviceNumber As Integer, ByVal journalType As String, ByVal dateFrom As String, ByVal dateTo As String) As Integer

    Public Declare Ansi Function _Pegas_printJournalStructD1 Lib "FMInterfaceDLL.dll" Alias "printJournalStructD1" (ByVal deviceNumber As Integer, ByVal journalType As String, ByVal dateFrom As String, ByVal dateTo As String) As Integer

    ''' <summary>
    ''' The Z variants select by a number range, and Z1 adds a docType string before the range.
    ''' </summary>
    Public Declare Ansi Function _Pegas_printJournalStructZ Lib "FMInterfaceDLL.dll" Alias "printJournalStructZ" (ByVal deviceNumber As Integer, ByVal numberFrom As Integer, ByVal numberTo As Integer) As Integer

    Public Declare Ansi Function _Pegas_printJournalStructZ1 Lib "FMInterfaceDLL.dll" Alias "printJournalStructZ1" (ByVal deviceNumber As Integer, ByVal docType As String, ByVal numberFrom As Integer, ByVal numberTo As Integer) As Integer

    ''' <summary>
    ''' Selects a single document by its serial string rather than by a range.
    ''' </summary>
    Public Declare Ansi Function _Pegas_printJournalStructU Lib "FMInterfaceDLL.dll" Alias "printJournalStructU" (ByVal deviceNumber As Integer, ByVal paragonSn As String) As Integer

    ''' <summary>
    ''' Reads a journal into the caller's buffer. The _tofile variants below write to a named file
    ''' instead, which avoids sizing a buffer for output of unknown length.
    ''' </summary>
    Public Declare Ansi Function _Pegas_getJournal Lib "FMInterfaceDLL.dll" Alias "getJournal" (ByVal deviceNumber As Integer, ByVal journalType As Char, ByVal journalNumber As Integer, ByVal result As String, ByVal resultLength As Integer) As Integer

    Public Declare Ansi Function _Pegas_getJournal_str Lib "FMInterfaceDLL.dll" Alias "getJournal_str" (ByVal deviceNumber As Integer, ByVal journalType As String, ByVal journalNumber As Integer, ByVal result As String, ByVal resultLength As Integer) As Integer

    Public Declare Ansi Function _Pegas_getJournal_str_tofile Lib "FMInterfaceDLL.dll" Alias "getJournal_str_tofile" (ByVal deviceNumber As Integer, ByVal journalType As String, ByVal journalNumber As Integer, ByVal fileName As String) As Integer

    Public Declare Ansi Function _Pegas_getJournalStructZ Lib "FMInterfaceDLL.dll" Alias "getJournalStructZ" (ByVal deviceNumber As Integer, ByVal numberFrom As Integer, ByVal numberTo As Integer, ByVal result As String, ByVal resultLength As Integer) As Integer

    Public Declare Ansi Function _Pegas_getJournalStructZ_tofile Lib "FMInterfaceDLL.dll" Alias "getJournalStructZ_tofile" (ByVal deviceNumber As Integer, ByVal numberFrom As Integer, ByVal numberTo As Integer, ByVal fileName As String) As Integer

    Public Declare Ansi Function _Pegas_getJournalStructZ1 Lib "FMInterfaceDLL.dll" Alias "getJournalStructZ1" (ByVal deviceNumber As Integer, ByVal docType As String, ByVal numberFrom As Integer, ByVal umberTo As Integer, ByVal result As String, ByVal resultLength As Integer) As Integer

    Public Declare Ansi Function _Pegas_getJournalStructZ1_tofile Lib "FMInterfaceDLL.dll" Alias "getJournalStructZ1_tofile" (ByVal deviceNumber As Integer, ByVal docType As String, ByVal numberFrom As Integer, ByVal numberTo As Integer, ByVal fileName As String) As Integer

    ''' <summary>
    ''' Writes the journal straight to journalFile. The path is marshalled as Ansi, so characters
    ''' outside the system code page cannot be represented in it.
    ''' </summary>
    Public Declare Ansi Function _Pegas_saveJournalToFile Lib "FMInterfaceDLL.dll" Alias "saveJournalToFile" (ByVal deviceNumber As Integer, ByVal journalType As Char, ByVal journalNumber As Integer, ByVal journalFile As String) As Integer

    Public Declare Ansi Function _Pegas_saveJournalToFile_str Lib "FMInterfaceDLL.dll" Alias "saveJournalToFile_str" (ByVal deviceNumber As Integer, ByVal journalType As String, ByVal journalNumber As Integer, ByVal journalFile As String) As Integer

    ''' <summary>
    ''' Both logging routines are Subs with no device number and return nothing, so whether logging
    ''' was switched on cannot be read from the call itself.
    ''' </summary>
    Public Declare Ansi Sub _Pegas_SetLogginOn Lib "FMInterfaceDLL.dll" Alias "setLogginOn" (ByVal fileName As String)

    Public Declare Ansi Sub _Pegas_SetLogginOff Lib "FMInterfaceDLL.dll" Alias "setLogginOff" ()

    ''' <summary>
    ''' Prints a code of the given Integer type from a String.
    ''' </summary>
    Public Declare Ansi Function _Pegas_PrintBC Lib "FMInterfaceDLL.dll" Alias "printBC" (ByVal deviceNumber As Integer, ByVal codeType As Integer, ByVal code As String) As Integer

    Public Declare Ansi Function _Pegas_SetDKP Lib "FMInterfaceDLL.dll" Alias "setDKP" (ByVal deviceNumber As Integer, ByVal password As String, ByVal dkp As String) As Integer

    ''' <summary>
    ''' Barcode layout settings (text position, font, height, width) are passed as four Integers,
    ''' separate from the print call above.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SetBCparm Lib "FMInterfaceDLL.dll" Alias "setBCparm" (ByVal deviceNumber As Integer, ByVal textPosition As Integer, ByVal textFont As Integer, ByVal height As Integer, ByVal width As Integer) As Integer


    ''' <summary>
    ''' Sets the print width in columns as an Integer.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SetPRNcolumns Lib "FMInterfaceDLL.dll" Alias "setPRNcolumns" (ByVal deviceNumber As Integer, ByVal width As Integer) As Integer

    ''' <summary>
    ''' Like setParameter, this selects a setting by an Integer type and takes an Integer value
    ''' behind a password.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SetPParameter Lib "FMInterfaceDLL.dll" Alias "setPParameter" (ByVal deviceNumber As Integer, ByVal password As String, ByVal paramType As Integer, ByVal value As Integer) As Integer

    Public Declare Ansi Function _Pegas_SetProfile Lib "FMInterfaceDLL.dll" Alias "setProfile" (ByVal deviceNumber As Integer, ByVal password As String, ByVal profile As Integer) As Integer

    Public Declare Ansi Function _Pegas_CloseELJcard Lib "FMInterfaceDLL.dll" Alias "closeELJcard" (ByVal deviceNumber As Integer) As Integer

    Public Declare Ansi Function _Pegas_SetPRNBd Lib "FMInterfaceDLL.dll" Alias "setPRNBd" (ByVal deviceNumber As Integer, ByVal baud As Integer) As Integer

    ''' <summary>
    ''' setDeltaSI, setDispF and inspectionE1 each take a password and a single Integer.
    ''' </summary>
    Public Declare Ansi Function _Pegas_SetDeltaSI Lib "FMInterfaceDLL.dll" Alias "setDeltaSI" (ByVal deviceNumber As Integer, ByVal password As String, ByVal deltaSI As Integer) As Integer

    Public Declare Ansi Function _Pegas_SetDispF Lib "FMInterfaceDLL.dll" Alias "setDispF" (ByVal deviceNumber As Integer, ByVal password As String, ByVal dispF As Integer) As Integer

    Public Declare Ansi Function _Pegas_InspectionE1 Lib "FMInterfaceDLL.dll" Alias "inspectionE1" (ByVal deviceNumber As Integer, ByVal password As String, ByVal deltaSI As Integer) As Integer

    Public Declare Ansi Function _Pegas_VerifyCRCELJ Lib "FMInterfaceDLL.dll" Alias "verifyCRCELJ" (ByVal deviceNumber As Integer, ByVal closureNumber As Integer) As Integer

    Public Declare Ansi Function _Pegas_FreeID Lib "FMInterfaceDLL.dll" Alias "freeID" (ByVal deviceNumber As Integer, ByVal print As Boolean, ByVal freeID As String) As Integer

    Public Declare Ansi Function _Pegas_SwReset Lib "FMInterfaceDLL.dll" Alias "swReset" (ByVal deviceNumber As Integer, ByVal password As String) As Integer

    Public Declare Ansi Function _Pegas_RestoreBCKP Lib "FMInterfaceDLL.dll" Alias "restoreBCKP" (ByVal deviceNumber As Integer, ByVal password As String) As Integer

    Public Declare Ansi Function _Pegas_TestPegasFM Lib "FMInterfaceDLL.dll" Alias "testPegasFM" (ByVal deviceNumber As Integer, ByVal password As String, ByVal device As Integer) As Integer

    ''' <summary>
    ''' getBCKP reads one page into a result buffer, while saveBCKP below writes the same page to a
    ''' file.
    ''' </summary>
    Public Declare Ansi Function _Pegas_GetBCKP Lib "FMInterfaceDLL.dll" Alias "getBCKP" (ByVal deviceNumber As Integer, ByVal password As String, ByVal page As Integer, ByVal result As String, ByVal resultLength As Integer) As Integer

    Public Declare Ansi Function _Pegas_SaveBCKP Lib "FMInterfaceDLL.dll" Alias "saveBCKP" (ByVal deviceNumber As Integer, ByVal password As String, ByVal page As Integer, ByVal filename As String) As Integer

    ''' <summary>
    ''' getRAMMP and saveRAMMP take the password and either a buffer with its length or a file name,
    ''' with no page argument.
    ''' </summary>
    Public Declare Ansi Function _Pegas_GetRAMMP Lib "FMInterfaceDLL.dll" Alias "getRAMMP" (ByVal deviceNumber As Integer, ByVal password As String, ByVal result As String, ByVal resultLength As Integer) As Integer

    Public Declare Ansi Function _Pegas_SaveRAMMP Lib "FMInterfaceDLL.dll" Alias "saveRAMMP" (ByVal deviceNumber As Integer, ByVal password As String, ByVal filename As String) As Integer


    ''' <summary>
    ''' A Sub with no device number, so the setting is not tied to any device argument and returns
    ''' no status.
    ''' </summary>
    Public Declare Ansi Sub _Pegas_SetAutoTwoLineItem Lib "FMInterfaceDLL.dll" Alias "setAutoTwoLineItem" (ByVal autoTwoLine As Boolean)

    ''' <summary>
    ''' Returns a Boolean marshalled from a 4-byte value, so any nonzero result reads as True.
    ''' </summary>
    Public Declare Ansi Function _Pegas_IsAutoTwoLineItem Lib "FMInterfaceDLL.dll" Alias "isAutoTwoLineItem" () As Boolean
End Class
