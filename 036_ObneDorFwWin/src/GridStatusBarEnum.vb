''' <summary>
''' The grid panels' status-bar choice (uPanelGrid.GridStatusBar, the values of Moznosti) under the name the Esw
''' registrations grid's designer gives it (027 GridEFakturaPredcasneRegistracie: None, where its sister grids write 0).
''' </summary>
Public Enum GridStatusBarEnum
    None = Moznosti.Predvolene
    ' g002e: as 002's designers name them: "do not show" (EditDelenie), "automatic" (EditZlavaMnozstevna1)
    Nezobrazovat = Moznosti.Skryt
    Automaticky = Moznosti.Predvolene
End Enum
