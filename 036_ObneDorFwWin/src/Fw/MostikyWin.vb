''' <summary>
''' Bridge of the windows layer: a module's entry points (menu windows, edit forms, numbered actions,
''' print choices) reached by code that cannot reference the module. The module's own bridge overrides
''' the hooks; on this base they do nothing.
''' </summary>
Public Class MostikWin
    Inherits MostikBase

    ''' <summary>The module the bridge belongs to.</summary>
    Public typ As eAplikaciaTyp

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>Registers the module's windows in the main menu.</summary>
    Public Overridable Sub InitMdiOkna(ByVal laplikaciwin As AplikaciaWin)
    End Sub

    ''' <summary>Registers the edit forms of the module's classes.</summary>
    Public Overridable Sub InicializujEditForm()
    End Sub

    ''' <summary>Runs the module's numbered action oc; param carries the objects in and the answer out.</summary>
    Public Overridable Sub VolajVolbu(ByVal lAplikaciaWin As AplikaciaWin, ByVal oc As Integer, ByVal param As MostikParams)
    End Sub

    ''' <summary>Opens the module's print choice.</summary>
    Public Overridable Sub SpustiTlacak(ByVal lAplikaciaWin As AplikaciaWin, ByVal kohoRozbalit As Integer, ByVal lodkazPanelu As uPanelGrid, ByVal lparamPreTlacak As paramPreTlacak)
        SpustiTlacak(lAplikaciaWin, kohoRozbalit, lodkazPanelu, lparamPreTlacak, typ)
    End Sub

    Public Overridable Sub SpustiTlacak(ByVal lAplikaciaWin As AplikaciaWin, ByVal kohoRozbalit As Integer, ByVal lodkazPanelu As uPanelGrid, ByVal lparamPreTlacak As paramPreTlacak, ByVal VynutenyTypAplikacie As eAplikaciaTyp)
    End Sub
End Class

''' <summary>What a bridge action gets and gives back.</summary>
Public Class MostikParams
    Public ParentObject As XPObjectObneDor
    Public VolaciObjekt As Object
    Public PomocnyObjekt As Object
    Public PomocnyDatum As Date
    Public Odpoved As Boolean
    Public Upanel As uPanelGrid
    Public ParagonOid As Guid
    Public RocnaSposob As eRocnaSposob
    Public editmode As EditMod
    Public FunkciaOkna As enumFunkcieOkna
End Class

''' <summary>
''' The windows-layer bridges of the program, one per module (application type). The program's start
''' creates its subclass, fills Mostiky and calls SetInstance.
''' </summary>
Public Class MostikyWin
    Inherits MostikyBase

    Public Mostiky As New Dictionary(Of eAplikaciaTyp, MostikWin)

    Private Shared _instance As MostikyWin

    Protected Shared Sub SetInstance(ByVal value As MostikyWin)
        _instance = value
    End Sub

    Public Shared ReadOnly Property Instance As MostikyWin
        Get
            Return _instance
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>Every bridge registers its module's windows.</summary>
    Public Overridable Sub InitMdiOkna(ByVal laplikaciwin As AplikaciaWin)
        For Each m In Mostiky.Values
            m.InitMdiOkna(laplikaciwin)
        Next
    End Sub

    ''' <summary>The bridge of one module registers its windows; a module without a bridge is skipped.</summary>
    Public Overridable Sub InitMdiOkna(ByVal leAplikaciaTyp As eAplikaciaTyp, ByVal lAplikaciaWin As AplikaciaWin)
        If Mostiky.ContainsKey(leAplikaciaTyp) Then Mostiky(leAplikaciaTyp).InitMdiOkna(lAplikaciaWin)
    End Sub
End Class
