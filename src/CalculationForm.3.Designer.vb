Partial Class CalculationForm
    Inherits System.Windows.Forms.Form

End Class
