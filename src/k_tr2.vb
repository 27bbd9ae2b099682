Public Class k_tr2

End Class
