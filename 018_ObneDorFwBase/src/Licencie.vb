Public Module Licencie

    Public DefaultModul As eAplikaciaTyp = eAplikaciaTyp.Oasis


    'Provizorne riešenie licencií
    '--------------------------------------
    Private _nove24 As Integer = -1
    Private _mini As Integer = -1

    Public ReadOnly Property Nove24() As Boolean
        Get
            ' -1 means not read yet. The marker file next to the executable is checked once
            ' and cached, so later file changes are ignored.
            If _nove24 = -1 Then
                _nove24 = If(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "Nove24.dat")), 1, 0)
            End If
            Return CBool(_nove24)
        End Get
    End Property

    Public Sub NastavNove24(zapnut As Boolean)
        ' Overrides the cached value, so the marker file is no longer consulted.
        _nove24 = If(zapnut, 1, 0)
    End Sub


    Public ReadOnly Property Mini() As Boolean
        Get
            If _mini = -1 Then
                _mini = If(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "Mini.dat")), 1, 0)
            End If
            Return CBool(_mini)
        End Get
    End Property

    Public Sub NastavMini(appPremium As Boolean)
        ' Has no effect unless Nove24 is on. A premium app turns Mini off.
        If Licencie.Nove24 = False Then
            Exit Sub
        End If
        'Full je primárna licencia. Ak je to full tak vypnime mini. Tu mini nie je mini v zmysle verzie MINI.
        'Inač nechame bez zmeny
        _mini = If(appPremium = True, 0, 1)
    End Sub

End Module
