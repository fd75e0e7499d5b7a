' Declares the options dialog as a Windows Forms form. Its fields hold the tab pages, buttons,
' group boxes, labels, combo boxes and text boxes, plus an OLE DB connection, data adapter and
' four commands. The constructor builds the controls through InitializeComponent. Dispose releases
' the components container before handing off to the base form.
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for the form's non-visual components. It can stay Nothing, so Dispose checks it
    ''' before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents so that event handlers can bind to it with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents tpDefaultUnits As System.Windows.Forms.TabPage
    Friend WithEvents tpStandardConditions As System.Windows.Forms.TabPage
    Friend WithEvents tpNormalConditions As System.Windows.Forms.TabPage
    Friend WithEvents tpBarometricPressure As System.Windows.Forms.TabPage
    Friend WithEvents tpDisplayedDigits As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboDensity As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboViscosity As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' An OleDbDataAdapter fills data through its select command and writes changes back through
    ''' its insert, update and delete commands. These four commands and OleDbConUnits are declared
    ''' beside the adapter.
    ''' </summary>
    Friend WithEvents OleDbDaUnits As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConUnits As System.Data.OleDb.OleDbConnection
    Friend WithEvents cboPressureDrop As System.Windows.Forms.ComboBox
    Friend WithEvents cboVelocityTime As System.Windows.Forms.ComboBox
    Friend WithEvents cboVelocityLength As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtStandardTemperature As System.Windows.Forms.TextBox
    Friend WithEvents cboStandardTemperature As System.Windows.Forms.ComboBox
    Friend WithEvents cboStandardPressure As System.Windows.Forms.ComboBox
    Friend WithEvents txtStandardPressure As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnStandardDefault As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label

#Region "Save data to background array"
    'This is true only if it is necessary to copy data into the class array.
    Private bHasChanges As Boolean
#End Region

    ''' <summary>
    ''' InitializeComponent has to run first, because the WithEvents fields are Nothing until it
    ''' assigns them.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. When disposing is False,
        ' the call comes from finalization, where other objects may already be gone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
