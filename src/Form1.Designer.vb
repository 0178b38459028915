Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label29 As Label
    Friend WithEvents compChgBut As Button
    Friend WithEvents maxheightCk As CheckBox
    Friend WithEvents Label30 As Label
    Friend WithEvents helptag As Label
    Friend WithEvents scrollbutCk As CheckBox
    Friend WithEvents autohideoffCk As CheckBox
    Friend WithEvents PurchaseBut As Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PurchaseButPanel As Panel
    Friend WithEvents PurchaseBut2 As Button
    Friend WithEvents GoogleBut As Button
    Friend WithEvents swapPanel As Panel
    Friend WithEvents swapBut4 As Button
    Friend WithEvents swapBut3 As Button
    Friend WithEvents swapBut2 As Button
    Friend WithEvents swapBut1 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents swapPictBox As PictureBox
    Friend WithEvents abortBut As Button
    Friend WithEvents dessignbut2 As Button
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents whtBut As Button
    Friend WithEvents dateLabel As Label
    Friend WithEvents Label7 As Label
End Class
