' s18g: written from its caller (002 GridKartaKomis gives the unit of work the period range from the current period to
' eRok.Rok12, ParametreObdobiaPreUow's last period): the year's periods by number.
Namespace EcoSun.Win.Fenrevel

Public Enum eRok
    Rok12 = 12
End Enum

End Namespace
