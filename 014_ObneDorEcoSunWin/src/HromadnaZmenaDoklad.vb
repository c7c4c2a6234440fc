' Applies one bulk-changed field to a document, with follow-up steps for some document types;
' Option Compare Text makes the member-name checks below case-insensitive.
Option Compare Text
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class HromadnaZmenaDoklad
    Inherits HromadnaZmenaData

    Public Sub New(ByVal lPanelGrid As Fw.Win.uPanelGrid)
        MyBase.new(lPanelGrid)
    End Sub

    Public Overrides Sub ZmenPole(ByVal hzPrvok As Fw.Win.bCheckPlusEditor)
        Dim m As String = GridObjekt.ClassInfo.GetMember(hzPrvok.Member).Name
        If m = "Organizacia" Then
            If TypeOf GridObjekt Is tDokladVE Then
                Dim doklad As tDokladVE = CType(GridObjekt, tDokladVE)
                ' With FA set, the organization of this tDokladVE is left as it was and nothing
                ' further runs for it.
                If doklad.FA Then
                    Exit Sub
                End If
                MyBase.ZmenPole(hzPrvok)
                ' Runs after the base call, so the billing address and the balance's organization
                ' follow the organization as that call left it.
                doklad.FakturacnaAdresa = doklad.Organizacia.FakturacnaAdresa
                doklad.Saldo.Organizacia = doklad.Organizacia
            End If
        ElseIf m = "HS" Then
            If TypeOf GridObjekt Is tDokladODPFV Then
                Dim hs As tDokladODPFV = CType(GridObjekt, tDokladODPFV)
                If hs.Vybavena.IsEmpty OrElse hs.Vybavena = "N" Then
                    MyBase.ZmenPole(hzPrvok)
                    Exit Sub
                End If
            End If
        End If
        MyBase.ZmenPole(hzPrvok)
    End Sub

End Class
