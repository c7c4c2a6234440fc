' Maps one row of the tDruhPolozkyRozvadzaca code list through XPO and holds only a name. The
' setter uses SetPropertyValue, and the constructor binds the row to a UnitOfWorkEcoSun.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Druh položky rozvádzača
''' </summary>
<Aplikacia(eAplikaciaTyp.ppASR_Reviznaspr), NazovTabulky("Druh položky rozvádzača", "Druhy položiek rozvádzača"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhPolozkyRozvadzaca
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared by every row and not mapped to a column.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _nazov As String

    ''' <summary>
    ''' Názov
    ''' </summary>
    <Size(250), ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhPolozkyRozvadzaca), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            ' Size(250) caps the stored name at 250 characters.
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string whatever Nazov holds.
            Return String.Empty
        End Get
    End Property

End Class
