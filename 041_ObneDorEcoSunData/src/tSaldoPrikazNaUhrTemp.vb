' Defines XPO business objects for preparing payment orders from ledger balances and for repayment
' schedules. tSaldoPrikazNaUhrTemp is a working row that wraps a tSaldo with amounts to send. When
' its Z flag changes, the change is passed on as a ZmenaHodnoty event, but only when the session's
' PomocnyObjekt is a PocitaciObjekt. DajSumaMozne computes the remaining amount from prescribed,
' paid and already sent sums. tSaldoParamPrikazNaUhr is a per-user parameter record.
' tSplatkovyKalendar holds one installment of a tSaldo, with a status marker derived from its
' amount, paid sum and due date.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The class carries NonPersistent, so XPO maps no table for it and instances are kept in memory
''' only.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun_Lite)>
<Aplikacia(eAplikaciaTyp.EcoSun_Pro)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Objemova)>
<NazovTabulky("SaldoPrikazNaUhrTemp", "SaldoPrikazNaUhrTemp")>
<NonPersistent>
Public Class tSaldoPrikazNaUhrTemp
  Inherits XpoEcoSun

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  <NonPersistent> Public Shared EditForm As System.Type
  <NonPersistent> Public Shared GridForm As System.Type
  ''' <summary>
  ''' Z is the selection flag; its setter goes through SetPropertyValue, which calls OnChanged only
  ''' when the value actually differs, so setting the same value again raises no ZmenaHodnoty.
  ''' </summary>
  Private _Z As Boolean
  <DXDisplayName(GetType(tSaldoPrikazNaUhrTemp), "EcoSunDataRes", "Z", "X")> Public Property Z As Boolean
    Get
      Return _Z
    End Get
    Set(value As Boolean)
      SetPropertyValue("Z", _Z, value)
    End Set
  End Property


  Private _Poslat As Decimal
  <DXDisplayName(GetType(tSaldoPrikazNaUhrTemp), "EcoSunDataRes", "Poslat", "Poslať")> Public Property Poslat As Decimal
    Get
      Return _Poslat
    End Get
    Set(value As Decimal)
      SetPropertyValue("Poslat", _Poslat, value)
    End Set
  End Property

  Private _TrebaPoslat As Decimal
  <DXDisplayName(GetType(tSaldoPrikazNaUhrTemp), "EcoSunDataRes", "TrebaPoslat", "Treba poslať")> Public Property TrebaPoslat As Decimal
    Get
      Return _TrebaPoslat
    End Get
    Set(value As Decimal)
      SetPropertyValue("TrebaPoslat", _TrebaPoslat, value)
    End Set
  End Property
  Private _TrebaUhraditPoSkonte As Decimal
  <DXDisplayName(GetType(tSaldoPrikazNaUhrTemp), "EcoSunDataRes", "TrebaUhraditPoSkonte", "Treba uhradiť po skonte")> Public Property TrebaUhraditPoSkonte As Decimal
    Get
      Return _TrebaUhraditPoSkonte
    End Get
    Set(value As Decimal)
      SetPropertyValue("TrebaUhraditPoSkonte", _TrebaUhraditPoSkonte, value)
    End Set
  End Property


  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property


  Private _saldo As tSaldo
  <DXDisplayName(GetType(tSaldoPrikazNaUhrTemp), "EcoSunDataRes", "Saldo", "Saldo")> Public Property Saldo As tSaldo
    Get
      Return _saldo
    End Get
    Set(value As tSaldo)
      SetPropertyValue("Saldo", _saldo, value)
    End Set
  End Property

  Private _schvalenaFD As Boolean
  <DXDisplayName(GetType(tSaldoPrikazNaUhrTemp), "EcoSunDataRes", "SchvalenaFD", "Schválená FD")> Public Property SchvalenaFD As Boolean
    Get
      Return _schvalenaFD
    End Get
    Set(value As Boolean)
      SetPropertyValue("SchvalenaFD", _schvalenaFD, value)
    End Set
  End Property
  Private _schvalenaOBJV As Boolean
  <DXDisplayName(GetType(tSaldoPrikazNaUhrTemp), "EcoSunDataRes", "SchvalenaOBJV", "Schválená OBJV")> Public Property SchvalenaOBJV As Boolean
    Get
      Return _schvalenaOBJV
    End Get
    Set(value As Boolean)
      SetPropertyValue("SchvalenaOBJV", _schvalenaOBJV, value)
    End Set
  End Property


  ''' <summary>
  ''' With application logic switched off, the change goes straight to the base handler; otherwise
  ''' only "Z" is handled in this override, and other property names do nothing here.
  ''' </summary>
  Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)

    If Me.AplikacnaLogikaVypnuta Then
      MyBase.OnChanged(propertyName, oldValue, newValue)
      Return
    End If


    Select Case propertyName
      Case Is = "Z"
        ' The helper object is reached through the session, so a listener on it hears about the Z
        ' change of every row in that unit of work; a helper of any other type is ignored.
        Dim rzp = DirectCast(Session, UnitOfWorkEcoSun).PomocnyObjekt
        If TypeOf rzp Is PocitaciObjekt Then
          ' newValue arrives as Object and is converted to Boolean for this call.
          DirectCast(rzp, PocitaciObjekt).menHodnotu(newValue)
        End If
        EndEdit()
    End Select
  End Sub


  ''' <summary>
  ''' Returns how much may still be sent: the difference of the absolute prescribed and paid
  ''' amounts, minus what was already sent. Receipts count an overpayment only when predpis is
  ''' positive, expenses count any uhrada above predpis, and every other case uses the shortfall;
  ''' the result can be negative.
  ''' </summary>
  Public Shared Function DajSumaMozne(typPlatby As eTypPlatbySaldo,
                                      predpis As Decimal,
                                      uhrada As Decimal,
                                      poslane As Decimal) As Decimal
    'Príjem Predpis == Předpis
    '***************************************************************************************************************

    'Predplatné sa neriesi
    ' Príjem Zaloha == Predplatne SplatkovyKalentar Uhrada=uhrada Ak uhrada je vyssie ako predpia tak sa to neriesi ako predplatne

    'Výdaj Predpis== Výdaj 
    'Výdaj Záloha == predplatne SplatkovyKalendar  uhrada je vypplatene vyssie Ak uhrada je vyssie ako predpia tak sa to neriesi ako predplatne

    If typPlatby = eTypPlatbySaldo.Príjem And predpis > 0 And uhrada > predpis Then
      ' Example: Príjem, predpis 100, uhrada 150, poslane 20 gives 150 − 100 − 20 = 30.
      Return (Math.Abs(uhrada) - Math.Abs(predpis)) - poslane
    End If

    ' Unlike the receipt case there is no predpis > 0 test: Výdaj, predpis −100, uhrada 50 passes
    ' and gives 50 − 100 − poslane = −50 − poslane.
    If typPlatby = eTypPlatbySaldo.Výdaj And uhrada > predpis Then
      Return (Math.Abs(uhrada) - Math.Abs(predpis)) - poslane
    End If

    ' Example: predpis 100, uhrada 40, poslane 10 gives 100 − 40 − 10 = 50; a receipt with predpis
    ' 0 and uhrada 50 also lands here and gives −50 − poslane.
    Return (Math.Abs(predpis) - Math.Abs(uhrada)) - poslane

  End Function


End Class


<Aplikacia(eAplikaciaTyp.EcoSun_Lite)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Parametricka)> <NazovTabulky("SaldoParamPrikazNaUhr", "SaldoParamPrikazNaUhr")>
Public Class tSaldoParamPrikazNaUhr
  Inherits XpoEcoSun

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  <NonPersistent> Public Shared EditForm As System.Type
  <NonPersistent> Public Shared GridForm As System.Type


  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

  Public Sub DoplnPrednastaveneHodnoty()

  End Sub


  ''' <summary>
  ''' Links the parameter record to a user; NameOf keeps the name passed to SetPropertyValue in step
  ''' with the property if it is renamed.
  ''' </summary>
  Private _Uzivatel As tUzivatel
  Public Property Uzivatel As tUzivatel
    Get
      Return _Uzivatel
    End Get
    Set(value As tUzivatel)
      SetPropertyValue(NameOf(Uzivatel), _Uzivatel, value)
    End Set
  End Property


End Class

''' <summary>
''' menHodnotu simply raises ZmenaHodnoty with the given flag, so code holding the session's helper
''' object can react to Z toggles without references to individual rows.
''' </summary>
Public Class PocitaciObjekt
  Public Event ZmenaHodnoty(zapol As Boolean)


  Public Sub menHodnotu(zapol As Boolean)
    RaiseEvent ZmenaHodnoty(zapol)
  End Sub

End Class


<Aplikacia(eAplikaciaTyp.EcoSun_Lite)>
<Aplikacia(eAplikaciaTyp.EcoSun_Pro)>
<NazovTabulky("Splátkový kalendár", "Splátkový kalendár")>
<DeferredDeletion(False)>
Public Class tSplatkovyKalendar
  Inherits XpoEcoSun

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Private _splatene As Decimal
  <NonPersistent> Public Shared EditForm As System.Type

  ''' <summary>
  ''' XPO pairs this reference with the other end of the "Saldo-SplKalendar" association by that
  ''' name, so each installment belongs to at most one tSaldo.
  ''' </summary>
  <Association("Saldo-SplKalendar")>
  <DXDisplayName(GetType(tSplatkovyKalendar), "EcoSunDataRes", "Saldo", "Saldo")> Public Property Saldo As tSaldo
    Get
      Return _saldo
    End Get
    Set(value As tSaldo)
      SetPropertyValue("Saldo", _saldo, value)
    End Set
  End Property


  Private _saldo As tSaldo
  <ShowInGrid(InGrid.Vždy)> <DXDisplayName(GetType(tSplatkovyKalendar), "EcoSunDataRes", "Splatene", "Splatene")> Public Property Splatene As Decimal
    Get
      Return _splatene
    End Get
    Set(value As Decimal)
      SetPropertyValue("Splatene", _splatene, value)
    End Set
  End Property

  Private _u As String
  ''' <summary>
  ''' U is recomputed on every read and never stored; Size(2) fits the longest marker, " ?".
  ''' </summary>
  <Size(2)> <ShowInGrid(InGrid.Vždy)> <DXDisplayName(GetType(tSplatkovyKalendar), "EcoSunDataRes", "U", "U")> Public ReadOnly Property U As String
    Get
      SetU()
      Return _u
    End Get
  End Property

  ''' <summary>
  ''' Derives the marker by comparing Ciastka with Splatene; the four branches cover every ordering,
  ''' so _u is always set. With Ciastka 100: Splatene 0 gives " " (or " ?" once Datum is before
  ''' Now), 40 gives "-", 100 gives "U", 120 gives "+".
  ''' </summary>
  Private Sub SetU()
    If Ciastka > Splatene And Splatene = 0 Then
      _u = " "
      ' Now includes the time of day, so an installment dated today counts as overdue once its
      ' stored time has passed.
      If Datum < Now Then
        _u &= "?"
      End If
    ElseIf Ciastka > Splatene And Splatene <> 0 Then
      _u = "-"
    ElseIf Ciastka = Splatene Then
      _u = "U"
    ElseIf Ciastka < Splatene Then
      _u = "+"
    End If
  End Sub

  Private _datum As DateTime
  <DXDisplayName(GetType(tSplatkovyKalendar), "EcoSunDataRes", "Datum", "Dátum")> Public Property Datum As DateTime
    Get
      Return _datum
    End Get
    Set(value As DateTime)
      SetPropertyValue("Datum", _datum, value)
    End Set
  End Property

  Private _ciastka As Decimal
  <DXDisplayName(GetType(tSplatkovyKalendar), "EcoSunDataRes", "Ciastka", "Čiastka")> Public Property Ciastka As Decimal
    Get
      Return _ciastka
    End Get
    Set(value As Decimal)
      SetPropertyValue("Ciastka", _ciastka, value)
    End Set
  End Property


  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property


  Private _PorCisSplatky As Integer
  <DXDisplayName(GetType(tSplatkovyKalendar), "EcoSunDataRes", "PorCisSplatky", "Poradie splátky")> Public Property PorCisSplatky As Integer
    Get
      Return _PorCisSplatky
    End Get
    Set(value As Integer)
      SetPropertyValue("PorCisSplatky", _PorCisSplatky, value)
    End Set
  End Property


End Class
