Imports IntelliText
Partial Public Class frmNettolohn
    Inherits Standartformular

End Class
