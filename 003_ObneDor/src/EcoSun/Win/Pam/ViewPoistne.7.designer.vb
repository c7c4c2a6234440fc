Namespace EcoSun.Win.Pam
Partial Class ViewPoistne
  Inherits ObneDor.Fw.Win.bXtraForm

End Class
End Namespace
