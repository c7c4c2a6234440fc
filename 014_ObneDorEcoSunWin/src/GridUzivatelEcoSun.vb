' Narrows the base user grid so its collection is an XPServerCollectionSourceSun over tUzivatel on
' lUow, then passes tUzivatel and tUzivatelEcoSun to the application data's ZmenObjectType.
Imports DevExpress.Utils

Imports DevExpress.Xpo
Imports DevExpress.XtraBars

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Public Class GridUzivatelEcoSun
  Inherits GridUzivatel

  Public Sub New(lAplikaciaWin As AplikaciaWin)
    MyBase.New(lAplikaciaWin)
  End Sub

  Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
    MyBase.New(lAplikaciaWin, lGridFormParametre)
  End Sub

  Protected Overrides Sub NastavCollection()
    UzivatelCol = New XPServerCollectionSourceSun(lUow, GetType(tUzivatel))
    ' DirectCast throws InvalidCastException unless AplikaciaData is an AplikaciaDataEcosun, so
    ' this grid only works with that application data type.
    DirectCast(AplikaciaData, AplikaciaDataEcosun).ZmenObjectType(GetType(tUzivatel), GetType(tUzivatelEcoSun))
  End Sub


End Class
