''' <summary>
''' Written from its callers (ImportMzdovychUdajov: the infoValue of its Informuj event) and the handlers of that
''' event (014 ImportDbf, RunSunTimer): -1 opens the progress with the number of rows, -3 advances it, -2 closes it
''' and logs the text, -4 only logs the text (an import error).
''' </summary>
Public Enum PoloziekStavu
    Zacatie = -1
    Priebeh = -3
    OK = -2
    ChybaImportu = -4
End Enum
