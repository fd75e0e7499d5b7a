''' <summary>
''' Help > About: the product and model names and the version.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblProduct
        '
        Me.lblProduct.Location = New System.Drawing.Point(8, 8)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(304, 96)
        ' The label joins ProductLineStr, the two model strings and Application.ProductVersion
        ' with vbCrLf into four centred lines, read once when the form is built.
        Me.lblProduct.Text = ProductLineStr & " Vortex Sizer" & vbCrLf & InlineModelStr & vbCrLf & InsertionModelStr & vbCrLf & "Version " & Application.ProductVersion
        Me.lblProduct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        ' With width 80 the button is centred in the 320-wide client area, since (320 - 80) / 2 =
        ' 120. Its DialogResult and the form's AcceptButton let a click or Enter close a modal
        ' dialog with OK.
        Me.btnOK.Location = New System.Drawing.Point(120, 112)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 24)
        Me.btnOK.Text = "OK"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(320, 144)
        Me.Controls.Add(Me.lblProduct)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        ' Passing False skips an immediate layout pass, because every control already has a fixed
        ' location and size.
        Me.ResumeLayout(False)
    End Sub
End Class
