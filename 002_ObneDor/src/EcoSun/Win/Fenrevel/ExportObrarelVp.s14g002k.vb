Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Class ExportObrarelVp
    ''' <summary>
    ''' s14g002k: a row of the export's selection, as its query fills it: the customer and the supplier (of the
    ''' card), the tax date and the summed net amount.
    ''' </summary>
    Private Class VyberPol
        Public Property Odberatel As tOrganizacia
        Public Property Dodavatel As tOrganizacia
        Public Property DatumDanPln As Date
        Public Property Suma As Decimal
    End Class

    ''' <summary>
    ''' s14g002k: a line of the CSV file (email;meno;telefon;spolocnost;ico;dodavatel;cena;datum), already formatted.
    ''' </summary>
    Private Class DataObrarelVP
        Public Property email As String
        Public Property meno As String
        Public Property telefon As String
        Public Property spolocnost As String
        Public Property ico As String
        Public Property dodavatel As String
        Public Property cena As String
        Public Property datum As String
    End Class
End Class
End Namespace
