''' <summary>
''' r5c: CommitPriSave is set by whoever commits the edit window's unit of work as part of saving it (014 uPanelGridRok
''' around its commit, 002 EditVE and EditODPFV while their till or invoice step runs) and cleared afterwards, so the
''' window's own handlers can tell that commit from others. The base's save (Uloz) sets it around its own commit.
''' </summary>
Partial Public Class _frmEditDetail

    Public Property CommitPriSave As Boolean

End Class
