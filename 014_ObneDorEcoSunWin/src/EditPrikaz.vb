Imports DevExpress.XtraSpreadsheet.API.Native
Imports DevExpress.XtraBars
Imports DevExpress.Office.Utils
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPrikaz
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is Nothing when the designer placed no container-owned components, so the
        ' guard avoids a NullReferenceException. When disposing is False the call comes from the
        ' finalizer, and managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the base form always gets to
        ' release its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BCheckEditKumulovatSEPA As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKumulovatSEPA As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacQR As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonOdoslatCezAPI As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditOkamzitaPlatbaInstant As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemOkamzitaPlatbaInstant As ObneDor.Fw.Win.bLayoutControlItem


  '*nepovolene znaky pre zadanie popisu a poznamky 
  Const NepovoleneZnaky As String = "[^a-zA-Z0-9/\-?:().,'+\s]"

  Private _vezobnyOid As Guid

  'Collekcia typov HB pre load lookupu
  Dim lXPCollectionTypBH As XPCollectionSun
  'Collekcia osob pre load lookupu
  Dim lXPCollectionOsoby As XPCollectionSun
  'Collekcia Parametrov ZaH pre nacitanie
  Dim lXPCollectionZahrParam As XPCollectionSun
  'Aktualny uzivatel
  Dim aktualUziva As tUzivatel

  Private _VlastnyBankUcty As XpViewSun

  Private _VlastanaOrganizacia As tOrganizacia

  '** Zadefinovany priznak, ci uz v nejakej kopii RefData prikazu nenabehli odosielacie metody


End Class
