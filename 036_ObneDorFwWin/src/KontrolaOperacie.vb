''' <summary>
''' Check before a risky operation (delete of marked rows, copying column settings over all tables):
''' the user must retype the control code that DialogZadajKontrolnyKod shows for the operation.
''' </summary>
Public Class KontrolaOperacie

    Private ReadOnly oAplikaciaData As AplikaciaData
    Private ReadOnly potvrdene As New HashSet(Of eTypOperacie)

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' True when the user entered the shown code and confirmed with OK; Cancel gives False.
    ''' An operation once confirmed through this object is not asked again unless lVzdy is True.
    ''' </summary>
    Public Function KontrolaPotvrdena(ByVal lTypOperacie As eTypOperacie, Optional ByVal lVzdy As Boolean = False) As Boolean
        If Not lVzdy AndAlso potvrdene.Contains(lTypOperacie) Then Return True
        If DialogZadajKontrolnyKod.GetInstance(lTypOperacie).ShowDialog() <> DialogResult.OK Then Return False
        potvrdene.Add(lTypOperacie)
        Return True
    End Function

End Class
