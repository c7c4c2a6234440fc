' Defines a protection-type lookup with a single name of up to 250 characters. It has no
' validator, association or Fields class, and its LogString returns an empty string instead of the
' name.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations

''' <summary>
''' Číselník druh istenia
''' </summary>    
<Aplikacia(eAplikaciaTyp.ObneDor)>
<NazovTabulky("Druh istenia", "Druhy istenia")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Mandant)>
Public Class tDruhIstenia
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As Type '    Form na editáciu objektu
    <NonPersistent> Public Shared GridForm As Type '    Grid formulár

    Private _nazov As String

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
      MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Size(250) sets the mapped column length; nothing here requires the name to be set.
    ''' </summary>
    <Size(250)> <ShowInGrid(InGrid.default)> <DXDisplayName(GetType(tDruhIstenia), "EcoSunDataRes", "Nazov", "Názov")> Public Property Nazov As String
      Get
        Return _nazov
      End Get
      Set(value As String)
        SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
      End Set
    End Property
    Public Overrides ReadOnly Property LogString As String
      Get
        Return String.Empty
      End Get
    End Property


End Class
