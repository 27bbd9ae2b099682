Public Class kza_snd

End Class
