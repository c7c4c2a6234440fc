' Declares an empty public class that exposes only Object's inherited members and its implicit
' constructor.
Namespace EcoSun.Win.Pam
Public Class InfoKartaObcanaEUvznik

End Class
End Namespace
