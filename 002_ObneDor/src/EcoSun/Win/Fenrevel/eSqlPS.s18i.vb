''' <summary>
''' s18i: written from its caller (FormGenerovanieDL: the delivery notes it made are printed to PDF through
''' MostikFenrevel.SpustiTlacak, whose second argument is the report-tree node the print form opens on,
''' TlacakObjekt.KohoChcemRozbalit), as 014's eTlacakStromVyber is: indexes of report-tree nodes.
''' </summary>
Namespace EcoSun.Win.Fenrevel
    Public Enum eSqlPS
        ''' <summary>The delivery note of an issue document (TlacakObjektFenrevel: "Dodací list", index 131 in group 13 "Výdaj externý").</summary>
        DokladyVE = 131
    End Enum
End Namespace
