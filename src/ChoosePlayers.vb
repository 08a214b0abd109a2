Public Class ChoosePlayers

End Class
