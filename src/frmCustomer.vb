Public Class frmCustomer
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal sIndex As String)
        MyBase.New()
    End Sub

    Public Sub nextCustomer()
    End Sub
End Class
