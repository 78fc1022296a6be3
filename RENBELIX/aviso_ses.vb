Public Class aviso_ses

End Class
