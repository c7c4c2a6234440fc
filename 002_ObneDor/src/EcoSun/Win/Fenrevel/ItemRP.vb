' Defines small data carriers for exchange with a cash register: item name and ID pairs, register
' identification, tab-separated records split into values, PLU item data and per-PLU upload
' results. The types only hold values, and ItemInfo is the one that parses input.
Option Strict On
Option Explicit On
Namespace EcoSun.Win.Fenrevel

  Friend Structure ItemRP
    'Definícia tried na posielanie dát do registračnej pokladnice'

    Public Property Nazov As String
    Public Property ID As Integer

  End Structure

  Friend Structure RPInfo
    Public Nazov As String
    Public JeFiskal As Boolean
    Public SwVerzia As String

    ''' <summary>
    ''' Sets the text fields to "-" and JeFiskal to False, whereas the parameterless default leaves
    ''' both strings Nothing.
    ''' </summary>
    Public Sub New(ByVal ltru As Boolean)
      Me.New()

      Nazov = "-"
      JeFiskal = False
      SwVerzia = "-"
    End Sub

  End Structure

  ''' <summary>
  ''' Rozdeli zaznam z registra na jednotlive hodnoty oddelene tabulatorom
  ''' </summary>
  Friend Class ItemInfo

    Public ID As Integer
    Public Values As List(Of String)

    Public Sub New(ByVal lId As String, ByVal lRecord As String, ByVal lColumns As Integer)

      ' CInt throws for text that is not numeric, so a bad ID fails before the record is read.
      ID = CInt(lId)
      Values = New List(Of String)
      ' A null or empty record leaves Values empty. Otherwise every tab-separated field becomes an
      ' entry, empty ones included: "a", Tab, "b", Tab gives "a", "b" and "".
      If Not String.IsNullOrEmpty(lRecord) Then
        Dim pom As Integer = lRecord.Split(New Char() {ControlChars.Tab}).Count
        If pom > 0 Then
          For Each item As String In lRecord.Split(New Char() {ControlChars.Tab})
            Values.Add(item)
          Next
        End If
      End If


    End Sub

  End Class

  ''' <summary>
  ''' pomocna struktura na ulozenie udajov z plu z XML
  ''' </summary>
  Friend Structure PLU
    Public PRICE As Decimal
    Public NAME As String
    Public BARCODE As String
    Public TAXRATE As Integer
    Public DPT As Integer
    Public UNIT As Integer
    Public NUMBER As Integer
    Public OTHERPRICE As Boolean
    Public QUANTITY As Decimal
    Public AMOUNT As Decimal
    Public PLU_LINK As Integer

    ''' <summary>
    ''' Item-definition overload; QUANTITY and AMOUNT stay zero, and PLU_LINK is 0 when omitted.
    ''' </summary>
    Public Sub New(ByVal lNumber As Integer, ByVal lName As String, ByVal lPrice As Decimal, ByVal lBarcode As String, ByVal lTaxrate As Integer, ByVal lDpt As Integer, ByVal lUnit As Integer, ByVal lOtherprice As Boolean, Optional lPluLink As Integer = 0)
      Me.New()

      PRICE = lPrice
      NAME = lName
      BARCODE = lBarcode
      TAXRATE = lTaxrate
      DPT = lDpt
      UNIT = lUnit
      NUMBER = lNumber
      OTHERPRICE = lOtherprice
      PLU_LINK = lPluLink
    End Sub

    ''' <summary>
    ''' Fills quantity and amount instead of price; PRICE, DPT, UNIT, OTHERPRICE and PLU_LINK keep
    ''' their default values.
    ''' </summary>
    Public Sub New(ByVal lNumber As Integer, ByVal lName As String, ByVal lBarcode As String, ByVal lQuantity As Decimal, ByVal lAmount As Decimal, ByVal lTaxrate As Integer)
      Me.New()

      NUMBER = lNumber
      NAME = lName
      BARCODE = lBarcode
      QUANTITY = lQuantity
      AMOUNT = lAmount
      TAXRATE = lTaxrate
    End Sub

  End Structure

  ''' <summary>
  ''' udaje o nahravani na RP, ciste metadata na lahsiu lokalizaciu pluiek pri zlyhani zaznamu
  ''' </summary>
  Public Structure PLU_RecordState
    Public LINK As Integer
    Public NAME As String
    Public Recorded As Boolean
    Public Message As String

    Public Sub New(ByVal lName As String, ByVal lLink As Integer, ByVal lRecorded As Boolean, ByVal lMessage As String)
      Me.New()

      NAME = lName
      LINK = lLink
      Recorded = lRecorded
      Message = lMessage
    End Sub

    Public Overrides Function ToString() As String
      ' Produces two lines. For example, LINK 5, NAME "Milk", not recorded and message "Timeout"
      ' give "5 - Milk: ", then a line break, then " Stav: Chyba - Timeout".
      Return String.Format("{0} - {1}: {2} Stav: {3} - {4}", LINK, NAME, vbCrLf, If(Recorded, "OK", "Chyba"), Message)
    End Function

  End Structure


End Namespace
