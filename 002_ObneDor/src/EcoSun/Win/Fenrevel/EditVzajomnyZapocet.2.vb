' Part of an edit form for a tVzajomnyZapocet record that gives typed access to the edited object
' and its unit of work, and holds four grid editors declared WithEvents so the class can handle
' their events.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit

Namespace EcoSun.Win.Fenrevel

    Partial Public Class EditVzajomnyZapocet
        Inherits ObneDor.Fw.Win._frmEditDetail

        Private ReadOnly Property EditObjectVzajomnyZapocet As tVzajomnyZapocet
            Get
                ' CType fails with an InvalidCastException if EditObject holds another type, while
                ' Nothing passes through.
                Return CType(EditObject, tVzajomnyZapocet)
            End Get
        End Property
        Private ReadOnly Property Uow As UnitOfWorkEcoSun
            Get
                Return CType(EditUnitOfWork, UnitOfWorkEcoSun)
            End Get
        End Property

        ''' <summary>
        ''' The editors come in FV and FD pairs and are created by field initializers, before the
        ''' constructor body runs.
        ''' </summary>
        Private WithEvents RepositoryZapocetFV As New RepositoryItemTextEdit
        Private WithEvents RepositoryZapocetFD As New RepositoryItemTextEdit
        Private WithEvents RepositoryCheckFV As New RepositoryItemCheckEdit
        Private WithEvents RepositoryCheckFD As New RepositoryItemCheckEdit

        Public Sub New()
            InitializeComponent()
        End Sub

    End Class
End Namespace
