Public Class GridPracovnici
  Inherits GridOsoba

#Region " Construct/Destruct methods "
  Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
    MyBase.New(lAplikaciaWin)
    ' Runs after the base constructor, so these values replace the general person list's title,
    ' saved layout key and filter.
    Incializuj()
  End Sub

  ''' <summary> Inicializacia objektu, ked je otvoreny cez Navigator. </summary>
  Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lFormParam As Fw.Win.FormParam)
    MyBase.New(lAplikaciaWin, lFormParam)
    Incializuj()
  End Sub

  ''' <summary> Inicializacia objektu </summary>
  Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As Fw.Win.GridFormParametre)
    MyBase.New(lAplikaciaWin, lGridFormParametre)
    Incializuj()
  End Sub

  ''' <summary> Co treba spravit po inicializacii objektu.Spolocne pre oba konstruktory. </summary>
  Private Sub Incializuj()
    Me.Name = "GridPracovnici"
    Text = My.Resources.MdiNavPracovnici
    uPanelGridOsoby.DC_Postfix = "Pracovnici"
    uPanelGridOsoby.GridID = "Pracovnici"
    ' Turns on the employee filter of the inherited person list.
    pracovnici = True
  End Sub

#End Region

End Class
