''' <summary>
''' Adds a liquified gas the user defines to fluids.mdb's liquifiedgas table, with the same
''' fields as an other liquid; modCalcLiquifiedGas reads them.
''' </summary>
Public Class frmLiquifiedGas
    Inherits frmOtherLiquid

    Public Sub New()
        MyBase.New()
        sFluidTable = "liquifiedgas"
        Me.Name = "frmLiquifiedGas"
        Me.Text = "Liquified Gas"
    End Sub
End Class
