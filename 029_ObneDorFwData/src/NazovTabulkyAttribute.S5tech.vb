' Added by the tech group (041 session 5): the named argument 041's tVtzZariadenieRozvadzaca sets
' (DefinovatVazbuProNavrhDlacidiek:=False) - whether the table takes part in the tile-design link; on unless
' a table says otherwise.
Partial Public Class NazovTabulkyAttribute
    Public DefinovatVazbuProNavrhDlacidiek As Boolean = True
End Class
