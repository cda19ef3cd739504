Partial Public Class frmMain
    Inherits Form

#Region "GIS Form Load"

#End Region

End Class
