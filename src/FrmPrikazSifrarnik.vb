Public Class FrmPrikazSifrarnik

End Class
