' Stand-in for the Jet OLE DB provider's data adapter (System.Data.OleDb): Fill and Update are
' the framework's own, run through the stand-in's commands on SQLite.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Has only the empty and select-command constructors and raises no RowUpdating or RowUpdated
    ''' events, which OleDb's adapter offers.
    ''' </summary>
    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Shadows Property SelectCommand() As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal Value As OleDbCommand)
                MyBase.SelectCommand = Value
            End Set
        End Property

        Public Shadows Property InsertCommand() As OleDbCommand
            Get
                Return CType(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(ByVal Value As OleDbCommand)
                MyBase.InsertCommand = Value
            End Set
        End Property

        Public Shadows Property UpdateCommand() As OleDbCommand
            Get
                Return CType(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(ByVal Value As OleDbCommand)
                MyBase.UpdateCommand = Value
            End Set
        End Property

        Public Shadows Property DeleteCommand() As OleDbCommand
            Get
                Return CType(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(ByVal Value As OleDbCommand)
                MyBase.DeleteCommand = Value
            End Set
        End Property
    End Class
End Namespace
