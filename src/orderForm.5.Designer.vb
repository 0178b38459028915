<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class orderForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

End Class
