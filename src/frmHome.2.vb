Partial Public Class frmHome
    Inherits System.Windows.Forms.Form

#Region "Generated Code for Form Layout/Design"

#End Region

End Class
