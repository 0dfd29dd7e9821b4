Partial Public Class ImprimirVolantes
    Inherits System.Windows.Forms.Form

End Class
