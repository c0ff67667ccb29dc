Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region " Sub Routines and Functions "


#End Region

End Class
