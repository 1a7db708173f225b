Imports System.Reflection
Imports Made_in_Turkey_v2._44

Public Class SecurityTests

    ''' <summary>
    ''' Only the form's direct Controls collection is searched by Name, so a control nested inside a
    ''' container is not found; a missing name gives Nothing, and the caller's next member access
    ''' then fails the test.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal Window As Form, ByVal Name As String) As T
        Return CType(Window.Controls(Name), T)
    End Function

    Private Shared Sub Click(ByVal Window As Form, ByVal Name As String)
        Find(Of Button)(Window, Name).PerformClick()
    End Sub

    ''' <summary>
    ''' Shows the form before returning it so Load runs and its controls are visible before any
    ''' click; the caller's Using block disposes it afterwards.
    ''' </summary>
    Private Shared Function Opened(ByVal Window As Form) As Form
        Window.Show()
        Return Window
    End Function

    <Fact>
    Public Sub MainWindowStartsAndOpensEachWindow()
        ' The program's own start: My.MyApplication creates the main form.
        Dim AppType As Type = GetType(Form1).Assembly.GetType("Made_in_Turkey_v2._44.My.MyApplication")
        ' Passing True lets Activator use a non-public constructor as well as a public one.
        Dim App As Object = Activator.CreateInstance(AppType, True)
        Dim Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' Calling OnCreateMainForm fills MainForm the same way the application framework does at
        ' start-up, but Run is never called, so no message loop starts.
        AppType.GetMethod("OnCreateMainForm", Flags).Invoke(App, Nothing)
        ' Showing the main form raises Load, which is what sets Label1 before it is read below.
        Using Main As Form = Opened(CType(AppType.GetProperty("MainForm", Flags).GetValue(App), Form))
            Assert.IsType(Of Form1)(Main)
            ' The expected text comes from a fresh GetUserInformation, so the test passes whether
            ' or not the runner has administrator rights.
            Dim Expected As String = If(New GetUserInformation().IsAdministrator, "You are an administrator.", "You are not an administrator.")
            Assert.Equal(Expected, Find(Of Label)(Main, "Label1").Text)
            ' Each pair ties a button to the window type its click must show.
            For Each Pair In {Tuple.Create("Button1", GetType(Crypted)), Tuple.Create("Button2", GetType(RandomPW)), Tuple.Create("Button3", GetType(SRPSC))}
                Click(Main, Pair.Item1)
                ' Single fails if no open form, or more than one, has that type.
                Dim Shown As Form = Application.OpenForms.Cast(Of Form).Single(Function(F) F.GetType() Is Pair.Item2)
                Assert.True(Shown.Visible)
                Shown.Close()
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CryptedEncodesAndDeciphers()
        Using Window As Form = Opened(New Crypted())
            Dim Message = Find(Of TextBox)(Window, "txtDecrypt")
            Dim Encrypted = Find(Of TextBox)(Window, "txtEncrypt")
            Dim Password = Find(Of TextBox)(Window, "txtPassword")
            ' The message mixes accented letters, a currency sign, a dash and Turkish letters, so
            ' the round trip checks text beyond ASCII.
            Message.Text = "Grüße, €100 – şifre"
            Password.Text = "secret"
            Click(Window, "Button1")
            Assert.Equal("", Message.Text)
            ' FromBase64String throws on text that is not Base64, so this checks both the format
            ' and that some output was produced.
            Assert.NotEmpty(Convert.FromBase64String(Encrypted.Text))
            Dim Cipher As String = Encrypted.Text
            Click(Window, "Button2")
            Assert.Equal("Grüße, €100 – şifre", Message.Text)
            Assert.Equal("", Encrypted.Text)

            ' Putting back the earlier cipher with a different password shows that a failed
            ' decryption is reported in the message box instead of raising an exception.
            Encrypted.Text = Cipher
            Password.Text = "wrong"
            Click(Window, "Button2")
            Assert.Equal("Invalid Password!", Message.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CryptedUsesTheClipboard()
        Using Window As Form = Opened(New Crypted())
            Dim Boxes = {"txtDecrypt", "txtEncrypt", "txtPassword"}.Select(Function(N) Find(Of TextBox)(Window, N)).ToArray()
            ' An empty encrypted box copies nothing and clears nothing.
            Boxes(1).Text = ""
            ' Because the encrypted box is empty, the other two boxes must still hold their
            ' starting texts.
            Click(Window, "Button3")
            Assert.Equal("Please write your message here", Boxes(0).Text)
            Assert.Equal("My Password", Boxes(2).Text)

            ' Any non-empty encrypted text is copied to the clipboard unchanged, and then all
            ' three boxes are cleared.
            Boxes(1).Text = "c2VjcmV0"
            Click(Window, "Button3")
            Assert.Equal("c2VjcmV0", Clipboard.GetText())
            Assert.All(Boxes, Sub(B) Assert.Equal("", B.Text))

            Clipboard.SetText("from clipboard")
            ' Button5 pastes the clipboard text into the password box.
            Click(Window, "Button5")
            Assert.Equal("from clipboard", Boxes(2).Text)
        End Using
    End Sub

    <Fact>
    Public Sub CryptedStartsTheMailProgram()
        Using Window As Form = Opened(New Crypted())
            ' This passes as long as the click raises no exception; nothing about what the click
            ' starts is checked.
            Click(Window, "Button4")
        End Using
    End Sub

    <Fact>
    Public Sub RandomPasswordHasTheTypedLengthFromTheCheckedGroups()
        Using Window As Form = Opened(New RandomPW())
            Dim Length = Find(Of TextBox)(Window, "TextBox2")
            Dim Result = Find(Of TextBox)(Window, "TextBox1")
            Assert.Equal("32", Length.Text)
            ' Label1 shows eight times the length: 32 gives 256 here, and 200 gives 1600 below.
            Assert.Equal("256", Find(Of Label)(Window, "Label1").Text)

            ' With only CheckBox1 and CheckBox3 left checked, the result may hold only digits and
            ' capital letters, and both kinds must appear.
            Find(Of CheckBox)(Window, "CheckBox2").Checked = False
            Find(Of CheckBox)(Window, "CheckBox4").Checked = False
            Length.Text = "200"
            Click(Window, "Button1")
            Assert.Equal(200, Result.Text.Length)
            Assert.Matches("^[0-9A-Z]+$", Result.Text)
            Assert.Matches("[0-9]", Result.Text)
            Assert.Matches("[A-Z]", Result.Text)
            Assert.Equal("1600", Find(Of Label)(Window, "Label1").Text)

            Click(Window, "Button2")
            Assert.Equal(Result.Text, Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub RandomPasswordIsEmptyWithoutLengthOrGroups()
        Using Window As Form = Opened(New RandomPW())
            Dim Result = Find(Of TextBox)(Window, "TextBox1")
            ' A length that is not a number gives an empty password and an empty Label1.
            Find(Of TextBox)(Window, "TextBox2").Text = "many"
            Click(Window, "Button1")
            Assert.Equal("", Result.Text)
            Assert.Equal("", Find(Of Label)(Window, "Label1").Text)
            ' Copying an empty password leaves the clipboard as it was.
            Clipboard.SetText("kept")
            Click(Window, "Button2")
            Assert.Equal("kept", Clipboard.GetText())

            ' A valid length with every group unchecked still gives an empty password.
            Find(Of TextBox)(Window, "TextBox2").Text = "8"
            For Each Name In {"CheckBox1", "CheckBox2", "CheckBox3", "CheckBox4"}
                Find(Of CheckBox)(Window, Name).Checked = False
            Next
            Click(Window, "Button1")
            Assert.Equal("", Result.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HelpWindowShowsItsLabelsAndPicture()
        Using Window As Form = Opened(New SRPSC())
            Assert.NotNull(Find(Of PictureBox)(Window, "PictureBox1").Image)
            Assert.StartsWith("Uncheck the drives", Find(Of Label)(Window, "Label1").Text)
            Assert.Equal("activate it later.", Find(Of Label)(Window, "Label3").Text)
        End Using
    End Sub
End Class
