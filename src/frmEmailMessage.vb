' Collects the sender's address and a recipient for an email, with the recipient filled in by
' default when the form loads. Send checks that both addresses are present and that the shared
' cApplication holds an application name, asking for one if it is blank. The form closes with an
' OK result only when the name was already set. Cancel closes it with a Cancel result.
Imports System.Windows.Forms

Public Class frmEmailMessage

    Private Sub txtSenderEmail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSenderEmail.TextChanged


    End Sub

    Private Sub txtSenderEmail_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSenderEmail.Validating


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The Cancel result is placed on btnSend rather than on the form.
        btnSend.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click

        Try

            ' Either blank field stops the send, though the message mentions only the sender
            ' address.
            If txtSenderEmail.Text = "" Or txtEmailTo.Text = "" Then
                MsgBox("Enter your email address.", vbCritical, "Email Sender Address Error")
                Exit Sub
            End If

            ' The form closes only when a name already existed; a name typed at the prompt leaves
            ' it open, so Send must be clicked again.
            If Trim(cApplication.ApplicationName.ToString) = "" Then
                cApplication.ApplicationName = InputBox("An application name is required." + Chr(13) + Chr(10) + _
                                                "Enter a name for this application.", "Enter Application Name")

                If Trim(cApplication.ApplicationName.ToString) = "" Then
                    MsgBox("The quotation cannot be sent without giving the application a title.", vbCritical, "Application Name Error")
                    Exit Sub
                End If
            Else
                btnSend.DialogResult = DialogResult.OK
                Me.Close()
            End If

        Catch ex As Exception
            ' The full exception text is shown, and the form stays open.
            MsgBox("EMAIL error." + Chr(13) + Chr(10) + ex.ToString, vbCritical, "EMAIL Error")
            Exit Sub
        End Try

    End Sub

    Private Sub frmEmailMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default recipient is set on every load and can be overwritten before sending.
        txtEmailTo.Text = "application_engineers@flowmeters.example"
    End Sub

   
End Class
