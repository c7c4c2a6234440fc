' Adds two public delegate types to the EditPol form: one with no parameters and one taking a
' single Boolean.
Imports ObneDor.Fw.Base.Auth

Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel

Partial Public Class EditPol
    Inherits ObneDor.Fw.Win._frmEditDetail
    Public Delegate Sub InvokeDelegate()
    Public Delegate Sub InvokeDelegateKatalog(ByVal lSomCP As Boolean)


End Class

End Namespace
