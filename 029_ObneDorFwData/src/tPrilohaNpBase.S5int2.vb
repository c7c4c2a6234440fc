' Written from the callers (036 uPanelGridFile's first range choice shows only the attachments with VolnyDokument = True,
' 014 GridDokument lists them, 014 uPanelGridSkolenie copies the flag, 041 ImportVTZ/ImportWStarDoTortatix set and filter
' it; FwDataRes holds its display name): an attachment kept as a free document, not only as a record's attachment.
Partial Public Class tPrilohaNpBase

    Private _VolnyDokument As Boolean
    <ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tPrilohaNpBase), "FwDataRes", "VolnyDokument", "Voľný dokument")>
    Public Property VolnyDokument As Boolean
        Get
            Return _VolnyDokument
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VolnyDokument), _VolnyDokument, value)
        End Set
    End Property

End Class
