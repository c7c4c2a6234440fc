' Holds an address of five strings, ulica, cislo, psc, obec and stat, which XmlSerializer maps to
' child elements of the same names. Each property only reads or writes its backing field. A string
' left as Nothing is omitted on output, and it stays Nothing when the element is missing on input.
' The class carries its own XmlRoot, so it can also be serialized alone with root element
' trvalyPobyt.
Namespace prehlad2024

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Partial Public Class trvalyPobyt

        Private ulicaField As String

        Private cisloField As String

        ''' <summary>
        ''' psc is text rather than a number, so a leading zero is kept exactly.
        ''' </summary>
        Private pscField As String

        Private obecField As String

        Private statField As String

        '''<remarks/>
        Public Property ulica() As String
            Get
                Return Me.ulicaField
            End Get
            Set(value As String)
                Me.ulicaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property cislo() As String
            Get
                Return Me.cisloField
            End Get
            Set(value As String)
                Me.cisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property psc() As String
            Get
                Return Me.pscField
            End Get
            Set(value As String)
                Me.pscField = value
            End Set
        End Property

        '''<remarks/>
        Public Property obec() As String
            Get
                Return Me.obecField
            End Get
            Set(value As String)
                Me.obecField = value
            End Set
        End Property

        '''<remarks/>
        Public Property stat() As String
            Get
                Return Me.statField
            End Get
            Set(value As String)
                Me.statField = value
            End Set
        End Property
    End Class

End Namespace
