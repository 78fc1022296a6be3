Public Class Actualizacion

End Class
