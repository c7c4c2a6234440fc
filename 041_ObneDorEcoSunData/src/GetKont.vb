''' <summary>
''' Written from its callers (GeneratorDavky.KontaciaKratenia/KontaciaKoeficientu, given tDokladFS.GetKontaciaFA and
''' tPokladnicnyDoklad.GetKontacia): gives a new posting (tKontacia) of the document being posted.
''' </summary>
Public Delegate Function GetKont() As tKontacia
