Public Class kza_data

End Class
