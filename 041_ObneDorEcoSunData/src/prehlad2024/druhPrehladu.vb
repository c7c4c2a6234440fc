' Written from its callers (003 ExportToXMLPam.18.vb / ExportToXMLPam_23_DU_2026.vb): an element of the
' monthly tax report XML that the prehlad2024 types name but do not declare, in their xsd style (flags as
' Decimal like poukazat.ziadam, values as text).
Namespace prehlad2024

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Partial Public Class druhPrehladu

        Private riadnyField As Decimal
        Private opravnyField As Decimal

        '''<remarks/>
        Public Property riadny() As Decimal
            Get
                Return Me.riadnyField
            End Get
            Set(value As Decimal)
                Me.riadnyField = value
            End Set
        End Property

        '''<remarks/>
        Public Property opravny() As Decimal
            Get
                Return Me.opravnyField
            End Get
            Set(value As Decimal)
                Me.opravnyField = value
            End Set
        End Property

    End Class

End Namespace
