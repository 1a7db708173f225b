''' <summary>
''' Main window: on load it sets Label1 from GetUserInformation.IsAdministrator, and its three
''' buttons show the Crypted, RandomPW and SRPSC windows through their default form instances, so
''' this class never builds those forms itself.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim UserInformation As New GetUserInformation
        If UserInformation.IsAdministrator Then
            Label1.Text = "You are an administrator."
        Else
            Label1.Text = "You are not an administrator."
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Crypted.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        RandomPW.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        SRPSC.Show()
    End Sub
End Class
