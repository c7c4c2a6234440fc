' Row type of tDennikBase that reads its document type through DennikDoklad and keeps the parent
' tDennikDokladSablona in step. Changing MaDat or Dal recalculates the parent when its
' OkamzityPrepocet is set, ends the edit and calls the FuncAktualizujUI callback. Saving flags the
' parent as modified. Both hooks skip this extra work when AplikacnaLogikaVypnuta is true.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<Aplikacia(eAplikaciaTyp.Denniky),
TypTabulky(TypTabulkyAttribute.Ciselnik.Mada),
NazovTabulky("Šablóna denníka", "Šablóny denníka"),
ZachovatPriCisteni(eZachovat.Polozky_Doklady)>
Public Class tDennikSablona
  Inherits tDennikBase

  Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)

    ' The callback starts empty and is cleared again in FormFunctionsRelease, so a released row
    ' holds no delegate.
    FuncAktualizujUI = Nothing

  End Sub

  <Association("denniksab-dokladsab")>
  Public Property DennikDoklad As tDennikDokladSablona

  ''' <summary>
  ''' The persistent alias lets XPO evaluate DruhDokladu from DennikDoklad.DruhDokladu, including
  ''' inside queries.
  ''' </summary>
  <PersistentAlias("DennikDoklad.DruhDokladu")>
  <ShowInGrid> Public ReadOnly Property DruhDokladu As tDruhUctDokladu
    Get
      DruhDokladu = EvaluateAlias("DruhDokladu")
    End Get
  End Property

  Private _dPH As tDphNedanova

  Public Property DPH As tDphNedanova
    Get
      Return _dPH
    End Get
    Set(value As tDphNedanova)
      SetPropertyValue(Of tDphNedanova)("DPH", _dPH, value)
    End Set
  End Property

  Public Overrides ReadOnly Property CisloDokladu As Long
    Get
      ' This type always reports 0.
      Return 0
    End Get
  End Property

  Public Overrides ReadOnly Property IDruhDokladu() As tDruhUctDokladu
    Get
      Return DruhDokladu
    End Get
  End Property

  Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
    MyBase.OnChanged(propertyName, oldValue, newValue)

    If AplikacnaLogikaVypnuta Then Exit Sub

    If propertyName = "MaDat" Or
       propertyName = "Dal" Then

      If Not (DennikDoklad Is Nothing) Then
        If DennikDoklad.OkamzityPrepocet Then
          DennikDoklad.Prepocet()
        End If
      End If

    End If

    If propertyName = "MaDat" Or
       propertyName = "Dal" Then
      EndEdit()
      If Not (FuncAktualizujUI Is Nothing) Then FuncAktualizujUI.Invoke()
    End If

    ' EndEdit runs after every change. For MaDat and Dal it has already run once before the
    ' callback.
    EndEdit()

  End Sub

  Protected Overrides Sub OnSaving()
    If AplikacnaLogikaVypnuta Then
      MyBase.OnSaving()
      Exit Sub
    End If

    MyBase.OnSaving()

    ' The base save runs first, then the parent is flagged as modified.
    If Not (DennikDoklad Is Nothing) Then DennikDoklad.SetModified()

  End Sub

  Public Overrides ReadOnly Property LogString() As String
    Get
      LogString = Poznamka
    End Get
  End Property

  Public Overrides Sub FormFunctionsRelease()
    MyBase.FormFunctionsRelease()

    FuncAktualizujUI = Nothing

  End Sub

  Public FuncAktualizujUI As AktualizujUI

End Class
