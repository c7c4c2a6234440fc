Imports DevExpress.Xpo

' s12g035c: written from the callers (035's picture forms: EditHydrantV3, EditPHPV3, EditPoziarnaNadrzV3,
' EditPoziarnyUzaverV3, subFormZariadenieVTZV3, PanelObrazkyDrahaVTZV3), which set it after filling a picture from a
' file "pre overenie velkosti, typu, hash": on save, the file kept in the database is checked against the size and the
' hash noted when it was filled.
Partial Public Class tPrilohaNpBase

    ''' <summary> Pri uložení overí veľkosť a hash obsahu prílohy (nie je stĺpcom tabuľky). </summary>
    <NonPersistent>
    Public Property KontrolovatSubor As Boolean

    Protected Overrides Sub OnSaving()
        If KontrolovatSubor AndAlso Not JeMimoDatabazy Then
            If Data Is Nothing OrElse Data.Length <> Velkost Then
                Throw New InvalidOperationException("Príloha " & NazovSuboru & ": veľkosť obsahu nesúhlasí so súborom.")
            End If
            If Not String.IsNullOrEmpty(HashCode) Then
                Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
                    If BitConverter.ToString(md5.ComputeHash(Data)).Replace("-", "") <> HashCode Then
                        Throw New InvalidOperationException("Príloha " & NazovSuboru & ": hash obsahu nesúhlasí so súborom.")
                    End If
                End Using
            End If
        End If
        MyBase.OnSaving()
    End Sub

End Class
