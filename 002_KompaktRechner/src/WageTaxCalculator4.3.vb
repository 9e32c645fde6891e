Partial Public Class WageTaxCalculator4
End Class
