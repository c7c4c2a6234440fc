' The designer files name the part's resources as Global.ObneDor.My.Resources.Resources.X, and the files of
' Namespace SelneRix.Win.Pam as My.Resources.X (ObneDor.My): these names read the same entries as the part's
' resources designer (ObneDor.EcoSun.Win.Pam.My.Resources, Resources.Designer.vb).
Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Friend ReadOnly Property Action_New() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pam.My.Resources.Resources.Action_New
            End Get
        End Property

        Friend ReadOnly Property BO_Address() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pam.My.Resources.Resources.BO_Address
            End Get
        End Property

        Friend ReadOnly Property BO_Contract() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pam.My.Resources.Resources.BO_Contract
            End Get
        End Property

        Friend ReadOnly Property book_info() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pam.My.Resources.Resources.book_info
            End Get
        End Property

        Friend ReadOnly Property customers() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pam.My.Resources.Resources.customers
            End Get
        End Property

        Friend ReadOnly Property factory_employee() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pam.My.Resources.Resources.factory_employee
            End Get
        End Property

        Friend ReadOnly Property Paper_Clip() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pam.My.Resources.Resources.Paper_Clip
            End Get
        End Property

        Friend ReadOnly Property SuboryPreXLS() As String
            Get
                Return Global.ObneDor.EcoSun.Win.Pam.My.Resources.Resources.SuboryPreXLS
            End Get
        End Property

        Friend ReadOnly Property Zrazky() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pam.My.Resources.Resources.Zrazky
            End Get
        End Property

    End Module

End Namespace
