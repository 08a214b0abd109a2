Public Class RemoveSaveGames

End Class
