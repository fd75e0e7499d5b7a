Public Class frmPrint
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrintDialog1 As New System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As New System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents docApplication As New System.Drawing.Printing.PrintDocument

    Public Sub PrintCustomerData(ByVal colMeters As Collection)
    End Sub
    Public Sub PrintPreviewCustomerData(ByVal colMeters As Collection)
    End Sub
End Class
