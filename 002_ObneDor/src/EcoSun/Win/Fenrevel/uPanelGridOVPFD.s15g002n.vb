Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelGridOVPFD

        ''' <summary>
        ''' s15g002n: the "FA" button / Ctrl+F of the order grid: received invoices (FA došlé, not only delivery notes)
        ''' generated from the chosen orders, as "Generovať DL" does with lLenDL True.
        ''' </summary>
        Public Shared Sub VytvoritFakturuExternu(upanel As uPanelGrid)
            VytvoritPrijemExterny(False, upanel)
        End Sub

    End Class
End Namespace
