Public Class Restoregame

End Class
