' Validator for daily closings that keeps the given application data and adds no rules of its own.
Imports ObneDor.Fw.Data

Public Class tDennaUzavierkaValidator
  Inherits ValidatorBase

  Public Overrides Sub Init()
    MyBase.Init()
  End Sub

  Public Sub New(ByVal lAplikaciaData As AplikaciaData)
    oAplikaciaData = lAplikaciaData
  End Sub
End Class
