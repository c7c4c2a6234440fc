' A Snap helper that passes the button ID list to SnapHelperBase and keeps a TlacakBase reference
' in a public field. Its VolajMetodu override is empty, so no button ID runs anything here.
Imports DevExpress.Snap
Imports DevExpress.Snap.Core.API
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Drawing.Printing

Public Class SnapHelperEcoSun
    Inherits SnapHelperBase

    Public oTlacakBase As TlacakBase

    Public Sub New(lTlacakBase As TlacakBase, lZoznamID() As eIDTlacitka)
        MyBase.New(lZoznamID)
        oTlacakBase = lTlacakBase
    End Sub

    Public Overrides Sub VolajMetodu(IdMetody As ObneDor.Fw.Win.eIDTlacitka, SnapControl1 As DevExpress.Snap.SnapControl)

    End Sub

End Class
