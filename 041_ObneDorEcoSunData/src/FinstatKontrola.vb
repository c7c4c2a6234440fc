' Checks a tDoklad on the calling thread: it returns PristupZamietnuty when FinstatPristupPovoleny
' is false, OK when there is no Organizacia or the ICO is empty, and otherwise whatever
' KontrolaICDPH returns.
Imports ObneDor.Fw.Base

Public Class FinstatKontrola
  Inherits FinstatKontrolaBase

  Public Sub New(ByVal ADE As AplikaciaDataEcosun)
    MyBase.New()
    Inicializacia(ADE)

  End Sub

  Public Function Kontrola(ByVal pDoklad As tDoklad) As eFinstatKontrolaVysledok
    If Not FinstatPristupPovoleny Then Return eFinstatKontrolaVysledok.PristupZamietnuty
    If pDoklad?.Organizacia Is Nothing Then Return eFinstatKontrolaVysledok.OK
    If pDoklad.Organizacia.ICO.IsEmpty Then Return eFinstatKontrolaVysledok.OK

    Return KontrolaICDPH(pDoklad)

  End Function


End Class
