Public Class consola

End Class
