Imports DevExpress.Xpo

' s21 c: iMesiac and iRok of the supplementary pension contributions under the names their callers filter by (003's
' TlacakPrevodnyPrikaz, ExportToCSVPam, ExportToXMLPam: "Mesiac = ? And Rok = ?"; the class's own FieldsClass and
' SetPropertyValue use them), writable aliases as tPamMesacnyPrehlad's (tPamMesacnyPrehlad.s14g003f.vb).
Partial Public Class tPamDDSVypocet
    <PersistentAlias("iMesiac")>
    Public Property Mesiac As Integer
        Get
            Return iMesiac
        End Get
        Set(value As Integer)
            iMesiac = value
        End Set
    End Property
    <PersistentAlias("iRok")>
    Public Property Rok As Integer
        Get
            Return iRok
        End Get
        Set(value As Integer)
            iRok = value
        End Set
    End Property
End Class
