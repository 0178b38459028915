Partial Class orderForm
    Inherits System.Windows.Forms.Form

End Class
