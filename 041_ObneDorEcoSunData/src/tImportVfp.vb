' Persists one VFP import entry (Kod, Agenda, Stav, Historia, last import date and ImportLog) as
' an XPO object and exposes those values through iImportVfp, so callers can handle it the same way
' as tImportVfpRok. The attributes mark it as a code-list table for two application types. A
' shadowed FieldsClass, with one shared instance created on first use, supplies criteria operands.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<ObneDor.Fw.Data.TypTabulky(ObneDor.Fw.Data.TypTabulkyAttribute.Ciselnik.Ciselnik)>
<ObneDor.Fw.Data.NazovTabulky("Import VFP", "Import VFP")>
<ObneDor.Fw.Data.Aplikacia(eAplikaciaTyp.EcoSunImport)>
<ObneDor.Fw.Data.Aplikacia(eAplikaciaTyp.JenCenyMjManager)>
Public Class tImportVfp
    Inherits XpoEcoSun
    Implements iImportVfp

    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Property Aplikacia As eAplikaciaTyp

    <Size(100)>
    Public Property Kod As String Implements iImportVfp.Kod

    <Size(100)>
    Public Property Agenda As String Implements iImportVfp.Agenda

    Public Property Stav As eImportVfpStav Implements iImportVfp.Stav

    ''' <summary>
    ''' Size(-1) maps Historia to an unlimited-length column, so long text is stored without
    ''' truncation.
    ''' </summary>
    <Size(-1)>
    Public Property Historia As String Implements iImportVfp.Historia

    Public Property DatumPoslednehoImportu As Date Implements iImportVfp.DatumPoslednehoImportu

    ''' <summary>
    ''' ImportLog is also unlimited in length, like Historia.
    ''' </summary>
    <Size(-1)>
    Public Property ImportLog As String Implements iImportVfp.ImportLog

    <DXDisplayName(GetType(tOslovenie), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Always returns an empty string, so this record contributes no log text.
            Return ""
        End Get
    End Property

    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Sub New()
        End Sub
        Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Const OslovenieFieldName = "Oslovenie"
        Public Shadows ReadOnly Property Oslovenie As OperandProperty
            Get
                ' GetNestedName prefixes the field name with the path passed to the string
                ' constructor, so a nested FieldsClass yields a dotted member path.
                Return New OperandProperty(GetNestedName(OslovenieFieldName))
            End Get
        End Property

    End Class
    Shared _Fields As FieldsClass
    Shadows Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Built on first access and reused on every later call.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
End Class
