Imports System.Threading

Partial Public Class SqlManager

    Partial Public Class SqlPracovnaSession

        ''' <summary>
        ''' A session on the program's current data environment: its own connection of the same kind
        ''' and connection string as the environment's, the environment's engine and name; allowed
        ''' while developer mode is on.
        ''' </summary>
        Public Sub New(pAplikaciaWin As AplikaciaWin)
            Me.New(Function() NovePripojenie(pAplikaciaWin.AplikaciaData), pAplikaciaWin.AplikaciaData.SQLEngine(),
                   If(pAplikaciaWin.AplikaciaData.AktualneDatoveProstredie?.Nazov, ""), Function() Systemove.VyvojarskyMod)
        End Sub

        Private Shared Function NovePripojenie(pAplikaciaData As Data.AplikaciaData) As IDbConnection
            Dim vzor = pAplikaciaData.DefaultDataLayerSun.ConnectionSun
            Dim nove = CType(Activator.CreateInstance(vzor.GetType()), IDbConnection)
            nove.ConnectionString = vzor.ConnectionString
            Return nove
        End Function

        ''' <summary>Rolls the open transaction back; True when done.</summary>
        Public Function Rollback() As Boolean
            UkoncitTransakciu(False)
            Return True
        End Function

        ''' <summary>
        ''' Backs the SQLite database up into the file (online, page by page); the text that is
        ''' opened as a new document says where it went.
        ''' </summary>
        Public Function Backup(cesta As String, timeout As Integer) As String
            SqliteZaloha(cesta, timeout)
            Return "-- Záloha databázy " & AktualnaDatabaza & " uložená do " & cesta
        End Function

        ''' <summary>Writes the edited table's changes; True when they were all written.</summary>
        Public Function Zmeny(data As SqlEditData, timeout As Integer) As Boolean
            UlozitZmeny(data, timeout, CancellationToken.None)
            Return True
        End Function
    End Class
End Class
