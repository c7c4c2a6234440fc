' Designer-generated partial declaration of a panel built on uPanelGridProjektUloha, holding the
' component container, several toolbar button items and public or private state fields the panel's
' logic reads and sets. Disposal releases the container's components before handing over to the
' base class.
Imports System
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports dts = ObneDor.Fw.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraVerticalGrid
Imports FinstatApi
Imports System.Collections.Concurrent
Imports ObneDor.EcoSun.Win.uFinstat
Imports DevExpress.Diagram.Core
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.XtraCharts
Imports ObneDor.EcoSun.Win.ucElementsEChoasuje_Xapi

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelGridProjekt
    Inherits ObneDor.EcoSun.Win.uPanelGridProjektUloha

    ''' <summary>
    ''' Holds designer-created components so they can be released together, and stays Nothing if
    ''' none were added, which is why Dispose checks it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Declaring the buttons WithEvents lets handler methods bind to their events with Handles
    ''' clauses instead of explicit AddHandler calls.
    ''' </summary>
    Friend WithEvents BarButtonItemHromadnaAktivita As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontrolaUzavZapoziciek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZmenaDatumovNaType202 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMailSablona As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrepocitatHodnotyZapoziciekZaSklady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOdoslatSmsPomocouSablony As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOdoslatSmsPomocouPredvolenejSablony As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExternyPristupSunZona As DevExpress.XtraBars.BarButtonItem

    Public JeGlobalny As Boolean

    Private _nadradenyPripad As ObneDor.EcoSun.Data.tPripad

    Public ZobrazovatVyberTypu As Boolean
    Public PanelTreePripad As uPanelTreePripad
    Public oTypNosica As ObneDor.Fw.Data.TypNosica
    Public CenovaHladina As ObneDor.EcoSun.Data.eCenovaHladina

    Private lNewButtonMenuTrovy As ButtonMenuTrovy


    Private VybranaSablona As ObneDor.EcoSun.Data.tPredpisPripad

    Public AkyModulViditelnost As String

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
