' Written from its caller (VeXmlExport.NaplnDoklad): the fields of an issued invoice's XML record (DokladFS) that only
' the VE export fills — variable symbol, date of the taxable supply and the control-statement number.
Partial Public Class DokladFS
    Public Property VS As String
    Public Property DatumP As Date
    Public Property CisloKV As String
End Class
