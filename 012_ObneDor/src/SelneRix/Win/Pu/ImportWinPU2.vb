Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports System.Data.SqlClient


Namespace EcoSun.Win.Pu
Partial Public Class ImportWinPU2
    Inherits ObneDor.EcoSun.Win.ImportWinVfp

    ''' <summary>
    ''' WithEvents lets methods attach to these controls through Handles clauses. Assigning a new
    ''' instance to one of these fields moves those handlers to the new instance.
    ''' </summary>
    ''' <summary>
    ''' The per-area import buttons are typed bButtonImport. BSimpleButtonDennik09, btnImportAll,
    ''' btnImportRest and BSimpleButtonVycistiPU are plain bSimpleButton, so code that expects a
    ''' bButtonImport cannot take those four.
    ''' </summary>
    ''' <summary>
    ''' This item and several others use the DevExpress layout classes directly rather than the
    ''' Fw.Win b-prefixed types.
    ''' </summary>

    ''' <summary>
    ''' These overrides are auto-implemented, so each string stays Nothing until something assigns
    ''' it. Overrides requires the base ImportWinVfp to declare each of them Overridable or
    ''' MustOverride.
    ''' </summary>

    ''' <summary>
    ''' Being auto-implemented, this starts at the zero value of eAplikaciaTyp until it is assigned.
    ''' </summary>

End Class
End Namespace
