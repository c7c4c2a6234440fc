' Bulk-change handler for production operations that writes Koeficient itself and passes every
' other member to the base class.
Option Compare Text
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Public Class HromadnaZmenaVyrobnaOperacia
    Inherits HromadnaZmenaData

    Public Sub New()

    End Sub

    Public Sub New(ByVal lPanelGrid As Fw.Win.uPanelGrid)
        MyBase.new(lPanelGrid)
    End Sub

    Public Overrides Sub ZmenPole(ByVal hzPrvok As Fw.Win.bCheckPlusEditor)
        Dim m As String = GridObjekt.ClassInfo.GetMember(hzPrvok.Member).Name
        If m = "Koeficient" Then
            ' CDec turns a Nothing value into 0 and throws for text that is not a number.
            CType(GridObjekt, tVyrobnaOperacia).Koeficient = CDec(hzPrvok.Value)
        Else
            MyBase.ZmenPole(hzPrvok)
        End If
    End Sub

End Class
