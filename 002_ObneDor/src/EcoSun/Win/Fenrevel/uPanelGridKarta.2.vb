' Declares part of a grid panel control derived from uPanelGrid, holding public mode switches,
' private state flags and a lookup editor item, plus a constructor and disposal that handle the
' designer-built components.
Imports ObneDor.EcoSun.Client.Controller
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.Repository

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKarta
    Inherits uPanelGrid

    'Wird vom Windows Form-Designer benötigt.

    Public RezimAplikacia As eAplikaciaTyp = eAplikaciaTyp.MerneJednotky
    Public ObdobiePreROT As Integer = 0

    ''' <summary>
    ''' The list is created at declaration, so it is not Nothing once the control is constructed.
    ''' </summary>
    Dim selectedRows As List(Of tKarta) = New List(Of tKarta)
    Private filtrujeSa As Boolean = False

    Private MamVc As Boolean = False

    Private RezimNovejKarty As eRezimNovaKarta = eRezimNovaKarta.PriameZadanie

    Public RezimUtraModerne As Boolean = False
    Public RezimRucneZadaneMnozstvo As Boolean = False
    Public NeriesRezimRucneZadaneMnozstvo As Boolean = False
    Public RezimInventuraSoStavmi As Boolean = False
    Private UzNastartoval As Boolean = False
    Private loidsklad As Guid = Guid.Empty

    ''' <summary>
    ''' Declared WithEvents so methods with a Handles clause can receive this editor's events.
    ''' </summary>
    Public WithEvents RepositoryCalcEditRucneZadaneMJPV As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()

    Dim PrebiehaZmenaMnozstva As Boolean = False
    Dim ZobrazitEditFormEAN As Boolean = False

    ''' <summary>
    ''' InitializeComponent builds the designer components that Dispose later releases through
    ''' components.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only explicit disposal releases components, and the Nothing check covers the case where
        ' no container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so the base grid panel also cleans up.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
