Public Class frmDataBaseOpen
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGrid1 As New System.Windows.Forms.DataGrid
    Friend WithEvents btnOpen As New System.Windows.Forms.Button
    Friend WithEvents btnCancel As New System.Windows.Forms.Button
    Friend dsAppOpenOnly As New newappsDataSet
    Friend dsApplicationReview As New newappsDataSet
    Friend dsDataSetCustomer As New newappsDataSet
    Friend dsOtherGas As New newappsDataSet
    Friend dsOtherLiquid As New newappsDataSet
End Class
