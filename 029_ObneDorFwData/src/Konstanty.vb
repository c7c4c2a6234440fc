' Holds application-wide settings, SQL date bounds, registry key strings and theme-dependent
' background colours. Every colour property calls AplikaciaData.TmavySkin on each read, so a skin
' change shows on the next read without any cached value. Each dark shade is its light counterpart
' with 120 subtracted from every channel: for example, 191,208,219 becomes 71,88,99.
Imports System.Drawing

Public Module Konstanty

  Public ThreadSafe As Boolean = True
  Public CommandTimeOut As Integer = 600000
  Public TimeoutNasobok As Integer = 10
  Public TimeOut As Integer = 0
  Public LiteUpdate As Boolean = False
  Public VyvojovaVerziaBase As Boolean = False

  ''' <summary>
  ''' Returns the last whole second of year 9999, which is the upper bound of a MySQL DATETIME
  ''' column. It has no fractional part, unlike Date.MaxValue.
  ''' </summary>
  Public Function MySqlMaxDate() As Date
    Return #12/31/9999 11:59:59 PM#
  End Function

  ''' <summary>
  ''' Returns midnight on 1 January 1753, the earliest value a SQL Server datetime column accepts.
  ''' </summary>
  Public Function MsSqlMinDate() As Date
    Return DateSerial(1753, 1, 1)
  End Function

  ''' <summary>
  ''' HKEYSun already ends with a backslash, so the application abbreviation is appended directly.
  ''' For example, "ABC" gives HKEY_CURRENT_USER\Software\ObneDor\ABC.
  ''' </summary>
  Public Function GetRegKeyObneDor(ByVal lAplikaciaData As AplikaciaData) As String
    Return String.Format("{0}{1}", HKEYSun, lAplikaciaData.SpolocneAppData.SkratkaAplikacie)
  End Function

  Public Const DxdRes = "FwDataRes"
  ''' <summary>
  ''' Composite format string that shows the abbreviated day name, then day and month without
  ''' leading zeros, then a four-digit year. It uses the current culture's day names.
  ''' </summary>
  Public Const STR_datum_kalendar = "{0:ddd d.M.yyyy}"
  Public Const STR_OddelGridCaption = " «"
  Public Const OtocGridCaption = True

  ''' <summary>
  ''' The light shade is 191,208,219 and the dark shade is 71,88,99, which keeps the 120-per-channel
  ''' offset shared by every colour here.
  ''' </summary>
  Public ReadOnly Property BackColorNadpis As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(71, 88, 99)
      Else
        Return Color.FromArgb(191, 208, 219)
      End If
    End Get
  End Property

  Public ReadOnly Property BackColorOasis As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(79, 106, 122)
      Else
        Return Color.FromArgb(199, 226, 242)
      End If
    End Get
  End Property

  Public ReadOnly Property BackColorShop As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(79, 122, 86)
      Else
        Return Color.FromArgb(199, 242, 206)
      End If
    End Get
  End Property

  Public ReadOnly Property BackColorPu As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(122, 107, 79)
      Else
        Return Color.FromArgb(242, 227, 199)
      End If
    End Get
  End Property

  ''' <summary>
  ''' Returns exactly the same pair of shades as BackColorPu, so those two areas cannot be told
  ''' apart by colour.
  ''' </summary>
  Public ReadOnly Property BackColorJu As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(122, 107, 79)
      Else
        Return Color.FromArgb(242, 227, 199)
      End If
    End Get
  End Property

  Public ReadOnly Property BackColorPam As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(79, 122, 116)
      Else
        Return Color.FromArgb(199, 242, 236)
      End If
    End Get
  End Property

  Public ReadOnly Property BackColorCrm As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(108, 122, 79)
      Else
        Return Color.FromArgb(228, 242, 199)
      End If
    End Get
  End Property

  Public ReadOnly Property BackColorVtz As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(88, 79, 122)
      Else
        Return Color.FromArgb(208, 199, 242)
      End If
    End Get
  End Property

  ''' <summary>
  ''' Returns the same pair of shades as BackColorVtz.
  ''' </summary>
  Public ReadOnly Property BackColorUtz As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(88, 79, 122)
      Else
        Return Color.FromArgb(208, 199, 242)
      End If
    End Get
  End Property

  Public ReadOnly Property BackColorPro As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(122, 121, 79)
      Else
        Return Color.FromArgb(242, 241, 199)
      End If
    End Get
  End Property

  Public ReadOnly Property BackColorCmms As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(79, 122, 122)
      Else
        Return Color.FromArgb(199, 242, 242)
      End If
    End Get
  End Property

  Public ReadOnly Property BackColorEsc As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(122, 79, 110)
      Else
        Return Color.FromArgb(242, 199, 230)
      End If
    End Get
  End Property

  Public ReadOnly Property BackColorEsw As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(75, 94, 73)
      Else
        Return Color.FromArgb(195, 214, 193)
      End If
    End Get
  End Property

  ''' <summary>
  ''' Returns the same pair of shades as BackColorEsw.
  ''' </summary>
  Public ReadOnly Property BackColorBI As Color
    Get
      If AplikaciaData.TmavySkin() Then
        Return Color.FromArgb(75, 94, 73)
      Else
        Return Color.FromArgb(195, 214, 193)
      End If
    End Get
  End Property


  ''' <summary>
  ''' Includes the hive name and a trailing backslash, so GetRegKeyObneDor can append a subkey with
  ''' no separator.
  ''' </summary>
  Public Const HKEYSun As String = "HKEY_CURRENT_USER\Software\ObneDor\"
  ''' <summary>
  ''' This is the same path without the HKEY_CURRENT_USER prefix, for APIs that take the hive
  ''' separately from the subkey path.
  ''' </summary>
  Public Const RegSun As String = "Software\ObneDor\"

End Module
