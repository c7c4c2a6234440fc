' Edit form built on EditZariadenieBase that exposes the inherited EditObject as a
' tVtzPoziarnyUzaver, and caches that typed object after construction.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayoutAdapters
Imports ObneDor.SelneRix.Business
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Win
Imports System.ComponentModel
Imports System.Windows.Forms


Namespace EcoSun.Win.Vtz
Partial Public Class EditPoziarnyUzaverV3
   Inherits EditZariadenieBase



  Public ReadOnly Property EditObjectZariadenie As ObneDor.EcoSun.Data.tVtzPoziarnyUzaver
    Get
#Disable Warning BC42016
      ' The implicit narrowing conversion is allowed here and throws at run time if EditObject
      ' holds another type.
      Return EditObject
#Enable Warning BC42016
    End Get
  End Property

  Public Sub New()
    InitializeComponent()
  End Sub

  Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
    MyBase.New(EDP)
    InitializeComponent()
    ' InitProperties is skipped when the form is opened in the designer.
    If Systemove.IsDesignMode = False Then
      InitProperties()
    End If
    ' CType fails unless EditObject is a tVtzPoziarnyUzaver or Nothing.
    oPomocnyObjekt = CType(EditObject, ObneDor.EcoSun.Data.tVtzPoziarnyUzaver)
  End Sub

End Class
End Namespace
