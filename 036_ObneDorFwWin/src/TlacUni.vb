''' <summary>
''' Helpers of the universal print ("TlacUni") of a panel: the name the printout is titled with.
''' </summary>
Public Class TlacUni

    ''' <summary>
    ''' The caption of the window that holds the panel (its form's title), or "" when the panel is not on a form.
    ''' </summary>
    Public Shared Function DajNazovRodicaPanelu(panel As Control) As String
        Dim f As Form = panel?.FindForm()
        If f Is Nothing Then Return ""
        Return If(f.Text, "")
    End Function

End Class
