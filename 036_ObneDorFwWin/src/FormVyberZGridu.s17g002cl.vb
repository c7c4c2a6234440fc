''' <summary>s17g002cl: the chosen kind of selection as the callers read it (002 uPanelGridVyrobnyPrikaz: f.TypVyberu).</summary>
Partial Public Class FormVyberZGridu

    ''' <summary>The selection kind picked in the dialog's combo (eTypVyberu).</summary>
    Public ReadOnly Property TypVyberu As Data.eTypVyberu
        Get
            If BLookUpEditTypVyberu.EditValue Is Nothing Then Return Nothing
            Return CType(CInt(BLookUpEditTypVyberu.EditValue), Data.eTypVyberu)
        End Get
    End Property

End Class
