' Loads the project's embedded PNG pictures on first use and caches them by name, so each property
' returns the same Bitmap on every later call.
Imports System.IO

Namespace My.Resources

    ''' <summary>
    ''' Obrázky projektu (značky na mape). Ležia ako vložené súbory PNG v My\Resources
    ''' a načítajú sa pri prvom použití.
    ''' </summary>
    Friend Module Resources

        ''' <summary>
        ''' Entries are never removed, so the Bitmaps are shared; disposing one would leave a
        ''' disposed picture in the cache for later callers.
        ''' </summary>
        Private ReadOnly _obrazky As New Dictionary(Of String, Bitmap)

        Private Function Obrazok(ByVal pNazov As String) As Bitmap
            ' The lock makes the lookup and the load one step, so two threads asking for the same
            ' name at once load it only once.
            SyncLock _obrazky
                Dim bmp As Bitmap = Nothing
                If Not _obrazky.TryGetValue(pNazov, bmp) Then
                    ' Resource name is the prefix, the name and ".png"; for example, PushPin_modry
                    ' reads ObneDor.Fw.Base.PushPin_modry.png.
                    Using s As Stream = GetType(Resources).Assembly.GetManifestResourceStream($"ObneDor.Fw.Base.{pNazov}.png")
                        bmp = New Bitmap(s)
                    End Using
                    ' The picture is cached only after it loads, so a name whose load throws is
                    ' tried again on the next call.
                    _obrazky(pNazov) = bmp
                End If
                Return bmp
            End SyncLock
        End Function

        Friend ReadOnly Property PushPin_modry As Bitmap
            Get
                Return Obrazok("PushPin_modry")
            End Get
        End Property

        Friend ReadOnly Property PushPin_fialovy As Bitmap
            Get
                Return Obrazok("PushPin_fialovy")
            End Get
        End Property

        Friend ReadOnly Property PushPin_cerveny As Bitmap
            Get
                Return Obrazok("PushPin_cerveny")
            End Get
        End Property

        Friend ReadOnly Property PushPin_zeleny As Bitmap
            Get
                Return Obrazok("PushPin_zeleny")
            End Get
        End Property

        Friend ReadOnly Property PushPin_zlty As Bitmap
            Get
                Return Obrazok("PushPin_zlty")
            End Get
        End Property

        Friend ReadOnly Property PushPin_organizacia As Bitmap
            Get
                Return Obrazok("PushPin_organizacia")
            End Get
        End Property

    End Module

End Namespace
