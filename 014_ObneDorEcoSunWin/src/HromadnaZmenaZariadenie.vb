' Bulk-change handler for equipment that filters the TechnikCmms and Technik lookups with criteria
' built from the global CmmsZodpovedni and VtzZodpovedni settings; field changes use the base
' class.
Option Compare Text
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Public Class HromadnaZmenaZariadenie
    Inherits HromadnaZmenaData

    Public Sub New(ByVal lPanelGrid As Fw.Win.uPanelGrid)
        MyBase.new(lPanelGrid)
    End Sub

    Public Overrides Sub CreateUcZmenaLookupItem(ci As XPClassInfo, m As XPMemberInfo, Optional criteria As CriteriaOperator = Nothing)
        ' Stays Nothing for any other member, so the base gets no criteria, whatever was passed
        ' in.
        Dim olf As CriteriaOperator = Nothing
        If m.Name = "TechnikCmms" Then
            olf = DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CmmsZodpovedni)
        ElseIf m.Name = "Technik" Then
            olf = DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)
        End If
        MyBase.CreateUcZmenaLookupItem(ci, m, olf)
    End Sub

End Class
