''' <summary>
''' A form that encrypts the txtDecrypt text into txtEncrypt and decrypts it back. Each direction
''' creates a new cCrypt, passes 256 and the current password box text, reads the result property,
''' then clears the source box. Other buttons copy the ciphertext to the clipboard and clear all
''' fields, start an external program, or paste the password from the clipboard.
''' </summary>
Public Class Crypted

    Private Sub Crypted_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDecrypt.Text = "Please write your message here"
        txtPassword.Text = "My Password"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only encryption checks for empty input; Button2 passes txtEncrypt to Decrypt even when
        ' it is empty.
        If txtDecrypt.TextLength = 0 Then
            MsgBox("There is no text available for encryption.")
            Exit Sub
        End If
        Dim objAES As New cCrypt
        objAES.Encrypt(256, txtDecrypt.Text, txtPassword.Text)
        txtEncrypt.Text = objAES.EncryptedString
        txtDecrypt.Clear()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim objAES As New cCrypt
        ' This uses the same 256 and the current password box, so the password must match the one
        ' used when encrypting.
        objAES.Decrypt(256, txtEncrypt.Text, txtPassword.Text)
        txtDecrypt.Text = objAES.DecryptedString
        txtEncrypt.Clear()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Clipboard.SetText(txtEncrypt.Text)
            ' The fields are cleared only if SetText succeeds; SetText throws on an empty string,
            ' so an empty txtEncrypt leaves everything unchanged.
            txtPassword.Text = ""
            txtEncrypt.Text = ""
            txtDecrypt.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Process.Start("OUTLOOK.EXE")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        txtPassword.Text = My.Computer.Clipboard.GetText()
    End Sub
End Class
