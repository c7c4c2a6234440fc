''' <summary>
''' Abstract non-persistent base that passes an EcoSun unit of work to tPrilohaNpBase.
''' </summary>
<DevExpress.Xpo.NonPersistent>
Public MustInherit Class XpoEcoSunPrilohaRocna
    Inherits Fw.Data.tPrilohaNpBase
#Region "Konstruktor"

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
#End Region

End Class
