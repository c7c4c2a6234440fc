''' <summary>
''' Written from its callers: the plain (not persistent) base of the program's helper objects
''' (TempParametre, OdpisovySystem, UhradaFakturDOK), which add their members in their own files.
''' </summary>
Public Class FwObject
End Class
