' Drives a Zebra MP7001 scanner scale through the CoreScanner library. Inicializacia creates the
' CCoreScannerClass, opens it, and then sends opcode 1001 with two integer arguments, stopping at
' the first failure. The weight is not cached: each read of Hmotnost sends opcode 7000 for scanner
' ID 1 and parses the reply's weight tag, returning 0 on any failure. Barcode events carry XML
' whose datalabel holds space-separated hex bytes; these are decoded to text and raised through
' VyvolajUdalostEAN.
Imports CoreScanner
Imports System.Globalization
Imports ObneDor.EcoSun.Data

Public Class VahyZebraMP7001
  Inherits Vahy


  Private WithEvents Vaha As CoreScanner.CCoreScannerClass


  Public Sub New(pADE As AplikaciaDataEcosun, pMainForm As Form)
    MyBase.New(pADE, pMainForm)

  End Sub

  Public Overrides ReadOnly Property OK As Boolean
    Get
      ' OK only means the library object exists, not that Open or the later command succeeded.
      Return (Me.Vaha IsNot Nothing)
    End Get
  End Property

  Public Overrides ReadOnly Property Hmotnost As Decimal
    Get
      Dim Vysledok As Decimal = Me.VratHmotnost()

      Return Vysledok
    End Get
  End Property

  Public Overrides Function Inicializacia(ByRef pChyba As String) As Boolean
    pChyba = String.Empty

    Try
      Me.Vaha = New CoreScanner.CCoreScannerClass()
    Catch ex As Exception
      Me.Vaha = Nothing
      pChyba = ex.Message
    End Try

    If Me.OK = False Then
      Return False
    End If


    If Me.Open(pChyba) = False Then
      Return False
    End If


    If Me.VytvorHandlerEAN(pChyba) = False Then
      Return False
    End If


    Return True
  End Function

  Public Overrides Function Test(ByRef pChyba As String) As Boolean
    ' The base result is ignored; only the OK check and the beep command decide the outcome.
    MyBase.Test(pChyba)

    If Me.OK = False Then
      Return False
    End If


    Return Me.Beep(22, pChyba)
  End Function


