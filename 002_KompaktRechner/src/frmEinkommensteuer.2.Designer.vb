Partial Class frmEinkommensteuer
    Inherits Standartformular

End Class
