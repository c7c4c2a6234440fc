Imports ObneDor.Fw.Base

' s15g002r: the agenda (application part) a yearly attachment belongs to, which 002's e-invoice
' dialog (eFakturaDialog) sets on the PDF it attaches to a document; Odkaz: the attachment is a link
' rather than stored data (002 EfakturyPrijatieWin stores the received XML, Odkaz = False).
Partial Public Class tPrilohaRocna

    Private _agenda As eAplikaciaTyp
    Public Property Agenda As eAplikaciaTyp
        Get
            Return _agenda
        End Get
        Set(value As eAplikaciaTyp)
            SetPropertyValue(Of eAplikaciaTyp)(NameOf(Agenda), _agenda, value)
        End Set
    End Property

    Private _odkaz As Boolean
    Public Property Odkaz As Boolean
        Get
            Return _odkaz
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Odkaz), _odkaz, value)
        End Set
    End Property

End Class
