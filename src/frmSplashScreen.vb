''' <summary>
''' A borderless window with the product and model names and the version.
''' </summary>
Public Class frmSplashScreen
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblProduct As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        Me.lblProduct = New System.Windows.Forms.Label()
        ' Layout is held while the properties below are set; ResumeLayout(False) skips an
        ' immediate layout pass and leaves it for when the form is shown.
        Me.SuspendLayout()
        '
        'lblProduct
        '
        Me.lblProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblProduct.Name = "lblProduct"
        ' The text is read once here, so later changes to those globals never reach a splash that
        ' already exists.
        Me.lblProduct.Text = ProductLineStr & " Vortex Sizer" & vbCrLf & vbCrLf & InlineModelStr & vbCrLf & InsertionModelStr & vbCrLf & vbCrLf & "Version " & Application.ProductVersion
        Me.lblProduct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSplashScreen
        '
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(360, 200)
        Me.Controls.Add(Me.lblProduct)
        ' Without a border there is no title bar or close box, so only code can close this window.
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSplashScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)
    End Sub
End Class
