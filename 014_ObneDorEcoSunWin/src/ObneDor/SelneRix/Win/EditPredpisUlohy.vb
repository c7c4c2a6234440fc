' Declares part of the partial EditPredpisUlohy class, derived from _frmEditDetail, and adds only
' a nested delegate type with no parameters.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports ObneDor.Utility.Params
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit
Imports ObneDor.Fw.Model
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Utils

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class EditPredpisUlohy
  Inherits _frmEditDetail

#Region "Form base"

  ''' <summary>
  ''' Fits any method that takes no parameters and returns nothing; because it is public and nested,
  ''' other code refers to it as EditPredpisUlohy.InvokeDelegate.
  ''' </summary>
  Public Delegate Sub InvokeDelegate()

#End Region

End Class
End Namespace
