Partial Public Class fasescostesvisado
    Inherits System.Data.Objects.DataClasses.EntityObject

End Class
