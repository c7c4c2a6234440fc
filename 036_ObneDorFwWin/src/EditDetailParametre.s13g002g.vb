' g002g: the edit parameter 002's document windows read (in none of EditDetailParametre's files).
Partial Public Class EditDetailParametre
    ''' <summary>
    ''' Parts of the edit window to keep read-only (flags): the sales panel sets Polozky for a document on a delivery run,
    ''' EditVE makes the delivery address read-only for DisabledCiastkovyAdresaDorucenia. None by default.
    ''' </summary>
    Public DisabledUiControls As DisabledUiControls = DisabledUiControls.None
End Class
