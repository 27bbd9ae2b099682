Public Class k_rnd1

End Class
