' s14 g003f: the items panel of GridPamOdmenyObdobie (the bonus-period window the bridge registers); in no part. Its
' one caller binds it as a child of the periods panel (InitAsChildPanel(..., "PolozkyOdmeny", ...)) and its designer sets
' only uPanelGrid properties: a plain uPanelGrid, as g003c's uPanelGridPamZiadanka.
Namespace EcoSun.Win.Pam
    Public Class uPanelGridPamOdmenyPolozky
        Inherits ObneDor.Fw.Win.uPanelGrid
    End Class
End Namespace
