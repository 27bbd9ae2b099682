Public Class kzd403_frs

End Class
