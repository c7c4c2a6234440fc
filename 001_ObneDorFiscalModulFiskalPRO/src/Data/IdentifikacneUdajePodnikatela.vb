Namespace Data
    ''' <summary>
    ''' Identification of the business that owns the register: ICO, DIC and IC DPH (read from the
    ''' register's locations or given by the program) and the register code (DKP) that FRDPK reads.
    ''' </summary>
    Public Class IdentifikacneUdajePodnikatela
        Public ReadOnly Property ICO As String
        Public ReadOnly Property DIC As String
        Public ReadOnly Property ICDPH As String
        Public ReadOnly Property KodPokladne As String

        Public Sub New(aICO As String, aDIC As String, aICDPH As String, aKodPokladne As String)
            _ICO = aICO
            _DIC = aDIC
            _ICDPH = aICDPH
            _KodPokladne = aKodPokladne
        End Sub
    End Class
End Namespace
