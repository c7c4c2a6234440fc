' Declares uPanelGridRallevikPlanVyrobRozpadSkladba, an empty public class without members.
Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridRallevikPlanVyrobRozpadSkladba


End Class
End Namespace
