' Adds a parameterless delegate type to the TlacakELDP partial class and declares two data
' holders: a structure with four properties and a class with nine. No member here runs logic,
' since every property is an auto-implemented get/set.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports Document = DevExpress.XtraSpreadsheet.Document
Imports DataSet = System.Data.DataSet
Imports DevExpress.Spreadsheet
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Utils
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports <xmlns:fos="http://schemas.microsoft.com/ooxml/2006/wordml/attrfixed">
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pam
    Partial Public Class TlacakELDP
        Inherits TlacakEcoSun

        ''' <summary>
        ''' Matches any Sub that takes no arguments, so such a method can be passed or stored as a
        ''' value.
        ''' </summary>
        Delegate Sub InvokeDelegate()
    End Class

    ''' <summary>
    ''' Being a Structure, an instance is copied on assignment, so setting a property on the copy
    ''' leaves the original unchanged.
    ''' </summary>
    Public Structure PoliaDefinicieMzdPol
        Public Property Oid As Guid
        Public Property Skupina As enumSkupinaMzdovejPolozky
        Public Property Poradie As Integer
        Public Property Nazov As String
    End Structure

    ''' <summary>
    ''' Being a class, instances are shared by reference. Unset String properties stay Nothing, and
    ''' unset Integer and Date properties keep their zero defaults.
    ''' </summary>
    Public Class zoznamPrezent
        Public Property meno As String
        Public Property priezvisko As String
        Public Property cislo As Integer
        Public Property CisloNazov As String
        Public Property OdDatum As Date
        Public Property DruhSmeny As enumDruhSmeny
        Public Property preukaz As String
        Public Property volno As Integer
        Public Property VyplatneMiesto As Integer
    End Class
End Namespace
