' Turns a payment (Platba) into a QR image, with subclasses supplying the text encoding through
' Encode. The flag given to the constructor makes ObrazokQR choose between two generators. The
' older one encodes the payment with Encode and draws it with the Nordevio encoder, using logos
' from a size-specific folder. The newer one hands the payment and that folder to
' PayNordeVioOverkill. DxObrazokQR instead draws Encode's string with a DevExpress barcode
' control.
Imports ObneDor.Fw.Base
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Drawing
Imports DevExpress.XtraEditors

Public MustInherit Class NordeVio
  ''' <summary>
  ''' Plain field container, read by a subclass's Encode and by PayNordeVioOverkill.
  ''' </summary>
  Public Class Platba
    Public IBAN As String
    Public BIC As String
    Public Suma As Decimal
    Public Mena As String
    Public VariabilnySymbol As String
    Public KonstantnySymbol As String
    Public SpecifickySymbol As String
    Public DatumSplatnosti As Date?
    Public Poznamka As String
    Public MenoPrijemcu As String
    Public AdresaPrijemcu1 As String
    Public AdresaPrijemcu2 As String
  End Class
  ''' <summary>
  ''' Each value is also the name of the subfolder under PayNordeVio with the logo files for that
  ''' size, e.g. Standard uses "128".
  ''' </summary>
  Public Enum eVelkostQR
    Maly = 64
    Standard = 128
    Velky = 192
  End Enum
  Public AppData As AplikaciaData
  Public Chyba As String
  Private StaryQR As Boolean
  Public Sub New(pAppData As AplikaciaData, pStaryQR As Boolean)
    AppData = pAppData
    StaryQR = pStaryQR
  End Sub
  ''' <summary>
  ''' The base version returns an empty string, which makes ObrazokQRLibby and DxObrazokQR return
  ''' Nothing until a subclass overrides it.
  ''' </summary>
  Public Overridable Function Encode(pPlatba As Platba) As String
    Return String.Empty
  End Function

  Public Overridable Function ObrazokQR(pPlatba As Platba) As Image
    Return ObrazokQR(pPlatba, eVelkostQR.Standard)
  End Function

  Public Overridable Function ObrazokQR(pPlatba As Platba, pVelkost As eVelkostQR) As Image
    Dim vratit As Image
    ' Only the StaryQR path calls Encode, and the other path never uses it.
    If StaryQR Then
      vratit = ObrazokQRLibby(pPlatba, pVelkost)
    Else
      vratit = ObrazokQRSun(pPlatba, pVelkost)
    End If
    Return vratit
  End Function

  Private Function ObrazokQRLibby(pPlatba As Platba, pVelkost As eVelkostQR) As Image
    Dim zakodovany As String
    zakodovany = Encode(pPlatba)
    If String.IsNullOrEmpty(zakodovany) Then
      Return Nothing
    End If
    ' The logo folder is the templates directory\PayNordeVio\<size number>, so Velky gives
    ' ...\PayNordeVio\192. If that folder is missing the method returns Nothing and leaves Chyba
    ' unchanged.
    Dim dirPubKeys As DirectoryInfo = New DirectoryInfo(Path.Combine(AppData.Cesty.DefaultDir(Cesty.eTypDefault.AppDataSablony, EnumDefDir.Predvoleny), "PayNordeVio", Convert.ToInt32(pVelkost).ToString))
    If Not dirPubKeys.Exists Then
      Return Nothing
    End If
    Dim LogoRepository = New Global.Nordevio.Library.Logos.DirectoryLogoFactory(dirPubKeys)
    Dim generator As Global.Nordevio.Library.NordevioQREncoder = New Global.Nordevio.Library.NordevioQREncoder(LogoRepository)

    Try
      ' Chyba is cleared on success and gets the exception message on failure. Only this path
      ' writes it.
      Dim qrImage As Bitmap = generator.QrEncodeBase32hex(zakodovany)
      Chyba = String.Empty
      Return qrImage
    Catch ex As Exception
      Chyba = ex.Message
      Return Nothing
    End Try
  End Function
  Private Function ObrazokQRSun(pPlatba As Platba, pVelkost As eVelkostQR) As Image
    Dim dirPubKeys As DirectoryInfo = New DirectoryInfo(Path.Combine(AppData.Cesty.DefaultDir(Cesty.eTypDefault.AppDataSablony, EnumDefDir.Predvoleny), "PayNordeVio", Convert.ToInt32(pVelkost).ToString))
    If Not dirPubKeys.Exists Then
      Return Nothing
    End If
    ' Exceptions from this generator are not caught here, so they reach the caller and leave Chyba
    ' as it was.
    Dim pbs As New PayNordeVioOverkill(pPlatba, dirPubKeys)

    Dim qrImage As Image = pbs.GenerateQRCode(2)
    Return qrImage
  End Function

  Public Overridable Function DxObrazokQR(pPlatba As Platba) As Image
    Return DxObrazokQR(pPlatba, New Size(100, 100))
  End Function
  Public Overridable Function DxObrazokQR(pPlatba As Platba, pVelkost As Size) As Image
    Dim zakodovany As String
    zakodovany = Encode(pPlatba)
    If String.IsNullOrEmpty(zakodovany) Then
      Return Nothing
    End If
    ' AutoVersion lets the generator pick a QR version large enough for the string. AutoModule
    ' then sizes the modules to fill pVelkost, which is 100x100 from the shorter overload.
    Dim barcodeGenerator As New DevExpress.XtraPrinting.BarCode.QRCodeGenerator
    barcodeGenerator.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.AutoVersion
    Dim BarCodeControl1 As BarCodeControl = New BarCodeControl
    BarCodeControl1.BackColor = Color.White
    BarCodeControl1.Size = pVelkost
    BarCodeControl1.AutoModule = True
    BarCodeControl1.ShowText = False
    BarCodeControl1.Text = zakodovany
    BarCodeControl1.Symbology = barcodeGenerator
    ' The control is never shown. It is only rendered to an in-memory bitmap at 96 dpi.
    Return BarCodeControl1.ExportToImage(ImageFormat.MemoryBmp, 96)
  End Function
  Public Overridable Sub ObrazokUlozitPng(pObrazok As Image, pSuborPNG As String)
    ' A missing image is skipped without error, so callers can pass a result of Nothing straight
    ' from ObrazokQR.
    If pObrazok Is Nothing Then Return
    pObrazok.Save(pSuborPNG, ImageFormat.Png)
  End Sub
End Class
