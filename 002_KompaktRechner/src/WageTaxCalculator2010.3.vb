Partial Public Class WageTaxCalculator2010
End Class
