Partial Public Class BrasaVex
    Inherits System.Windows.Forms.Form

#Region "Felder"

#End Region

End Class
