' Bulk-change handler for card objects that adds nothing to the base behavior: field changes and
' lookup editors are both handled by the base class.
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Public Class HromadnaZmenaKarta
    Inherits HromadnaZmenaData

    Public Sub New()

    End Sub

    Public Sub New(ByVal lPanelGrid As Fw.Win.uPanelGrid)
        MyBase.new(lPanelGrid)
    End Sub

    Public Overrides Sub ZmenPole(ByVal hzPrvok As Fw.Win.bCheckPlusEditor)
        Dim m As String = GridObjekt.ClassInfo.GetMember(hzPrvok.Member).Name
        MyBase.ZmenPole(hzPrvok)
    End Sub

    Public Overrides Sub CreateUcZmenaLookupItem(ci As XPClassInfo, m As XPMemberInfo, Optional criteria As CriteriaOperator = Nothing)
        ' The criteria argument is not forwarded, so the base gets its default of Nothing.
        MyBase.CreateUcZmenaLookupItem(ci, m)

    End Sub

End Class
