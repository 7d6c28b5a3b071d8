Public Class Dashboard

End Class
