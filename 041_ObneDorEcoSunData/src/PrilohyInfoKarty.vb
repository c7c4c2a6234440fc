' Maps a SpreadsheetML workbook (Excel's XML spreadsheet format) onto nested classes so that
' System.Xml.Serialization.XmlSerializer can read or write it. The Workbook root holds document
' properties, settings, a list of styles and one worksheet, and the worksheet holds a table of
' columns and rows whose cells carry data. Cells, columns and the table point at a style only
' through a StyleID string that is meant to match a WorkbookStyle ID, and nothing here checks that
' link. Each class declares its XML namespace in attributes: spreadsheet, office, excel or the
' HTML 4.0 namespace. An element or attribute in any other namespace is not matched and leaves its
' property at its default.
Imports System.ComponentModel
Imports System.Xml.Serialization

''' <summary>
''' Serves only as an enclosing container, so the mapping classes are reached as
''' PrilohyInfoKarty.Workbook and so on. It has no members of its own.
''' </summary>
Public Class PrilohyInfoKarty

  ''' <summary>
  ''' Document root for deserialization. XmlRoot fixes the expected root element name "Workbook" in
  ''' the spreadsheet namespace, so an XmlSerializer built for this type rejects a root element with
  ''' another name or namespace.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:spreadsheet"), XmlRoot([Namespace]:="urn:schemas-microsoft-com:office:spreadsheet", IsNullable:=False)> Public Class Workbook

    ''' <summary>
    ''' Each private field below only backs one property. The serializer works through the public
    ''' properties, not through these fields.
    ''' </summary>
    Private documentPropertiesField As DocumentProperties

    Private officeDocumentSettingsField As OfficeDocumentSettings

    Private excelWorkbookField As ExcelWorkbook

    ''' <summary>
    ''' Nothing until the document has a Styles element. An empty Styles wrapper may produce a
    ''' zero-length array instead.
    ''' </summary>
    Private stylesField() As WorkbookStyle

    ''' <summary>
    ''' Holds a single worksheet, so the model covers one sheet per workbook.
    ''' </summary>
    Private worksheetField As WorkbookWorksheet

    ''' <summary>
    ''' The element sits in the office namespace while its parent is in the spreadsheet namespace.
    ''' Without this override the reader would look in the wrong namespace and the property would
    ''' stay Nothing.
    ''' </summary>
    <XmlElement([Namespace]:="urn:schemas-microsoft-com:office:office")>
    Public Property DocumentProperties() As DocumentProperties
      Get
        Return Me.documentPropertiesField
      End Get
      Set
        Me.documentPropertiesField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:schemas-microsoft-com:office:office")>
    Public Property OfficeDocumentSettings() As OfficeDocumentSettings
      Get
        Return Me.officeDocumentSettingsField
      End Get
      Set
        Me.officeDocumentSettingsField = value
      End Set
    End Property

    ''' <summary>
    ''' Same namespace switch as above, this time to the excel namespace. It must match the
    ''' namespace declared on the ExcelWorkbook class itself.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:schemas-microsoft-com:office:excel")>
    Public Property ExcelWorkbook() As ExcelWorkbook
      Get
        Return Me.excelWorkbookField
      End Get
      Set
        Me.excelWorkbookField = value
      End Set
    End Property

    ''' <summary>
    ''' Together with the array type, this produces a wrapper element "Styles" that contains one
    ''' "Style" child per array entry. IsNullable False means a Nothing entry is skipped, not
    ''' written as an xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Style", IsNullable:=False)>
    Public Property Styles() As WorkbookStyle()
      Get
        Return Me.stylesField
      End Get
      Set
        Me.stylesField = value
      End Set
    End Property

    ''' <summary>
    ''' No namespace override, so the element inherits the spreadsheet namespace from Workbook.
    ''' </summary>
    Public Property Worksheet() As WorkbookWorksheet
      Get
        Return Me.worksheetField
      End Get
      Set
        Me.worksheetField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' XmlRoot also lets this class be serialized on its own as a root element. Its plain properties
  ''' become child elements in the office namespace.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:office"), XmlRoot([Namespace]:="urn:schemas-microsoft-com:office:office", IsNullable:=False)> Public Class DocumentProperties

    Private authorField As String

    Private lastAuthorField As String

    ''' <summary>
    ''' Read and written as xs:dateTime text through XmlConvert. A value that is not in that format
    ''' makes deserialization throw.
    ''' </summary>
    Private createdField As Date

    Private lastSavedField As Date

    ''' <summary>
    ''' Decimal text is parsed with invariant culture, so a dot is the decimal separator whatever
    ''' the machine's locale.
    ''' </summary>
    Private versionField As Decimal

    Public Property Author() As String
      Get
        Return Me.authorField
      End Get
      Set
        Me.authorField = value
      End Set
    End Property

    Public Property LastAuthor() As String
      Get
        Return Me.lastAuthorField
      End Get
      Set
        Me.lastAuthorField = value
      End Set
    End Property

    Public Property Created() As Date
      Get
        Return Me.createdField
      End Get
      Set
        Me.createdField = value
      End Set
    End Property

    Public Property LastSaved() As Date
      Get
        Return Me.lastSavedField
      End Get
      Set
        Me.lastSavedField = value
      End Set
    End Property

    Public Property Version() As Decimal
      Get
        Return Me.versionField
      End Get
      Set
        Me.versionField = value
      End Set
    End Property
  End Class

  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:office"), XmlRoot([Namespace]:="urn:schemas-microsoft-com:office:office", IsNullable:=False)> Public Class OfficeDocumentSettings

    ''' <summary>
    ''' Typed as Object, so the serializer does not map this element's content to any class here. A
    ''' Nothing value makes the serializer leave the element out when writing.
    ''' </summary>
    Private allowPNGField As Object

    Public Property AllowPNG() As Object
      Get
        Return Me.allowPNGField
      End Get
      Set
        Me.allowPNGField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Window and protection settings from the excel namespace. Its plain properties map to child
  ''' elements, not attributes.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:excel"), XmlRoot([Namespace]:="urn:schemas-microsoft-com:office:excel", IsNullable:=False)> Public Class ExcelWorkbook

    ''' <summary>
    ''' UShort accepts 0 to 65535, and text outside that range or with a fraction fails to parse.
    ''' </summary>
    Private windowHeightField As UShort

    Private windowWidthField As UShort

    ''' <summary>
    ''' Byte accepts only 0 to 255. For example, a window offset of 300 in the source makes
    ''' deserialization throw rather than clamp.
    ''' </summary>
    Private windowTopXField As Byte

    Private windowTopYField As Byte

    ''' <summary>
    ''' Kept as raw text, so the values are not parsed into Boolean.
    ''' </summary>
    Private protectStructureField As String

    Private protectWindowsField As String

    Public Property WindowHeight() As UShort
      Get
        Return Me.windowHeightField
      End Get
      Set
        Me.windowHeightField = value
      End Set
    End Property

    Public Property WindowWidth() As UShort
      Get
        Return Me.windowWidthField
      End Get
      Set
        Me.windowWidthField = value
      End Set
    End Property

    Public Property WindowTopX() As Byte
      Get
        Return Me.windowTopXField
      End Get
      Set
        Me.windowTopXField = value
      End Set
    End Property

    Public Property WindowTopY() As Byte
      Get
        Return Me.windowTopYField
      End Get
      Set
        Me.windowTopYField = value
      End Set
    End Property

    Public Property ProtectStructure() As String
      Get
        Return Me.protectStructureField
      End Get
      Set
        Me.protectStructureField = value
      End Set
    End Property

    Public Property ProtectWindows() As String
      Get
        Return Me.protectWindowsField
      End Get
      Set
        Me.protectWindowsField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' One named style from the Styles list. Its ID is the string that StyleID on tables, columns and
  ''' cells refers to, and its child objects stay Nothing when the matching element is absent.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:spreadsheet")> Public Class WorkbookStyle

    Private alignmentField As WorkbookStyleAlignment

    ''' <summary>
    ''' Written as a "Borders" wrapper with one "Border" child for each entry, as the attribute
    ''' below sets up.
    ''' </summary>
    Private bordersField() As WorkbookStyleBorder

    Private fontField As WorkbookStyleFont

    Private interiorField As WorkbookStyleInterior

    ''' <summary>
    ''' Typed as Object, like Protection below, so these elements are kept without a class-specific
    ''' mapping and are omitted on write when Nothing.
    ''' </summary>
    Private numberFormatField As Object

    Private protectionField As Object

    Private idField As String

    Private nameField As String

    Public Property Alignment() As WorkbookStyleAlignment
      Get
        Return Me.alignmentField
      End Get
      Set
        Me.alignmentField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlArrayItemAttribute("Border", IsNullable:=False)>
    Public Property Borders() As WorkbookStyleBorder()
      Get
        Return Me.bordersField
      End Get
      Set
        Me.bordersField = value
      End Set
    End Property

    Public Property Font() As WorkbookStyleFont
      Get
        Return Me.fontField
      End Get
      Set
        Me.fontField = value
      End Set
    End Property

    Public Property Interior() As WorkbookStyleInterior
      Get
        Return Me.interiorField
      End Get
      Set
        Me.interiorField = value
      End Set
    End Property

    Public Property NumberFormat() As Object
      Get
        Return Me.numberFormatField
      End Get
      Set
        Me.numberFormatField = value
      End Set
    End Property

    Public Property Protection() As Object
      Get
        Return Me.protectionField
      End Get
      Set
        Me.protectionField = value
      End Set
    End Property

    ''' <summary>
    ''' Form Qualified with no Namespace puts the attribute in the class's own spreadsheet
    ''' namespace, so it is read and written as a prefixed attribute, not a bare "ID".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property ID() As String
      Get
        Return Me.idField
      End Get
      Set
        Me.idField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Name() As String
      Get
        Return Me.nameField
      End Get
      Set
        Me.nameField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Cell alignment read from qualified attributes. Vertical and Horizontal stay free text, and the
  ''' serializer does not check them against any list.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:spreadsheet")> Public Class WorkbookStyleAlignment

    Private verticalField As String

    Private horizontalField As String

    ''' <summary>
    ''' Value type with a Specified companion. When WrapTextSpecified is False the attribute is not
    ''' written at all.
    ''' </summary>
    Private wrapTextField As Byte

    Private wrapTextFieldSpecified As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Vertical() As String
      Get
        Return Me.verticalField
      End Get
      Set
        Me.verticalField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Horizontal() As String
      Get
        Return Me.horizontalField
      End Get
      Set
        Me.horizontalField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property WrapText() As Byte
      Get
        Return Me.wrapTextField
      End Get
      Set
        Me.wrapTextField = value
      End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML. The serializer still treats a Boolean property
    ''' named after another member plus "Specified" as that member's presence flag: it is set True
    ''' when the attribute is read, and on write the attribute is emitted only while the flag is
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property WrapTextSpecified() As Boolean
      Get
        Return Me.wrapTextFieldSpecified
      End Get
      Set
        Me.wrapTextFieldSpecified = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' One border edge. Unlike the font fields, Weight has no Specified flag, so it is always
  ''' written, as 0 when never set.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:spreadsheet")> Public Class WorkbookStyleBorder

    Private positionField As String

    Private lineStyleField As String

    ''' <summary>
    ''' Byte range 0 to 255; a weight outside it makes deserialization throw.
    ''' </summary>
    Private weightField As Byte

    Private colorField As String

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Position() As String
      Get
        Return Me.positionField
      End Get
      Set
        Me.positionField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property LineStyle() As String
      Get
        Return Me.lineStyleField
      End Get
      Set
        Me.lineStyleField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Weight() As Byte
      Get
        Return Me.weightField
      End Get
      Set
        Me.weightField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Color() As String
      Get
        Return Me.colorField
      End Get
      Set
        Me.colorField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Font attributes of a style. CharSet, Size and Bold each pair with a Specified flag, so a font
  ''' can leave them out, while FontName and Color are omitted when Nothing.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:spreadsheet")> Public Class WorkbookStyleFont

    Private fontNameField As String

    Private charSetField As Byte

    Private charSetFieldSpecified As Boolean

    Private colorField As String

    ''' <summary>
    ''' For example, with Size 11 and SizeSpecified False the attribute is dropped on write. When
    ''' "11" is read, Size becomes 11 and SizeSpecified becomes True.
    ''' </summary>
    Private sizeField As Decimal

    Private sizeFieldSpecified As Boolean

    Private boldField As Byte

    Private boldFieldSpecified As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property FontName() As String
      Get
        Return Me.fontNameField
      End Get
      Set
        Me.fontNameField = value
      End Set
    End Property

    ''' <summary>
    ''' This attribute lives in the excel namespace, not the spreadsheet namespace of its class, so
    ''' it is written with a different prefix from its sibling attributes.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:schemas-microsoft-com:office:excel")>
    Public Property CharSet() As Byte
      Get
        Return Me.charSetField
      End Get
      Set
        Me.charSetField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CharSetSpecified() As Boolean
      Get
        Return Me.charSetFieldSpecified
      End Get
      Set
        Me.charSetFieldSpecified = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Color() As String
      Get
        Return Me.colorField
      End Get
      Set
        Me.colorField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Size() As Decimal
      Get
        Return Me.sizeField
      End Get
      Set
        Me.sizeField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SizeSpecified() As Boolean
      Get
        Return Me.sizeFieldSpecified
      End Get
      Set
        Me.sizeFieldSpecified = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Bold() As Byte
      Get
        Return Me.boldField
      End Get
      Set
        Me.boldField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property BoldSpecified() As Boolean
      Get
        Return Me.boldFieldSpecified
      End Get
      Set
        Me.boldFieldSpecified = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Fill settings for a style, both kept as unparsed attribute text.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:spreadsheet")> Public Class WorkbookStyleInterior

    Private colorField As String

    Private patternField As String

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Color() As String
      Get
        Return Me.colorField
      End Get
      Set
        Me.colorField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Pattern() As String
      Get
        Return Me.patternField
      End Get
      Set
        Me.patternField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' The single sheet under Workbook. It holds its name, its cell table and its view and page
  ''' options.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:spreadsheet")> Public Class WorkbookWorksheet

    Private tableField As WorkbookWorksheetTable

    Private worksheetOptionsField As WorksheetOptions

    Private nameField As String

    Public Property Table() As WorkbookWorksheetTable
      Get
        Return Me.tableField
      End Get
      Set
        Me.tableField = value
      End Set
    End Property

    ''' <summary>
    ''' The options element switches to the excel namespace, in line with the XmlRoot declared on
    ''' WorksheetOptions.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:schemas-microsoft-com:office:excel")>
    Public Property WorksheetOptions() As WorksheetOptions
      Get
        Return Me.worksheetOptionsField
      End Get
      Set
        Me.worksheetOptionsField = value
      End Set
    End Property

    ''' <summary>
    ''' Read and written as the qualified spreadsheet attribute carrying the sheet's name. A Nothing
    ''' value omits the attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Name() As String
      Get
        Return Me.nameField
      End Get
      Set
        Me.nameField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Grid of the sheet. Column and Row are flat arrays, and the byte-typed count attributes are
  ''' always written because none of them has a Specified flag.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:spreadsheet")> Public Class WorkbookWorksheetTable

    Private columnField() As WorkbookWorksheetTableColumn

    Private rowField() As WorkbookWorksheetTableRow

    ''' <summary>
    ''' Both expanded counts are Byte, so a sheet that declares more than 255 columns or rows fails
    ''' to deserialize. For example, ExpandedRowCount="256" throws, and the values are never
    ''' compared with the lengths of the Row or Column arrays.
    ''' </summary>
    Private expandedColumnCountField As Byte

    Private expandedRowCountField As Byte

    Private fullColumnsField As Byte

    Private fullRowsField As Byte

    Private styleIDField As String

    Private defaultColumnWidthField As Byte

    ''' <summary>
    ''' XmlElement on an array means no wrapper element: each "Column" child of the table becomes
    ''' one entry, in document order.
    ''' </summary>
    <XmlElement("Column")>
    Public Property Column() As WorkbookWorksheetTableColumn()
      Get
        Return Me.columnField
      End Get
      Set
        Me.columnField = value
      End Set
    End Property

    ''' <summary>
    ''' Rows map the same way, one "Row" child per array entry and in the order they appear.
    ''' </summary>
    <XmlElement("Row")>
    Public Property Row() As WorkbookWorksheetTableRow()
      Get
        Return Me.rowField
      End Get
      Set
        Me.rowField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property ExpandedColumnCount() As Byte
      Get
        Return Me.expandedColumnCountField
      End Get
      Set
        Me.expandedColumnCountField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property ExpandedRowCount() As Byte
      Get
        Return Me.expandedRowCountField
      End Get
      Set
        Me.expandedRowCountField = value
      End Set
    End Property

    ''' <summary>
    ''' These two flags belong to the excel namespace, unlike the table's other attributes.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:schemas-microsoft-com:office:excel")>
    Public Property FullColumns() As Byte
      Get
        Return Me.fullColumnsField
      End Get
      Set
        Me.fullColumnsField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:schemas-microsoft-com:office:excel")>
    Public Property FullRows() As Byte
      Get
        Return Me.fullRowsField
      End Get
      Set
        Me.fullRowsField = value
      End Set
    End Property

    ''' <summary>
    ''' Plain string reference to a WorkbookStyle ID, with no lookup or check performed here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property StyleID() As String
      Get
        Return Me.styleIDField
      End Get
      Set
        Me.styleIDField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property DefaultColumnWidth() As Byte
      Get
        Return Me.defaultColumnWidthField
      End Get
      Set
        Me.defaultColumnWidthField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Column settings. All three attributes are always written because none of them has a Specified
  ''' flag, so an unset width comes out as 0.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:spreadsheet")> Public Class WorkbookWorksheetTableColumn

    Private styleIDField As String

    Private autoFitWidthField As Byte

    ''' <summary>
    ''' Parsed with invariant culture. For example, "85.5" becomes 85.5 whatever the locale, while
    ''' "85,5" fails.
    ''' </summary>
    Private widthField As Decimal

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property StyleID() As String
      Get
        Return Me.styleIDField
      End Get
      Set
        Me.styleIDField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property AutoFitWidth() As Byte
      Get
        Return Me.autoFitWidthField
      End Get
      Set
        Me.autoFitWidthField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Width() As Decimal
      Get
        Return Me.widthField
      End Get
      Set
        Me.widthField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' One row of cells. AutoFitHeight and Height are always emitted, with 0 when unset.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:spreadsheet")> Public Class WorkbookWorksheetTableRow

    Private cellField() As WorkbookWorksheetTableRowCell

    Private autoFitHeightField As Byte

    Private heightField As Decimal

    ''' <summary>
    ''' Repeated "Cell" children with no wrapper, in document order. Skipped positions are not
    ''' padded here; they are shown only through each cell's Index.
    ''' </summary>
    <XmlElement("Cell")>
    Public Property Cell() As WorkbookWorksheetTableRowCell()
      Get
        Return Me.cellField
      End Get
      Set
        Me.cellField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property AutoFitHeight() As Byte
      Get
        Return Me.autoFitHeightField
      End Get
      Set
        Me.autoFitHeightField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Height() As Decimal
      Get
        Return Me.heightField
      End Get
      Set
        Me.heightField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' One cell. MergeAcross, MergeDown and Index use Specified flags, so a cell that sets none of
  ''' them writes only StyleID, when that is not Nothing, and its Data.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:spreadsheet")> Public Class WorkbookWorksheetTableRowCell

    Private dataField As WorkbookWorksheetTableRowCellData

    ''' <summary>
    ''' For example, a cell read with MergeAcross="2" gets MergeAcross 2 and MergeAcrossSpecified
    ''' True. To write a merge, the caller must set both properties, because the value alone is not
    ''' emitted.
    ''' </summary>
    Private mergeAcrossField As Byte

    Private mergeAcrossFieldSpecified As Boolean

    Private styleIDField As String

    Private mergeDownField As Byte

    Private mergeDownFieldSpecified As Boolean

    ''' <summary>
    ''' Byte limits this index to 0 to 255, so a cell addressed beyond column 255 fails to
    ''' deserialize.
    ''' </summary>
    Private indexField As Byte

    Private indexFieldSpecified As Boolean

    ''' <summary>
    ''' Stays Nothing for a cell element that has no Data child.
    ''' </summary>
    Public Property Data() As WorkbookWorksheetTableRowCellData
      Get
        Return Me.dataField
      End Get
      Set
        Me.dataField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property MergeAcross() As Byte
      Get
        Return Me.mergeAcrossField
      End Get
      Set
        Me.mergeAcrossField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property MergeAcrossSpecified() As Boolean
      Get
        Return Me.mergeAcrossFieldSpecified
      End Get
      Set
        Me.mergeAcrossFieldSpecified = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property StyleID() As String
      Get
        Return Me.styleIDField
      End Get
      Set
        Me.styleIDField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property MergeDown() As Byte
      Get
        Return Me.mergeDownField
      End Get
      Set
        Me.mergeDownField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property MergeDownSpecified() As Boolean
      Get
        Return Me.mergeDownFieldSpecified
      End Get
      Set
        Me.mergeDownFieldSpecified = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Index() As Byte
      Get
        Return Me.indexField
      End Get
      Set
        Me.indexField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IndexSpecified() As Boolean
      Get
        Return Me.indexFieldSpecified
      End Get
      Set
        Me.indexFieldSpecified = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Cell content that may be plain text or rich text. Element children of type B, Font or U go
  ''' into Items, and text nodes go into Text.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:spreadsheet")> Public Class WorkbookWorksheetTableRowCellData

    ''' <summary>
    ''' Text runs and element runs are collected into two separate arrays, so the order in which
    ''' they alternated in the source is not kept in this object.
    ''' </summary>
    Private itemsField() As Object

    Private textField() As String

    Private typeField As String

    ''' <summary>
    ''' Three XmlElement attributes form a choice. On read, the element name picks the class to
    ''' build. On write, each item's runtime type picks the element name, and an item of any other
    ''' type makes serialization throw.
    ''' </summary>
    <XmlElement("B", GetType(B), [Namespace]:="http://www.w3.org/TR/REC-html40")>
    <XmlElement("Font", GetType(Font), [Namespace]:="http://www.w3.org/TR/REC-html40")>
    <XmlElement("U", GetType(U), [Namespace]:="http://www.w3.org/TR/REC-html40")>
    Public Property Items() As Object()
      Get
        Return Me.itemsField
      End Get
      Set
        Me.itemsField = value
      End Set
    End Property

    ''' <summary>
    ''' XmlText on a String array gathers every text node directly inside Data, one entry for each
    ''' run.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Text() As String()
      Get
        Return Me.textField
      End Get
      Set
        Me.textField = value
      End Set
    End Property

    ''' <summary>
    ''' Kept as raw attribute text and never checked against the content, so numeric cell data still
    ''' arrives in Text as strings.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Type() As String
      Get
        Return Me.typeField
      End Get
      Set
        Me.typeField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Bold run inside rich cell text. It can contain a nested font element and its own text nodes.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="http://www.w3.org/TR/REC-html40"), XmlRoot([Namespace]:="http://www.w3.org/TR/REC-html40", IsNullable:=False)> Public Class B

    Private fontField As BFont

    ''' <summary>
    ''' Same mixed-content layout as Data: text nodes land here apart from the Font child.
    ''' </summary>
    Private textField() As String

    Public Property Font() As BFont
      Get
        Return Me.fontField
      End Get
      Set
        Me.fontField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Text() As String()
      Get
        Return Me.textField
      End Get
      Set
        Me.textField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Font nested in a bold run. Only its colour attribute and its text are mapped.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="http://www.w3.org/TR/REC-html40")> Public Class BFont

    Private colorField As String

    Private valueField As String

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Color() As String
      Get
        Return Me.colorField
      End Get
      Set
        Me.colorField = value
      End Set
    End Property

    ''' <summary>
    ''' XmlText on a single String collects the element's text content as one value.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As String
      Get
        Return Me.valueField
      End Get
      Set
        Me.valueField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Font run directly in cell data. Size has no Specified flag, so it is always written, as 0 when
  ''' unset.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="http://www.w3.org/TR/REC-html40"), XmlRoot([Namespace]:="http://www.w3.org/TR/REC-html40", IsNullable:=False)> Public Class Font

    Private faceField As String

    Private familyField As String

    Private sizeField As Decimal

    Private valueField As String

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Face() As String
      Get
        Return Me.faceField
      End Get
      Set
        Me.faceField = value
      End Set
    End Property

    ''' <summary>
    ''' This attribute is in the excel namespace, while Face and Size use the HTML namespace of the
    ''' class.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:schemas-microsoft-com:office:excel")>
    Public Property Family() As String
      Get
        Return Me.familyField
      End Get
      Set
        Me.familyField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Size() As Decimal
      Get
        Return Me.sizeField
      End Get
      Set
        Me.sizeField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As String
      Get
        Return Me.valueField
      End Get
      Set
        Me.valueField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Underline run, mapped only through its nested font. It has no text property, so text placed
  ''' directly inside it, outside the font, is not kept.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="http://www.w3.org/TR/REC-html40"), XmlRoot([Namespace]:="http://www.w3.org/TR/REC-html40", IsNullable:=False)> Public Class U

    Private fontField As UFont

    Public Property Font() As UFont
      Get
        Return Me.fontField
      End Get
      Set
        Me.fontField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Same shape as Font, for the font nested in an underline run.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="http://www.w3.org/TR/REC-html40")> Public Class UFont

    Private faceField As String

    Private familyField As String

    Private sizeField As Decimal

    Private valueField As String

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Face() As String
      Get
        Return Me.faceField
      End Get
      Set
        Me.faceField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:schemas-microsoft-com:office:excel")>
    Public Property Family() As String
      Get
        Return Me.familyField
      End Get
      Set
        Me.familyField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Size() As Decimal
      Get
        Return Me.sizeField
      End Get
      Set
        Me.sizeField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As String
      Get
        Return Me.valueField
      End Get
      Set
        Me.valueField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Sheet options in the excel namespace, mapped as child elements. Selected is typed as Object,
  ''' so only whether the element is present carries meaning here.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:excel"), XmlRoot([Namespace]:="urn:schemas-microsoft-com:office:excel", IsNullable:=False)> Public Class WorksheetOptions

    Private pageSetupField As WorksheetOptionsPageSetup

    Private selectedField As Object

    Private panesField As WorksheetOptionsPanes

    Private protectObjectsField As String

    Private protectScenariosField As String

    Public Property PageSetup() As WorksheetOptionsPageSetup
      Get
        Return Me.pageSetupField
      End Get
      Set
        Me.pageSetupField = value
      End Set
    End Property

    Public Property Selected() As Object
      Get
        Return Me.selectedField
      End Get
      Set
        Me.selectedField = value
      End Set
    End Property

    Public Property Panes() As WorksheetOptionsPanes
      Get
        Return Me.panesField
      End Get
      Set
        Me.panesField = value
      End Set
    End Property

    Public Property ProtectObjects() As String
      Get
        Return Me.protectObjectsField
      End Get
      Set
        Me.protectObjectsField = value
      End Set
    End Property

    Public Property ProtectScenarios() As String
      Get
        Return Me.protectScenariosField
      End Get
      Set
        Me.protectScenariosField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Groups header, footer and margin settings. Each one stays Nothing when its element is absent
  ''' and is omitted on write.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:excel")> Public Class WorksheetOptionsPageSetup

    Private headerField As WorksheetOptionsPageSetupHeader

    Private footerField As WorksheetOptionsPageSetupFooter

    Private pageMarginsField As WorksheetOptionsPageSetupPageMargins

    Public Property Header() As WorksheetOptionsPageSetupHeader
      Get
        Return Me.headerField
      End Get
      Set
        Me.headerField = value
      End Set
    End Property

    Public Property Footer() As WorksheetOptionsPageSetupFooter
      Get
        Return Me.footerField
      End Get
      Set
        Me.footerField = value
      End Set
    End Property

    Public Property PageMargins() As WorksheetOptionsPageSetupPageMargins
      Get
        Return Me.pageMarginsField
      End Get
      Set
        Me.pageMarginsField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Header and footer each carry a single margin attribute. It is always written, as 0 when never
  ''' set.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:excel")> Public Class WorksheetOptionsPageSetupHeader

    Private marginField As Decimal

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Margin() As Decimal
      Get
        Return Me.marginField
      End Get
      Set
        Me.marginField = value
      End Set
    End Property
  End Class

  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:excel")> Public Class WorksheetOptionsPageSetupFooter

    Private marginField As Decimal

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Margin() As Decimal
      Get
        Return Me.marginField
      End Get
      Set
        Me.marginField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Page margins as four qualified attributes, parsed with invariant culture and always emitted.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:excel")> Public Class WorksheetOptionsPageSetupPageMargins

    Private bottomField As Decimal

    Private leftField As Decimal

    Private rightField As Decimal

    Private topField As Decimal

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Bottom() As Decimal
      Get
        Return Me.bottomField
      End Get
      Set
        Me.bottomField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Left() As Decimal
      Get
        Return Me.leftField
      End Get
      Set
        Me.leftField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Right() As Decimal
      Get
        Return Me.rightField
      End Get
      Set
        Me.rightField = value
      End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>
    Public Property Top() As Decimal
      Get
        Return Me.topField
      End Get
      Set
        Me.topField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Wraps a single pane, so only one Pane child is modelled.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:excel")> Public Class WorksheetOptionsPanes

    Private paneField As WorksheetOptionsPanesPane

    Public Property Pane() As WorksheetOptionsPanesPane
      Get
        Return Me.paneField
      End Get
      Set
        Me.paneField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Pane settings mapped as child elements, not attributes. Each one is a Byte, so text above 255
  ''' or with a fraction makes deserialization throw.
  ''' </summary>
  <Serializable(), DesignerCategory("code"), XmlType([AnonymousType]:=True, [Namespace]:="urn:schemas-microsoft-com:office:excel")> Public Class WorksheetOptionsPanesPane

    Private numberField As Byte

    Private activeRowField As Byte

    Private activeColField As Byte

    Public Property Number() As Byte
      Get
        Return Me.numberField
      End Get
      Set
        Me.numberField = value
      End Set
    End Property

    Public Property ActiveRow() As Byte
      Get
        Return Me.activeRowField
      End Get
      Set
        Me.activeRowField = value
      End Set
    End Property

    Public Property ActiveCol() As Byte
      Get
        Return Me.activeColField
      End Get
      Set
        Me.activeColField = value
      End Set
    End Property
  End Class

End Class