#Region "Obsluha Vahy"
  Private Function Open(ByRef pChyba As String) As Boolean
    Dim Vrat As Integer
    Dim UveritPortal() As Short = New Short() {1}

    If Me.OK = False Then
      Return False
    End If

    Me.Vaha.Open(0, UveritPortal, 1, Vrat)

    If Vrat <> 0 Then
      pChyba = String.Format("Chyba pri inicializácii zariadenia Zebra MP7001, príkaz ""Open"", kód: {0}", Vrat)
      Return False
    End If

    Return True
  End Function

  Private Function Close(ByRef pChyba As String) As Boolean
    Dim Vrat As Integer

    If Me.OK = False Then
      Return False
    End If

    Me.Vaha.Close(0, Vrat)

    If Vrat <> 0 Then
      pChyba = String.Format("Chyba pri ukončení spojenia so zariadením Zebra MP7001, príkaz ""Close"", kód: {0}", Vrat)
      Return False
    End If

    Return True
  End Function

  Private Sub Vaha_BarcodeEvent(eventType As Short, ByRef pscanData As String) Handles Vaha.BarcodeEvent
    Dim Vysledok As String = String.Empty

    Dim BarcodeXML As String = Me.VratTagXML(pscanData, "datalabel")

    If String.IsNullOrEmpty(BarcodeXML) = True Then
      Exit Sub
    End If

    ' Each token is read as one hexadecimal byte and turned into a character, so "41 42" becomes
    ' "AB".
    Dim Tokens() As String = BarcodeXML.Split(" "c)
    Dim Hodnota As Byte
    For Each Token As String In Tokens
      Hodnota = Convert.ToByte(Token, 16)
      Vysledok = String.Format("{0}{1}", Vysledok, Chr(Hodnota))
    Next

    If String.IsNullOrEmpty(Vysledok) = True Then
      Exit Sub
    End If

    Me.VyvolajUdalostEAN(Vysledok)
  End Sub

  Private Function VratTagXML(pXML As String, pTag As String) As String
    Dim DlzkaTag As Integer = pTag.Length

    Dim IndexStart As Integer = pXML.IndexOf($"<{pTag}>")
    Dim IndexStop As Integer = pXML.IndexOf($"</{pTag}>")

    If (IndexStart = -1) Or (IndexStop = -1) Then
      Return String.Empty
    End If

    ' With "<weight>1.25</weight>" and tag "weight" (length 6), the start is 0+6+2=8 and the
    ' length is 12-0-6-2=4, giving "1.25". Only the first occurrence of each marker is used.
    Dim Vysledok As String = pXML.Substring(IndexStart + pTag.Length + 2, IndexStop - IndexStart - pTag.Length - 2)

    Return Vysledok
  End Function

  Private Function VratHmotnost() As Decimal
    Dim Vysledok As Decimal

    Dim ChybaText As String = String.Empty
    Dim WeightText As String
    Dim Weight As Decimal

    Dim OpCode As Integer = 7000
    Dim VystupXML As String = String.Empty

    Dim VstupXML As String = "<inArgs><scannerID>1</scannerID></inArgs>"

    If Me.OK = False Then
      Return 0
    End If

    ' The error text is discarded, so a failed command returns 0, just as a real zero reading
    ' would.
    If Me.ExecCommand(OpCode, VstupXML, VystupXML, ChybaText) = False Then
      Return 0
    End If

    If String.IsNullOrEmpty(VystupXML) = True Then
      Return 0
    End If

    WeightText = Me.VratTagXML(VystupXML, "weight")

    ' AllowDecimalPoint alone rejects a sign or surrounding spaces, so such a reply yields 0.
    If Decimal.TryParse(WeightText, NumberStyles.AllowDecimalPoint, System.Globalization.CultureInfo.InvariantCulture, Weight) = False Then
      Return 0
    End If

    Vysledok = Weight

    Return Vysledok
  End Function

  Private Function VytvorHandlerEAN(ByRef pChyba As String) As Boolean
    Dim OpCode As Integer = 1001
    Dim VystupXML As String = String.Empty
    Dim VstupXML As String = "<inArgs><cmdArgs><arg-int>1</arg-int><arg-int>1</arg-int></cmdArgs></inArgs>"

    If Me.OK = False Then
      Return False
    End If

    Return Me.ExecCommand(OpCode, VstupXML, VystupXML, pChyba)
  End Function

  Private Function Beep(pTyp As Integer, ByRef pChyba As String) As Boolean
    Dim OpCode As Integer = 6000
    Dim VystupXML As String = String.Empty
    Dim VstupXML As String = $"<inArgs><scannerID>1</scannerID><cmdArgs><arg-int>{pTyp}</arg-int></cmdArgs></inArgs>"

    If Me.OK = False Then
      Return False
    End If

    Return Me.ExecCommand(OpCode, VstupXML, VystupXML, pChyba)
  End Function

  Private Function ExecCommand(pOpCode As Integer, pVstupXML As String, ByRef pVystupXML As String, ByRef pChyba As String) As Boolean
    Dim Vrat As Integer
    ' Clearing the output first means a failed call never returns XML from an earlier command.
    pVystupXML = String.Empty

    If Me.OK = False Then
      Return False
    End If

    Me.Vaha.ExecCommand(pOpCode, pVstupXML, pVystupXML, Vrat)

    If Vrat <> 0 Then
      pChyba = String.Format("Chyba pri inicializácii zariadenia Zebra MP7001, príkaz ""ExecCommand"", kód: {0}", Vrat)
      Return False
    End If

    Return True
  End Function

  Public Overrides Sub Dispose()
    Dim Chyba As String = String.Empty

    If Me.Vaha IsNot Nothing Then
      ' Any error from Close is discarded, and the library object is released either way.
      Me.Close(Chyba)
      Me.Vaha = Nothing
    End If
  End Sub
#End Region

End Class
