Public Class FormNedefinovaneOkno

  Public Sub New()
    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  ''' <summary>
  ''' Every constructor must call InitializeComponent, or the window opens without its layout and
  ''' centred message.
  ''' </summary>
  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
    MyBase.New(lAplikaciaWin, lGridFormParametre)
    InitializeComponent()
  End Sub

  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lFormParam As FormParam)
    MyBase.New(lAplikaciaWin, lFormParam)
    InitializeComponent()
  End Sub

  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
    MyBase.New(lAplikaciaWin)
    InitializeComponent()
  End Sub

End Class
