' Defines the stored fiscal cash-register record and the validation rules applied to it. Each
' constructed tFiskalPokladna passes a new tFiskalPokladnaValidator to
' ValidatorGlobal.PridajValidator and binds the returned validator with InitValidator. The
' validator's Init adds four rules, for DKP, Pocitac, TerminalCislo and VfpCestaImport, in that
' order. Each rule's Validacia first resets Sprava and TypChyby to its defaults, then returns True
' at once when Aktivna is False, so inactive registers pass every rule. A False result reports
' whatever message and severity the rule set last.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Fiskalna tlaciaren
''' </summary>
<NazovTabulky("Fiškálna pokladňa", "Fiškálne pokladne")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<Aplikacia(eAplikaciaTyp.Fiskalizacia)>
<ZachovatPriCisteni(eZachovat.Nikdy)>
Public Class tFiskalPokladna
  Inherits XpoEcoSun

  ''' <summary>
  ''' Definuje editacny formular objektu
  ''' </summary>
  ''' <remarks>Potomok by mal v definicii nahradit definiciu tejto premennej</remarks>
  <NonPersistent> Public Shared EditForm As Type

  ''' <summary>
  ''' Definuje grid formular objektu
  ''' </summary>
  ''' <remarks>Potomok by mal v definicii nahradit definiciu tejto premennej</remarks>
  <NonPersistent> Public Shared GridForm As Type
#Region " FIELDS "
  Private _dKP As String
  Private _popis As String
  Private _sN As String
  Private _typ As FiscalEcoSun.eTypFiscal
  Private _pocitac As tPocitac
  Private _vfpCestaImport As String
  Private _aktivna As Boolean
  Private _terminalCislo As String
#End Region

#Region " PROPERTIES "
  <ShowInGrid(InGrid.Zobrazit)>
  <DXDisplayName(GetType(tFiskalPokladna), "EcoSunDataRes", "DKP", "DKP")>
  Public Property DKP As String
    Get
      Return _dKP
    End Get
    Set(value As String)
      SetPropertyValue(NameOf(DKP), _dKP, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Zobrazit)>
  <DXDisplayName(GetType(tFiskalPokladna), "EcoSunDataRes", "Popis", "Popis")>
  Public Property Popis As String
    Get
      Return _popis
    End Get
    Set(value As String)
      SetPropertyValue(NameOf(Popis), _popis, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Zobrazit)>
  <DXDisplayName(GetType(tFiskalPokladna), "EcoSunDataRes", "SN", "SN")>
  Public Property SN As String
    Get
      Return _sN
    End Get
    Set(value As String)
      SetPropertyValue(NameOf(SN), _sN, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Zobrazit)>
  <DXDisplayName(GetType(tFiskalPokladna), "EcoSunDataRes", "Typ", "Typ")>
  Public Property Typ As FiscalEcoSun.eTypFiscal
    Get
      Return _typ
    End Get
    Set(value As FiscalEcoSun.eTypFiscal)
      SetPropertyValue(NameOf(Typ), _typ, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Zobrazit)>
  <DXDisplayName(GetType(tFiskalPokladna), "EcoSunDataRes", "Pocitac", "Počítač")>
  Public Property Pocitac As tPocitac
    Get
      Return _pocitac
    End Get
    Set(value As tPocitac)
      SetPropertyValue(NameOf(Pocitac), _pocitac, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Volitelne)>
  <DXDisplayName(GetType(tFiskalPokladna), "EcoSunDataRes", "VfpCestaImport", "Cesta k WinSHOP")>
  Public Property VfpCestaImport As String
    Get
      Return _vfpCestaImport
    End Get
    Set(value As String)
      SetPropertyValue(NameOf(VfpCestaImport), _vfpCestaImport, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Zobrazit)>
  <DXDisplayName(GetType(tFiskalPokladna), "EcoSunDataRes", "Aktivna", "Aktívna")>
  Public Property Aktivna As Boolean
    Get
      Return _aktivna
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(Aktivna), _aktivna, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Volitelne)>
  <DXDisplayName(GetType(tFiskalPokladna), "EcoSunDataRes", "TerminalCislo", "Číslo terminálu")>
  Public Property TerminalCislo As String
    Get
      Return _terminalCislo
    End Get
    Set(value As String)
      SetPropertyValue(NameOf(TerminalCislo), _terminalCislo, value)
    End Set
  End Property

#End Region

  ''' <summary>
  ''' Runs both for new objects and for objects loaded from storage, so every instance gets the
  ''' validator wiring, whichever way it is created.
  ''' </summary>
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
    'This constructor is used when an object is loaded from a persistent storage.
    'Do not place any code here or place it only when needed.
    Dim oValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tFiskalPokladnaValidator)
    Me.InitValidator(oValidator)
  End Sub

#Region " Not Persistent objects "
  ''' <summary>
  ''' Identifies the register in log output by its DKP alone.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return DKP
    End Get
  End Property

#End Region
End Class

Public Class tFiskalPokladnaValidator : Inherits ValidatorBase
  Public Overrides Sub Init()
    MyBase.Init()
    PridajPravidlo(New ValidaciaDKP(), Me)
    PridajPravidlo(New ValidaciaPocitac, Me)
    PridajPravidlo(New ValidaciaTerminal, Me)
    PridajPravidlo(New ValidaciaVfpCestaImport, Me)
  End Sub

  Public Class ValidaciaDKP : Inherits ValidacnePravidlo

    Public Sub New()
      MyBase.New
      PropertyName = "DKP"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "DKP nesmie byť prázdne"
      TypChyby = ErrorType.Critical
    End Sub

    ''' <summary>
    ''' An active record with a null or empty DKP fails with the default Critical message. A
    ''' non-empty DKP is then checked by ValidaciaDuplicityStlpca, limited to records matching
    ''' Aktivna = True. A clash there is reported only as a Warning, whereas the other rules report
    ''' their duplicate or missing-data failures as Critical.
    ''' </summary>
    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      Me.NastavDefaultChybu()
      Dim maChybu As Boolean = True
      Dim oFiscal As tFiskalPokladna = BussinessObjekt

      If oFiscal.Aktivna = False Then Return True
      If String.IsNullOrEmpty(oFiscal.DKP) = True Then Return False
      If BussinessObjekt.ValidaciaDuplicityStlpca(Me.PropertyName, DevExpress.Data.Filtering.CriteriaOperator.Parse("Aktivna = ?", True)) = False Then
        Sprava = "Duplicitné DKP v aktívnych fiškálnych pokladniach"
        Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        Return False
      End If

      Return True
    End Function
  End Class

  Public Class ValidaciaPocitac : Inherits ValidacnePravidlo
    Public Sub New()
      MyBase.New
      PropertyName = "Pocitac"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Počítač musí byť zadaný"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      Me.NastavDefaultChybu()
      Dim maChybu As Boolean = True
      Dim oFiscal As tFiskalPokladna = BussinessObjekt
      If oFiscal.Aktivna = False Then Return True
      If oFiscal.Pocitac Is Nothing Then Return False
      ' Uses the same duplicate check as for DKP, limited to active registers, but here a repeated
      ' computer stays Critical.
      If BussinessObjekt.ValidaciaDuplicityStlpca(Me.PropertyName, DevExpress.Data.Filtering.CriteriaOperator.Parse("Aktivna = ?", True)) = False Then
        Sprava = "Duplicitný počítač v aktívnych fiškálnych pokladniach"
        Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Return False
      End If

      Return True
    End Function
  End Class

  Public Class ValidaciaVfpCestaImport : Inherits ValidacnePravidlo
    Public Sub New()
      MyBase.New
      PropertyName = "VfpCestaImport"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "V adresári nie sú dáta WinSHOP"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      Me.NastavDefaultChybu()
      Dim maChybu As Boolean = True

      Dim oFiscal As tFiskalPokladna = BussinessObjekt
      If oFiscal.Aktivna = False Then Return True
      ' An empty path is accepted. A non-empty path must contain the file cisel\DotNetWSHOP.dbf;
      ' for example, D:\Data is checked for D:\Data\cisel\DotNetWSHOP.dbf. If that file is
      ' missing, the rule fails with the default Critical message.
      If oFiscal.VfpCestaImport.IsEmpty Then Return True
      Dim sSubor = System.IO.Path.Combine(oFiscal.VfpCestaImport, "cisel\DotNetWSHOP.dbf")
      If My.Computer.FileSystem.FileExists(sSubor) = False Then Return False

      Return True
    End Function
  End Class


  Public Class ValidaciaTerminal : Inherits ValidacnePravidlo
    Public Sub New()
      MyBase.New
      PropertyName = "TerminalCislo"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "V prípade používania platieb kartou musí byť zadané číslo terminálu"
      TypChyby = ErrorType.Warning
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      Dim oFiscal As tFiskalPokladna = BussinessObjekt
      Me.NastavDefaultChybu()
      If oFiscal.Aktivna = False Then Return True
      ' The terminal type is read from the application's shop-computer settings, not from this
      ' record. The same TerminalCislo can therefore pass or fail depending on that configuration.
      Dim EsSonet As Boolean = oFiscal.AplikaciaDataEcoSun.Nastavenia.PocitacShop.TerminalTyp = FiscalEcoSun.eTypTerminal.SonetECR2
      ' An empty number on an active record always fails. In general it fails as a Warning; when
      ' the configured type is SonetECR2 it becomes Critical, with its own message.
      If oFiscal.TerminalCislo.IsEmpty Then
        If EsSonet Then
          Sprava = "Pre terminály Sonet je potrebné zadať číslo terminálu z číselníka platobných temrinálov"
          TypChyby = ErrorType.Critical
        End If
        Return False
      ElseIf oFiscal.TerminalCislo.IsNotEmpty AndAlso EsSonet Then
        ' For SonetECR2, the number must match exactly one tPlatobnyTerminal.Cislo in the record's
        ' unit of work. Zero matches, or more than one, fail as Critical, and a single match falls
        ' through to True. For other terminal types, any non-empty number passes.
        Dim oTerminalQuery = New XPQuery(Of tPlatobnyTerminal)(oFiscal.Uow)
        Dim Terminals As Integer = oTerminalQuery.Where(Function(x) x.Cislo = oFiscal.TerminalCislo).Count
        Select Case Terminals
          Case 0
            Sprava = "Zadané číslo terminálu neexistuje v číselníku platobných terminálov"
            TypChyby = ErrorType.Critical
            Return False
          Case 1

          Case Is > 1
            Sprava = "V číselníku terminálov existuje niekoľko záznamov s týmto číslom"
            TypChyby = ErrorType.Critical
            Return False
        End Select
      End If
      Return True
    End Function
  End Class

End Class
