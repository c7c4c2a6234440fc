''' <summary>
''' Holds the edit form, the currency lookup and the two kurz editors together. The fields are
''' WithEvents so handlers in this class can listen to their events.
''' </summary>
Public Class MenaKurzHelper
    ''' <summary>
    ''' Form on which it's LookUp control. 
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents EditForm As ObneDor.Fw.Win._frmEditDetail

    Private WithEvents LookUpEditXpcMena As ObneDor.Fw.Win.bLookUpEditBase

    ''' <summary>
    ''' Edit kurz
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents ButtonEditKurz As bButtonEditKurz

    ''' <summary>
    ''' Edit kurz DPH
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents ButtonEditKurzDPH As bButtonEditKurz


    ''' <summary>
    ''' Only stores the references, and none of them is checked for Nothing here.
    ''' </summary>
    Public Sub New(ByVal lEditForm As ObneDor.Fw.Win._frmEditDetail, ByVal lLookUpEditXpcMena As ObneDor.Fw.Win.bLookUpEditBase, ByVal lButtonEditKurz As bButtonEditKurz, ByVal lButtonEditKurzDPH As bButtonEditKurz)
        EditForm = lEditForm
        LookUpEditXpcMena = lLookUpEditXpcMena

        ButtonEditKurz = lButtonEditKurz
        ButtonEditKurzDPH = lButtonEditKurzDPH
    End Sub
End Class
