Partial Public Class DocumentosExtendidos

End Class
