Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Marks the class as belonging to the Excel import application.
''' </summary>
<Aplikacia(eAplikaciaTyp.eXlsImport)>
Public Class tImportXlsXml
    Inherits XPObject

    ''' <summary>
    ''' Unlike the EcoSun entities, it accepts any Session without a cast.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Private _rozsireny As Boolean
    Public Property Rozsireny As Boolean
        Get
            Return _rozsireny
        End Get
        Set(ByVal value As Boolean)

            SetPropertyValue(NameOf(Rozsireny), _rozsireny, value)
        End Set
    End Property

    Private _aplikacia As eAplikaciaTyp
    Public Property Aplikacia As eAplikaciaTyp
        Get
            Return _aplikacia
        End Get
        Set(ByVal value As eAplikaciaTyp)
            SetPropertyValue(NameOf(Aplikacia), _aplikacia, value)
        End Set
    End Property


    Private _nazov As String
    ''' <summary>
    ''' Size limits the name column to 100 characters.
    ''' </summary>
    <Size(100)>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    Private _xlsSubor As String
    ''' <summary>
    ''' The workbook path column holds up to 255 characters.
    ''' </summary>
    <Size(255)>
    Public Property XlsSubor As String
        Get
            Return _xlsSubor
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(XlsSubor), _xlsSubor, value)
        End Set
    End Property

    Private _typ As TypExcelImportu
    Public Property Typ As TypExcelImportu
        Get
            Return _typ
        End Get
        Set(ByVal value As TypExcelImportu)
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property

    Private _xmlDefinicia As String
    ''' <summary>
    ''' Unlimited size maps the XML to a large text column, so a definition of any length fits.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property XmlDefinicia As String
        Get
            Return _xmlDefinicia
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(XmlDefinicia), _xmlDefinicia, value)
        End Set
    End Property
End Class
