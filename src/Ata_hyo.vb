Public Class Ata_hyo

End Class
