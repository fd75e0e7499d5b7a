Public Class frmSpecifyMeter
    Inherits System.Windows.Forms.Form

    Friend WithEvents gbModelM22 As New System.Windows.Forms.GroupBox
    Friend WithEvents gbModelM23 As New System.Windows.Forms.GroupBox
    Friend WithEvents StatusBar1 As New System.Windows.Forms.StatusBar

    Public Sub New(ByVal frmParent As frmApplication)
        MyBase.New()
        StatusBar1.Panels.Add("")
        StatusBar1.Panels.Add("")
    End Sub

    Public Sub UpdateM22ComboBoxes()
    End Sub
    Public Sub UpdateM22TextBoxes()
    End Sub
    Public Sub UpdateM23ComboBoxes()
    End Sub
    Public Sub UpdateM23TextBoxes()
    End Sub
    Public Sub SetupMeterSize(ByVal sMeterSize As String)
    End Sub
    Public Sub SetupMeterAccessories(ByVal sMeterType As String)
    End Sub
    Public Sub CopySelectedMeterData(ByRef cSelectedMeter As clsSizedMeters)
    End Sub
    Public Sub UpdateModelCode()
    End Sub
    Public Sub SetupMeterFlange()
    End Sub
    Public Sub AddToCollection()
    End Sub
    Public Sub RemoveAvailableAccessories(ByVal cMeter As clsSpecifiedMeter)
    End Sub
    Public Sub SetupSpecifiedMeter(ByVal cMeter As clsSpecifiedMeter)
    End Sub
End Class
