Partial Class frmApplication
    Inherits System.Windows.Forms.Form

    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tmrSplash As System.Timers.Timer
    Friend WithEvents mnuChangeUnits As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDaLiquifiedGas As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnClearFlowRate As System.Windows.Forms.Button
    Friend WithEvents btnClearTemperature As System.Windows.Forms.Button
    Friend WithEvents gbSizedMeters As System.Windows.Forms.GroupBox
    Friend WithEvents dgvSizedMeters As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnClearPressure As System.Windows.Forms.Button
End Class
