''' <summary>
''' Toolbar, shortcuts and view picker are defined in the designer partial.
''' </summary>
Class _bxtraFormRozlozenie

End Class
