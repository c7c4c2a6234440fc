' Designer half of a user control that disposes its component container and declares the layout
' item and editing-state fields it works with.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraSpreadsheet.Model
Imports System.Collections.Generic


Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelPredkontacie
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only when disposing is True, and the Nothing check
            ' covers a control whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally guarantees the base control is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents layAktualizovatDruhUctDoklPodlaTypu As ObneDor.Fw.Win.bLayoutControlItem

#Region "Implementacia Vlastnosti"

    ''' <summary>
    ''' These are public fields rather than properties, so any caller can assign or replace them
    ''' without notification.
    ''' </summary>
    Public EditUnitOfWork As UnitOfWorkEcoSun
    Public EditObject As XPObjectObneDor
    Public EditCollection As XPCollectionSun

    Private _EditPredkontacia As tPredkontaciaOasis

    Private lcolltypPoh As XPCollectionSun

#End Region

End Class
End Namespace
