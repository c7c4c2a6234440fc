Imports ObneDor.Fw.Base

''' <summary>
''' Aplikačné moduly zapnuté v rámci príslušnej aplikácie (v príslušnej databáze) 
''' </summary>
''' <remarks></remarks>
Public Class AppModuly
    Implements IDisposable

#Region " VerejnePremenne "

    ''' <summary>
    ''' CMMS.
    ''' </summary>
    ''' <remarks></remarks>
    Public Cmms As Boolean = False
    ''' <summary>
    ''' Nastaviť true pri modulu VahaTara Zfs.
    ''' </summary>
    ''' <remarks></remarks>
    Public Vtz As Boolean = False
    ''' <summary>
    ''' Nastaviť true pri modulu Údržba.
    ''' </summary>
    ''' <remarks></remarks>
    Public Utz As Boolean = False
    ''' <summary>
    ''' Nastaviť true pri modulu SkladyCeny Spc.
    ''' </summary>
    ''' <remarks></remarks>
    Public Esc As Boolean = False
    ''' <summary>
    ''' Nastaviť true pri modulu CRM.
    ''' </summary>
    ''' <remarks></remarks>
    Public Crm As Boolean = False
    ''' <summary>
    ''' Nastaviť true pri modulu Projekty.
    ''' </summary>
    ''' <remarks></remarks>
    Public Pro As Boolean = False
    ''' <summary>
    ''' Nastaviť true pri modulu Pamp.
    ''' </summary>
    ''' <remarks></remarks>
    Public Pam As Boolean = False
    ''' <summary>
    ''' Nastaviť true pri Esw.
    ''' </summary>
    ''' <remarks></remarks>
    Public Esw As Boolean = False
    ''' <summary>
    ''' Nastaviť true pri PlotySkala.
    ''' </summary>
    ''' <remarks></remarks>
    Public Pu As Boolean = False
    ''' <summary>
    ''' Nastaviť true pri Starostlivosti o auto.
    ''' </summary>
    ''' <remarks></remarks>
    Public Fenrevel As Boolean = False
    ''' <summary>
    ''' Nastaviť true pri eShope.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shop As Boolean = False
    ''' <summary>
    ''' Nastaviť true pri MELVAVEL(Elektronickej škole).
    ''' </summary>
    ''' <remarks></remarks>
    Public MELVAVEL As Boolean = False
    ''' <summary>
    ''' Nastaviť true pri Jednotkomate.
    ''' </summary>
    ''' <remarks></remarks>
    Public Ju As Boolean = False
    ''' <summary>
    ''' Nastaviť true pri BI.
    ''' </summary>
    ''' <remarks></remarks>
    Public BI As Boolean = False

#End Region

#Region " Predikaty "

    ''' <summary>
    ''' Builds the list of applications this installation runs, one entry per set flag, in field
    ''' order. Pu maps to PlotySkala, Shop to ESHOP and Fenrevel (the trade module, whose bar opens
    ''' the Oasis menu) to Oasis; the other flags map to the enum member
    ''' of the same name.
    ''' </summary>
    Public Function ZapnuteAplikacie() As List(Of eAplikaciaTyp)
        Dim lZoznam As New List(Of eAplikaciaTyp)

        If Me.Cmms Then
            lZoznam.Add(eAplikaciaTyp.Cmms)
        End If
        If Me.Vtz Then
            lZoznam.Add(eAplikaciaTyp.Vtz)
        End If
        If Me.Utz Then
            lZoznam.Add(eAplikaciaTyp.Utz)
        End If
        If Me.Esc Then
            lZoznam.Add(eAplikaciaTyp.Esc)
        End If
        If Me.Crm Then
            lZoznam.Add(eAplikaciaTyp.Crm)
        End If
        If Me.Pro Then
            lZoznam.Add(eAplikaciaTyp.Pro)
        End If
        If Me.Pam Then
            lZoznam.Add(eAplikaciaTyp.Pam)
        End If
        If Me.Esw Then
            lZoznam.Add(eAplikaciaTyp.Esw)
        End If
        If Me.Pu Then
            lZoznam.Add(eAplikaciaTyp.PlotySkala)
        End If
        If Me.Fenrevel Then
            lZoznam.Add(eAplikaciaTyp.Oasis)
        End If
        If Me.Shop Then
            lZoznam.Add(eAplikaciaTyp.ESHOP)
        End If
        If Me.MELVAVEL Then
            lZoznam.Add(eAplikaciaTyp.MELVAVEL)
        End If
        If Me.Ju Then
            lZoznam.Add(eAplikaciaTyp.Ju)
        End If
        If Me.BI Then
            lZoznam.Add(eAplikaciaTyp.BI)
        End If

        ' Ucto and Sbk are added unconditionally and last, so the list is never empty and has
        ' at least two entries even when every flag is False.
        lZoznam.Add(eAplikaciaTyp.Ucto)
        lZoznam.Add(eAplikaciaTyp.Sbk)


        Return lZoznam
    End Function

#End Region

#Region " IDisposable Support "

    ''' <summary>
    ''' Spoločná sub, ktorá sa volá z Dispose() a Finalize()
    ''' </summary>
    ''' <param name="disposing">Ak je True volá sa z Dispose</param>
    ''' <remarks>Aby tato sub pracovala správne a volala Dispose na vnorené objekty, nesmie na tie vnorené odkazovat ako Private premenné</remarks>
    Protected Overridable Sub Dispose(disposing As Boolean)
        'Note:
        'We're not using finalizers, so there's no need for a Protected Sub Finalize()

        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        ' Set on every call, so a second Dispose does nothing; the class holds no resources of
        ' its own.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Private disposedValue As Boolean ' To detect redundant calls

    ''' <summary>
    ''' Uvoľní objekt.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
