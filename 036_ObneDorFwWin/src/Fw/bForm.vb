''' <summary>
''' Base window of the property-grid edit forms (frmEditDetail, cblPropertyGrid, built with UsePropGrid);
''' other parts import it for its shared members.
''' </summary>
Public Class bForm
    Inherits bXtraForm
End Class

''' <summary>Base panel shown in a bForm.</summary>
Public Class bPanel
    Inherits bXtraUserControl
End Class
