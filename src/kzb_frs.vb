Public Class kzb_frs

End Class
