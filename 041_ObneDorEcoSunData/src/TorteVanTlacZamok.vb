Imports System.Threading

''' <summary>
''' Zámok tlačového pokusu krabíc VeldeTro – globálny <see cref="Mutex"/> pre jedno pracovisko.
''' </summary>
Public NotInheritable Class TorteVanTlacZamok
  Implements IDisposable

  Private ReadOnly zamok As Mutex
  Public ReadOnly Property Ziskany As Boolean

  Public Sub New(pracovisko As Guid)
    ' Globálny mutex – jeden per pracovisko.
    zamok = New Mutex(False, "Global\EcoSun.TorteVan." & pracovisko.ToString("N"))
    Try
      ' With a zero timeout this never waits. It returns False while another holder has the
      ' lock.
      Ziskany = zamok.WaitOne(0)
    Catch ex As AbandonedMutexException
      ' Držiteľ skončil bez uvoľnenia – zámok je náš.
      Ziskany = True
    End Try
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    ' A mutex is owned by a thread, so Dispose must run on the thread that constructed this
    ' object.
    If Ziskany Then
      zamok.ReleaseMutex()
    End If
    zamok.Dispose()
  End Sub

End Class
