Partial Public Class bCheckedComboBoxEdit

    Private _internalListBox As bCheckedListBox

    ''' <summary>
    ''' Zoznam so zaškrtávaním, ktorý editor ponúka vo výbere: jeho riadky sú aktuálne položky editora.
    ''' </summary>
    Public ReadOnly Property InternalListBox As bCheckedListBox
        Get
            If _internalListBox Is Nothing Then _internalListBox = New bCheckedListBox
            _internalListBox.NacitajPolozky(Properties.Items)
            Return _internalListBox
        End Get
    End Property
End Class
