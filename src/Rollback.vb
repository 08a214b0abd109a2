Public Class Rollback

End Class
