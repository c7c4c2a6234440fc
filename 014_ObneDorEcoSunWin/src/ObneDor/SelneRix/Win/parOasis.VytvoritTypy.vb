' Written from its caller (parOasis.BindCheckedComboBoxPreTypDokladu filters the document types with
' Where(AddressOf vt.JeTypPohybu) after setting vt.Tpoh): tells whether a document type belongs to the
' movement kind Tpoh (its TypPohybu's Tpoh).
Namespace Global.ObneDor.EcoSun.Win
    Friend Class VytvoritTypy

        Public Property Tpoh As eTpoh

        Public Function JeTypPohybu(lTyp As tDokladTyp) As Boolean
            Return lTyp IsNot Nothing AndAlso lTyp.TypPohybu IsNot Nothing AndAlso lTyp.TypPohybu.Tpoh = Tpoh
        End Function

    End Class
End Namespace
