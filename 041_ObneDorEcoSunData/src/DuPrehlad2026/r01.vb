' Written from its callers (003 ExportToXMLPam.18.vb / ExportToXMLPam_23_DU_2026.vb): an element of the
' monthly tax report XML that the DuPrehlad2026 types name but do not declare, in their xsd style (flags as
' Decimal like poukazat.ziadam, values as text).
Namespace DuPrehlad2026

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Partial Public Class r01

        Private sumaField As String
        Private datumField As String

        '''<remarks/>
        Public Property suma() As String
            Get
                Return Me.sumaField
            End Get
            Set(value As String)
                Me.sumaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property datum() As String
            Get
                Return Me.datumField
            End Get
            Set(value As String)
                Me.datumField = value
            End Set
        End Property

    End Class

End Namespace
