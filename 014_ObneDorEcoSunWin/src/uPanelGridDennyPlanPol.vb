' After the base delete, refreshes the workload on the hosting EditDennyPlan form, if the panel
' sits on one.
Imports ObneDor.Fw.Win

Public Class uPanelGridDennyPlanPol
    Public Overrides Sub Vymaz()
        Dim FormVytazenia As EditDennyPlan = Nothing

        MyBase.Vymaz()

        FormVytazenia = TryCast(FindForm(), EditDennyPlan)
        If FormVytazenia IsNot Nothing Then
            FormVytazenia.AktualizujVytazenie()
        End If
    End Sub
End Class
