' Defines a persisted counter whose PosledneCislo can only grow. Lowering it outside loading
' throws ExceptionValidaciaCommit, while values read from storage are accepted as they are. Its
' log text is the number formatted in the invariant culture.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Sériové číslo SSCC pre použitie vo FYEcoSun
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.Sargon), NazovTabulky("Čítač SSCC", "Čítač SSCC"), ZachovatPriCisteni(eZachovat.JednoPoslednyZaznam)> _
Public Class tSsccRad
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Private _posledneCislo As Long
    <System.ComponentModel.ReadOnly(True)> Public Property PosledneCislo As Long
        Get
            Return _posledneCislo
        End Get
        Set(value As Long)
            If Not Me.IsLoading Then
                ' An equal value is allowed: setting 100 over 100 passes, while setting 99 over
                ' 100 throws before anything is stored.
                If value < _posledneCislo Then Throw New ExceptionValidaciaCommit("Čítač SSCC nie je možné znížiť.")
            End If
            SetPropertyValue("PosledneCislo", _posledneCislo, value)
        End Set
    End Property

    Public Shared ReadOnly Kluc As New Guid("4d2d6340-4c29-4db2-b54d-4d9f7ccae314")

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return PosledneCislo.ToString(Globalization.CultureInfo.InvariantCulture)
        End Get
    End Property


End Class
