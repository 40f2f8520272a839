Partial Public Class fasescostesvisado
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

End Class
