Public Class MovesFrm

End Class
