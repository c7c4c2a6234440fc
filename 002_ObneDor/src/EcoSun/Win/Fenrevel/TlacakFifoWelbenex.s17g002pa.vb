Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakFifoWelbenex

    ' s17g002pa: the document filters of the FIFO recalculation (BSimpleButtonFIFO_Click): issues (VI) and receipts (PI)
    ' of the document types checked in the two lists, by the class's own FiltreTypov.
    Private ReadOnly Property DoklFiltraPredajnyFifo As Func(Of tPolFS, Boolean)
        Get
            Dim filtre = DajFiltreTypov()
            Return AddressOf filtre.JeVydaj
        End Get
    End Property

    Private ReadOnly Property DoklFiltraPrijmovySklad As Func(Of tPolFS, Boolean)
        Get
            Dim filtre = DajFiltreTypov()
            Return AddressOf filtre.JePrijem
        End Get
    End Property

    Private Function DajFiltreTypov() As FiltreTypov
        Return New FiltreTypov(Nothing) With {.Datum = CDate(BDateEditPrepocetKdatumu.EditValue),
                                              .TypyPrijem = BCheckedComboBoxDokladyPI.Properties.Items,
                                              .TypyVydaj = BCheckedComboBoxDokladyVI.Properties.Items}
    End Function

End Class
End Namespace
