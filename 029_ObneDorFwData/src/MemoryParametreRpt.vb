Imports System.Drawing.Printing
Imports DevExpress.Data.Filtering

Imports System.Collections.Generic
Imports DevExpress.Xpo

''' <summary>
''' Definícia triedy objektu, obsahujúceho parametre tlače, ktoré sa ukladajú do inmemory
''' </summary>
Public Class MemoryParametreRpt
    Implements IDisposable
    Public MemoryUow As UnitOfWorkSun

    Public oAplikaciaData As AplikaciaData
    Public oReportParObj As ReportParObj
    Public PocetKopii As Short
    Public ZjednotitKopie As Boolean
    Public ZdrojPapiera As PaperSource
    Public NameTree As String = String.Empty
    Public VnutitNameTreeDoDisplayName As Boolean = False
    Public ObjectKonkretnejTlace As XPObjectObneDor

    ''' <summary>
    ''' Overridable hook called from the constructor, so an override runs before the derived
    ''' class's constructor body and field initializers.
    ''' </summary>
    Public Overridable Sub VyrobInMemory()
    End Sub


    Sub New(ByVal lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
        VyrobInMemory()
    End Sub




#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
            ' MemoryUow is disposed whether or not disposing is True; disposedValue makes
            ' later calls do nothing.
            MemoryUow.Dispose()

        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód pridal Visual Basic, aby bolo možné správne implementovať vzor Dispose.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Vložte kód na uvoľňovanie do metódy Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class

''' <summary>
''' Parameter bag for one report print; fields hold only type defaults until a caller fills
''' them.
''' </summary>
Public Class ReportParObj

    Public typReportu As Type
    Public idTlace As Integer

    Public Pomcriteria As CriteriaOperator
    Public BindingList As System.Collections.IList
    Public DataTables As DataSet
    Public TypDokladu As eUdalostZaznamuTyp
    Public ParamTagRep As Object
    Public RozlozenieReportu As String
    Public RozhodovaciParameter As Integer
    Public NeotvaratExportTlace As Boolean
    Public CestaPreGenerovaniePDF As String
    Public PribalitAjPrilohyKariet As Boolean
    Public NazovSuboru As String
    Public DatumZistovaniaStavu As Date


End Class
